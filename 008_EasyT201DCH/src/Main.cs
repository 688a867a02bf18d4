using System;
using System.ComponentModel;
using System.Windows.Forms;
using it.seneca.controls;
using it.seneca.simpleworkspace;

// 003_EasyT201DCHHW2 compiles this file by a link with HW2 defined: the same window for the second
// hardware version, with that program's Const and Workspace.
#if HW2
namespace EasyT201DCH_HW2
#else
namespace EasyT201DCH
#endif
{
    public class Main : Form
    {
        private MenuStrip topMenu;
        private ToolStripMenuItem linguaToolStripMenuItem;
        private ToolStripMenuItem italianoToolStripMenuItem;
        private ToolStripMenuItem englishToolStripMenuItem;
        private IContainer components = null;

        public Main()
        {
            //percorso di lavoro nei Documenti
            Workspace.Configure(WorkspaceDirectory.Documents, Const.DOCUMENTS, Const.NAME, 100, "Workspace.xml");
            Workspace.SetCulture();
            InitializeComponent();
            Text = String.Format(Const.TITLE, Workspace.Version);
            HelperDialog.DialogTitle = Const.NAME;
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
        }

        private void italianoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            Workspace.SwitchITA();
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
            MessageBox.Show("Riavviare l'applicativo per applicare la modifica!");
        }

        private void englishToolStripMenuItem_Click(object sender, EventArgs e)
        {
            Workspace.SwitchENG();
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
            MessageBox.Show("Restart application to apply options!");
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(Main));
            this.topMenu = new MenuStrip();
            this.linguaToolStripMenuItem = new ToolStripMenuItem();
            this.italianoToolStripMenuItem = new ToolStripMenuItem();
            this.englishToolStripMenuItem = new ToolStripMenuItem();
            this.topMenu.SuspendLayout();
            this.SuspendLayout();
            // 
            // topMenu
            // 
            this.topMenu.Items.AddRange(new ToolStripItem[] {
            this.linguaToolStripMenuItem});
            resources.ApplyResources(this.topMenu, "topMenu");
            this.topMenu.Name = "topMenu";
            // 
            // linguaToolStripMenuItem
            // 
            this.linguaToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
            this.italianoToolStripMenuItem,
            this.englishToolStripMenuItem});
            this.linguaToolStripMenuItem.Name = "linguaToolStripMenuItem";
            resources.ApplyResources(this.linguaToolStripMenuItem, "linguaToolStripMenuItem");
            // 
            // italianoToolStripMenuItem
            // 
            this.italianoToolStripMenuItem.Name = "italianoToolStripMenuItem";
            resources.ApplyResources(this.italianoToolStripMenuItem, "italianoToolStripMenuItem");
            this.italianoToolStripMenuItem.Click += new EventHandler(this.italianoToolStripMenuItem_Click);
            // 
            // englishToolStripMenuItem
            // 
            this.englishToolStripMenuItem.Name = "englishToolStripMenuItem";
            resources.ApplyResources(this.englishToolStripMenuItem, "englishToolStripMenuItem");
            this.englishToolStripMenuItem.Click += new EventHandler(this.englishToolStripMenuItem_Click);
            // 
            // Main
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.topMenu);
            this.MainMenuStrip = this.topMenu;
            this.Name = "Main";
            this.topMenu.ResumeLayout(false);
            this.topMenu.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
