// Stands in for the maker's outside library it.seneca.* (namespace it.seneca.controls.ZSG2): the
// ZSG2 configuration control, not rebuilt but replaced by a plain control with a few pages of
// register fields. Register layout chosen here: 0 model code, 1 firmware version (high byte
// major, low byte minor), 10..19 configuration, 30..31 measurements.
using System;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Text;
using System.Windows.Forms;
using it.seneca.controls;
using it.seneca.modules;

namespace it.seneca.controls.ZSG2
{
    public class ZSG2Control : UserControl
    {
        public const int MODEL = 0x2002;
        public const int FIRST = 10;
        public const int MEASURES = 30;

        private class Field
        {
            public int Page, Min, Max, Default;
            public string Key, It, En;
        }

        // One field per configuration register, FIRST onwards.
        private static readonly Field[] fields = {
            new Field { Page = 0, Key = "sensitivity", It = "Sensibilità cella (µV/V)", En = "Cell sensitivity (µV/V)", Max = 65535, Default = 2000 },
            new Field { Page = 0, Key = "fullscale", It = "Fondo scala", En = "Full scale", Max = 65535, Default = 1000 },
            new Field { Page = 0, Key = "zero", It = "Zero", En = "Zero", Max = 65535 },
            new Field { Page = 1, Key = "filter", It = "Livello filtro", En = "Filter level", Max = 6, Default = 3 },
            new Field { Page = 1, Key = "samplerate", It = "Velocità campionamento", En = "Sample rate", Max = 3, Default = 1 },
            new Field { Page = 2, Key = "output", It = "Tipo uscita", En = "Output type", Max = 3 },
            new Field { Page = 2, Key = "outmin", It = "Scala uscita min", En = "Output scale min", Max = 65535 },
            new Field { Page = 2, Key = "outmax", It = "Scala uscita max", En = "Output scale max", Max = 65535, Default = 1000 },
            new Field { Page = 3, Key = "address", It = "Indirizzo Modbus", En = "Modbus address", Min = 1, Max = 247, Default = 1 },
            new Field { Page = 3, Key = "baudrate", It = "Velocità seriale", En = "Baud rate", Max = 7, Default = 5 },
        };

        private int[] model = new int[fields.Length];
        private NumericUpDown[] boxes = new NumericUpDown[fields.Length];
        private TabControl tabs = new TabControl { Name = "tabs", Dock = DockStyle.Fill };

        /// <summary>The link ReadFromModbus, WriteToModbus and the test window use.</summary>
        public IModbusAdapter Adapter { get; set; }
        public bool HideTabsPages { get; set; }

        public ZSG2Control()
        {
            string[] pages = { HelperDialog.T("Cella", "Load cell"), HelperDialog.T("Filtro", "Filter"),
                HelperDialog.T("Uscita", "Output"), HelperDialog.T("Comunicazione", "Communication") };
            foreach (string p in pages) tabs.TabPages.Add(new TabPage(p));
            for (int i = 0; i < fields.Length; i++)
            {
                Field f = fields[i];
                model[i] = f.Default;
                TabPage page = tabs.TabPages[f.Page];
                int y = 20 + 32 * (page.Controls.Count / 2);
                page.Controls.Add(new Label { Text = HelperDialog.T(f.It, f.En), Location = new Point(20, y + 3), AutoSize = true });
                boxes[i] = new NumericUpDown { Name = f.Key, Minimum = f.Min, Maximum = f.Max, Value = f.Default, Location = new Point(260, y), Width = 120 };
                page.Controls.Add(boxes[i]);
            }
            Controls.Add(tabs);
        }

        /// <summary>Reads the identification registers; the device, or null when it is no ZSG2.</summary>
        public Device Search(IModbusAdapter bus)
        {
            int[] id;
            try { id = bus.ReadHoldingRegisters(0, 2); }
            catch (IOException) { return null; }
            if (id[0] != MODEL) return null;
            return new Device { Port = bus.Port, Name = "ZSG2", Version = string.Format("{0}.{1}", id[1] >> 8, id[1] & 0xFF) };
        }

        /// <summary>Takes the model from the text form ("key=value" lines); unknown keys are skipped.</summary>
        public void ReadConfiguration(string text)
        {
            foreach (string line in text.Split('\n'))
            {
                string[] kv = line.Trim().Split('=');
                int i = Array.FindIndex(fields, f => kv.Length == 2 && f.Key == kv[0]);
                if (i >= 0) model[i] = int.Parse(kv[1], CultureInfo.InvariantCulture);
            }
        }

        /// <summary>The model as text.</summary>
        public string SaveConfiguration()
        {
            StringBuilder s = new StringBuilder();
            for (int i = 0; i < fields.Length; i++) s.AppendFormat(CultureInfo.InvariantCulture, "{0}={1}\r\n", fields[i].Key, model[i]);
            return s.ToString();
        }

        /// <summary>Model to fields (values out of a field's range are clamped).</summary>
        public void LoadModel()
        {
            for (int i = 0; i < fields.Length; i++) boxes[i].Value = Math.Max(fields[i].Min, Math.Min(fields[i].Max, model[i]));
        }

        /// <summary>Fields to model.</summary>
        public void WriteModel()
        {
            for (int i = 0; i < fields.Length; i++) model[i] = (int)boxes[i].Value;
        }

        /// <summary>Model from the device; touches no control.</summary>
        public void ReadFromModbus()
        {
            model = Link().ReadHoldingRegisters(FIRST, fields.Length);
        }

        /// <summary>Model to the device; touches no control.</summary>
        public void WriteToModbus()
        {
            Link().WriteHoldingRegisters(FIRST, (int[])model.Clone());
        }

        private IModbusAdapter Link()
        {
            if (Adapter == null) throw new InvalidOperationException(HelperDialog.T("Dispositivo non connesso", "Device not connected"));
            return Adapter;
        }

        /// <summary>Shows a window that polls the measurement registers.</summary>
        public void OpenTestForm()
        {
            Form test = new Form { Name = "ZSG2Test", Text = "Test ZSG2", ClientSize = new Size(320, 100), StartPosition = FormStartPosition.CenterParent };
            Label[] values = { new Label { Name = "lblMeasure" }, new Label { Name = "lblNet" } };
            string[] names = { HelperDialog.T("Misura", "Measure"), HelperDialog.T("Peso netto", "Net weight") };
            for (int i = 0; i < 2; i++)
            {
                test.Controls.Add(new Label { Text = names[i], Location = new Point(20, 20 + 30 * i), AutoSize = true });
                values[i].SetBounds(180, 20 + 30 * i, 120, 20);
                test.Controls.Add(values[i]);
            }
            Timer poll = new Timer { Interval = 500 };
            poll.Tick += (s, e) =>
            {
                try
                {
                    int[] m = Link().ReadHoldingRegisters(MEASURES, 2);
                    values[0].Text = m[0].ToString();
                    values[1].Text = m[1].ToString();
                }
                catch (Exception ex)
                {
                    values[0].Text = values[1].Text = "---";
                    test.Text = "Test ZSG2: " + ex.Message;
                }
            };
            test.FormClosed += (s, e) => poll.Dispose();
            poll.Start();
            test.Show(FindForm());
        }

        /// <summary>Goes to the next page; true while a further page exists.</summary>
        public bool NextTab()
        {
            if (tabs.SelectedIndex < tabs.TabCount - 1) tabs.SelectedIndex++;
            return tabs.SelectedIndex < tabs.TabCount - 1;
        }

        /// <summary>Goes to the previous page; true while an earlier page exists.</summary>
        public bool PrevTab()
        {
            if (tabs.SelectedIndex > 0) tabs.SelectedIndex--;
            return tabs.SelectedIndex > 0;
        }
    }
}
