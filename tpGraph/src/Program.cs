/*
 * Entry point that enables visual styles, keeps GDI-based control text rendering as the default,
 * and runs Form1 until it closes.
 */
using System;
using System.Windows.Forms;

namespace tpGraph
{
    static class Program
    {
        /// <summary>
        /// アプリケーションのメイン エントリ ポイント。
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Form1());
        }
    }
}
