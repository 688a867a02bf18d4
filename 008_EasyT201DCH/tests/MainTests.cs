using System;
using System.Collections;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

// 003_EasyT201DCHHW2's tests compile this file by a link with HW2 defined.
#if HW2
namespace EasyT201DCH_HW2.Tests
#else
namespace EasyT201DCH.Tests
#endif
{
    /// <summary>Each test runs with the program's documents folder moved aside and puts it back.</summary>
    public class MainTests : IDisposable
    {
        private readonly string folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Const.DOCUMENTS);
        private readonly string aside;

        public MainTests()
        {
            aside = folder + ".test-" + Guid.NewGuid().ToString("N");
            if (Directory.Exists(folder)) Directory.Move(folder, aside);
        }

        public void Dispose()
        {
            foreach (Form f in new ArrayList(Application.OpenForms)) f.Dispose();
            if (Directory.Exists(folder)) Directory.Delete(folder, true);
            if (Directory.Exists(aside)) Directory.Move(aside, folder);
        }

        /// <summary>A start of the program on a system with the given culture.</summary>
        private static Main Start(CultureInfo system)
        {
            Thread.CurrentThread.CurrentCulture = Thread.CurrentThread.CurrentUICulture = system;
            Main main = new Main();
            main.Show();
            Application.DoEvents();
            return main;
        }

        private static ToolStripMenuItem Item(Main main, string name)
        {
            return (ToolStripMenuItem)typeof(Main).GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(main);
        }

        /// <summary>Clicks the menu item and accepts the restart notice.</summary>
        private static void Choose(Main main, string name)
        {
            bool answered = false;
            System.Windows.Forms.Timer t = new System.Windows.Forms.Timer { Interval = 100 };
            t.Tick += (s, e) =>
            {
                foreach (Form f in new ArrayList(Application.OpenForms))
                    if (f != main && f.Modal)
                    {
                        f.DialogResult = DialogResult.OK;
                        answered = true;
                    }
            };
            t.Start();
            try { Item(main, name).PerformClick(); }
            finally { t.Dispose(); }
            Assert.True(answered);
        }

        [Fact]
        public void Start_ShowsVersionInTitle()
        {
            Main main = Start(CultureInfo.InvariantCulture);
            Assert.Equal(string.Format(Const.TITLE, Workspace.Version), main.Text);
            Assert.Matches(@"\d+\.\d+\.\d+\.\d+", main.Text);
        }

        [Fact]
        public void Language_WithoutSettingsFollowsTheSystemElseEnglish_ThenTheStoredChoiceAtNextStart()
        {
            Assert.Equal("Language", Item(Start(CultureInfo.InvariantCulture), "linguaToolStripMenuItem").Text);
            Assert.Equal("Lingua", Item(Start(new CultureInfo("it-IT")), "linguaToolStripMenuItem").Text);

            Main main = Start(CultureInfo.InvariantCulture);
            Choose(main, "italianoToolStripMenuItem");
            Assert.True(Item(main, "italianoToolStripMenuItem").Checked);
            Assert.Equal("Lingua", Item(Start(new CultureInfo("en-US")), "linguaToolStripMenuItem").Text);

            Choose(main, "englishToolStripMenuItem");
            Assert.False(Item(main, "italianoToolStripMenuItem").Checked);
            Main again = Start(new CultureInfo("it-IT"));
            Assert.Equal("Language", Item(again, "linguaToolStripMenuItem").Text);
            Assert.True(Item(again, "englishToolStripMenuItem").Checked);
        }

        [Fact]
        public void DocumentsFolder_IsCreatedOnFirstUse()
        {
            Main main = Start(CultureInfo.InvariantCulture);
            Assert.False(Directory.Exists(folder));
            Choose(main, "englishToolStripMenuItem");
            Assert.True(File.Exists(Path.Combine(folder, "Workspace.xml")));
            Directory.Delete(folder, true);
            Assert.Equal(folder, Workspace.Documents());
            Assert.True(Directory.Exists(folder));
        }
    }
}
