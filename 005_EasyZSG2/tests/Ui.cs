/*
 * Base for the UI tests: around each test it starts a simulated ZSG2 through a bash script and
 * stops it again, closing every open form. It also gives helpers that act as the user. Private
 * controls and fields are reached by reflection. Pump runs the message loop until a condition
 * holds. Answer answers modal dialogs from a WinForms timer: the dialog's own message loop keeps
 * ticking the timer while the click that opened it is still blocked. Parallel runs are turned off
 * for the assembly because the tests share the device port, the dump file, Application.OpenForms
 * and the user's files.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using it.seneca.controls.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace EasyZSG2.Tests
{
    /// <summary>The simulated ZSG2 on DEVICE_PORT, started fresh for each test, and helpers that act as the user.</summary>
    public abstract class DeviceTest : IDisposable
    {
        /// <summary>
        /// Example: the default port /dev/ttyUSB0 makes Dump /tmp/zdev.ttyUSB0.regs.
        /// </summary>
        public static readonly string Port = Environment.GetEnvironmentVariable("DEVICE_PORT") ?? "/dev/ttyUSB0";
        public static readonly string Dump = "/tmp/zdev." + Path.GetFileName(Port) + ".regs";
        /// <summary>
        /// Found once, when the type is first used, and shared by all tests.
        /// </summary>
        private static readonly string root = Root();

        protected DeviceTest()
        {
            Device("start", Path.Combine(root, "stubs", "device", "zsg2.regs"));
        }

        public void Dispose()
        {
            // Copied into an ArrayList first because disposing a form removes it from OpenForms
            // while the loop is going through it.
            foreach (Form f in new ArrayList(Application.OpenForms)) f.Dispose();
            Device("stop", "");
        }

        private static string Root()
        {
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            while (!Directory.Exists(Path.Combine(dir, "stubs", "device"))) dir = Path.GetDirectoryName(dir);
            return dir;
        }

        protected static void Device(string verb, string regs)
        {
            // The script path and the register argument are quoted so paths with spaces stay one
            // argument. stop passes an empty string. UseShellExecute must be false to start bash
            // directly.
            ProcessStartInfo p = new ProcessStartInfo("bash", "\"" + Path.Combine(root, "stubs", "device", "device.sh") + "\" " + verb + " \"" + regs + "\"") { UseShellExecute = false };
            // Waiting for the script to exit makes the device's start or stop finish before the
            // test goes on.
            using (Process proc = Process.Start(p)) proc.WaitForExit();
        }

        /// <summary>The device's register as the simulated device dumped it after the last write.</summary>
        protected static int Register(int reg)
        {
            // Each dump line is "register value". For example, the line "11 4321" makes
            // Register(11) return 4321. A register missing from the dump gives 0.
            string line = File.ReadAllLines(Dump).FirstOrDefault(l => l.Split(' ')[0] == reg.ToString());
            return line == null ? 0 : int.Parse(line.Split(' ')[1]);
        }

        protected static T Get<T>(object o, string name)
        {
            return (T)o.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
        }

        protected static T Find<T>(Control c, string name) where T : Control
        {
            // Throws IndexOutOfRangeException when no control has that name.
            return (T)c.Controls.Find(name, true)[0];
        }

        protected static void Pump(Func<bool> done, int ms = 5000)
        {
            // Returns when done() holds or the time is up. A timeout is not reported.
            DateTime end = DateTime.Now.AddMilliseconds(ms);
            while (!done() && DateTime.Now < end)
            {
                Application.DoEvents();
                Thread.Sleep(10);
            }
        }

        /// <summary>Runs act and answers, in order, the modal dialogs it opens (each answer says whether it
        /// took the form); how many were answered.</summary>
        protected static int Answer(Action act, params Func<Form, bool>[] answers)
        {
            // The timer runs on the UI thread and only ticks while a message loop runs, such as
            // the modal loop of a dialog that act opened.
            int next = 0;
            HashSet<Form> done = new HashSet<Form>();
            System.Windows.Forms.Timer t = new System.Windows.Forms.Timer { Interval = 100 };
            t.Tick += (s, e) =>
            {
                // Only visible modal forms not yet answered are offered, and only to
                // answers[next]. An answer that returns false keeps its turn for a later dialog.
                // So with Box(Yes), Box(OK), the Yes goes to the first message box and the OK to
                // the next one.
                foreach (Form f in new ArrayList(Application.OpenForms))
                    if (next < answers.Length && f.Modal && f.Visible && !done.Contains(f) && answers[next](f))
                    {
                        done.Add(f);
                        next++;
                    }
            };
            t.Start();
            try { act(); }
            finally { t.Dispose(); }
            return next;
        }

        /// <summary>Answers a message box with r, keeping its text.</summary>
        protected static Func<Form, bool> Box(DialogResult r, List<string> texts = null)
        {
            return f =>
            {
                // Message boxes are recognised by the private field msgbox_text. Forms without it
                // are declined.
                FieldInfo text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
                if (text == null) return false;
                if (texts != null) texts.Add((string)text.GetValue(f));
                // Setting DialogResult on a modal form closes it and ends its ShowDialog.
                f.DialogResult = r;
                return true;
            };
        }

        /// <summary>Types a file name in an open/save dialog and confirms it (null: cancels).</summary>
        protected static Func<Form, bool> FileName(string path)
        {
            return f =>
            {
                // Finds the buttons by their English texts. The file name goes into the editable
                // combo box (DropDown style).
                if (f.GetType().Name != "DialogForm") return false;
                List<Control> all = f.Controls.Cast<Control>().ToList();
                if (path == null)
                {
                    all.OfType<Button>().First(b => b.Text == "Cancel").PerformClick();
                    return true;
                }
                all.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = path;
                all.OfType<Button>().First(b => b.Text == "Open" || b.Text == "Save").PerformClick();
                return true;
            };
        }

        /// <summary>Picks the port, link option and slave address in the Connection dialog and searches;
        /// cancels when nothing is found, keeping the status text.</summary>
        protected static Func<Form, bool> Connect(string port, int option = 0, int slave = 1, List<string> status = null)
        {
            return f =>
            {
                if (!(f is Connection)) return false;
                Find<ComboBox>(f, "cmbPort").Text = port;
                // The option is set before the address because selecting an option fills in its
                // own rate, parity and address.
                Find<ComboBox>(f, "cmbOption").SelectedIndex = option;
                Find<NumericUpDown>(f, "numSlave").Value = slave;
                // The search runs synchronously. When it finds a device the dialog has already set
                // OK and is closing; otherwise the status is read and the dialog is cancelled.
                Find<Button>(f, "btnSearch").PerformClick();
                if (status != null) status.Add(Find<Label>(f, "lblStatus").Text);
                if (f.DialogResult != DialogResult.OK) Find<Button>(f, "btnCancel").PerformClick();
                return true;
            };
        }
    }
}
