Imports System.IO.Ports
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel

Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        '
        'numTCPport3
        '
        Me.numTCPport3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport3.Name = "numTCPport3"
        Me.numTCPport3.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport2
        '
        Me.numTCPport2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport2, "numTCPport2")
        Me.numTCPport2.ForeColor = System.Drawing.Color.Black
        Me.numTCPport2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport2.Name = "numTCPport2"
        Me.numTCPport2.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'Label140
        '
        resources.ApplyResources(Me.Label140, "Label140")
        Me.Label140.ForeColor = System.Drawing.Color.White
        Me.Label140.Name = "Label140"
        '
        'Label141
        '
        resources.ApplyResources(Me.Label141, "Label141")
        Me.Label141.ForeColor = System.Drawing.Color.White
        Me.Label141.Name = "Label141"
        '
        'Label142
        '
        resources.ApplyResources(Me.Label142, "Label142")
        Me.Label142.ForeColor = System.Drawing.Color.White
        Me.Label142.Name = "Label142"
        '
        'Label143
        '
        resources.ApplyResources(Me.Label143, "Label143")
        Me.Label143.ForeColor = System.Drawing.Color.White
        Me.Label143.Name = "Label143"
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'numTCPaddr1
        '
        Me.numTCPaddr1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr1, "numTCPaddr1")
        Me.numTCPaddr1.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTCPaddr1.Name = "numTCPaddr1"
        Me.numTCPaddr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'numTCPport1
        '
        Me.numTCPport1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport1, "numTCPport1")
        Me.numTCPport1.ForeColor = System.Drawing.Color.Black
        Me.numTCPport1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport1.Name = "numTCPport1"
        Me.numTCPport1.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'numTCPtmo1
        '
        Me.numTCPtmo1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPtmo1, "numTCPtmo1")
        Me.numTCPtmo1.ForeColor = System.Drawing.Color.Black
        Me.numTCPtmo1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPtmo1.Name = "numTCPtmo1"
        Me.numTCPtmo1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.DratefenGroupBox3)
        Me.TabPage4.Controls.Add(Me.gb4851)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DratefenGroupBox3
        '
        Me.DratefenGroupBox3.Controls.Add(Me.num485addr2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label16)
        Me.DratefenGroupBox3.Controls.Add(Me.Label79)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485stopBits2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label80)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485parity2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label82)
        Me.DratefenGroupBox3.Controls.Add(Me.cmb485baud2)
        Me.DratefenGroupBox3.Controls.Add(Me.num485tmo2)
        Me.DratefenGroupBox3.Controls.Add(Me.Label83)
        resources.ApplyResources(Me.DratefenGroupBox3, "DratefenGroupBox3")
        Me.DratefenGroupBox3.ForeColor = System.Drawing.Color.White
        Me.DratefenGroupBox3.Name = "DratefenGroupBox3"
        Me.DratefenGroupBox3.TabStop = False
        '
        'num485addr2
        '
        Me.num485addr2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.num485addr2, "num485addr2")
        Me.num485addr2.ForeColor = System.Drawing.Color.Black
        Me.num485addr2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num485addr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num485addr2.Name = "num485addr2"
        Me.num485addr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        '
        'cmb485stopBits2
        '
        Me.cmb485stopBits2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485stopBits2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485stopBits2, "cmb485stopBits2")
        Me.cmb485stopBits2.ForeColor = System.Drawing.Color.Black
        Me.cmb485stopBits2.FormattingEnabled = True
        Me.cmb485stopBits2.Items.AddRange(New Object() {resources.GetString("cmb485stopBits2.Items"), resources.GetString("cmb485stopBits2.Items1")})
        Me.cmb485stopBits2.Name = "cmb485stopBits2"
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Name = "Label80"
        '
        'cmb485parity2
        '
        Me.cmb485parity2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485parity2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485parity2, "cmb485parity2")
        Me.cmb485parity2.ForeColor = System.Drawing.Color.Black
        Me.cmb485parity2.FormattingEnabled = True
        Me.cmb485parity2.Items.AddRange(New Object() {resources.GetString("cmb485parity2.Items"), resources.GetString("cmb485parity2.Items1"), resources.GetString("cmb485parity2.Items2")})
        Me.cmb485parity2.Name = "cmb485parity2"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.ForeColor = System.Drawing.Color.White
        Me.Label82.Name = "Label82"
        '
        'cmb485baud2
        '
        Me.cmb485baud2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485baud2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485baud2, "cmb485baud2")
        Me.cmb485baud2.ForeColor = System.Drawing.Color.Black
        Me.cmb485baud2.FormattingEnabled = True
        Me.cmb485baud2.Items.AddRange(New Object() {resources.GetString("cmb485baud2.Items"), resources.GetString("cmb485baud2.Items1"), resources.GetString("cmb485baud2.Items2"), resources.GetString("cmb485baud2.Items3"), resources.GetString("cmb485baud2.Items4"), resources.GetString("cmb485baud2.Items5"), resources.GetString("cmb485baud2.Items6"), resources.GetString("cmb485baud2.Items7")})
        Me.cmb485baud2.Name = "cmb485baud2"
        '
        'num485tmo2
        '
        Me.num485tmo2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.num485tmo2, "num485tmo2")
        Me.num485tmo2.ForeColor = System.Drawing.Color.Black
        Me.num485tmo2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.num485tmo2.Name = "num485tmo2"
        Me.num485tmo2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Name = "Label83"
        '
        'gb4851
        '
        Me.gb4851.Controls.Add(Me.num485addr1)
        Me.gb4851.Controls.Add(Me.Label69)
        Me.gb4851.Controls.Add(Me.Label11)
        Me.gb4851.Controls.Add(Me.cmb485stopBits1)
        Me.gb4851.Controls.Add(Me.Label3)
        Me.gb4851.Controls.Add(Me.cmb485parity1)
        Me.gb4851.Controls.Add(Me.Label2)
        Me.gb4851.Controls.Add(Me.cmb485baud1)
        Me.gb4851.Controls.Add(Me.num485tmo1)
        Me.gb4851.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.gb4851, "gb4851")
        Me.gb4851.ForeColor = System.Drawing.Color.White
        Me.gb4851.Name = "gb4851"
        Me.gb4851.TabStop = False
        '
        'num485addr1
        '
        Me.num485addr1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.num485addr1, "num485addr1")
        Me.num485addr1.ForeColor = System.Drawing.Color.Black
        Me.num485addr1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num485addr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num485addr1.Name = "num485addr1"
        Me.num485addr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'cmb485stopBits1
        '
        Me.cmb485stopBits1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485stopBits1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485stopBits1, "cmb485stopBits1")
        Me.cmb485stopBits1.ForeColor = System.Drawing.Color.Black
        Me.cmb485stopBits1.FormattingEnabled = True
        Me.cmb485stopBits1.Items.AddRange(New Object() {resources.GetString("cmb485stopBits1.Items"), resources.GetString("cmb485stopBits1.Items1")})
        Me.cmb485stopBits1.Name = "cmb485stopBits1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'cmb485parity1
        '
        Me.cmb485parity1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485parity1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485parity1, "cmb485parity1")
        Me.cmb485parity1.ForeColor = System.Drawing.Color.Black
        Me.cmb485parity1.FormattingEnabled = True
        Me.cmb485parity1.Items.AddRange(New Object() {resources.GetString("cmb485parity1.Items"), resources.GetString("cmb485parity1.Items1"), resources.GetString("cmb485parity1.Items2")})
        Me.cmb485parity1.Name = "cmb485parity1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'cmb485baud1
        '
        Me.cmb485baud1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmb485baud1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmb485baud1, "cmb485baud1")
        Me.cmb485baud1.ForeColor = System.Drawing.Color.Black
        Me.cmb485baud1.FormattingEnabled = True
        Me.cmb485baud1.Items.AddRange(New Object() {resources.GetString("cmb485baud1.Items"), resources.GetString("cmb485baud1.Items1"), resources.GetString("cmb485baud1.Items2"), resources.GetString("cmb485baud1.Items3"), resources.GetString("cmb485baud1.Items4"), resources.GetString("cmb485baud1.Items5"), resources.GetString("cmb485baud1.Items6"), resources.GetString("cmb485baud1.Items7")})
        Me.cmb485baud1.Name = "cmb485baud1"
        '
        'num485tmo1
        '
        Me.num485tmo1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.num485tmo1, "num485tmo1")
        Me.num485tmo1.ForeColor = System.Drawing.Color.Black
        Me.num485tmo1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.num485tmo1.Name = "num485tmo1"
        Me.num485tmo1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.Label61)
        Me.TabPage26.Controls.Add(Me.PictureBox15)
        Me.TabPage26.Controls.Add(Me.PictureBox16)
        Me.TabPage26.Controls.Add(Me.PictureBox17)
        Me.TabPage26.Controls.Add(Me.PictureBox18)
        Me.TabPage26.Controls.Add(Me.PictureBox19)
        Me.TabPage26.Controls.Add(Me.PictureBox20)
        Me.TabPage26.Controls.Add(Me.PictureBox21)
        Me.TabPage26.Controls.Add(Me.PictureBox22)
        Me.TabPage26.Controls.Add(Me.PictureBox23)
        Me.TabPage26.Controls.Add(Me.Label62)
        Me.TabPage26.Controls.Add(Me.pBar1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = My.Resources.Resources.deviatore_su
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'pBar1
        '
        Me.pBar1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar1, "pBar1")
        Me.pBar1.Name = "pBar1"
        Me.pBar1.Value = 35
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnModCfg
        '
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label64)
        Me.TabPage29.Controls.Add(Me.Label54)
        Me.TabPage29.Controls.Add(Me.PictureBox14)
        Me.TabPage29.Controls.Add(Me.PictureBox13)
        Me.TabPage29.Controls.Add(Me.PictureBox12)
        Me.TabPage29.Controls.Add(Me.PictureBox11)
        Me.TabPage29.Controls.Add(Me.PictureBox10)
        Me.TabPage29.Controls.Add(Me.PictureBox9)
        Me.TabPage29.Controls.Add(Me.PictureBox4)
        Me.TabPage29.Controls.Add(Me.PictureBox2)
        Me.TabPage29.Controls.Add(Me.PictureBox1)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox13, "PictureBox13")
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.deviatore_su
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.btnTestOut2)
        Me.TabPage33.Controls.Add(Me.btnTestOut1)
        Me.TabPage33.Controls.Add(Me.txtFlagOutFail)
        Me.TabPage33.Controls.Add(Me.lblTestOut1)
        Me.TabPage33.Controls.Add(Me.txtFlagAin2UnderScale)
        Me.TabPage33.Controls.Add(Me.Label160)
        Me.TabPage33.Controls.Add(Me.txtFlagAin2OverScale)
        Me.TabPage33.Controls.Add(Me.Label161)
        Me.TabPage33.Controls.Add(Me.txtFlagAin1UnderScale)
        Me.TabPage33.Controls.Add(Me.Label159)
        Me.TabPage33.Controls.Add(Me.txtFlagAin1OverScale)
        Me.TabPage33.Controls.Add(Me.Label158)
        Me.TabPage33.Controls.Add(Me.lblTestOut3)
        Me.TabPage33.Controls.Add(Me.lblTestOut2)
        Me.TabPage33.Controls.Add(Me.btnTestCnt4)
        Me.TabPage33.Controls.Add(Me.numTestCnt4)
        Me.TabPage33.Controls.Add(Me.btnTestTot4)
        Me.TabPage33.Controls.Add(Me.lblTestIn7)
        Me.TabPage33.Controls.Add(Me.numTestTot4)
        Me.TabPage33.Controls.Add(Me.txtTestDin4)
        Me.TabPage33.Controls.Add(Me.txtTestCnt4)
        Me.TabPage33.Controls.Add(Me.txtTestTot4)
        Me.TabPage33.Controls.Add(Me.btnTestCnt3)
        Me.TabPage33.Controls.Add(Me.numTestCnt3)
        Me.TabPage33.Controls.Add(Me.btnTestTot3)
        Me.TabPage33.Controls.Add(Me.lblTestIn6)
        Me.TabPage33.Controls.Add(Me.numTestTot3)
        Me.TabPage33.Controls.Add(Me.txtTestDin3)
        Me.TabPage33.Controls.Add(Me.txtTestCnt3)
        Me.TabPage33.Controls.Add(Me.txtTestTot3)
        Me.TabPage33.Controls.Add(Me.btnTestCnt2)
        Me.TabPage33.Controls.Add(Me.numTestCnt2)
        Me.TabPage33.Controls.Add(Me.btnTestTot2)
        Me.TabPage33.Controls.Add(Me.lblTestIn5)
        Me.TabPage33.Controls.Add(Me.numTestTot2)
        Me.TabPage33.Controls.Add(Me.txtTestDin2)
        Me.TabPage33.Controls.Add(Me.txtTestCnt2)
        Me.TabPage33.Controls.Add(Me.txtTestTot2)
        Me.TabPage33.Controls.Add(Me.btnTestCnt1)
        Me.TabPage33.Controls.Add(Me.numTestCnt1)
        Me.TabPage33.Controls.Add(Me.btnTestTot1)
        Me.TabPage33.Controls.Add(Me.lblTestIn4)
        Me.TabPage33.Controls.Add(Me.numTestTot1)
        Me.TabPage33.Controls.Add(Me.lblTestIn1)
        Me.TabPage33.Controls.Add(Me.lblTestIn3)
        Me.TabPage33.Controls.Add(Me.txtTestOut1)
        Me.TabPage33.Controls.Add(Me.txtTestOut2)
        Me.TabPage33.Controls.Add(Me.txtTestDin1)
        Me.TabPage33.Controls.Add(Me.txtTestCnt1)
        Me.TabPage33.Controls.Add(Me.txtTestTot1)
        Me.TabPage33.Controls.Add(Me.txtTestAnaEng2)
        Me.TabPage33.Controls.Add(Me.txtTestAnaEng1)
        Me.TabPage33.Controls.Add(Me.txtTestAna2)
        Me.TabPage33.Controls.Add(Me.txtTestAna1)
        Me.TabPage33.Controls.Add(Me.lblTestIn2)
        Me.TabPage33.Controls.Add(Me.Label144)
        Me.TabPage33.Controls.Add(Me.Label146)
        Me.TabPage33.Controls.Add(Me.Label126)
        Me.TabPage33.Controls.Add(Me.lblTestAin2)
        Me.TabPage33.Controls.Add(Me.Label119)
        Me.TabPage33.Controls.Add(Me.lblTestAin1)
        Me.TabPage33.Controls.Add(Me.lblTestEthMac)
        Me.TabPage33.Controls.Add(Me.lblTestEthGat)
        Me.TabPage33.Controls.Add(Me.lblTestEthMask)
        Me.TabPage33.Controls.Add(Me.lblTestEthIP)
        Me.TabPage33.Controls.Add(Me.txtTestMAC)
        Me.TabPage33.Controls.Add(Me.txtTestGat)
        Me.TabPage33.Controls.Add(Me.txtTestMask)
        Me.TabPage33.Controls.Add(Me.lblTestEth1)
        Me.TabPage33.Controls.Add(Me.txtTestIP)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pBarTest)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'btnTestOut2
        '
        Me.btnTestOut2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestOut2, "btnTestOut2")
        Me.btnTestOut2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestOut2.Name = "btnTestOut2"
        Me.btnTestOut2.UseVisualStyleBackColor = False
        '
        'btnTestOut1
        '
        Me.btnTestOut1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestOut1, "btnTestOut1")
        Me.btnTestOut1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestOut1.Name = "btnTestOut1"
        Me.btnTestOut1.UseVisualStyleBackColor = False
        '
        'txtFlagOutFail
        '
        Me.txtFlagOutFail.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtFlagOutFail, "txtFlagOutFail")
        Me.txtFlagOutFail.Name = "txtFlagOutFail"
        Me.txtFlagOutFail.ReadOnly = True
        '
        'lblTestOut1
        '
        resources.ApplyResources(Me.lblTestOut1, "lblTestOut1")
        Me.lblTestOut1.ForeColor = System.Drawing.Color.White
        Me.lblTestOut1.Name = "lblTestOut1"
        '
        'txtFlagAin2UnderScale
        '
        Me.txtFlagAin2UnderScale.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtFlagAin2UnderScale, "txtFlagAin2UnderScale")
        Me.txtFlagAin2UnderScale.Name = "txtFlagAin2UnderScale"
        Me.txtFlagAin2UnderScale.ReadOnly = True
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'txtFlagAin2OverScale
        '
        Me.txtFlagAin2OverScale.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtFlagAin2OverScale, "txtFlagAin2OverScale")
        Me.txtFlagAin2OverScale.Name = "txtFlagAin2OverScale"
        Me.txtFlagAin2OverScale.ReadOnly = True
        '
        'Label161
        '
        resources.ApplyResources(Me.Label161, "Label161")
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Name = "Label161"
        '
        'txtFlagAin1UnderScale
        '
        Me.txtFlagAin1UnderScale.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtFlagAin1UnderScale, "txtFlagAin1UnderScale")
        Me.txtFlagAin1UnderScale.Name = "txtFlagAin1UnderScale"
        Me.txtFlagAin1UnderScale.ReadOnly = True
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'txtFlagAin1OverScale
        '
        Me.txtFlagAin1OverScale.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtFlagAin1OverScale, "txtFlagAin1OverScale")
        Me.txtFlagAin1OverScale.Name = "txtFlagAin1OverScale"
        Me.txtFlagAin1OverScale.ReadOnly = True
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'lblTestOut3
        '
        resources.ApplyResources(Me.lblTestOut3, "lblTestOut3")
        Me.lblTestOut3.ForeColor = System.Drawing.Color.White
        Me.lblTestOut3.Name = "lblTestOut3"
        '
        'lblTestOut2
        '
        resources.ApplyResources(Me.lblTestOut2, "lblTestOut2")
        Me.lblTestOut2.ForeColor = System.Drawing.Color.White
        Me.lblTestOut2.Name = "lblTestOut2"
        '
        'btnTestCnt4
        '
        Me.btnTestCnt4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestCnt4, "btnTestCnt4")
        Me.btnTestCnt4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCnt4.Name = "btnTestCnt4"
        Me.btnTestCnt4.UseVisualStyleBackColor = False
        '
        'numTestCnt4
        '
        Me.numTestCnt4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestCnt4, "numTestCnt4")
        Me.numTestCnt4.ForeColor = System.Drawing.Color.Black
        Me.numTestCnt4.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt4.Name = "numTestCnt4"
        '
        'btnTestTot4
        '
        Me.btnTestTot4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestTot4, "btnTestTot4")
        Me.btnTestTot4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestTot4.Name = "btnTestTot4"
        Me.btnTestTot4.UseVisualStyleBackColor = False
        '
        'lblTestIn7
        '
        resources.ApplyResources(Me.lblTestIn7, "lblTestIn7")
        Me.lblTestIn7.ForeColor = System.Drawing.Color.White
        Me.lblTestIn7.Name = "lblTestIn7"
        '
        'numTestTot4
        '
        Me.numTestTot4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestTot4, "numTestTot4")
        Me.numTestTot4.ForeColor = System.Drawing.Color.Black
        Me.numTestTot4.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot4.Name = "numTestTot4"
        '
        'txtTestDin4
        '
        Me.txtTestDin4.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestDin4, "txtTestDin4")
        Me.txtTestDin4.Name = "txtTestDin4"
        Me.txtTestDin4.ReadOnly = True
        '
        'txtTestCnt4
        '
        resources.ApplyResources(Me.txtTestCnt4, "txtTestCnt4")
        Me.txtTestCnt4.Name = "txtTestCnt4"
        Me.txtTestCnt4.ReadOnly = True
        '
        'txtTestTot4
        '
        resources.ApplyResources(Me.txtTestTot4, "txtTestTot4")
        Me.txtTestTot4.Name = "txtTestTot4"
        Me.txtTestTot4.ReadOnly = True
        '
        'btnTestCnt3
        '
        Me.btnTestCnt3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestCnt3, "btnTestCnt3")
        Me.btnTestCnt3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCnt3.Name = "btnTestCnt3"
        Me.btnTestCnt3.UseVisualStyleBackColor = False
        '
        'numTestCnt3
        '
        Me.numTestCnt3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestCnt3, "numTestCnt3")
        Me.numTestCnt3.ForeColor = System.Drawing.Color.Black
        Me.numTestCnt3.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt3.Name = "numTestCnt3"
        '
        'btnTestTot3
        '
        Me.btnTestTot3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestTot3, "btnTestTot3")
        Me.btnTestTot3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestTot3.Name = "btnTestTot3"
        Me.btnTestTot3.UseVisualStyleBackColor = False
        '
        'lblTestIn6
        '
        resources.ApplyResources(Me.lblTestIn6, "lblTestIn6")
        Me.lblTestIn6.ForeColor = System.Drawing.Color.White
        Me.lblTestIn6.Name = "lblTestIn6"
        '
        'numTestTot3
        '
        Me.numTestTot3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestTot3, "numTestTot3")
        Me.numTestTot3.ForeColor = System.Drawing.Color.Black
        Me.numTestTot3.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot3.Name = "numTestTot3"
        '
        'txtTestDin3
        '
        Me.txtTestDin3.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestDin3, "txtTestDin3")
        Me.txtTestDin3.Name = "txtTestDin3"
        Me.txtTestDin3.ReadOnly = True
        '
        'txtTestCnt3
        '
        resources.ApplyResources(Me.txtTestCnt3, "txtTestCnt3")
        Me.txtTestCnt3.Name = "txtTestCnt3"
        Me.txtTestCnt3.ReadOnly = True
        '
        'txtTestTot3
        '
        resources.ApplyResources(Me.txtTestTot3, "txtTestTot3")
        Me.txtTestTot3.Name = "txtTestTot3"
        Me.txtTestTot3.ReadOnly = True
        '
        'btnTestCnt2
        '
        Me.btnTestCnt2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestCnt2, "btnTestCnt2")
        Me.btnTestCnt2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCnt2.Name = "btnTestCnt2"
        Me.btnTestCnt2.UseVisualStyleBackColor = False
        '
        'numTestCnt2
        '
        Me.numTestCnt2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestCnt2, "numTestCnt2")
        Me.numTestCnt2.ForeColor = System.Drawing.Color.Black
        Me.numTestCnt2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt2.Name = "numTestCnt2"
        '
        'btnTestTot2
        '
        Me.btnTestTot2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestTot2, "btnTestTot2")
        Me.btnTestTot2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestTot2.Name = "btnTestTot2"
        Me.btnTestTot2.UseVisualStyleBackColor = False
        '
        'lblTestIn5
        '
        resources.ApplyResources(Me.lblTestIn5, "lblTestIn5")
        Me.lblTestIn5.ForeColor = System.Drawing.Color.White
        Me.lblTestIn5.Name = "lblTestIn5"
        '
        'numTestTot2
        '
        Me.numTestTot2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestTot2, "numTestTot2")
        Me.numTestTot2.ForeColor = System.Drawing.Color.Black
        Me.numTestTot2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot2.Name = "numTestTot2"
        '
        'txtTestDin2
        '
        Me.txtTestDin2.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestDin2, "txtTestDin2")
        Me.txtTestDin2.Name = "txtTestDin2"
        Me.txtTestDin2.ReadOnly = True
        '
        'txtTestCnt2
        '
        resources.ApplyResources(Me.txtTestCnt2, "txtTestCnt2")
        Me.txtTestCnt2.Name = "txtTestCnt2"
        Me.txtTestCnt2.ReadOnly = True
        '
        'txtTestTot2
        '
        resources.ApplyResources(Me.txtTestTot2, "txtTestTot2")
        Me.txtTestTot2.Name = "txtTestTot2"
        Me.txtTestTot2.ReadOnly = True
        '
        'btnTestCnt1
        '
        Me.btnTestCnt1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestCnt1, "btnTestCnt1")
        Me.btnTestCnt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCnt1.Name = "btnTestCnt1"
        Me.btnTestCnt1.UseVisualStyleBackColor = False
        '
        'numTestCnt1
        '
        Me.numTestCnt1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestCnt1, "numTestCnt1")
        Me.numTestCnt1.ForeColor = System.Drawing.Color.Black
        Me.numTestCnt1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestCnt1.Name = "numTestCnt1"
        '
        'btnTestTot1
        '
        Me.btnTestTot1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnTestTot1, "btnTestTot1")
        Me.btnTestTot1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestTot1.Name = "btnTestTot1"
        Me.btnTestTot1.UseVisualStyleBackColor = False
        '
        'lblTestIn4
        '
        resources.ApplyResources(Me.lblTestIn4, "lblTestIn4")
        Me.lblTestIn4.ForeColor = System.Drawing.Color.White
        Me.lblTestIn4.Name = "lblTestIn4"
        '
        'numTestTot1
        '
        Me.numTestTot1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTestTot1, "numTestTot1")
        Me.numTestTot1.ForeColor = System.Drawing.Color.Black
        Me.numTestTot1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.numTestTot1.Name = "numTestTot1"
        '
        'lblTestIn1
        '
        resources.ApplyResources(Me.lblTestIn1, "lblTestIn1")
        Me.lblTestIn1.ForeColor = System.Drawing.Color.White
        Me.lblTestIn1.Name = "lblTestIn1"
        '
        'lblTestIn3
        '
        resources.ApplyResources(Me.lblTestIn3, "lblTestIn3")
        Me.lblTestIn3.ForeColor = System.Drawing.Color.White
        Me.lblTestIn3.Name = "lblTestIn3"
        '
        'txtTestOut1
        '
        Me.txtTestOut1.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestOut1, "txtTestOut1")
        Me.txtTestOut1.Name = "txtTestOut1"
        Me.txtTestOut1.ReadOnly = True
        '
        'txtTestOut2
        '
        Me.txtTestOut2.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestOut2, "txtTestOut2")
        Me.txtTestOut2.Name = "txtTestOut2"
        Me.txtTestOut2.ReadOnly = True
        '
        'txtTestDin1
        '
        Me.txtTestDin1.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me.txtTestDin1, "txtTestDin1")
        Me.txtTestDin1.Name = "txtTestDin1"
        Me.txtTestDin1.ReadOnly = True
        '
        'txtTestCnt1
        '
        resources.ApplyResources(Me.txtTestCnt1, "txtTestCnt1")
        Me.txtTestCnt1.Name = "txtTestCnt1"
        Me.txtTestCnt1.ReadOnly = True
        '
        'txtTestTot1
        '
        resources.ApplyResources(Me.txtTestTot1, "txtTestTot1")
        Me.txtTestTot1.Name = "txtTestTot1"
        Me.txtTestTot1.ReadOnly = True
        '
        'txtTestAnaEng2
        '
        resources.ApplyResources(Me.txtTestAnaEng2, "txtTestAnaEng2")
        Me.txtTestAnaEng2.Name = "txtTestAnaEng2"
        Me.txtTestAnaEng2.ReadOnly = True
        '
        'txtTestAnaEng1
        '
        resources.ApplyResources(Me.txtTestAnaEng1, "txtTestAnaEng1")
        Me.txtTestAnaEng1.Name = "txtTestAnaEng1"
        Me.txtTestAnaEng1.ReadOnly = True
        '
        'txtTestAna2
        '
        resources.ApplyResources(Me.txtTestAna2, "txtTestAna2")
        Me.txtTestAna2.Name = "txtTestAna2"
        Me.txtTestAna2.ReadOnly = True
        '
        'txtTestAna1
        '
        resources.ApplyResources(Me.txtTestAna1, "txtTestAna1")
        Me.txtTestAna1.Name = "txtTestAna1"
        Me.txtTestAna1.ReadOnly = True
        '
        'lblTestIn2
        '
        resources.ApplyResources(Me.lblTestIn2, "lblTestIn2")
        Me.lblTestIn2.ForeColor = System.Drawing.Color.White
        Me.lblTestIn2.Name = "lblTestIn2"
        '
        'Label144
        '
        resources.ApplyResources(Me.Label144, "Label144")
        Me.Label144.ForeColor = System.Drawing.Color.White
        Me.Label144.Name = "Label144"
        '
        'Label146
        '
        resources.ApplyResources(Me.Label146, "Label146")
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Name = "Label146"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.ForeColor = System.Drawing.Color.White
        Me.Label126.Name = "Label126"
        '
        'lblTestAin2
        '
        resources.ApplyResources(Me.lblTestAin2, "lblTestAin2")
        Me.lblTestAin2.ForeColor = System.Drawing.Color.White
        Me.lblTestAin2.Name = "lblTestAin2"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'lblTestAin1
        '
        resources.ApplyResources(Me.lblTestAin1, "lblTestAin1")
        Me.lblTestAin1.ForeColor = System.Drawing.Color.White
        Me.lblTestAin1.Name = "lblTestAin1"
        '
        'lblTestEthMac
        '
        resources.ApplyResources(Me.lblTestEthMac, "lblTestEthMac")
        Me.lblTestEthMac.ForeColor = System.Drawing.Color.White
        Me.lblTestEthMac.Name = "lblTestEthMac"
        '
        'lblTestEthGat
        '
        resources.ApplyResources(Me.lblTestEthGat, "lblTestEthGat")
        Me.lblTestEthGat.ForeColor = System.Drawing.Color.White
        Me.lblTestEthGat.Name = "lblTestEthGat"
        '
        'lblTestEthMask
        '
        resources.ApplyResources(Me.lblTestEthMask, "lblTestEthMask")
        Me.lblTestEthMask.ForeColor = System.Drawing.Color.White
        Me.lblTestEthMask.Name = "lblTestEthMask"
        '
        'lblTestEthIP
        '
        resources.ApplyResources(Me.lblTestEthIP, "lblTestEthIP")
        Me.lblTestEthIP.ForeColor = System.Drawing.Color.White
        Me.lblTestEthIP.Name = "lblTestEthIP"
        '
        'txtTestMAC
        '
        resources.ApplyResources(Me.txtTestMAC, "txtTestMAC")
        Me.txtTestMAC.Name = "txtTestMAC"
        Me.txtTestMAC.ReadOnly = True
        '
        'txtTestGat
        '
        resources.ApplyResources(Me.txtTestGat, "txtTestGat")
        Me.txtTestGat.Name = "txtTestGat"
        Me.txtTestGat.ReadOnly = True
        '
        'txtTestMask
        '
        resources.ApplyResources(Me.txtTestMask, "txtTestMask")
        Me.txtTestMask.Name = "txtTestMask"
        Me.txtTestMask.ReadOnly = True
        '
        'lblTestEth1
        '
        resources.ApplyResources(Me.lblTestEth1, "lblTestEth1")
        Me.lblTestEth1.ForeColor = System.Drawing.Color.White
        Me.lblTestEth1.Name = "lblTestEth1"
        '
        'txtTestIP
        '
        resources.ApplyResources(Me.txtTestIP, "txtTestIP")
        Me.txtTestIP.Name = "txtTestIP"
        Me.txtTestIP.ReadOnly = True
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'pBarTest
        '
        Me.pBarTest.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(Me.pBarTest, "pBarTest")
        Me.pBarTest.Name = "pBarTest"
        Me.pBarTest.Value = 50
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage6.Controls.Add(Me.stopUpdate)
        Me.TabPage6.Controls.Add(Me.barUpdate)
        Me.TabPage6.Controls.Add(Me.lblFwCode)
        Me.TabPage6.Controls.Add(Me.txtFwCode)
        Me.TabPage6.Controls.Add(Me.Label326)
        Me.TabPage6.Controls.Add(Me.Label325)
        Me.TabPage6.Controls.Add(Me.txtFWVersion)
        Me.TabPage6.Controls.Add(Me.Label324)
        Me.TabPage6.Controls.Add(Me.Label323)
        Me.TabPage6.Controls.Add(Me.btnSendUpdateFw)
        Me.TabPage6.Controls.Add(Me.btnSelectFWUpdate)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'stopUpdate
        '
        Me.stopUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        Me.stopUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.stopUpdate, "stopUpdate")
        Me.stopUpdate.Name = "stopUpdate"
        Me.stopUpdate.UseVisualStyleBackColor = False
        '
        'barUpdate
        '
        Me.barUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.barUpdate, "barUpdate")
        Me.barUpdate.Name = "barUpdate"
        '
        'lblFwCode
        '
        resources.ApplyResources(Me.lblFwCode, "lblFwCode")
        Me.lblFwCode.ForeColor = System.Drawing.Color.White
        Me.lblFwCode.Name = "lblFwCode"
        '
        'txtFwCode
        '
        resources.ApplyResources(Me.txtFwCode, "txtFwCode")
        Me.txtFwCode.Name = "txtFwCode"
        Me.txtFwCode.ReadOnly = True
        '
        'Label326
        '
        resources.ApplyResources(Me.Label326, "Label326")
        Me.Label326.ForeColor = System.Drawing.Color.White
        Me.Label326.Name = "Label326"
        '
        'Label325
        '
        resources.ApplyResources(Me.Label325, "Label325")
        Me.Label325.ForeColor = System.Drawing.Color.White
        Me.Label325.Name = "Label325"
        '
        'txtFWVersion
        '
        resources.ApplyResources(Me.txtFWVersion, "txtFWVersion")
        Me.txtFWVersion.Name = "txtFWVersion"
        Me.txtFWVersion.ReadOnly = True
        '
        'Label324
        '
        resources.ApplyResources(Me.Label324, "Label324")
        Me.Label324.ForeColor = System.Drawing.Color.White
        Me.Label324.Name = "Label324"
        '
        'Label323
        '
        resources.ApplyResources(Me.Label323, "Label323")
        Me.Label323.ForeColor = System.Drawing.Color.White
        Me.Label323.Name = "Label323"
        '
        'btnSendUpdateFw
        '
        Me.btnSendUpdateFw.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendUpdateFw, "btnSendUpdateFw")
        Me.btnSendUpdateFw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendUpdateFw.Name = "btnSendUpdateFw"
        Me.btnSendUpdateFw.UseVisualStyleBackColor = False
        '
        'btnSelectFWUpdate
        '
        Me.btnSelectFWUpdate.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSelectFWUpdate, "btnSelectFWUpdate")
        Me.btnSelectFWUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectFWUpdate.Name = "btnSelectFWUpdate"
        Me.btnSelectFWUpdate.UseVisualStyleBackColor = False
        '
        'DratefenTabPage1
        '
        Me.DratefenTabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage1.Controls.Add(Me.gbAna2)
        Me.DratefenTabPage1.Controls.Add(Me.gbAna1)
        Me.DratefenTabPage1.Controls.Add(Me.numAnaTc)
        Me.DratefenTabPage1.Controls.Add(Me.Label88)
        Me.DratefenTabPage1.Controls.Add(Me.Label86)
        resources.ApplyResources(Me.DratefenTabPage1, "DratefenTabPage1")
        Me.DratefenTabPage1.Name = "DratefenTabPage1"
        Me.DratefenTabPage1.UseVisualStyleBackColor = True
        '
        'gbAna2
        '
        Me.gbAna2.Controls.Add(Me.cmbAna2Tipo)
        Me.gbAna2.Controls.Add(Me.numAna2Filter)
        Me.gbAna2.Controls.Add(Me.Label91)
        Me.gbAna2.Controls.Add(Me.numAna2scalaEngFine)
        Me.gbAna2.Controls.Add(Me.Label109)
        Me.gbAna2.Controls.Add(Me.Label111)
        Me.gbAna2.Controls.Add(Me.numAna2scalaFine)
        Me.gbAna2.Controls.Add(Me.numAna2scalaEngInizio)
        Me.gbAna2.Controls.Add(Me.Label115)
        Me.gbAna2.Controls.Add(Me.Label116)
        Me.gbAna2.Controls.Add(Me.numAna2scalaInizio)
        Me.gbAna2.Controls.Add(Me.lblAna2ScalaFine)
        Me.gbAna2.Controls.Add(Me.lblAna2ScalaInizio)
        Me.gbAna2.Controls.Add(Me.Label120)
        resources.ApplyResources(Me.gbAna2, "gbAna2")
        Me.gbAna2.ForeColor = System.Drawing.Color.White
        Me.gbAna2.Name = "gbAna2"
        Me.gbAna2.TabStop = False
        '
        'cmbAna2Tipo
        '
        Me.cmbAna2Tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbAna2Tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAna2Tipo, "cmbAna2Tipo")
        Me.cmbAna2Tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbAna2Tipo.FormattingEnabled = True
        Me.cmbAna2Tipo.Items.AddRange(New Object() {resources.GetString("cmbAna2Tipo.Items"), resources.GetString("cmbAna2Tipo.Items1")})
        Me.cmbAna2Tipo.Name = "cmbAna2Tipo"
        '
        'numAna2Filter
        '
        Me.numAna2Filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna2Filter, "numAna2Filter")
    End Sub
End Class
