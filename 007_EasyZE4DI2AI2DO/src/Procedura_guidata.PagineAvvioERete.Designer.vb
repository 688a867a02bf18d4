Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        '
        'Label131
        '
        Me.Label131.ForeColor = System.Drawing.Color.White
        Me.Label131.Name = "Label131"
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown27, "NumericUpDown27")
        Me.NumericUpDown27.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'Label147
        '
        resources.ApplyResources(Me.Label147, "Label147")
        Me.Label147.ForeColor = System.Drawing.Color.White
        Me.Label147.Name = "Label147"
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Name = "Label149"
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown28, "NumericUpDown28")
        Me.NumericUpDown28.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown28.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1")})
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Name = "Label150"
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.ForeColor = System.Drawing.Color.White
        Me.Label200.Name = "Label200"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3")})
        Me.ComboBox4.Name = "ComboBox4"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.ForeColor = System.Drawing.Color.White
        Me.Label201.Name = "Label201"
        '
        'Label202
        '
        resources.ApplyResources(Me.Label202, "Label202")
        Me.Label202.ForeColor = System.Drawing.Color.White
        Me.Label202.Name = "Label202"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.ForeColor = System.Drawing.Color.White
        Me.Label203.Name = "Label203"
        '
        'TextBox22
        '
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown29, "NumericUpDown29")
        Me.NumericUpDown29.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Name = "Label204"
        '
        'Label205
        '
        resources.ApplyResources(Me.Label205, "Label205")
        Me.Label205.ForeColor = System.Drawing.Color.White
        Me.Label205.Name = "Label205"
        '
        'TextBox23
        '
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown30, "NumericUpDown30")
        Me.NumericUpDown30.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Name = "Label206"
        '
        'TextBox24
        '
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown31, "NumericUpDown31")
        Me.NumericUpDown31.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox25
        '
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.ForeColor = System.Drawing.Color.White
        Me.Label207.Name = "Label207"
        '
        'NumericUpDown32
        '
        Me.NumericUpDown32.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown32, "NumericUpDown32")
        Me.NumericUpDown32.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Value = New Decimal(New Integer() {4000, 0, 0, 0})
        '
        'Label208
        '
        resources.ApplyResources(Me.Label208, "Label208")
        Me.Label208.ForeColor = System.Drawing.Color.White
        Me.Label208.Name = "Label208"
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {resources.GetString("ComboBox5.Items"), resources.GetString("ComboBox5.Items1"), resources.GetString("ComboBox5.Items2"), resources.GetString("ComboBox5.Items3")})
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Name = "Label92"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.ForeColor = System.Drawing.Color.White
        Me.Label98.Name = "Label98"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Name = "Label108"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {32000, 0, 0, -2147483648})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Value = New Decimal(New Integer() {20000, 0, 0, 0})
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.ForeColor = System.Drawing.Color.White
        Me.Label117.Name = "Label117"
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown22, "NumericUpDown22")
        Me.NumericUpDown22.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown33
        '
        Me.NumericUpDown33.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown33, "NumericUpDown33")
        Me.NumericUpDown33.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown33.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown33.Name = "NumericUpDown33"
        Me.NumericUpDown33.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown34
        '
        Me.NumericUpDown34.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown34, "NumericUpDown34")
        Me.NumericUpDown34.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown34.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown34.Name = "NumericUpDown34"
        Me.NumericUpDown34.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbFunzionamento
        '
        Me.cmbFunzionamento.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbFunzionamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbFunzionamento, "cmbFunzionamento")
        Me.cmbFunzionamento.ForeColor = System.Drawing.Color.Black
        Me.cmbFunzionamento.FormattingEnabled = True
        Me.cmbFunzionamento.Items.AddRange(New Object() {resources.GetString("cmbFunzionamento.Items"), resources.GetString("cmbFunzionamento.Items1")})
        Me.cmbFunzionamento.Name = "cmbFunzionamento"
        '
        'ComboBoxTipoMSSL
        '
        Me.ComboBoxTipoMSSL.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxTipoMSSL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxTipoMSSL, "ComboBoxTipoMSSL")
        Me.ComboBoxTipoMSSL.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxTipoMSSL.FormattingEnabled = True
        Me.ComboBoxTipoMSSL.Items.AddRange(New Object() {resources.GetString("ComboBoxTipoMSSL.Items"), resources.GetString("ComboBoxTipoMSSL.Items1")})
        Me.ComboBoxTipoMSSL.Name = "ComboBoxTipoMSSL"
        '
        'lblModoFunzionamento
        '
        resources.ApplyResources(Me.lblModoFunzionamento, "lblModoFunzionamento")
        Me.lblModoFunzionamento.ForeColor = System.Drawing.Color.White
        Me.lblModoFunzionamento.Name = "lblModoFunzionamento"
        '
        'NumericUpDown35
        '
        Me.NumericUpDown35.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDown35, "NumericUpDown35")
        Me.NumericUpDown35.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown35.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown35.Name = "NumericUpDown35"
        Me.NumericUpDown35.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {resources.GetString("ComboBox6.Items"), resources.GetString("ComboBox6.Items1")})
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label134
        '
        resources.ApplyResources(Me.Label134, "Label134")
        Me.Label134.ForeColor = System.Drawing.Color.White
        Me.Label134.Name = "Label134"
        '
        'Label135
        '
        resources.ApplyResources(Me.Label135, "Label135")
        Me.Label135.ForeColor = System.Drawing.Color.White
        Me.Label135.Name = "Label135"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        '
        'TimerDwn
        '
        Me.TimerDwn.Interval = 10
        '
        'TimerTest
        '
        Me.TimerTest.Interval = 1000
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.TabPage35)
        Me.Tab.Controls.Add(Me.TabPage30)
        Me.Tab.Controls.Add(Me.TabPage31)
        Me.Tab.Controls.Add(Me.TabPage2)
        Me.Tab.Controls.Add(Me.TabPage3)
        Me.Tab.Controls.Add(Me.TabPage4)
        Me.Tab.Controls.Add(Me.TabPage26)
        Me.Tab.Controls.Add(Me.TabPage27)
        Me.Tab.Controls.Add(Me.TabPage28)
        Me.Tab.Controls.Add(Me.TabPage29)
        Me.Tab.Controls.Add(Me.TabPage33)
        Me.Tab.Controls.Add(Me.TabPage6)
        Me.Tab.Controls.Add(Me.DratefenTabPage1)
        Me.Tab.Controls.Add(Me.DratefenTabPage2)
        Me.Tab.Controls.Add(Me.DratefenTabPage3)
        Me.Tab.Controls.Add(Me.DratefenTabPage4)
        resources.ApplyResources(Me.Tab, "Tab")
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.BackColor = System.Drawing.Color.Transparent
        Me.TabPage35.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label40)
        Me.TabPage35.Controls.Add(Me.Label99)
        Me.TabPage35.Controls.Add(Me.btnStartTest)
        Me.TabPage35.Controls.Add(Me.btnStartConfigurazione)
        Me.TabPage35.Controls.Add(Me.Label45)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_version)
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.Name = "TabPage35"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        '
        'btnStartTest
        '
        Me.btnStartTest.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStartTest.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnStartTest, "btnStartTest")
        Me.btnStartTest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStartTest.Name = "btnStartTest"
        Me.btnStartTest.UseVisualStyleBackColor = False
        '
        'btnStartConfigurazione
        '
        Me.btnStartConfigurazione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStartConfigurazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStartConfigurazione.Image = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.modifica_trasp
        resources.ApplyResources(Me.btnStartConfigurazione, "btnStartConfigurazione")
        Me.btnStartConfigurazione.Name = "btnStartConfigurazione"
        Me.btnStartConfigurazione.UseVisualStyleBackColor = False
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Name = "Label45"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        '
        'Label_version
        '
        resources.ApplyResources(Me.Label_version, "Label_version")
        Me.Label_version.ForeColor = System.Drawing.Color.Red
        Me.Label_version.Name = "Label_version"
        '
        'TabPage30
        '
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label71)
        Me.TabPage30.Controls.Add(Me.btnUpdateFirmware)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label193)
        Me.TabPage30.Controls.Add(Me.Label191)
        Me.TabPage30.Controls.Add(Me.Label190)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.PictureBox3)
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        '
        'btnUpdateFirmware
        '
        Me.btnUpdateFirmware.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnUpdateFirmware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateFirmware.Image = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.invia_a_Z_trasp
        resources.ApplyResources(Me.btnUpdateFirmware, "btnUpdateFirmware")
        Me.btnUpdateFirmware.Name = "btnUpdateFirmware"
        Me.btnUpdateFirmware.UseVisualStyleBackColor = False
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        '
        'Label193
        '
        Me.Label193.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.Name = "Label193"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'btnOffline
        '
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.offline_trasp_Z
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Image = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.ricerca_auto_trasp_ok
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.connessione_ZBridge2
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'TabPage31
        '
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Image = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.stop_trasp
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.numWebSrvPort)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox4)
        Me.TabPage2.Controls.Add(Me.numGAT4)
        Me.TabPage2.Controls.Add(Me.numGAT3)
        Me.TabPage2.Controls.Add(Me.numGAT2)
        Me.TabPage2.Controls.Add(Me.numGAT1)
        Me.TabPage2.Controls.Add(Me.lblGAT)
        Me.TabPage2.Controls.Add(Me.lblDotGAT3)
        Me.TabPage2.Controls.Add(Me.lblDotGAT2)
        Me.TabPage2.Controls.Add(Me.lblDotGAT1)
        Me.TabPage2.Controls.Add(Me.numMASK4)
        Me.TabPage2.Controls.Add(Me.numMASK3)
        Me.TabPage2.Controls.Add(Me.numMASK2)
        Me.TabPage2.Controls.Add(Me.numMASK1)
        Me.TabPage2.Controls.Add(Me.lblMASK)
        Me.TabPage2.Controls.Add(Me.lblDotMASK3)
        Me.TabPage2.Controls.Add(Me.lblDotMASK2)
        Me.TabPage2.Controls.Add(Me.lblDotMASK1)
        Me.TabPage2.Controls.Add(Me.numIP4)
        Me.TabPage2.Controls.Add(Me.numIP3)
        Me.TabPage2.Controls.Add(Me.numIP2)
        Me.TabPage2.Controls.Add(Me.numIP1)
        Me.TabPage2.Controls.Add(Me.lblIP)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.cmbDHCP)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.lblDotIP3)
        Me.TabPage2.Controls.Add(Me.lblDotIP2)
        Me.TabPage2.Controls.Add(Me.lblDotIP1)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'numWebSrvPort
        '
        Me.numWebSrvPort.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numWebSrvPort, "numWebSrvPort")
        Me.numWebSrvPort.ForeColor = System.Drawing.Color.Black
        Me.numWebSrvPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numWebSrvPort.Name = "numWebSrvPort"
        Me.numWebSrvPort.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'DratefenGroupBox4
        '
        Me.DratefenGroupBox4.Controls.Add(Me.Label47)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC6)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC5)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC4)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC3)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC2)
        Me.DratefenGroupBox4.Controls.Add(Me.numMAC1)
        Me.DratefenGroupBox4.Controls.Add(Me.Label15)
        Me.DratefenGroupBox4.Controls.Add(Me.txtMACpsw)
        Me.DratefenGroupBox4.Controls.Add(Me.chkMAC)
        Me.DratefenGroupBox4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox4, "DratefenGroupBox4")
        Me.DratefenGroupBox4.Name = "DratefenGroupBox4"
        Me.DratefenGroupBox4.TabStop = False
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'numMAC6
        '
        Me.numMAC6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC6, "numMAC6")
        Me.numMAC6.ForeColor = System.Drawing.Color.Black
        Me.numMAC6.Hexadecimal = True
        Me.numMAC6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC6.Name = "numMAC6"
        Me.numMAC6.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numMAC5
        '
        Me.numMAC5.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC5, "numMAC5")
        Me.numMAC5.ForeColor = System.Drawing.Color.Black
        Me.numMAC5.Hexadecimal = True
        Me.numMAC5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC5.Name = "numMAC5"
        Me.numMAC5.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numMAC4
        '
        Me.numMAC4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC4, "numMAC4")
        Me.numMAC4.ForeColor = System.Drawing.Color.Black
        Me.numMAC4.Hexadecimal = True
        Me.numMAC4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC4.Name = "numMAC4"
        Me.numMAC4.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numMAC3
        '
        Me.numMAC3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC3, "numMAC3")
        Me.numMAC3.ForeColor = System.Drawing.Color.Black
        Me.numMAC3.Hexadecimal = True
        Me.numMAC3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC3.Name = "numMAC3"
        Me.numMAC3.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numMAC2
        '
        Me.numMAC2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC2, "numMAC2")
        Me.numMAC2.ForeColor = System.Drawing.Color.Black
        Me.numMAC2.Hexadecimal = True
        Me.numMAC2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC2.Name = "numMAC2"
        Me.numMAC2.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'numMAC1
        '
        Me.numMAC1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMAC1, "numMAC1")
        Me.numMAC1.ForeColor = System.Drawing.Color.Black
        Me.numMAC1.Hexadecimal = True
        Me.numMAC1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMAC1.Name = "numMAC1"
        Me.numMAC1.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'txtMACpsw
        '
        resources.ApplyResources(Me.txtMACpsw, "txtMACpsw")
        Me.txtMACpsw.Name = "txtMACpsw"
        '
        'chkMAC
        '
        resources.ApplyResources(Me.chkMAC, "chkMAC")
        Me.chkMAC.Name = "chkMAC"
        Me.chkMAC.UseVisualStyleBackColor = True
        '
        'numGAT4
        '
        Me.numGAT4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numGAT4, "numGAT4")
        Me.numGAT4.ForeColor = System.Drawing.Color.Black
        Me.numGAT4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGAT4.Name = "numGAT4"
        Me.numGAT4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numGAT3
        '
        Me.numGAT3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numGAT3, "numGAT3")
        Me.numGAT3.ForeColor = System.Drawing.Color.Black
        Me.numGAT3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGAT3.Name = "numGAT3"
        Me.numGAT3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numGAT2
        '
        Me.numGAT2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numGAT2, "numGAT2")
        Me.numGAT2.ForeColor = System.Drawing.Color.Black
        Me.numGAT2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGAT2.Name = "numGAT2"
        Me.numGAT2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numGAT1
        '
        Me.numGAT1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numGAT1, "numGAT1")
        Me.numGAT1.ForeColor = System.Drawing.Color.Black
        Me.numGAT1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numGAT1.Name = "numGAT1"
        Me.numGAT1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblGAT
        '
        resources.ApplyResources(Me.lblGAT, "lblGAT")
        Me.lblGAT.ForeColor = System.Drawing.Color.White
        Me.lblGAT.Name = "lblGAT"
        '
        'lblDotGAT3
        '
        resources.ApplyResources(Me.lblDotGAT3, "lblDotGAT3")
        Me.lblDotGAT3.ForeColor = System.Drawing.Color.White
        Me.lblDotGAT3.Name = "lblDotGAT3"
        '
        'lblDotGAT2
        '
        resources.ApplyResources(Me.lblDotGAT2, "lblDotGAT2")
        Me.lblDotGAT2.ForeColor = System.Drawing.Color.White
        Me.lblDotGAT2.Name = "lblDotGAT2"
        '
        'lblDotGAT1
        '
        resources.ApplyResources(Me.lblDotGAT1, "lblDotGAT1")
        Me.lblDotGAT1.ForeColor = System.Drawing.Color.White
        Me.lblDotGAT1.Name = "lblDotGAT1"
        '
        'numMASK4
        '
        Me.numMASK4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMASK4, "numMASK4")
        Me.numMASK4.ForeColor = System.Drawing.Color.Black
        Me.numMASK4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMASK4.Name = "numMASK4"
        Me.numMASK4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numMASK3
        '
        Me.numMASK3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMASK3, "numMASK3")
        Me.numMASK3.ForeColor = System.Drawing.Color.Black
        Me.numMASK3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMASK3.Name = "numMASK3"
        Me.numMASK3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numMASK2
        '
        Me.numMASK2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMASK2, "numMASK2")
        Me.numMASK2.ForeColor = System.Drawing.Color.Black
        Me.numMASK2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMASK2.Name = "numMASK2"
        Me.numMASK2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numMASK1
        '
        Me.numMASK1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numMASK1, "numMASK1")
        Me.numMASK1.ForeColor = System.Drawing.Color.Black
        Me.numMASK1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numMASK1.Name = "numMASK1"
        Me.numMASK1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblMASK
        '
        resources.ApplyResources(Me.lblMASK, "lblMASK")
        Me.lblMASK.ForeColor = System.Drawing.Color.White
        Me.lblMASK.Name = "lblMASK"
        '
        'lblDotMASK3
        '
        resources.ApplyResources(Me.lblDotMASK3, "lblDotMASK3")
        Me.lblDotMASK3.ForeColor = System.Drawing.Color.White
        Me.lblDotMASK3.Name = "lblDotMASK3"
        '
        'lblDotMASK2
        '
        resources.ApplyResources(Me.lblDotMASK2, "lblDotMASK2")
        Me.lblDotMASK2.ForeColor = System.Drawing.Color.White
        Me.lblDotMASK2.Name = "lblDotMASK2"
        '
        'lblDotMASK1
        '
        resources.ApplyResources(Me.lblDotMASK1, "lblDotMASK1")
        Me.lblDotMASK1.ForeColor = System.Drawing.Color.White
        Me.lblDotMASK1.Name = "lblDotMASK1"
        '
        'numIP4
        '
        Me.numIP4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIP4, "numIP4")
        Me.numIP4.ForeColor = System.Drawing.Color.Black
        Me.numIP4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIP4.Name = "numIP4"
        Me.numIP4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numIP3
        '
        Me.numIP3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIP3, "numIP3")
        Me.numIP3.ForeColor = System.Drawing.Color.Black
        Me.numIP3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIP3.Name = "numIP3"
        Me.numIP3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numIP2
        '
        Me.numIP2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIP2, "numIP2")
        Me.numIP2.ForeColor = System.Drawing.Color.Black
        Me.numIP2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIP2.Name = "numIP2"
        Me.numIP2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numIP1
        '
        Me.numIP1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numIP1, "numIP1")
        Me.numIP1.ForeColor = System.Drawing.Color.Black
        Me.numIP1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numIP1.Name = "numIP1"
        Me.numIP1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblIP
        '
        resources.ApplyResources(Me.lblIP, "lblIP")
        Me.lblIP.ForeColor = System.Drawing.Color.White
        Me.lblIP.Name = "lblIP"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'cmbDHCP
        '
        Me.cmbDHCP.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbDHCP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDHCP, "cmbDHCP")
        Me.cmbDHCP.ForeColor = System.Drawing.Color.Black
        Me.cmbDHCP.FormattingEnabled = True
        Me.cmbDHCP.Items.AddRange(New Object() {resources.GetString("cmbDHCP.Items"), resources.GetString("cmbDHCP.Items1")})
        Me.cmbDHCP.Name = "cmbDHCP"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'lblDotIP3
        '
        resources.ApplyResources(Me.lblDotIP3, "lblDotIP3")
        Me.lblDotIP3.ForeColor = System.Drawing.Color.White
        Me.lblDotIP3.Name = "lblDotIP3"
        '
        'lblDotIP2
        '
        resources.ApplyResources(Me.lblDotIP2, "lblDotIP2")
        Me.lblDotIP2.ForeColor = System.Drawing.Color.White
        Me.lblDotIP2.Name = "lblDotIP2"
        '
        'lblDotIP1
        '
        resources.ApplyResources(Me.lblDotIP1, "lblDotIP1")
        Me.lblDotIP1.ForeColor = System.Drawing.Color.White
        Me.lblDotIP1.Name = "lblDotIP1"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = Global.Easy_ZE_4DI2AI2DO.My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.numTCPaddr8)
        Me.TabPage3.Controls.Add(Me.numTCPaddr6)
        Me.TabPage3.Controls.Add(Me.numTCPaddr5)
        Me.TabPage3.Controls.Add(Me.numTCPaddr4)
        Me.TabPage3.Controls.Add(Me.numTCPaddr3)
        Me.TabPage3.Controls.Add(Me.numTCPaddr2)
        Me.TabPage3.Controls.Add(Me.numTCPaddr7)
        Me.TabPage3.Controls.Add(Me.numTCPport8)
        Me.TabPage3.Controls.Add(Me.numTCPport7)
        Me.TabPage3.Controls.Add(Me.numTCPport6)
        Me.TabPage3.Controls.Add(Me.numTCPport5)
        Me.TabPage3.Controls.Add(Me.numTCPport4)
        Me.TabPage3.Controls.Add(Me.numTCPport3)
        Me.TabPage3.Controls.Add(Me.numTCPport2)
        Me.TabPage3.Controls.Add(Me.Label140)
        Me.TabPage3.Controls.Add(Me.Label141)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.Label143)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.numTCPaddr1)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.numTCPport1)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.numTCPtmo1)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'numTCPaddr8
        '
        Me.numTCPaddr8.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr8, "numTCPaddr8")
        Me.numTCPaddr8.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr8.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr8.Name = "numTCPaddr8"
        Me.numTCPaddr8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr6
        '
        Me.numTCPaddr6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr6, "numTCPaddr6")
        Me.numTCPaddr6.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr6.Name = "numTCPaddr6"
        Me.numTCPaddr6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr5
        '
        Me.numTCPaddr5.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr5, "numTCPaddr5")
        Me.numTCPaddr5.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr5.Name = "numTCPaddr5"
        Me.numTCPaddr5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr4
        '
        Me.numTCPaddr4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr4, "numTCPaddr4")
        Me.numTCPaddr4.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr4.Name = "numTCPaddr4"
        Me.numTCPaddr4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr3
        '
        Me.numTCPaddr3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr3, "numTCPaddr3")
        Me.numTCPaddr3.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr3.Name = "numTCPaddr3"
        Me.numTCPaddr3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr2
        '
        Me.numTCPaddr2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr2, "numTCPaddr2")
        Me.numTCPaddr2.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr2.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numTCPaddr2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTCPaddr2.Name = "numTCPaddr2"
        Me.numTCPaddr2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPaddr7
        '
        Me.numTCPaddr7.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPaddr7, "numTCPaddr7")
        Me.numTCPaddr7.ForeColor = System.Drawing.Color.Black
        Me.numTCPaddr7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.numTCPaddr7.Name = "numTCPaddr7"
        Me.numTCPaddr7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numTCPport8
        '
        Me.numTCPport8.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport8, "numTCPport8")
        Me.numTCPport8.ForeColor = System.Drawing.Color.Black
        Me.numTCPport8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport8.Name = "numTCPport8"
        Me.numTCPport8.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport7
        '
        Me.numTCPport7.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport7, "numTCPport7")
        Me.numTCPport7.ForeColor = System.Drawing.Color.Black
        Me.numTCPport7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport7.Name = "numTCPport7"
        Me.numTCPport7.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport6
        '
        Me.numTCPport6.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport6, "numTCPport6")
        Me.numTCPport6.ForeColor = System.Drawing.Color.Black
        Me.numTCPport6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport6.Name = "numTCPport6"
        Me.numTCPport6.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport5
        '
        Me.numTCPport5.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport5, "numTCPport5")
        Me.numTCPport5.ForeColor = System.Drawing.Color.Black
        Me.numTCPport5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport5.Name = "numTCPport5"
        Me.numTCPport5.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport4
        '
        Me.numTCPport4.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport4, "numTCPport4")
        Me.numTCPport4.ForeColor = System.Drawing.Color.Black
        Me.numTCPport4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numTCPport4.Name = "numTCPport4"
        Me.numTCPport4.Value = New Decimal(New Integer() {503, 0, 0, 0})
        '
        'numTCPport3
        '
        Me.numTCPport3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numTCPport3, "numTCPport3")
        Me.numTCPport3.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
