/*
 * xUnit tests that drive the ZSG2 main window the way a user would, against a simulated device
 * that the DeviceTest base starts fresh for each test. Start shows a window and pumps messages
 * until it is visible. Click and Field reach its controls by their private field names or control
 * names. Any click that opens a modal dialog is wrapped in Answer, which answers the dialogs in
 * order while the click is still blocked. Tests that touch files in the user's folders
 * (default.zsg2, Workspace.xml, the updater folder) save what was there and put it back in a
 * finally block.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using EasyZSG2.Properties;
using Xunit;

namespace EasyZSG2.Tests
{
    /// <summary>
    /// Because xUnit creates a new instance for each test, the DeviceTest constructor starts the
    /// device before every test, and its Dispose closes all forms and stops the device afterwards.
    /// </summary>
    public class MainTests : DeviceTest
    {
        /// <summary>
        /// Names of the NumericUpDown controls. The order matches onDevice index by index, so
        /// keys[1] "fullscale" is expected to read 3000, and register 10 + i holds keys[i].
        /// </summary>
        private static readonly string[] keys = { "sensitivity", "fullscale", "zero", "filter", "samplerate", "output", "outmin", "outmax", "address", "baudrate" };
        // the configuration registers 10..19 of stubs/device/zsg2.regs
        private static readonly int[] onDevice = { 2500, 3000, 15, 4, 2, 1, 100, 2000, 1, 5 };

        /// <summary>
        /// Pump gives up after 5000 ms without failing, so a window that never shows is only caught
        /// by later asserts.
        /// </summary>
        private Main Start()
        {
            Main main = new Main();
            main.Show();
            Pump(() => main.Visible);
            return main;
        }

        private static void Click(Main main, string name)
        {
            // The name must match a private instance field of Main exactly. Otherwise GetField
            // gives null and GetValue throws. Anything that is not a Button is cast to
            // ToolStripMenuItem, so any other control type throws InvalidCastException.
            object c = typeof(Main).GetField(name, System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(main);
            // PerformClick runs the handler synchronously, so a modal dialog it opens blocks here
            // until it is answered.
            if (c is Button) ((Button)c).PerformClick(); else ((ToolStripMenuItem)c).PerformClick();
        }

        /// <summary>
        /// Unlike Click, this searches the control tree recursively by control Name, so key must be
        /// the control's Name rather than a field name.
        /// </summary>
        private static NumericUpDown Field(Main main, string key)
        {
            return Find<NumericUpDown>(main, key);
        }

        private Main Connected()
        {
            Main main = Start();
            // Connect takes the dialog whether or not a device was found, so this 1 only proves
            // the Connection dialog opened. The title checks in the tests that use Connected show
            // whether the connection succeeded.
            Assert.Equal(1, Answer(() => Click(main, "buttonConnect"), Connect(Port)));
            return main;
        }

        [Fact]
        public void Start_ShowsVersionInTitleAndLanguageMarks()
        {
            Main main = Start();
            Assert.Equal("EASY Z-SG2 / Z-SG2-L (ver. " + Workspace.Version + ")", main.Text);
            Assert.Equal(Workspace.IsEnglish, Get<ToolStripMenuItem>(main, "englishToolStripMenuItem").Checked);
            Assert.Equal(!Workspace.IsEnglish, Get<ToolStripMenuItem>(main, "italianoToolStripMenuItem").Checked);
        }

        [Fact]
        public void Connect_FindsDeviceAndTurnsTitleGreen()
        {
            Main main = Connected();
            Label title = Get<Label>(main, "labelTitle");
            // The expected title ends in a space after the version the simulated device reports.
            Assert.Equal(Port + ": ZSG2 v.1.2 ", title.Text);
            Assert.Equal(Color.ForestGreen, title.ForeColor);
        }

        [Fact]
        public void Connect_NoDeviceFoundOrCancelled_LeavesNoConnection()
        {
            Main main = Start();
            string before = Get<Label>(main, "labelTitle").Text;
            List<string> status = new List<string>();
            List<string> errors = new List<string>();
            // the BUS link lets the address be changed: nothing answers at 7
            Answer(() => Click(main, "buttonConnect"), Connect(Port, 1, 7, status));
            // status holds the dialog's status label as it was after Search. A non-empty text
            // means the search set an error or a "no device" message.
            Assert.NotEqual("", status[0]);
            Assert.Equal(before, Get<Label>(main, "labelTitle").Text);
            Answer(() => Click(main, "buttonRead"), Box(DialogResult.OK, errors));
            // The Read error proves that the failed search left the window without an adapter.
            Assert.Equal(Resources.DEVICE_NO_CONN, errors.Single());
        }

        [Fact]
        public void WithoutConnection_ReadWriteAndTestShowTheError()
        {
            Main main = Start();
            List<string> errors = new List<string>();
            // Each button gets its own Answer, so each error box closes before the next click, and
            // errors collects the texts in click order.
            foreach (string b in new[] { "buttonRead", "buttonWrite", "buttonTest" })
                Answer(() => Click(main, b), Box(DialogResult.OK, errors));
            Assert.Equal(new[] { Resources.DEVICE_NO_CONN, Resources.DEVICE_NO_CONN, Resources.DEVICE_NO_CONN }, errors);
        }

        [Fact]
        public void New_LoadsDefaultFileOrKeepsTheValues()
        {
            // The user's own default.zsg2 is kept in memory and written back in finally. If there
            // was none, the copy this test writes is deleted.
            string def = Workspace.Documents() + "\\default.zsg2";
            string kept = File.Exists(def) ? File.ReadAllText(def) : null;
            try
            {
                // The file is removed first, so the first New finds no default file and must keep
                // 777.
                if (kept != null) File.Delete(def);
                Main main = Start();
                Field(main, "fullscale").Value = 777;
                Click(main, "buttonNew");
                Assert.Equal(777, Field(main, "fullscale").Value);
                // Lines are key=value separated by CRLF. Only fullscale and filter are given, so
                // only those two are checked.
                File.WriteAllText(def, "fullscale=4321\r\nfilter=6\r\n");
                Click(main, "buttonNew");
                Assert.Equal(4321, Field(main, "fullscale").Value);
                Assert.Equal(6, Field(main, "filter").Value);
            }
            finally
            {
                if (kept != null) File.WriteAllText(def, kept); else File.Delete(def);
            }
        }

        [Fact]
        public void SaveAsThenOpen_KeepsEveryValue()
        {
            // The Guid in "N" format (32 hex digits) makes the temporary name unique, so a file
            // left over from an earlier run cannot match.
            string path = Path.Combine(Path.GetTempPath(), "zsg2-test-" + Guid.NewGuid().ToString("N") + ".zsg2");
            try
            {
                Main main = Start();
                // Field i gets i + 2, capped at its Maximum because a larger Value throws. For
                // example, sensitivity gets 2 and baudrate gets 11 unless its Maximum is lower.
                // The values differ from field to field, so a key saved under the wrong name shows
                // up.
                for (int i = 0; i < keys.Length; i++) Field(main, keys[i]).Value = Math.Min(i + 2, Field(main, keys[i]).Maximum);
                Answer(() => Click(main, "buttonSave"), FileName(path));
                Assert.True(File.Exists(path));
                // Every field is reset to its Minimum, so Open has to restore each value from the
                // file.
                for (int i = 0; i < keys.Length; i++) Field(main, keys[i]).Value = Field(main, keys[i]).Minimum;
                Answer(() => Click(main, "buttonOpen"), FileName(path));
                for (int i = 0; i < keys.Length; i++) Assert.Equal(Math.Min(i + 2, Field(main, keys[i]).Maximum), Field(main, keys[i]).Value);
            }
            finally
            {
                File.Delete(path);
            }
        }

        [Fact]
        public void OpenOrSaveCancelled_ChangesNothing()
        {
            Main main = Start();
            Field(main, "zero").Value = 55;
            // FileName(null) presses Cancel. The 1 shows the open dialog appeared, and zero keeps
            // 55 because nothing was loaded.
            Assert.Equal(1, Answer(() => Click(main, "apriToolStripMenuItem"), FileName(null)));
            Assert.Equal(55, Field(main, "zero").Value);
            Assert.Equal(1, Answer(() => Click(main, "salvaConNomeToolStripMenuItem"), FileName(null)));
            // After a cancelled Save As, the private project path stays null.
            Assert.Null(Get<string>(main, "project"));
        }

        [Fact]
        public void Read_FillsTheFieldsFromTheDevice()
        {
            Main main = Connected();
            Click(main, "buttonRead");
            // Values are decimals and are cast to int to compare with onDevice element by element.
            Assert.Equal(onDevice, keys.Select(k => (int)Field(main, k).Value));
        }

        [Fact]
        public void Write_ChangesTheDeviceRegisters()
        {
            Main main = Connected();
            Field(main, "fullscale").Value = 4321;
            Field(main, "outmax").Value = 999;
            Click(main, "buttonWrite");
            // Following the register map in onDevice's comment, fullscale is keys[1], so register
            // 11, and outmax is keys[7], so register 17.
            Assert.Equal(4321, Register(11));
            Assert.Equal(999, Register(17));
        }

        [Fact]
        public void ReadWriteAndTest_DeviceGone_ShowTheErrorAndOpenNoTest()
        {
            Main main = Connected();
            // The device is stopped while the window still holds its open connection, so the next
            // requests fail.
            Device("stop", "");
            List<string> shown = new List<string>();
            Answer(() => Click(main, "buttonRead"), Box(DialogResult.OK, shown));
            Answer(() => Click(main, "buttonWrite"), Box(DialogResult.OK, shown));
            // Only the read and write error boxes are expected, each naming the port.
            Assert.Equal(2, shown.Count(m => m.Contains(Port)));
            // nothing went through the link, so Test asks to read; that read fails too
            Answer(() => Click(main, "buttonTest"), Box(DialogResult.Yes, shown), Box(DialogResult.OK, shown));
            Assert.Equal(Resources.NO_SYNC, shown[2]);
            Assert.Contains(Port, shown[3]);
            // The OpenForms indexer looks forms up by Name and gives null when none has that name.
            Assert.Null(Application.OpenForms["ZSG2Test"]);
        }

        [Fact]
        public void Test_NotSynced_ReadsOnYesThenPollsTheMeasures()
        {
            Main main = Connected();
            List<string> asked = new List<string>();
            Answer(() => Click(main, "buttonTest"), Box(DialogResult.Yes, asked));
            Assert.Equal(Resources.NO_SYNC, asked.Single());
            // Answering Yes reads the device first, so fullscale takes the device's 3000.
            Assert.Equal(3000, Field(main, "fullscale").Value);
            Form test = Application.OpenForms["ZSG2Test"];
            // Waits up to 5 s for the test window's first poll. 1234 and 1200 are the measure and
            // net values the simulated device answers.
            Pump(() => Find<Label>(test, "lblMeasure").Text != "");
            Assert.Equal("1234", Find<Label>(test, "lblMeasure").Text);
            Assert.Equal("1200", Find<Label>(test, "lblNet").Text);
            // once synced it asks no more
            Assert.Equal(0, Answer(() => Click(main, "buttonTest"), Box(DialogResult.No)));
            Assert.Equal(2, Application.OpenForms.Cast<Form>().Count(f => f.Name == "ZSG2Test"));
        }

        [Fact]
        public void Test_NotSyncedAndDeclined_OpensNothing()
        {
            Main main = Connected();
            Answer(() => Click(main, "buttonTest"), Box(DialogResult.No));
            Assert.Null(Application.OpenForms["ZSG2Test"]);
            // Declining skips the read, so fullscale keeps the 1000 it started with.
            Assert.Equal(1000, Field(main, "fullscale").Value);
        }

        [Fact]
        public void NextPrev_WalkThePagesAndStopAtTheEnds()
        {
            Main main = Start();
            TabControl tabs = Find<TabControl>(main, "tabs");
            Button next = Get<Button>(main, "btnNext"), prev = Get<Button>(main, "btnPrev");
            // TabCount - 1 clicks move from page 0 to the last page, where Next is disabled.
            for (int i = 1; i < tabs.TabCount; i++) next.PerformClick();
            Assert.Equal(tabs.TabCount - 1, tabs.SelectedIndex);
            Assert.False(next.Enabled);
            // The same number of Prev clicks returns to page 0, where Prev is disabled and Next is
            // enabled again.
            for (int i = 1; i < tabs.TabCount; i++) prev.PerformClick();
            Assert.Equal(0, tabs.SelectedIndex);
            Assert.False(prev.Enabled);
            Assert.True(next.Enabled);
        }

        [Fact]
        public void Language_IsStoredAndAppliedAtNextStart()
        {
            // The stored language setting lives here. The user's copy is kept and restored in
            // finally, or the file is deleted if there was none.
            string file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), @"Northwind\EASY ZSG2", "Workspace.xml");
            string kept = File.Exists(file) ? File.ReadAllText(file) : null;
            try
            {
                Main main = Start();
                // Switching language shows a restart notice, answered with OK. The check marks
                // change at once.
                Assert.Equal(1, Answer(() => Click(main, "englishToolStripMenuItem"), Box(DialogResult.OK)));
                Assert.True(Get<ToolStripMenuItem>(main, "englishToolStripMenuItem").Checked);
                Assert.False(Get<ToolStripMenuItem>(main, "italianoToolStripMenuItem").Checked);
                // With the invariant culture the system gives no language, so the stored choice
                // alone makes the new window English.
                Thread.CurrentThread.CurrentCulture = Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture;
                Assert.Equal("Connect", Get<Button>(Start(), "buttonConnect").Text);

                Assert.Equal(1, Answer(() => Click(main, "italianoToolStripMenuItem"), Box(DialogResult.OK)));
                Assert.False(Get<ToolStripMenuItem>(main, "englishToolStripMenuItem").Checked);
                // the stored Italian wins over an English system
                Thread.CurrentThread.CurrentCulture = Thread.CurrentThread.CurrentUICulture = new CultureInfo("en-US");
                Main again = Start();
                Assert.Equal("Connetti", Get<Button>(again, "buttonConnect").Text);
                Assert.True(Get<ToolStripMenuItem>(again, "italianoToolStripMenuItem").Checked);
            }
            finally
            {
                if (kept != null) File.WriteAllText(file, kept); else File.Delete(file);
            }
        }

        [Fact]
        public void UpdateFirmware_StartsTheUpdaterAndWaitsForIt()
        {
            // the stand-in updater put where the program looks for it: the root of the working folder's drive
            string dir = Path.Combine(Path.GetPathRoot(Directory.GetCurrentDirectory()), "ZSG2_UPDT");
            string exe = Path.Combine(dir, "myUpdateFw.exe");
            // made is true only when this test put the updater there, so only then is the folder
            // removed afterwards and an existing updater is left alone.
            bool made = !File.Exists(exe);
            if (made)
            {
                Directory.CreateDirectory(dir);
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "myUpdateFw.exe"), exe);
            }
            try
            {
                Main main = Start();
                string seen = null;
                // the user closes the updater's window: its process ends
                Thread closer = new Thread(() =>
                {
                    // Scans /proc for up to 20 s for a process whose command line contains
                    // ZSG2_UPDT. cmdline separates arguments with NUL characters, so they are
                    // turned into spaces. Entries that vanish or cannot be read are skipped, and
                    // so are non-numeric folder names.
                    DateTime end = DateTime.Now.AddSeconds(20);
                    while (seen == null && DateTime.Now < end)
                    {
                        foreach (string p in Directory.GetDirectories("/proc"))
                        {
                            int pid;
                            string cmd;
                            try { cmd = File.ReadAllText(Path.Combine(p, "cmdline")).Replace('\0', ' '); }
                            catch (Exception) { continue; }
                            if (!cmd.Contains("ZSG2_UPDT") || !int.TryParse(Path.GetFileName(p), out pid)) continue;
                            seen = cmd;
                            // The half-second pause lets the program settle into waiting before
                            // the kill ends the updater.
                            Thread.Sleep(500);
                            System.Diagnostics.Process.GetProcessById(pid).Kill();
                        }
                        Thread.Sleep(100);
                    }
                });
                closer.Start();
                // The click returns only after the updater has exited, so seen has been set by
                // then if the updater was started.
                Click(main, "updateToolStripMenuItem");
                Assert.NotNull(seen);
                // Join comes after the assert. If the assert fails, the thread still ends on its
                // own within the 20 s limit.
                closer.Join();
            }
            finally
            {
                if (made) Directory.Delete(dir, true);
            }
        }
    }
}
