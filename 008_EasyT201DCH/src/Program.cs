/*
 * Starts the Windows Forms application on a single-threaded apartment thread by setting rendering
 * defaults, then runs the message loop with a new Main.
 */
using System;
using System.Windows.Forms;
using it.seneca.simpleworkspace;
using it.seneca.controls;
using it.seneca.modules;
using it.seneca.modules.modbus;

namespace EasyT201DCH
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            // Must run before any window is created, or Windows Forms throws; false selects GDI
            // text rendering.
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Main());
        }
    }
}
