/*
 * Starts the Windows Forms app: it turns on visual styles, then runs Form1 as the main window
 * until that window closes.
 */
using System;
using System.Windows.Forms;

namespace RaltaBex
{
    static class Program
    {
        /// <summary>
        /// アプリケーションのメイン エントリ ポイントです。
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            // Must run before any window is created, or Windows Forms throws an exception.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Form1());
        }
    }
}
