/*
 * Main window of a tool that edits device settings held by a ZSG2Control and moves them between
 * .zsg2 files and a device reached over Modbus RTU. Files pass through ReadConfiguration then
 * LoadModel on the way in, and WriteModel then SaveConfiguration on the way out. Device transfers
 * use ReadFromModbus then LoadModel, or WriteModel then WriteToModbus. Three fields are shared by
 * the handlers: modbus gates every device action, synced gates the test form, and project supplies
 * the default save name.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.IO.Ports;
using System.Windows.Forms;
using EasyZSG2.Properties;
using it.seneca.controls;
using it.seneca.controls.Forms;
using it.seneca.controls.ZSG2;
using it.seneca.modules;
using it.seneca.modules.modbus;
using it.seneca.simpleworkspace;
using it.seneca.utility;

namespace EasyZSG2
{
    public class Main : Form
    {
        private Panel panel1;
        private Button buttonConnect;
        private Button buttonNew;
        private MenuStrip topMenu;
        private ToolStripMenuItem fileToolStripMenuItem;
        private ToolStripMenuItem nuovoToolStripMenuItem;
        private ToolStripSeparator toolStripMenuItem3;
        private ToolStripMenuItem apriToolStripMenuItem;
        private ToolStripMenuItem salvaConNomeToolStripMenuItem;
        private ToolStripSeparator toolStripMenuItem2;
        private ToolStripMenuItem linguaToolStripMenuItem;
        private ToolStripMenuItem italianoToolStripMenuItem;
        private ToolStripMenuItem englishToolStripMenuItem;
        private Button buttonSave;
        private Button buttonOpen;
        private Panel panel6;
        private PictureBox pictureBox1;
        private Panel panel5;
        private Button buttonTest;
        private Button buttonWrite;
        private Button buttonRead;
        private Panel panel3;
        private Panel panel4;
        private Button btnPrev;
        private Button btnNext;
        private Panel panelTitle;
        private Label labelTitle;
        private Panel Panel2;
        private ZSG2Control ZSG2;
        private ToolStripMenuItem updateFirmwareToolStripMenuItem;
        private ToolStripMenuItem updateToolStripMenuItem;
        /// <summary>
        /// Filled from the connection dialog; here it is only used to build the title label text.
        /// </summary>
        Device device = null;
        /// <summary>
        /// Stays null until a connection dialog ends with OK; Read, Write and Test all refuse to
        /// run while it is null.
        /// </summary>
        private ModbusRtu modbus = null;
        /// <summary>
        /// Path of the last save, offered as the default name by SaveAs. Opening a file does not
        /// change it; while null, Const.PROJECT is offered instead.
        /// </summary>
        private String project = null;
        /// <summary>
        /// Set to true only when a device read or write finishes without an exception; nothing in
        /// this class sets it back to false.
        /// </summary>
        private Boolean synced = false;
        private IContainer components = null;

        /// <summary>
        /// The workspace and culture are set up before the controls are built. load_default comes
        /// last because it uses the ZSG2 control that InitializeComponent creates.
        /// </summary>
        public Main()
        {
            //percorso di lavoro nei Documenti
            Workspace.Configure(WorkspaceDirectory.Documents, @"Northwind\EASY ZSG2", "EASY_ZSG2", 100, "Workspace.xml");
            Workspace.SetCulture();
            InitializeComponent();
            Text = String.Format(Const.TITLE, Workspace.Version);
            HelperDialog.DialogTitle = Const.NAME;
            // These two lines replace the designer default, which checks Italian, with the saved
            // language choice.
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
            load_default();
        }

        /// <summary>
        /// Closes any open adapter, then shows the Connection dialog, which is given a search
        /// callback routed through ZSG2.Search. On OK, the adapter, device and title are updated
        /// and the control gets the new adapter; on cancel, the fields are left as they were.
        /// </summary>
        private void buttonConnect_Click(object sender, EventArgs e)
        {
            if (modbus != null)
            {
                modbus.Close();
            }

            // The two options differ only in Name and HasOptions; every other serial setting is
            // the same.
            List<ConnectionOption> options = new List<ConnectionOption> {
                new ConnectionOption {Name="USB",HasOptions=false,Bits=8,Parity=Parity.None,Slave=1,Stop=StopBits.One,Rate=5},
                new ConnectionOption {Name="BUS",HasOptions=true,Bits=8,Parity=Parity.None,Slave=1,Stop=StopBits.One,Rate=5}
            };

            Connection newC = new Connection(modbus, (it.seneca.modules.IModbusAdapter bus) =>
            {
                return this.ZSG2.Search(bus);
            }, options);

            if (newC.ShowDialog() == DialogResult.OK)
            {
                // The cast throws InvalidCastException if the dialog returns an adapter that is
                // not a ModbusRtu.
                this.modbus = (ModbusRtu)newC.Adapter;
                device = newC.Device;
                labelTitle.Text = String.Format("{0}: {1} v.{2} ",device.Port, device.Name, device.Version);
                labelTitle.ForeColor = Color.ForestGreen;
                ZSG2.Adapter = newC.Adapter;
            }
        }

        private void buttonNew_Click(object sender, EventArgs e)
        {
            //Nuovo....
            load_default();

        }

        /// <summary>
        /// Shared by the constructor, the New button and the New menu item. If default.zsg2 is
        /// missing from the workspace documents folder, nothing happens and the control keeps its
        /// current contents.
        /// </summary>
        private void load_default()
        {
            //Nuovo....
            String defPath = Workspace.Documents() + "\\default.zsg2";
            if (defPath != null && File.Exists(defPath))
            {
                String data = File.ReadAllText(defPath);
                ZSG2.ReadConfiguration(data);
                ZSG2.LoadModel();
            }

        }

        /// <summary>
        /// Device read used by the Test handler. Exceptions from ReadFromModbus are caught inside
        /// the lambda and returned as the message, so on failure synced stays false and the caller
        /// must check it. LoadModel runs whether or not the read succeeded.
        /// </summary>
        private void ReadFromRTU()
        {
            Waiter wait = new Waiter((Func<String>)(() =>
            {
                try
                {
                    ZSG2.ReadFromModbus();
                    synced = true;
                }
                catch (Exception ex)
                {
                    return ex.Message;
                }
                return null;
            }), null);

            wait.ShowDialog();
            ZSG2.LoadModel();
        }

        private void buttonOpen_Click(object sender, EventArgs e)
        {
            //Apri...
            //open_project
            String filename = EasyHelperUI.OpenFile(
                    Const.FILTER,
                    Workspace.Documents());

            // OpenFile yields null when the user cancels, so nothing is loaded in that case.
            if (filename != null)
            {
                String data = File.ReadAllText(filename);
                ZSG2.ReadConfiguration(data);
                ZSG2.LoadModel();
            }
        }

        private void buttonSave_Click(object sender, EventArgs e)
        {
            //Salva Configurazione..
            SaveAs();
        }

        private void SaveAs()
        {
            //Salva Configurazione..
            String filename = EasyHelperUI.SaveAs(
                    Const.FILTER,
                    Workspace.Documents(), project == null ? Const.PROJECT : project);

            if (filename != null)
            {
                SaveTo(filename);
            }
        }

        /// <summary>
        /// WriteModel comes first so that edits made in the control reach the configuration before
        /// it is serialised. project is assigned before WriteAllText, so a failed write still
        /// changes the default save name.
        /// </summary>
        private void SaveTo(String filename)
        {
            ZSG2.WriteModel();
            string data = ZSG2.SaveConfiguration();
            project = filename;
            File.WriteAllText(filename, data);
        }

        private void buttonRead_Click(object sender, EventArgs e)
        {
            if (modbus != null)
            {
                // The lambda returns null on success or the exception text on failure; synced is
                // only set on the success path.
                Waiter wait = new Waiter((Func<String>)(() =>
                {
                    try
                    {
                        ZSG2.ReadFromModbus();
                        synced = true;
                    }
                    catch (Exception ex)
                    {
                        return ex.Message;
                    }
                    return null;
                }), null);

                wait.ShowDialog();
                // This reloads the control from whatever configuration the read left, even after a
                // failed read.
                ZSG2.LoadModel();

            }
            else
            {
                HelperDialog.ErrorDialog(Resources.DEVICE_NO_CONN, null);
            }
        }

        private void buttonWrite_Click(object sender, EventArgs e)
        {
            if (modbus != null)
            {
                // This runs on the UI thread before the Waiter starts, so the values sent are the
                // ones on screen at the moment of the click.
                ZSG2.WriteModel();

                Waiter wait = new Waiter((Func<String>)(() =>
                {
                    try
                    {
                        ZSG2.WriteToModbus();
                        synced = true;
                    }
                    catch (Exception ex)
                    {
                        return ex.Message;
                    }
                    return null;
                }), null);

                wait.ShowDialog();
            }
            else
            {
                HelperDialog.ErrorDialog(Resources.DEVICE_NO_CONN, null);
            }
        }

        /// <summary>
        /// Opening the test form needs a connection and a synced configuration. If neither a read
        /// nor a write has succeeded yet, the user is offered a read; refusing, or a read that
        /// fails, returns without opening the form.
        /// </summary>
        private void buttonTest_Click(object sender, EventArgs e)
        {
            if (modbus != null)
            {
                if (!synced)
                {
                    if (HelperDialog.YesNoDialog(Resources.NO_SYNC))
                    {
                        try {
                            ReadFromRTU();
                            // ReadFromRTU reports failure by leaving synced false rather than by
                            // throwing, so this check is what stops the form from opening after a
                            // failed read.
                            if (!synced) return;
                        }
                        catch (Exception)
                        {
                            return;
                        }
                    }
                    else
                    {
                        return;
                    }
                }

                ZSG2.OpenTestForm();

            }
            else
            {
                HelperDialog.ErrorDialog(Resources.DEVICE_NO_CONN, null);
            }
        }

        private void nuovoToolStripMenuItem_Click(object sender, EventArgs e)
        {
            //Nuovo....
            load_default();
        }

        private void apriToolStripMenuItem_Click(object sender, EventArgs e)
        {
            //open_project
            String filename = EasyHelperUI.OpenFile(
                    Const.FILTER,
                    Workspace.Documents());

            if (filename != null)
            {
                String data = File.ReadAllText(filename);
                ZSG2.ReadConfiguration(data);
                ZSG2.LoadModel();
            }
        }

        private void salvaConNomeToolStripMenuItem_Click(object sender, EventArgs e)
        {
            SaveAs();
        }

        private void italianoToolStripMenuItem_Click_1(object sender, EventArgs e)
        {
            // The new language takes effect only after a restart; each message is written in the
            // language being switched to.
            Workspace.SwitchITA();
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
            MessageBox.Show("Riavviare l'applicativo per applicare la modifica!");
        }

        private void englishToolStripMenuItem_Click_1(object sender, EventArgs e)
        {
            Workspace.SwitchENG();
            italianoToolStripMenuItem.Checked = !Workspace.IsEnglish;
            englishToolStripMenuItem.Checked = Workspace.IsEnglish;
            MessageBox.Show("Restart application to apply options!");
        }

        private void btnNext_Click(object sender, EventArgs e)
        {
            // Next stays enabled according to what NextTab returns; Prev is re-enabled because a
            // step forward was taken.
            btnNext.Enabled = ZSG2.NextTab();
            btnPrev.Enabled = true;
        }

        private void btnPrev_Click(object sender, EventArgs e)
        {
            btnPrev.Enabled = ZSG2.PrevTab();
            btnNext.Enabled = true;
        }

        private void updateToolStripMenuItem_Click(object sender, EventArgs e)
        {
            try
            {
                using (Process proc = new Process())
                {
                    proc.EnableRaisingEvents = false;
                    // The updater path is taken from the root of the current directory's drive.
                    // For example, a current directory of C:\Tools\App gives
                    // C:\ZSG2_UPDT//myUpdateFw.exe.
                    proc.StartInfo.FileName = System.IO.Path.Combine(System.IO.Path.GetPathRoot(Directory.GetCurrentDirectory()), @"ZSG2_UPDT//myUpdateFw.exe");
                    proc.Start();
                    // Blocks the UI thread until the updater exits; a failure to start it, such as
                    // a missing file, ends in the error dialog below.
                    proc.WaitForExit();
                }
            }
            catch (Exception ex)
            {
                HelperDialog.ErrorDialog(ex.Message, null);
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Layout and text come from ApplyResources, so localized resources decide sizes, positions
        /// and captions. Each SuspendLayout has a matching ResumeLayout at the end, and the
        /// pictureBox BeginInit is paired with EndInit.
        /// </summary>
        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(Main));
            this.panel1 = new Panel();
            this.buttonConnect = new Button();
            this.buttonNew = new Button();
            this.topMenu = new MenuStrip();
            this.fileToolStripMenuItem = new ToolStripMenuItem();
            this.nuovoToolStripMenuItem = new ToolStripMenuItem();
            this.toolStripMenuItem3 = new ToolStripSeparator();
            this.apriToolStripMenuItem = new ToolStripMenuItem();
            this.salvaConNomeToolStripMenuItem = new ToolStripMenuItem();
            this.toolStripMenuItem2 = new ToolStripSeparator();
            this.linguaToolStripMenuItem = new ToolStripMenuItem();
            this.italianoToolStripMenuItem = new ToolStripMenuItem();
            this.englishToolStripMenuItem = new ToolStripMenuItem();
            this.updateFirmwareToolStripMenuItem = new ToolStripMenuItem();
            this.updateToolStripMenuItem = new ToolStripMenuItem();
            this.buttonSave = new Button();
            this.buttonOpen = new Button();
            this.panel6 = new Panel();
            this.pictureBox1 = new PictureBox();
            this.panel5 = new Panel();
            this.buttonTest = new Button();
            this.buttonWrite = new Button();
            this.buttonRead = new Button();
            this.panel3 = new Panel();
            this.panel4 = new Panel();
            this.btnPrev = new Button();
            this.btnNext = new Button();
            this.panelTitle = new Panel();
            this.labelTitle = new Label();
            this.Panel2 = new Panel();
            this.ZSG2 = new ZSG2Control();
            this.panel1.SuspendLayout();
            this.topMenu.SuspendLayout();
            this.panel6.SuspendLayout();
            ((ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.panel3.SuspendLayout();
            this.panelTitle.SuspendLayout();
            this.Panel2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.buttonConnect);
            this.panel1.Controls.Add(this.buttonNew);
            this.panel1.Controls.Add(this.topMenu);
            this.panel1.Controls.Add(this.buttonSave);
            this.panel1.Controls.Add(this.buttonOpen);
            this.panel1.Controls.Add(this.panel6);
            this.panel1.Controls.Add(this.panel5);
            this.panel1.Controls.Add(this.buttonTest);
            this.panel1.Controls.Add(this.buttonWrite);
            this.panel1.Controls.Add(this.buttonRead);
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Name = "panel1";
            // 
            // buttonConnect
            // 
            resources.ApplyResources(this.buttonConnect, "buttonConnect");
            this.buttonConnect.Image = Resources.connetti4545;
            this.buttonConnect.Name = "buttonConnect";
            this.buttonConnect.UseVisualStyleBackColor = true;
            this.buttonConnect.Click += new EventHandler(this.buttonConnect_Click);
            // 
            // buttonNew
            // 
            resources.ApplyResources(this.buttonNew, "buttonNew");
            this.buttonNew.Image = Resources.Nuovo4545;
            this.buttonNew.Name = "buttonNew";
            this.buttonNew.UseVisualStyleBackColor = true;
            this.buttonNew.Click += new EventHandler(this.buttonNew_Click);
            // 
            // topMenu
            // 
            this.topMenu.Items.AddRange(new ToolStripItem[] {
            this.fileToolStripMenuItem,
            this.linguaToolStripMenuItem,
            this.updateFirmwareToolStripMenuItem});
            this.topMenu.LayoutStyle = ToolStripLayoutStyle.Flow;
            resources.ApplyResources(this.topMenu, "topMenu");
            this.topMenu.Name = "topMenu";
            // 
            // fileToolStripMenuItem
            // 
            this.fileToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
            this.nuovoToolStripMenuItem,
            this.toolStripMenuItem3,
            this.apriToolStripMenuItem,
            this.salvaConNomeToolStripMenuItem,
            this.toolStripMenuItem2});
            this.fileToolStripMenuItem.Name = "fileToolStripMenuItem";
            resources.ApplyResources(this.fileToolStripMenuItem, "fileToolStripMenuItem");
            // 
            // nuovoToolStripMenuItem
            // 
            this.nuovoToolStripMenuItem.Name = "nuovoToolStripMenuItem";
            resources.ApplyResources(this.nuovoToolStripMenuItem, "nuovoToolStripMenuItem");
            this.nuovoToolStripMenuItem.Click += new EventHandler(this.nuovoToolStripMenuItem_Click);
            // 
            // toolStripMenuItem3
            // 
            this.toolStripMenuItem3.Name = "toolStripMenuItem3";
            resources.ApplyResources(this.toolStripMenuItem3, "toolStripMenuItem3");
            // 
            // apriToolStripMenuItem
            // 
            this.apriToolStripMenuItem.Name = "apriToolStripMenuItem";
            resources.ApplyResources(this.apriToolStripMenuItem, "apriToolStripMenuItem");
            this.apriToolStripMenuItem.Click += new EventHandler(this.apriToolStripMenuItem_Click);
            // 
            // salvaConNomeToolStripMenuItem
            // 
            this.salvaConNomeToolStripMenuItem.Name = "salvaConNomeToolStripMenuItem";
            resources.ApplyResources(this.salvaConNomeToolStripMenuItem, "salvaConNomeToolStripMenuItem");
            this.salvaConNomeToolStripMenuItem.Click += new EventHandler(this.salvaConNomeToolStripMenuItem_Click);
            // 
            // toolStripMenuItem2
            // 
            this.toolStripMenuItem2.Name = "toolStripMenuItem2";
            resources.ApplyResources(this.toolStripMenuItem2, "toolStripMenuItem2");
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
            this.italianoToolStripMenuItem.Checked = true;
            this.italianoToolStripMenuItem.CheckState = CheckState.Checked;
            this.italianoToolStripMenuItem.Name = "italianoToolStripMenuItem";
            resources.ApplyResources(this.italianoToolStripMenuItem, "italianoToolStripMenuItem");
            this.italianoToolStripMenuItem.Click += new EventHandler(this.italianoToolStripMenuItem_Click_1);
            // 
            // englishToolStripMenuItem
            // 
            this.englishToolStripMenuItem.Name = "englishToolStripMenuItem";
            resources.ApplyResources(this.englishToolStripMenuItem, "englishToolStripMenuItem");
            this.englishToolStripMenuItem.Click += new EventHandler(this.englishToolStripMenuItem_Click_1);
            // 
            // updateFirmwareToolStripMenuItem
            // 
            this.updateFirmwareToolStripMenuItem.DropDownItems.AddRange(new ToolStripItem[] {
            this.updateToolStripMenuItem});
            this.updateFirmwareToolStripMenuItem.Name = "updateFirmwareToolStripMenuItem";
            resources.ApplyResources(this.updateFirmwareToolStripMenuItem, "updateFirmwareToolStripMenuItem");
            // 
            // updateToolStripMenuItem
            // 
            this.updateToolStripMenuItem.Name = "updateToolStripMenuItem";
            resources.ApplyResources(this.updateToolStripMenuItem, "updateToolStripMenuItem");
            this.updateToolStripMenuItem.Click += new EventHandler(this.updateToolStripMenuItem_Click);
            // 
            // buttonSave
            // 
            resources.ApplyResources(this.buttonSave, "buttonSave");
            this.buttonSave.Image = Resources.salva4545;
            this.buttonSave.Name = "buttonSave";
            this.buttonSave.UseVisualStyleBackColor = true;
            this.buttonSave.Click += new EventHandler(this.buttonSave_Click);
            // 
            // buttonOpen
            // 
            resources.ApplyResources(this.buttonOpen, "buttonOpen");
            this.buttonOpen.Image = Resources.apri4545;
            this.buttonOpen.Name = "buttonOpen";
            this.buttonOpen.UseVisualStyleBackColor = true;
            this.buttonOpen.Click += new EventHandler(this.buttonOpen_Click);
            // 
            // panel6
            // 
            this.panel6.BackColor = Color.White;
            this.panel6.Controls.Add(this.pictureBox1);
            resources.ApplyResources(this.panel6, "panel6");
            this.panel6.Name = "panel6";
            // 
            // pictureBox1
            // 
            resources.ApplyResources(this.pictureBox1, "pictureBox1");
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.TabStop = false;
            // 
            // panel5
            // 
            this.panel5.BackColor = SystemColors.ButtonShadow;
            resources.ApplyResources(this.panel5, "panel5");
            this.panel5.Name = "panel5";
            // 
            // buttonTest
            // 
            resources.ApplyResources(this.buttonTest, "buttonTest");
            this.buttonTest.Image = Resources.test_cfg4545;
            this.buttonTest.Name = "buttonTest";
            this.buttonTest.UseVisualStyleBackColor = true;
            this.buttonTest.Click += new EventHandler(this.buttonTest_Click);
            // 
            // buttonWrite
            // 
            resources.ApplyResources(this.buttonWrite, "buttonWrite");
            this.buttonWrite.Image = Resources.invia4545;
            this.buttonWrite.Name = "buttonWrite";
            this.buttonWrite.UseVisualStyleBackColor = true;
            this.buttonWrite.Click += new EventHandler(this.buttonWrite_Click);
            // 
            // buttonRead
            // 
            resources.ApplyResources(this.buttonRead, "buttonRead");
            this.buttonRead.Image = Resources.leggi4545;
            this.buttonRead.Name = "buttonRead";
            this.buttonRead.UseVisualStyleBackColor = true;
            this.buttonRead.Click += new EventHandler(this.buttonRead_Click);
            // 
            // panel3
            // 
            this.panel3.BackColor = SystemColors.ButtonFace;
            this.panel3.Controls.Add(this.panel4);
            this.panel3.Controls.Add(this.btnPrev);
            this.panel3.Controls.Add(this.btnNext);
            this.panel3.Controls.Add(this.panelTitle);
            resources.ApplyResources(this.panel3, "panel3");
            this.panel3.Name = "panel3";
            // 
            // panel4
            // 
            this.panel4.BackColor = SystemColors.ButtonShadow;
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.Name = "panel4";
            // 
            // btnPrev
            // 
            resources.ApplyResources(this.btnPrev, "btnPrev");
            this.btnPrev.Name = "btnPrev";
            this.btnPrev.UseVisualStyleBackColor = true;
            this.btnPrev.Click += new EventHandler(this.btnPrev_Click);
            // 
            // btnNext
            // 
            resources.ApplyResources(this.btnNext, "btnNext");
            this.btnNext.Name = "btnNext";
            this.btnNext.UseVisualStyleBackColor = true;
            this.btnNext.Click += new EventHandler(this.btnNext_Click);
            // 
            // panelTitle
            // 
            this.panelTitle.BackColor = Color.White;
            this.panelTitle.Controls.Add(this.labelTitle);
            this.panelTitle.ForeColor = Color.Red;
            resources.ApplyResources(this.panelTitle, "panelTitle");
            this.panelTitle.Name = "panelTitle";
            // 
            // labelTitle
            // 
            resources.ApplyResources(this.labelTitle, "labelTitle");
            this.labelTitle.Name = "labelTitle";
            // 
            // Panel2
            // 
            this.Panel2.Controls.Add(this.ZSG2);
            resources.ApplyResources(this.Panel2, "Panel2");
            this.Panel2.Name = "Panel2";
            // 
            // ZSG2
            // 
            this.ZSG2.Adapter = null;
            this.ZSG2.HideTabsPages = false;
            resources.ApplyResources(this.ZSG2, "ZSG2");
            this.ZSG2.Name = "ZSG2";
            // 
            // Main
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.Panel2);
            this.Controls.Add(this.panel3);
            this.Controls.Add(this.panel1);
            this.Name = "Main";
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.topMenu.ResumeLayout(false);
            this.topMenu.PerformLayout();
            this.panel6.ResumeLayout(false);
            ((ISupportInitialize)(this.pictureBox1)).EndInit();
            this.panel3.ResumeLayout(false);
            this.panelTitle.ResumeLayout(false);
            this.Panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
