// Stands in for the maker's outside library it.seneca.* (namespaces it.seneca.controls,
// it.seneca.utility and it.seneca.controls.Forms): message dialogs, file dialogs, the waiting
// window and the connection dialog.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.IO.Ports;
using System.Threading;
using System.Windows.Forms;
using it.seneca.modules;
using it.seneca.modules.modbus;

namespace it.seneca.controls
{
    public static class HelperDialog
    {
        /// <summary>Caption of every dialog.</summary>
        public static string DialogTitle { get; set; }

        public static void ErrorDialog(string text, Exception exception)
        {
            MessageBox.Show(exception == null ? text : text + "\n" + exception.Message, DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Error);
        }

        /// <summary>True when the user answers Yes.</summary>
        public static bool YesNoDialog(string text)
        {
            return MessageBox.Show(text, DialogTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes;
        }

        /// <summary>The English text under an English UI culture, else the Italian one.</summary>
        internal static string T(string it, string en)
        {
            return Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName == "en" ? en : it;
        }
    }
}

namespace it.seneca.utility
{
    public static class EasyHelperUI
    {
        /// <summary>The chosen file, or null when cancelled.</summary>
        public static string OpenFile(string filter, string folder)
        {
            using (OpenFileDialog d = new OpenFileDialog { Filter = filter, InitialDirectory = folder })
                return d.ShowDialog() == DialogResult.OK ? d.FileName : null;
        }

        /// <summary>The chosen file, or null when cancelled; name may be a whole path.</summary>
        public static string SaveAs(string filter, string folder, string name)
        {
            using (SaveFileDialog d = new SaveFileDialog { Filter = filter, FileName = Path.GetFileName(name),
                InitialDirectory = Path.IsPathRooted(name) ? Path.GetDirectoryName(name) : folder })
                return d.ShowDialog() == DialogResult.OK ? d.FileName : null;
        }
    }
}

namespace it.seneca.controls.Forms
{
    using it.seneca.controls;

    /// <summary>Runs the work off the UI thread while it shows; a returned text is shown as an error.</summary>
    public class Waiter : Form
    {
        private Func<string> work;

        public Waiter(Func<string> work, string text)
        {
            this.work = work;
            Text = HelperDialog.DialogTitle;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            ControlBox = false;
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(300, 70);
            Controls.Add(new Label { Text = text ?? HelperDialog.T("Attendere...", "Please wait..."), Location = new Point(12, 10), AutoSize = true });
            Controls.Add(new ProgressBar { Style = ProgressBarStyle.Marquee, Location = new Point(12, 36), Size = new Size(276, 20) });
        }

        protected override void OnShown(EventArgs e)
        {
            base.OnShown(e);
            new Thread(() =>
            {
                string message;
                try { message = work(); }
                catch (Exception ex) { message = ex.Message; }
                BeginInvoke((Action)(() =>
                {
                    if (message != null) HelperDialog.ErrorDialog(message, null);
                    Close();
                }));
            }) { IsBackground = true }.Start();
        }
    }

    /// <summary>
    /// The user picks a serial port and a way of connecting; Search opens the port and asks the
    /// search callback for a device. OK only when one was found.
    /// </summary>
    public class Connection : Form
    {
        private Func<IModbusAdapter, Device> search;
        private ComboBox cmbPort = new ComboBox { Name = "cmbPort" };
        private ComboBox cmbOption = new ComboBox { Name = "cmbOption", DropDownStyle = ComboBoxStyle.DropDownList };
        private ComboBox cmbRate = new ComboBox { Name = "cmbRate", DropDownStyle = ComboBoxStyle.DropDownList };
        private ComboBox cmbParity = new ComboBox { Name = "cmbParity", DropDownStyle = ComboBoxStyle.DropDownList };
        private NumericUpDown numSlave = new NumericUpDown { Name = "numSlave", Minimum = 1, Maximum = 247 };
        private Label lblStatus = new Label { Name = "lblStatus", AutoSize = true, ForeColor = Color.Red };
        private Button btnSearch = new Button { Name = "btnSearch" };
        private Button btnCancel = new Button { Name = "btnCancel", DialogResult = DialogResult.Cancel };

        public IModbusAdapter Adapter { get; private set; }
        public Device Device { get; private set; }

        public Connection(IModbusAdapter current, Func<IModbusAdapter, Device> search, List<ConnectionOption> options)
        {
            this.search = search;
            Adapter = current;
            Text = HelperDialog.T("Connessione", "Connection");
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = MinimizeBox = false;
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(320, 215);
            string[] names = { HelperDialog.T("Porta", "Port"), HelperDialog.T("Collegamento", "Link"),
                HelperDialog.T("Velocità", "Baud rate"), HelperDialog.T("Parità", "Parity"), HelperDialog.T("Indirizzo", "Address") };
            Control[] fields = { cmbPort, cmbOption, cmbRate, cmbParity, numSlave };
            for (int i = 0; i < fields.Length; i++)
            {
                Controls.Add(new Label { Text = names[i], Location = new Point(12, 15 + 30 * i), AutoSize = true });
                fields[i].SetBounds(120, 12 + 30 * i, 185, 24);
                Controls.Add(fields[i]);
            }
            lblStatus.Location = new Point(12, 160);
            btnSearch.Text = HelperDialog.T("Cerca", "Search");
            btnSearch.SetBounds(140, 180, 80, 26);
            btnSearch.Click += btnSearch_Click;
            btnCancel.Text = HelperDialog.T("Annulla", "Cancel");
            btnCancel.SetBounds(225, 180, 80, 26);
            Controls.AddRange(new Control[] { lblStatus, btnSearch, btnCancel });
            AcceptButton = btnSearch;
            CancelButton = btnCancel;

            cmbPort.Items.AddRange(SerialPort.GetPortNames());
            cmbPort.Text = current != null ? current.Port : cmbPort.Items.Count > 0 ? (string)cmbPort.Items[0] : "";
            foreach (int r in ConnectionOption.Rates) cmbRate.Items.Add(r);
            cmbParity.Items.AddRange(new object[] { Parity.None, Parity.Odd, Parity.Even });
            cmbOption.SelectedIndexChanged += (s, e) =>
            {
                ConnectionOption o = (ConnectionOption)cmbOption.SelectedItem;
                cmbRate.SelectedIndex = o.Rate;
                cmbParity.SelectedItem = o.Parity;
                numSlave.Value = o.Slave;
                cmbRate.Enabled = cmbParity.Enabled = numSlave.Enabled = o.HasOptions;
            };
            cmbOption.Items.AddRange(options.ToArray());
            if (options.Count > 0) cmbOption.SelectedIndex = 0;
        }

        private void btnSearch_Click(object sender, EventArgs e)
        {
            ConnectionOption o = (ConnectionOption)cmbOption.SelectedItem;
            ConnectionOption chosen = new ConnectionOption { Name = o.Name, Bits = o.Bits, Stop = o.Stop,
                Rate = cmbRate.SelectedIndex, Parity = (Parity)cmbParity.SelectedItem, Slave = (int)numSlave.Value };
            ModbusRtu bus;
            try
            {
                bus = new ModbusRtu(cmbPort.Text, chosen);
            }
            catch (Exception ex)
            {
                lblStatus.Text = ex.Message;
                return;
            }
            Cursor = Cursors.WaitCursor;
            Device found = search(bus);
            Cursor = Cursors.Default;
            if (found == null)
            {
                bus.Close();
                lblStatus.Text = HelperDialog.T("Nessun dispositivo trovato", "No device found");
                return;
            }
            Adapter = bus;
            Device = found;
            DialogResult = DialogResult.OK;
        }
    }
}
