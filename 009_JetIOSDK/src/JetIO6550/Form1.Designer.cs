namespace JetIO6550
{
    partial class Form1
    {
        /// <summary>
        /// 設計工具所需的變數。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// 清除任何使用中的資源。
        /// </summary>
        /// <param name="disposing">如果應該處置 Managed 資源則為 true，否則為 false。</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form 設計工具產生的程式碼

        /// <summary>
        /// 此為設計工具支援所必須的方法 - 請勿使用程式碼編輯器修改
        /// 這個方法的內容。
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.btnClose = new System.Windows.Forms.Button();
            this.btnOpen = new System.Windows.Forms.Button();
            this.FV = new System.Windows.Forms.TextBox();
            this.MN = new System.Windows.Forms.TextBox();
            this.label3 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.IA = new System.Windows.Forms.TextBox();
            this.label1 = new System.Windows.Forms.Label();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.btnUpdate = new System.Windows.Forms.Button();
            this.WDT = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.WD = new System.Windows.Forms.CheckBox();
            this.groupBox3 = new System.Windows.Forms.GroupBox();
            this.SetP = new System.Windows.Forms.Button();
            this.SetS = new System.Windows.Forms.Button();
            this.DO7 = new System.Windows.Forms.CheckBox();
            this.DO6 = new System.Windows.Forms.CheckBox();
            this.DO5 = new System.Windows.Forms.CheckBox();
            this.DO4 = new System.Windows.Forms.CheckBox();
            this.DO3 = new System.Windows.Forms.CheckBox();
            this.DO2 = new System.Windows.Forms.CheckBox();
            this.DO1 = new System.Windows.Forms.CheckBox();
            this.DO0 = new System.Windows.Forms.CheckBox();
            this.DI13 = new System.Windows.Forms.CheckBox();
            this.DI12 = new System.Windows.Forms.CheckBox();
            this.DI11 = new System.Windows.Forms.CheckBox();
            this.DI10 = new System.Windows.Forms.CheckBox();
            this.DI9 = new System.Windows.Forms.CheckBox();
            this.DI8 = new System.Windows.Forms.CheckBox();
            this.DI7 = new System.Windows.Forms.CheckBox();
            this.DI6 = new System.Windows.Forms.CheckBox();
            this.DI5 = new System.Windows.Forms.CheckBox();
            this.DI4 = new System.Windows.Forms.CheckBox();
            this.DI3 = new System.Windows.Forms.CheckBox();
            this.DI2 = new System.Windows.Forms.CheckBox();
            this.DI1 = new System.Windows.Forms.CheckBox();
            this.DI0 = new System.Windows.Forms.CheckBox();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.groupBox3.SuspendLayout();
            this.SuspendLayout();
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.btnClose);
            this.groupBox1.Controls.Add(this.btnOpen);
            this.groupBox1.Controls.Add(this.FV);
            this.groupBox1.Controls.Add(this.MN);
            this.groupBox1.Controls.Add(this.label3);
            this.groupBox1.Controls.Add(this.label2);
            this.groupBox1.Controls.Add(this.IA);
            this.groupBox1.Controls.Add(this.label1);
            this.groupBox1.Controls.Add(this.groupBox2);
            this.groupBox1.Location = new System.Drawing.Point(1, 0);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(545, 189);
            this.groupBox1.TabIndex = 0;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "JetIO6550 System";
            // 
            // btnClose
            // 
            this.btnClose.Enabled = false;
            this.btnClose.Location = new System.Drawing.Point(231, 57);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new System.Drawing.Size(67, 23);
            this.btnClose.TabIndex = 8;
            this.btnClose.Text = "Close";
            this.btnClose.UseVisualStyleBackColor = true;
            this.btnClose.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // btnOpen
            // 
            this.btnOpen.Location = new System.Drawing.Point(231, 28);
            this.btnOpen.Name = "btnOpen";
            this.btnOpen.Size = new System.Drawing.Size(67, 23);
            this.btnOpen.TabIndex = 7;
            this.btnOpen.Text = "Open";
            this.btnOpen.UseVisualStyleBackColor = true;
            this.btnOpen.Click += new System.EventHandler(this.Open_Click);
            // 
            // FV
            // 
            this.FV.BackColor = System.Drawing.SystemColors.GrayText;
            this.FV.Enabled = false;
            this.FV.Location = new System.Drawing.Point(89, 129);
            this.FV.Name = "FV";
            this.FV.Size = new System.Drawing.Size(136, 21);
            this.FV.TabIndex = 6;
            // 
            // MN
            // 
            this.MN.BackColor = System.Drawing.SystemColors.GrayText;
            this.MN.Enabled = false;
            this.MN.Location = new System.Drawing.Point(89, 102);
            this.MN.Name = "MN";
            this.MN.Size = new System.Drawing.Size(136, 21);
            this.MN.TabIndex = 5;
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(12, 132);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(65, 12);
            this.label3.TabIndex = 4;
            this.label3.Text = "FM Version";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(12, 105);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(71, 12);
            this.label2.TabIndex = 3;
            this.label2.Text = "Module Name";
            // 
            // IA
            // 
            this.IA.Location = new System.Drawing.Point(89, 28);
            this.IA.Name = "IA";
            this.IA.Size = new System.Drawing.Size(136, 21);
            this.IA.TabIndex = 2;
            this.IA.Text = "192.168.10.50";
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(12, 31);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(65, 12);
            this.label1.TabIndex = 1;
            this.label1.Text = "IP Address";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.btnUpdate);
            this.groupBox2.Controls.Add(this.WDT);
            this.groupBox2.Controls.Add(this.label4);
            this.groupBox2.Controls.Add(this.WD);
            this.groupBox2.Location = new System.Drawing.Point(308, 15);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(192, 164);
            this.groupBox2.TabIndex = 0;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Watch Dog";
            // 
            // btnUpdate
            // 
            this.btnUpdate.Enabled = false;
            this.btnUpdate.Location = new System.Drawing.Point(23, 117);
            this.btnUpdate.Name = "btnUpdate";
            this.btnUpdate.Size = new System.Drawing.Size(148, 23);
            this.btnUpdate.TabIndex = 7;
            this.btnUpdate.Text = "Update";
            this.btnUpdate.UseVisualStyleBackColor = true;
            this.btnUpdate.Click += new System.EventHandler(this.btnUpdate_Click);
            // 
            // WDT
            // 
            this.WDT.Enabled = false;
            this.WDT.Location = new System.Drawing.Point(23, 81);
            this.WDT.Name = "WDT";
            this.WDT.Size = new System.Drawing.Size(148, 21);
            this.WDT.TabIndex = 6;
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(21, 61);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(95, 12);
            this.label4.TabIndex = 1;
            this.label4.Text = "Watch Dog Timer";
            // 
            // WD
            // 
            this.WD.AutoSize = true;
            this.WD.Enabled = false;
            this.WD.Location = new System.Drawing.Point(23, 32);
            this.WD.Name = "WD";
            this.WD.Size = new System.Drawing.Size(78, 16);
            this.WD.TabIndex = 0;
            this.WD.Text = "Watch Dog";
            this.WD.UseVisualStyleBackColor = true;
            this.WD.Click += new System.EventHandler(this.WD_Click);
            // 
            // groupBox3
            // 
            this.groupBox3.Controls.Add(this.SetP);
            this.groupBox3.Controls.Add(this.SetS);
            this.groupBox3.Controls.Add(this.DO7);
            this.groupBox3.Controls.Add(this.DO6);
            this.groupBox3.Controls.Add(this.DO5);
            this.groupBox3.Controls.Add(this.DO4);
            this.groupBox3.Controls.Add(this.DO3);
            this.groupBox3.Controls.Add(this.DO2);
            this.groupBox3.Controls.Add(this.DO1);
            this.groupBox3.Controls.Add(this.DO0);
            this.groupBox3.Controls.Add(this.DI13);
            this.groupBox3.Controls.Add(this.DI12);
            this.groupBox3.Controls.Add(this.DI11);
            this.groupBox3.Controls.Add(this.DI10);
            this.groupBox3.Controls.Add(this.DI9);
            this.groupBox3.Controls.Add(this.DI8);
            this.groupBox3.Controls.Add(this.DI7);
            this.groupBox3.Controls.Add(this.DI6);
            this.groupBox3.Controls.Add(this.DI5);
            this.groupBox3.Controls.Add(this.DI4);
            this.groupBox3.Controls.Add(this.DI3);
            this.groupBox3.Controls.Add(this.DI2);
            this.groupBox3.Controls.Add(this.DI1);
            this.groupBox3.Controls.Add(this.DI0);
            this.groupBox3.Location = new System.Drawing.Point(3, 190);
            this.groupBox3.Name = "groupBox3";
            this.groupBox3.Size = new System.Drawing.Size(509, 181);
            this.groupBox3.TabIndex = 1;
            this.groupBox3.TabStop = false;
            this.groupBox3.Text = "JetIO6550 Module Function";
            // 
            // SetP
            // 
            this.SetP.Enabled = false;
            this.SetP.Location = new System.Drawing.Point(403, 143);
            this.SetP.Name = "SetP";
            this.SetP.Size = new System.Drawing.Size(91, 23);
            this.SetP.TabIndex = 23;
            this.SetP.Text = "SetPowerOn";
            this.SetP.UseVisualStyleBackColor = true;
            this.SetP.Click += new System.EventHandler(this.SetP_Click);
            // 
            // SetS
            // 
            this.SetS.Enabled = false;
            this.SetS.Location = new System.Drawing.Point(295, 143);
            this.SetS.Name = "SetS";
            this.SetS.Size = new System.Drawing.Size(91, 23);
            this.SetS.TabIndex = 22;
            this.SetS.Text = "SetSafety";
            this.SetS.UseVisualStyleBackColor = true;
            this.SetS.Click += new System.EventHandler(this.SetS_Click);
            // 
            // DO7
            // 
            this.DO7.AutoSize = true;
            this.DO7.Enabled = false;
            this.DO7.Location = new System.Drawing.Point(452, 90);
            this.DO7.Name = "DO7";
            this.DO7.Size = new System.Drawing.Size(42, 16);
            this.DO7.TabIndex = 21;
            this.DO7.Text = "DO7";
            this.DO7.UseVisualStyleBackColor = true;
            this.DO7.Click += new System.EventHandler(this.DO7_Click);
            // 
            // DO6
            // 
            this.DO6.AutoSize = true;
            this.DO6.Enabled = false;
            this.DO6.Location = new System.Drawing.Point(390, 90);
            this.DO6.Name = "DO6";
            this.DO6.Size = new System.Drawing.Size(42, 16);
            this.DO6.TabIndex = 20;
            this.DO6.Text = "DO6";
            this.DO6.UseVisualStyleBackColor = true;
            this.DO6.Click += new System.EventHandler(this.DO6_Click);
            // 
            // DO5
            // 
            this.DO5.AutoSize = true;
            this.DO5.Enabled = false;
            this.DO5.Location = new System.Drawing.Point(328, 90);
            this.DO5.Name = "DO5";
            this.DO5.Size = new System.Drawing.Size(42, 16);
            this.DO5.TabIndex = 19;
            this.DO5.Text = "DO5";
            this.DO5.UseVisualStyleBackColor = true;
            this.DO5.Click += new System.EventHandler(this.DO5_Click);
            // 
            // DO4
            // 
            this.DO4.AutoSize = true;
            this.DO4.Enabled = false;
            this.DO4.Location = new System.Drawing.Point(266, 90);
            this.DO4.Name = "DO4";
            this.DO4.Size = new System.Drawing.Size(42, 16);
            this.DO4.TabIndex = 18;
            this.DO4.Text = "DO4";
            this.DO4.UseVisualStyleBackColor = true;
            this.DO4.Click += new System.EventHandler(this.DO4_Click);
            // 
            // DO3
            // 
            this.DO3.AutoSize = true;
            this.DO3.Enabled = false;
            this.DO3.Location = new System.Drawing.Point(204, 90);
            this.DO3.Name = "DO3";
            this.DO3.Size = new System.Drawing.Size(42, 16);
            this.DO3.TabIndex = 17;
            this.DO3.Text = "DO3";
            this.DO3.UseVisualStyleBackColor = true;
            this.DO3.Click += new System.EventHandler(this.DO3_Click);
            // 
            // DO2
            // 
            this.DO2.AutoSize = true;
            this.DO2.Enabled = false;
            this.DO2.Location = new System.Drawing.Point(142, 90);
            this.DO2.Name = "DO2";
            this.DO2.Size = new System.Drawing.Size(42, 16);
            this.DO2.TabIndex = 16;
            this.DO2.Text = "DO2";
            this.DO2.UseVisualStyleBackColor = true;
            this.DO2.Click += new System.EventHandler(this.DO2_Click);
            // 
            // DO1
            // 
            this.DO1.AutoSize = true;
            this.DO1.Enabled = false;
            this.DO1.Location = new System.Drawing.Point(80, 90);
            this.DO1.Name = "DO1";
            this.DO1.Size = new System.Drawing.Size(42, 16);
            this.DO1.TabIndex = 15;
            this.DO1.Text = "DO1";
            this.DO1.UseVisualStyleBackColor = true;
            this.DO1.Click += new System.EventHandler(this.DO1_Click);
            // 
            // DO0
            // 
            this.DO0.AutoSize = true;
            this.DO0.Enabled = false;
            this.DO0.Location = new System.Drawing.Point(18, 90);
            this.DO0.Name = "DO0";
            this.DO0.Size = new System.Drawing.Size(42, 16);
            this.DO0.TabIndex = 14;
            this.DO0.Text = "DO0";
            this.DO0.UseVisualStyleBackColor = true;
            this.DO0.Click += new System.EventHandler(this.DO0_Click);
            // 
            // DI13
            // 
            this.DI13.AutoSize = true;
            this.DI13.Enabled = false;
            this.DI13.Location = new System.Drawing.Point(328, 55);
            this.DI13.Name = "DI13";
            this.DI13.Size = new System.Drawing.Size(48, 16);
            this.DI13.TabIndex = 13;
            this.DI13.Text = "DI13";
            this.DI13.UseVisualStyleBackColor = true;
            // 
            // DI12
            // 
            this.DI12.AutoSize = true;
            this.DI12.Enabled = false;
            this.DI12.Location = new System.Drawing.Point(266, 55);
            this.DI12.Name = "DI12";
            this.DI12.Size = new System.Drawing.Size(48, 16);
            this.DI12.TabIndex = 12;
            this.DI12.Text = "DI12";
            this.DI12.UseVisualStyleBackColor = true;
            // 
            // DI11
            // 
            this.DI11.AutoSize = true;
            this.DI11.Enabled = false;
            this.DI11.Location = new System.Drawing.Point(204, 55);
            this.DI11.Name = "DI11";
            this.DI11.Size = new System.Drawing.Size(48, 16);
            this.DI11.TabIndex = 11;
            this.DI11.Text = "DI11";
            this.DI11.UseVisualStyleBackColor = true;
            // 
            // DI10
            // 
            this.DI10.AutoSize = true;
            this.DI10.Enabled = false;
            this.DI10.Location = new System.Drawing.Point(142, 55);
            this.DI10.Name = "DI10";
            this.DI10.Size = new System.Drawing.Size(48, 16);
            this.DI10.TabIndex = 10;
            this.DI10.Text = "DI10";
            this.DI10.UseVisualStyleBackColor = true;
            // 
            // DI9
            // 
            this.DI9.AutoSize = true;
            this.DI9.Enabled = false;
            this.DI9.Location = new System.Drawing.Point(80, 55);
            this.DI9.Name = "DI9";
            this.DI9.Size = new System.Drawing.Size(42, 16);
            this.DI9.TabIndex = 9;
            this.DI9.Text = "DI9";
            this.DI9.UseVisualStyleBackColor = true;
            // 
            // DI8
            // 
            this.DI8.AutoSize = true;
            this.DI8.Enabled = false;
            this.DI8.Location = new System.Drawing.Point(18, 55);
            this.DI8.Name = "DI8";
            this.DI8.Size = new System.Drawing.Size(42, 16);
            this.DI8.TabIndex = 8;
            this.DI8.Text = "DI8";
            this.DI8.UseVisualStyleBackColor = true;
            // 
            // DI7
            // 
            this.DI7.AutoSize = true;
            this.DI7.Enabled = false;
            this.DI7.Location = new System.Drawing.Point(452, 33);
            this.DI7.Name = "DI7";
            this.DI7.Size = new System.Drawing.Size(42, 16);
            this.DI7.TabIndex = 7;
            this.DI7.Text = "DI7";
            this.DI7.UseVisualStyleBackColor = true;
            // 
            // DI6
            // 
            this.DI6.AutoSize = true;
            this.DI6.Enabled = false;
            this.DI6.Location = new System.Drawing.Point(390, 33);
            this.DI6.Name = "DI6";
            this.DI6.Size = new System.Drawing.Size(42, 16);
            this.DI6.TabIndex = 6;
            this.DI6.Text = "DI6";
            this.DI6.UseVisualStyleBackColor = true;
            // 
            // DI5
            // 
            this.DI5.AutoSize = true;
            this.DI5.Enabled = false;
            this.DI5.Location = new System.Drawing.Point(328, 33);
            this.DI5.Name = "DI5";
            this.DI5.Size = new System.Drawing.Size(42, 16);
            this.DI5.TabIndex = 5;
            this.DI5.Text = "DI5";
            this.DI5.UseVisualStyleBackColor = true;
            // 
            // DI4
            // 
            this.DI4.AutoSize = true;
            this.DI4.Enabled = false;
            this.DI4.Location = new System.Drawing.Point(266, 33);
            this.DI4.Name = "DI4";
            this.DI4.Size = new System.Drawing.Size(42, 16);
            this.DI4.TabIndex = 4;
            this.DI4.Text = "DI4";
            this.DI4.UseVisualStyleBackColor = true;
            // 
            // DI3
            // 
            this.DI3.AutoSize = true;
            this.DI3.Enabled = false;
            this.DI3.Location = new System.Drawing.Point(204, 33);
            this.DI3.Name = "DI3";
            this.DI3.Size = new System.Drawing.Size(42, 16);
            this.DI3.TabIndex = 3;
            this.DI3.Text = "DI3";
            this.DI3.UseVisualStyleBackColor = true;
            // 
            // DI2
            // 
            this.DI2.AutoSize = true;
            this.DI2.Enabled = false;
            this.DI2.Location = new System.Drawing.Point(142, 33);
            this.DI2.Name = "DI2";
            this.DI2.Size = new System.Drawing.Size(42, 16);
            this.DI2.TabIndex = 2;
            this.DI2.Text = "DI2";
            this.DI2.UseVisualStyleBackColor = true;
            // 
            // DI1
            // 
            this.DI1.AutoSize = true;
            this.DI1.Enabled = false;
            this.DI1.Location = new System.Drawing.Point(80, 33);
            this.DI1.Name = "DI1";
            this.DI1.Size = new System.Drawing.Size(42, 16);
            this.DI1.TabIndex = 1;
            this.DI1.Text = "DI1";
            this.DI1.UseVisualStyleBackColor = true;
            // 
            // DI0
            // 
            this.DI0.AutoSize = true;
            this.DI0.Enabled = false;
            this.DI0.Location = new System.Drawing.Point(18, 33);
            this.DI0.Name = "DI0";
            this.DI0.Size = new System.Drawing.Size(42, 16);
            this.DI0.TabIndex = 0;
            this.DI0.Text = "DI0";
            this.DI0.UseVisualStyleBackColor = true;
            // 
            // timer1
            // 
            this.timer1.Interval = 1000;
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(512, 383);
            this.Controls.Add(this.groupBox3);
            this.Controls.Add(this.groupBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "JetIO6550";
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.Form1_FormClosed);
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.groupBox3.ResumeLayout(false);
            this.groupBox3.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Button btnClose;
        private System.Windows.Forms.Button btnOpen;
        private System.Windows.Forms.TextBox FV;
        private System.Windows.Forms.TextBox MN;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox IA;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.CheckBox WD;
        private System.Windows.Forms.Button btnUpdate;
        private System.Windows.Forms.TextBox WDT;
        private System.Windows.Forms.GroupBox groupBox3;
        private System.Windows.Forms.CheckBox DO2;
        private System.Windows.Forms.CheckBox DO1;
        private System.Windows.Forms.CheckBox DO0;
        private System.Windows.Forms.CheckBox DI13;
        private System.Windows.Forms.CheckBox DI12;
        private System.Windows.Forms.CheckBox DI11;
        private System.Windows.Forms.CheckBox DI10;
        private System.Windows.Forms.CheckBox DI9;
        private System.Windows.Forms.CheckBox DI8;
        private System.Windows.Forms.CheckBox DI7;
        private System.Windows.Forms.CheckBox DI6;
        private System.Windows.Forms.CheckBox DI5;
        private System.Windows.Forms.CheckBox DI4;
        private System.Windows.Forms.CheckBox DI3;
        private System.Windows.Forms.CheckBox DI2;
        private System.Windows.Forms.CheckBox DI1;
        private System.Windows.Forms.CheckBox DI0;
        private System.Windows.Forms.CheckBox DO7;
        private System.Windows.Forms.CheckBox DO6;
        private System.Windows.Forms.CheckBox DO5;
        private System.Windows.Forms.CheckBox DO4;
        private System.Windows.Forms.CheckBox DO3;
        private System.Windows.Forms.Button SetP;
        private System.Windows.Forms.Button SetS;
        private System.Windows.Forms.Timer timer1;
    }
}
