// Stands in for the maker's firmware updater (an outside program): a window that says so and
// closes; it programs no device.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace myUpdateFw
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Form form = new Form { Text = "Firmware update", ClientSize = new Size(360, 110), StartPosition = FormStartPosition.CenterScreen };
            form.Controls.Add(new Label { Text = "Firmware updater stand-in: no firmware is sent.", Location = new Point(12, 20), AutoSize = true });
            Button close = new Button { Text = "Close", Location = new Point(270, 70) };
            close.Click += (s, e) => form.Close();
            form.Controls.Add(close);
            form.AcceptButton = close;
            Application.Run(form);
        }
    }
}
