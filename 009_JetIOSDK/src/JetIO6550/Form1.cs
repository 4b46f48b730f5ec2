/*
 * A WinForms front end for one networked I/O module: Open_Click gets a session handle for the
 * typed address, shows the module name, firmware and watchdog settings, reads the inputs and
 * outputs once and enables the controls. The shared mHandle then feeds every later call: a
 * one-second timer polls the inputs and outputs again, each output check box writes its own
 * channel, and Update writes the watchdog setting. Close stops the timer before releasing the
 * handle and zeroes it, so closing the form releases only a handle still open.
 */
using System;
using System.Text;
using System.Windows.Forms;

namespace JetIO6550
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Session handle from SYS_Install; zero before Open and after Close, and passed to every
        /// device call and checked by Form1_FormClosed.
        /// </summary>
        IntPtr mHandle;

        public Form1()
        {
            InitializeComponent();
        }

        private void Open_Click(object sender, EventArgs e)
        {
            // Only empty text is refused here; any other text goes straight to SYS_Install.
            if (IA.Text == "")
            {
                MessageBox.Show("Please input IP address!!");
                return;
            }
            // Disabled before the call so a second click can't start another install; the error
            // path turns it back on.
            btnOpen.Enabled = false;

            uint status = JetIOSDK.JetIOAPIr.SYS_Install(out mHandle, IA.Text);
            // Only the low byte of the status counts as the error code: a status of 0x0100 masks
            // to 0 and is taken as success, while 0x0103 shows error code 3.
            if ((status & 0xffu) != 0)
            {
                status &= 0xffu;
                MessageBox.Show(string.Format("Function SYS_Install returns error code: {0}!", status));
                btnOpen.Enabled = true;
                return;
            }

            btnClose.Enabled = true;

            // The buffer capacity and the length passed along are both 20; change them together.
            StringBuilder thisModuleName = new StringBuilder(20);
            JetIOSDK.JetIOAPIr.SYS_GetModuleName(mHandle, thisModuleName, 20);
            MN.Text = thisModuleName.ToString();

            StringBuilder thisFWVersion = new StringBuilder(20);
            JetIOSDK.JetIOAPIr.SYS_GetModuleFirmware(mHandle, thisFWVersion, 20);
            FV.Text = thisFWVersion.ToString();

            bool WD_status;
            double WD_time;
            JetIOSDK.JetIOAPIr.SYS_GetWatchDogConfig(mHandle, out WD_status, out WD_time);
            WD.Checked = WD_status;
            WDT.Text = string.Format("{0}", WD_time);

            WD.Enabled = true;
            WDT.Enabled = true;
            btnUpdate.Enabled = true;

            // Two input bytes carry the 14 inputs: bits 0-7 of inData[0] are DI0-DI7 and bits 0-5
            // of inData[1] are DI8-DI13, while outData carries DO0-DO7. For example inData[1] =
            // 0x21 checks DI8 and DI13, and outData = 0x05 checks DO0 and DO2.
            byte[] inData = new byte[2];
            byte outData;
            JetIOSDK.JetIO6550r.DIO_GetDIO(mHandle, inData, out outData);
            DI0.Checked = (inData[0] & 0x1) > 0;
            DI1.Checked = (inData[0] & 0x2) > 0;
            DI2.Checked = (inData[0] & 0x4) > 0;
            DI3.Checked = (inData[0] & 0x8) > 0;
            DI4.Checked = (inData[0] & 0x10) > 0;
            DI5.Checked = (inData[0] & 0x20) > 0;
            DI6.Checked = (inData[0] & 0x40) > 0;
            DI7.Checked = (inData[0] & 0x80) > 0;
            DI8.Checked = (inData[1] & 0x1) > 0;
            DI9.Checked = (inData[1] & 0x2) > 0;
            DI10.Checked = (inData[1] & 0x4) > 0;
            DI11.Checked = (inData[1] & 0x8) > 0;
            DI12.Checked = (inData[1] & 0x10) > 0;
            DI13.Checked = (inData[1] & 0x20) > 0;
            DO0.Checked = (outData & 0x1) > 0;
            DO1.Checked = (outData & 0x2) > 0;
            DO2.Checked = (outData & 0x4) > 0;
            DO3.Checked = (outData & 0x8) > 0;
            DO4.Checked = (outData & 0x10) > 0;
            DO5.Checked = (outData & 0x20) > 0;
            DO6.Checked = (outData & 0x40) > 0;
            DO7.Checked = (outData & 0x80) > 0;

            // Until here the output boxes stay disabled, so they can't be clicked before they show
            // the device's current state.
            DO0.Enabled = true;
            DO1.Enabled = true;
            DO2.Enabled = true;
            DO3.Enabled = true;
            DO4.Enabled = true;
            DO5.Enabled = true;
            DO6.Enabled = true;
            DO7.Enabled = true;
            SetS.Enabled = true;
            SetP.Enabled = true;
            // Polling starts last, once mHandle is valid; the timer then runs timer1_Tick once a
            // second.
            timer1.Enabled = true;
            btnClose.Enabled = true;
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            // The timer is stopped before release so no tick polls with a released handle.
            timer1.Enabled = false;
            btnClose.Enabled = false;
            JetIOSDK.JetIOAPIr.SYS_Release(mHandle);
            // Zeroing the handle keeps Form1_FormClosed from releasing it a second time.
            mHandle = IntPtr.Zero;

            WD.Checked = false;
            WD.Enabled = false;
            WDT.Enabled = false;
            btnUpdate.Enabled = false;
            btnOpen.Enabled = true;
            WDT.Text = "";
            MN.Text = "";
            FV.Text = "";
            DI0.Checked = false;
            DI1.Checked = false;
            DI2.Checked = false;
            DI3.Checked = false;
            DI4.Checked = false;
            DI5.Checked = false;
            DI6.Checked = false;
            DI7.Checked = false;
            DI8.Checked = false;
            DI9.Checked = false;
            DI10.Checked = false;
            DI11.Checked = false;
            DI12.Checked = false;
            DI13.Checked = false;
            DO0.Checked = false;
            DO1.Checked = false;
            DO2.Checked = false;
            DO3.Checked = false;
            DO4.Checked = false;
            DO5.Checked = false;
            DO6.Checked = false;
            DO7.Checked = false;
            DO0.Enabled = false;
            DO1.Enabled = false;
            DO2.Enabled = false;
            DO3.Enabled = false;
            DO4.Enabled = false;
            DO5.Enabled = false;
            DO6.Enabled = false;
            DO7.Enabled = false;
            SetS.Enabled = false;
            SetP.Enabled = false;
        }

        private void WD_Click(object sender, EventArgs e)
        {
            // Only sets whether the time box can be edited; nothing reaches the device until
            // Update is pressed.
            WDT.Enabled = WD.Checked;
        }

        private void btnUpdate_Click(object sender, EventArgs e)
        {
            // float.TryParse reads the text using the current culture. Empty or non-numeric text is
            // refused.
            float time;
            if (!float.TryParse(WDT.Text, out time))
            {
                MessageBox.Show("Please input a number!!");
                return;
            }
            // The checked state is sent along with the time, so unchecking the box and pressing
            // Update sends the watchdog as off together with that time.
            JetIOSDK.JetIOAPIr.SYS_SetWatchDogConfig(mHandle, WD.Checked, time);
        }

        /// <summary>
        /// A CheckBox flips Checked before raising Click, so each of these handlers sends the new
        /// state of its channel; the channel number 0-7 matches the DO bit decoded in timer1_Tick.
        /// </summary>
        private void DO0_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 0, DO0.Checked);
        }

        private void DO1_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 1, DO1.Checked);
        }

        private void DO2_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 2, DO2.Checked);
        }

        private void DO3_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 3, DO3.Checked);
        }

        private void DO4_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 4, DO4.Checked);
        }

        private void DO5_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 5, DO5.Checked);
        }

        private void DO6_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 6, DO6.Checked);
        }

        private void DO7_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetDO(mHandle, 7, DO7.Checked);
        }

        private void SetS_Click(object sender, EventArgs e)
        {
            // The check boxes are not updated here; the next timer tick reads back whatever
            // outputs the device then holds.
            JetIOSDK.JetIO6550r.DIO_SetSafetyDO(mHandle);
        }

        private void SetP_Click(object sender, EventArgs e)
        {
            JetIOSDK.JetIO6550r.DIO_SetPowerOnDO(mHandle);
        }

        private void timer1_Tick(object sender, EventArgs e)
        {
            // Same decode as in Open_Click; each tick also overwrites the DO boxes, so a box whose
            // write did not take effect on the device goes back to the device's state within a
            // second.
            byte[] inData = new byte[2];
            byte outData;
            JetIOSDK.JetIO6550r.DIO_GetDIO(mHandle, inData, out outData);

            DI0.Checked = (inData[0] & 0x1) > 0;
            DI1.Checked = (inData[0] & 0x2) > 0;
            DI2.Checked = (inData[0] & 0x4) > 0;
            DI3.Checked = (inData[0] & 0x8) > 0;
            DI4.Checked = (inData[0] & 0x10) > 0;
            DI5.Checked = (inData[0] & 0x20) > 0;
            DI6.Checked = (inData[0] & 0x40) > 0;
            DI7.Checked = (inData[0] & 0x80) > 0;
            DI8.Checked = (inData[1] & 0x1) > 0;
            DI9.Checked = (inData[1] & 0x2) > 0;
            DI10.Checked = (inData[1] & 0x4) > 0;
            DI11.Checked = (inData[1] & 0x8) > 0;
            DI12.Checked = (inData[1] & 0x10) > 0;
            DI13.Checked = (inData[1] & 0x20) > 0;
            DO0.Checked = (outData & 0x1) > 0;
            DO1.Checked = (outData & 0x2) > 0;
            DO2.Checked = (outData & 0x4) > 0;
            DO3.Checked = (outData & 0x8) > 0;
            DO4.Checked = (outData & 0x10) > 0;
            DO5.Checked = (outData & 0x20) > 0;
            DO6.Checked = (outData & 0x40) > 0;
            DO7.Checked = (outData & 0x80) > 0;
        }

        private void Form1_FormClosed(object sender, FormClosedEventArgs e)
        {
            // A handle of zero or less, as before Open and after Close, is not released.
            if (mHandle.ToInt32() > 0)
            {
                JetIOSDK.JetIOAPIr.SYS_Release(mHandle);
            }
        }
    }
}
