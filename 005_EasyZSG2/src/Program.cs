/*
 * Starts the Windows Forms application with visual styles and GDI+ text rendering, then runs the
 * message loop on a new Main form until it closes. Const holds shared title, file-filter and
 * folder strings.
 */
using System;
using System.Windows.Forms;

namespace EasyZSG2 {
    internal class Const {
        public const string NAME = "ZSG2";
        public const string TITLE = "EASY Z-SG2 / Z-SG2-L (ver. {0})";
        public const string FILTER = "EASY Z-SG2 (*.zsg2)|*.zsg2|All files (*.*)|*.*";
        public const string DOCUMENTS = @"Vendorsoft\EASY ZSG2";
        public const string PROJECT = "project-zsg2";
    }

    static class Program {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main() {
            Application.EnableVisualStyles();
            // Both settings must come before any window is created, or this call throws.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Main());
        }
    }
}
