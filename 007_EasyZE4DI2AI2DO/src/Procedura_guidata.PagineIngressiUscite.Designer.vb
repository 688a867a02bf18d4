Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        '
        'numAna2Filter
        '
        Me.numAna2Filter.ForeColor = System.Drawing.Color.Black
        Me.numAna2Filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna2Filter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAna2Filter.Name = "numAna2Filter"
        Me.numAna2Filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Name = "Label91"
        '
        'numAna2scalaEngFine
        '
        Me.numAna2scalaEngFine.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna2scalaEngFine, "numAna2scalaEngFine")
        Me.numAna2scalaEngFine.ForeColor = System.Drawing.Color.Black
        Me.numAna2scalaEngFine.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna2scalaEngFine.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna2scalaEngFine.Name = "numAna2scalaEngFine"
        Me.numAna2scalaEngFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'numAna2scalaFine
        '
        Me.numAna2scalaFine.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna2scalaFine, "numAna2scalaFine")
        Me.numAna2scalaFine.ForeColor = System.Drawing.Color.Black
        Me.numAna2scalaFine.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna2scalaFine.Name = "numAna2scalaFine"
        Me.numAna2scalaFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAna2scalaEngInizio
        '
        Me.numAna2scalaEngInizio.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna2scalaEngInizio, "numAna2scalaEngInizio")
        Me.numAna2scalaEngInizio.ForeColor = System.Drawing.Color.Black
        Me.numAna2scalaEngInizio.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna2scalaEngInizio.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna2scalaEngInizio.Name = "numAna2scalaEngInizio"
        Me.numAna2scalaEngInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'numAna2scalaInizio
        '
        Me.numAna2scalaInizio.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna2scalaInizio, "numAna2scalaInizio")
        Me.numAna2scalaInizio.ForeColor = System.Drawing.Color.Black
        Me.numAna2scalaInizio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna2scalaInizio.Name = "numAna2scalaInizio"
        Me.numAna2scalaInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAna2ScalaFine
        '
        resources.ApplyResources(Me.lblAna2ScalaFine, "lblAna2ScalaFine")
        Me.lblAna2ScalaFine.ForeColor = System.Drawing.Color.White
        Me.lblAna2ScalaFine.Name = "lblAna2ScalaFine"
        '
        'lblAna2ScalaInizio
        '
        resources.ApplyResources(Me.lblAna2ScalaInizio, "lblAna2ScalaInizio")
        Me.lblAna2ScalaInizio.ForeColor = System.Drawing.Color.White
        Me.lblAna2ScalaInizio.Name = "lblAna2ScalaInizio"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.ForeColor = System.Drawing.Color.White
        Me.Label120.Name = "Label120"
        '
        'gbAna1
        '
        Me.gbAna1.Controls.Add(Me.cmbAna1Tipo)
        Me.gbAna1.Controls.Add(Me.numAna1Filter)
        Me.gbAna1.Controls.Add(Me.Label90)
        Me.gbAna1.Controls.Add(Me.numAna1scalaEngFine)
        Me.gbAna1.Controls.Add(Me.Label93)
        Me.gbAna1.Controls.Add(Me.Label110)
        Me.gbAna1.Controls.Add(Me.numAna1scalaFine)
        Me.gbAna1.Controls.Add(Me.numAna1scalaEngInizio)
        Me.gbAna1.Controls.Add(Me.Label112)
        Me.gbAna1.Controls.Add(Me.Label95)
        Me.gbAna1.Controls.Add(Me.numAna1scalaInizio)
        Me.gbAna1.Controls.Add(Me.lblAna1ScalaFine)
        Me.gbAna1.Controls.Add(Me.lblAna1ScalaInizio)
        Me.gbAna1.Controls.Add(Me.Label105)
        resources.ApplyResources(Me.gbAna1, "gbAna1")
        Me.gbAna1.ForeColor = System.Drawing.Color.White
        Me.gbAna1.Name = "gbAna1"
        Me.gbAna1.TabStop = False
        '
        'cmbAna1Tipo
        '
        Me.cmbAna1Tipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbAna1Tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbAna1Tipo, "cmbAna1Tipo")
        Me.cmbAna1Tipo.ForeColor = System.Drawing.Color.Black
        Me.cmbAna1Tipo.FormattingEnabled = True
        Me.cmbAna1Tipo.Items.AddRange(New Object() {resources.GetString("cmbAna1Tipo.Items"), resources.GetString("cmbAna1Tipo.Items1")})
        Me.cmbAna1Tipo.Name = "cmbAna1Tipo"
        '
        'numAna1Filter
        '
        Me.numAna1Filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna1Filter, "numAna1Filter")
        Me.numAna1Filter.ForeColor = System.Drawing.Color.Black
        Me.numAna1Filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna1Filter.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAna1Filter.Name = "numAna1Filter"
        Me.numAna1Filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Name = "Label90"
        '
        'numAna1scalaEngFine
        '
        Me.numAna1scalaEngFine.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna1scalaEngFine, "numAna1scalaEngFine")
        Me.numAna1scalaEngFine.ForeColor = System.Drawing.Color.Black
        Me.numAna1scalaEngFine.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna1scalaEngFine.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna1scalaEngFine.Name = "numAna1scalaEngFine"
        Me.numAna1scalaEngFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Name = "Label93"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'numAna1scalaFine
        '
        Me.numAna1scalaFine.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna1scalaFine, "numAna1scalaFine")
        Me.numAna1scalaFine.ForeColor = System.Drawing.Color.Black
        Me.numAna1scalaFine.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna1scalaFine.Name = "numAna1scalaFine"
        Me.numAna1scalaFine.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numAna1scalaEngInizio
        '
        Me.numAna1scalaEngInizio.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna1scalaEngInizio, "numAna1scalaEngInizio")
        Me.numAna1scalaEngInizio.ForeColor = System.Drawing.Color.Black
        Me.numAna1scalaEngInizio.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.numAna1scalaEngInizio.Minimum = New Decimal(New Integer() {32768, 0, 0, -2147483648})
        Me.numAna1scalaEngInizio.Name = "numAna1scalaEngInizio"
        Me.numAna1scalaEngInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Name = "Label95"
        '
        'numAna1scalaInizio
        '
        Me.numAna1scalaInizio.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAna1scalaInizio, "numAna1scalaInizio")
        Me.numAna1scalaInizio.ForeColor = System.Drawing.Color.Black
        Me.numAna1scalaInizio.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numAna1scalaInizio.Name = "numAna1scalaInizio"
        Me.numAna1scalaInizio.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAna1ScalaFine
        '
        resources.ApplyResources(Me.lblAna1ScalaFine, "lblAna1ScalaFine")
        Me.lblAna1ScalaFine.ForeColor = System.Drawing.Color.White
        Me.lblAna1ScalaFine.Name = "lblAna1ScalaFine"
        '
        'lblAna1ScalaInizio
        '
        resources.ApplyResources(Me.lblAna1ScalaInizio, "lblAna1ScalaInizio")
        Me.lblAna1ScalaInizio.ForeColor = System.Drawing.Color.White
        Me.lblAna1ScalaInizio.Name = "lblAna1ScalaInizio"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Name = "Label105"
        '
        'numAnaTc
        '
        Me.numAnaTc.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAnaTc, "numAnaTc")
        Me.numAnaTc.ForeColor = System.Drawing.Color.Black
        Me.numAnaTc.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numAnaTc.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAnaTc.Name = "numAnaTc"
        Me.numAnaTc.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.ForeColor = System.Drawing.Color.White
        Me.Label86.Name = "Label86"
        '
        'DratefenTabPage2
        '
        Me.DratefenTabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage2.Controls.Add(Me.cmbDigTipo)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig4)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig3)
        Me.DratefenTabPage2.Controls.Add(Me.Label97)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig2)
        Me.DratefenTabPage2.Controls.Add(Me.gbDig1)
        Me.DratefenTabPage2.Controls.Add(Me.Label139)
        resources.ApplyResources(Me.DratefenTabPage2, "DratefenTabPage2")
        Me.DratefenTabPage2.Name = "DratefenTabPage2"
        Me.DratefenTabPage2.UseVisualStyleBackColor = True
        '
        'cmbDigTipo
        '
        Me.cmbDigTipo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbDigTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbDigTipo, "cmbDigTipo")
        Me.cmbDigTipo.ForeColor = System.Drawing.Color.Black
        Me.cmbDigTipo.FormattingEnabled = True
        Me.cmbDigTipo.Items.AddRange(New Object() {resources.GetString("cmbDigTipo.Items"), resources.GetString("cmbDigTipo.Items1")})
        Me.cmbDigTipo.Name = "cmbDigTipo"
        '
        'gbDig4
        '
        Me.gbDig4.Controls.Add(Me.numDig4filter)
        Me.gbDig4.Controls.Add(Me.Label123)
        resources.ApplyResources(Me.gbDig4, "gbDig4")
        Me.gbDig4.ForeColor = System.Drawing.Color.White
        Me.gbDig4.Name = "gbDig4"
        Me.gbDig4.TabStop = False
        '
        'numDig4filter
        '
        Me.numDig4filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numDig4filter, "numDig4filter")
        Me.numDig4filter.ForeColor = System.Drawing.Color.Black
        Me.numDig4filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig4filter.Name = "numDig4filter"
        Me.numDig4filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        '
        'gbDig3
        '
        Me.gbDig3.Controls.Add(Me.numDig3filter)
        Me.gbDig3.Controls.Add(Me.Label121)
        resources.ApplyResources(Me.gbDig3, "gbDig3")
        Me.gbDig3.ForeColor = System.Drawing.Color.White
        Me.gbDig3.Name = "gbDig3"
        Me.gbDig3.TabStop = False
        '
        'numDig3filter
        '
        Me.numDig3filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numDig3filter, "numDig3filter")
        Me.numDig3filter.ForeColor = System.Drawing.Color.Black
        Me.numDig3filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig3filter.Name = "numDig3filter"
        Me.numDig3filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.ForeColor = System.Drawing.Color.White
        Me.Label121.Name = "Label121"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.ForeColor = System.Drawing.Color.White
        Me.Label97.Name = "Label97"
        '
        'gbDig2
        '
        Me.gbDig2.Controls.Add(Me.numDig2filter)
        Me.gbDig2.Controls.Add(Me.Label118)
        resources.ApplyResources(Me.gbDig2, "gbDig2")
        Me.gbDig2.ForeColor = System.Drawing.Color.White
        Me.gbDig2.Name = "gbDig2"
        Me.gbDig2.TabStop = False
        '
        'numDig2filter
        '
        Me.numDig2filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numDig2filter, "numDig2filter")
        Me.numDig2filter.ForeColor = System.Drawing.Color.Black
        Me.numDig2filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig2filter.Name = "numDig2filter"
        Me.numDig2filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.ForeColor = System.Drawing.Color.White
        Me.Label118.Name = "Label118"
        '
        'gbDig1
        '
        Me.gbDig1.Controls.Add(Me.numDig1filter)
        Me.gbDig1.Controls.Add(Me.Label96)
        resources.ApplyResources(Me.gbDig1, "gbDig1")
        Me.gbDig1.ForeColor = System.Drawing.Color.White
        Me.gbDig1.Name = "gbDig1"
        Me.gbDig1.TabStop = False
        '
        'numDig1filter
        '
        Me.numDig1filter.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numDig1filter, "numDig1filter")
        Me.numDig1filter.ForeColor = System.Drawing.Color.Black
        Me.numDig1filter.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numDig1filter.Name = "numDig1filter"
        Me.numDig1filter.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Name = "Label96"
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        '
        'DratefenTabPage3
        '
        Me.DratefenTabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage3.Controls.Add(Me.cmbOut2Fail)
        Me.DratefenTabPage3.Controls.Add(Me.Label132)
        Me.DratefenTabPage3.Controls.Add(Me.cmbOut1Fail)
        Me.DratefenTabPage3.Controls.Add(Me.Label129)
        Me.DratefenTabPage3.Controls.Add(Me.cmbOutFail)
        Me.DratefenTabPage3.Controls.Add(Me.numOutFail)
        Me.DratefenTabPage3.Controls.Add(Me.Label127)
        Me.DratefenTabPage3.Controls.Add(Me.Label59)
        Me.DratefenTabPage3.Controls.Add(Me.Label128)
        resources.ApplyResources(Me.DratefenTabPage3, "DratefenTabPage3")
        Me.DratefenTabPage3.Name = "DratefenTabPage3"
        Me.DratefenTabPage3.UseVisualStyleBackColor = True
        '
        'cmbOut2Fail
        '
        Me.cmbOut2Fail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbOut2Fail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOut2Fail, "cmbOut2Fail")
        Me.cmbOut2Fail.ForeColor = System.Drawing.Color.Black
        Me.cmbOut2Fail.FormattingEnabled = True
        Me.cmbOut2Fail.Items.AddRange(New Object() {resources.GetString("cmbOut2Fail.Items"), resources.GetString("cmbOut2Fail.Items1")})
        Me.cmbOut2Fail.Name = "cmbOut2Fail"
        '
        'Label132
        '
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.White
        Me.Label132.Name = "Label132"
        '
        'cmbOut1Fail
        '
        Me.cmbOut1Fail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbOut1Fail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOut1Fail, "cmbOut1Fail")
        Me.cmbOut1Fail.ForeColor = System.Drawing.Color.Black
        Me.cmbOut1Fail.FormattingEnabled = True
        Me.cmbOut1Fail.Items.AddRange(New Object() {resources.GetString("cmbOut1Fail.Items"), resources.GetString("cmbOut1Fail.Items1")})
        Me.cmbOut1Fail.Name = "cmbOut1Fail"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.ForeColor = System.Drawing.Color.White
        Me.Label129.Name = "Label129"
        '
        'cmbOutFail
        '
        Me.cmbOutFail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbOutFail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbOutFail, "cmbOutFail")
        Me.cmbOutFail.ForeColor = System.Drawing.Color.Black
        Me.cmbOutFail.FormattingEnabled = True
        Me.cmbOutFail.Items.AddRange(New Object() {resources.GetString("cmbOutFail.Items"), resources.GetString("cmbOutFail.Items1")})
        Me.cmbOutFail.Name = "cmbOutFail"
        '
        'numOutFail
        '
        Me.numOutFail.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numOutFail, "numOutFail")
        Me.numOutFail.ForeColor = System.Drawing.Color.Black
        Me.numOutFail.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numOutFail.Name = "numOutFail"
        Me.numOutFail.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.ForeColor = System.Drawing.Color.White
        Me.Label127.Name = "Label127"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.ForeColor = System.Drawing.Color.White
        Me.Label128.Name = "Label128"
        '
        'DratefenTabPage4
        '
        Me.DratefenTabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.DratefenTabPage4.Controls.Add(Me.Label85)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZ4DI2AI2DO)
        Me.DratefenTabPage4.Controls.Add(Me.Label84)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZE2AI)
        Me.DratefenTabPage4.Controls.Add(Me.Label70)
        Me.DratefenTabPage4.Controls.Add(Me.btnSelZE4DI2AI2DO)
        Me.DratefenTabPage4.Controls.Add(Me.Label66)
        resources.ApplyResources(Me.DratefenTabPage4, "DratefenTabPage4")
        Me.DratefenTabPage4.Name = "DratefenTabPage4"
        Me.DratefenTabPage4.UseVisualStyleBackColor = True
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'btnSelZ4DI2AI2DO
        '
        Me.btnSelZ4DI2AI2DO.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSelZ4DI2AI2DO, "btnSelZ4DI2AI2DO")
        Me.btnSelZ4DI2AI2DO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelZ4DI2AI2DO.Image = My.Resources.Resources.torna_menu
        Me.btnSelZ4DI2AI2DO.Name = "btnSelZ4DI2AI2DO"
        Me.btnSelZ4DI2AI2DO.UseVisualStyleBackColor = False
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Name = "Label84"
        '
        'btnSelZE2AI
        '
        Me.btnSelZE2AI.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSelZE2AI, "btnSelZE2AI")
        Me.btnSelZE2AI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelZE2AI.Image = My.Resources.Resources.torna_menu
        Me.btnSelZE2AI.Name = "btnSelZE2AI"
        Me.btnSelZE2AI.UseVisualStyleBackColor = False
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'btnSelZE4DI2AI2DO
        '
        Me.btnSelZE4DI2AI2DO.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSelZE4DI2AI2DO, "btnSelZE4DI2AI2DO")
        Me.btnSelZE4DI2AI2DO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelZE4DI2AI2DO.Image = My.Resources.Resources.torna_menu
        Me.btnSelZE4DI2AI2DO.Name = "btnSelZE4DI2AI2DO"
        Me.btnSelZE4DI2AI2DO.UseVisualStyleBackColor = False
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.LightCyan
        Me.TabPage13.Controls.Add(Me.TextBox5)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.TextBox6)
        Me.TabPage13.Controls.Add(Me.Label18)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Button3)
        Me.TabPage13.Controls.Add(Me.Button4)
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Controls.Add(Me.Button6)
        Me.TabPage13.Controls.Add(Me.Button7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown5)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.ComboBox13)
        Me.TabPage13.Controls.Add(Me.Label22)
        Me.TabPage13.Controls.Add(Me.ComboBox14)
        Me.TabPage13.Controls.Add(Me.ComboBox15)
        Me.TabPage13.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.ComboBox16)
        Me.TabPage14.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'ComboBox16
        '
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.GroupBox17)
        Me.TabPage15.Controls.Add(Me.GroupBox18)
        Me.TabPage15.Controls.Add(Me.Label28)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RichTextBox38)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RichTextBox38
        '
        Me.RichTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.Name = "RichTextBox38"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RichTextBox39)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox18.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'RichTextBox39
        '
        Me.RichTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.Name = "RichTextBox39"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'TabPage16
        '
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.GroupBox19)
        Me.TabPage16.Controls.Add(Me.Label30)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.ForeColor = System.Drawing.Color.Red
        Me.TextBox8.Name = "TextBox8"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'RichTextBox40
        '
        Me.RichTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.Name = "RichTextBox40"
        '
        'RichTextBox41
        '
        Me.RichTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.Name = "RichTextBox41"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'RichTextBox42
        '
        Me.RichTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.Name = "RichTextBox42"
        '
        'RichTextBox43
        '
        Me.RichTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.Name = "RichTextBox43"
        '
        'RichTextBox44
        '
        Me.RichTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.Name = "RichTextBox44"
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        '
        'RichTextBox45
        '
        Me.RichTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.Name = "RichTextBox45"
        '
        'ComboBox17
        '
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'RichTextBox46
        '
        Me.RichTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.Name = "RichTextBox46"
        '
        'ComboBox18
        '
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox19
        '
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        '
        'RichTextBox47
        '
        Me.RichTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.Name = "RichTextBox47"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.ForeColor = System.Drawing.Color.Red
        Me.TextBox9.Name = "TextBox9"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox48
        '
        Me.RichTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.Name = "RichTextBox48"
        '
        'RichTextBox49
        '
        Me.RichTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.Name = "RichTextBox49"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'ComboBox20
        '
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'RichTextBox50
        '
        Me.RichTextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.Name = "RichTextBox50"
        '
        'RichTextBox51
        '
        Me.RichTextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.Name = "RichTextBox51"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RichTextBox52
        '
        Me.RichTextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.Name = "RichTextBox52"
        '
        'ComboBox21
        '
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'RichTextBox53
        '
        Me.RichTextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        Me.RichTextBox53.Name = "RichTextBox53"
        '
        'RichTextBox54
        '
        Me.RichTextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        Me.RichTextBox54.Name = "RichTextBox54"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RichTextBox55)
        Me.GroupBox24.Controls.Add(Me.RichTextBox56)
        Me.GroupBox24.Controls.Add(Me.RichTextBox57)
        Me.GroupBox24.Controls.Add(Me.TextBox10)
        Me.GroupBox24.Controls.Add(Me.TrackBar2)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RichTextBox55
        '
        Me.RichTextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        Me.RichTextBox55.Name = "RichTextBox55"
        '
        'RichTextBox56
        '
        Me.RichTextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        Me.RichTextBox56.Name = "RichTextBox56"
        '
        'RichTextBox57
        '
        Me.RichTextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        Me.RichTextBox57.Name = "RichTextBox57"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.ForeColor = System.Drawing.Color.Red
        Me.TextBox10.Name = "TextBox10"
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Value = 10
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.GroupBox25)
        Me.TabPage21.Controls.Add(Me.GroupBox26)
        Me.TabPage21.Controls.Add(Me.RichTextBox60)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.ComboBox22)
        Me.GroupBox25.Controls.Add(Me.RichTextBox58)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox22
        '
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'RichTextBox58
        '
        Me.RichTextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        Me.RichTextBox58.Name = "RichTextBox58"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ComboBox23)
        Me.GroupBox26.Controls.Add(Me.RichTextBox59)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ComboBox23
        '
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'RichTextBox59
        '
        Me.RichTextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        Me.RichTextBox59.Name = "RichTextBox59"
        '
        'RichTextBox60
        '
        Me.RichTextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        Me.RichTextBox60.Name = "RichTextBox60"
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.RichTextBox61)
        Me.TabPage22.Controls.Add(Me.Label32)
        Me.TabPage22.Controls.Add(Me.TextBox11)
        Me.TabPage22.Controls.Add(Me.GroupBox27)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.RichTextBox68)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'RichTextBox61
        '
        Me.RichTextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        Me.RichTextBox61.Name = "RichTextBox61"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.ComboBox24)
        Me.GroupBox27.Controls.Add(Me.RichTextBox62)
        Me.GroupBox27.Controls.Add(Me.RichTextBox63)
        Me.GroupBox27.Controls.Add(Me.TextBox12)
        Me.GroupBox27.Controls.Add(Me.RichTextBox64)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown11)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox24
        '
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'RichTextBox62
        '
        Me.RichTextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        Me.RichTextBox62.Name = "RichTextBox62"
        '
        'RichTextBox63
        '
        Me.RichTextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        Me.RichTextBox63.Name = "RichTextBox63"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.ForeColor = System.Drawing.Color.Red
        Me.TextBox12.Name = "TextBox12"
        '
        'RichTextBox64
        '
        Me.RichTextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        Me.RichTextBox64.Name = "RichTextBox64"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox25)
        Me.GroupBox28.Controls.Add(Me.RichTextBox65)
        Me.GroupBox28.Controls.Add(Me.RichTextBox66)
        Me.GroupBox28.Controls.Add(Me.TextBox13)
        Me.GroupBox28.Controls.Add(Me.RichTextBox67)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'ComboBox25
        '
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        Me.ComboBox25.Name = "ComboBox25"
        '
        'RichTextBox65
        '
        Me.RichTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        Me.RichTextBox65.Name = "RichTextBox65"
        '
        'RichTextBox66
        '
        Me.RichTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        Me.RichTextBox66.Name = "RichTextBox66"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.Color.Red
        Me.TextBox13.Name = "TextBox13"
        '
        'RichTextBox67
        '
        Me.RichTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        Me.RichTextBox67.Name = "RichTextBox67"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'RichTextBox68
        '
        Me.RichTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        Me.RichTextBox68.Name = "RichTextBox68"
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.GroupBox29)
        Me.TabPage23.Controls.Add(Me.GroupBox30)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.RichTextBox74)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ComboBox26)
        Me.GroupBox29.Controls.Add(Me.RichTextBox69)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox26
        '
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.FormattingEnabled = True
    End Sub
End Class
