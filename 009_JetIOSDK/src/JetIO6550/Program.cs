/*
 * Runs Form1 as the program's main window, on an STA thread.
 */
using System;
using System.Windows.Forms;

namespace JetIO6550
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.Run(new Form1());
        }
    }
}
