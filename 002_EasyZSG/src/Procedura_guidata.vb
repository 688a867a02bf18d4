' Drives a step-by-step configuration wizard in a Windows form. The integer stato picks which
' single tab page is visible, and the Next and Back buttons move it along a fixed sequence. Along
' the way, helper routines enable controls, copy unit labels and draw DIP-switch images from
' earlier choices. A device is reached over a serial port through mCom and Modbus RTU through
' mRtu, either with settings picked by hand or by a timer-driven scan over ports, baud, parity and
' address ranges. A device counts as found when holding register 0 has high byte 23 and register
' 1, kept in fw, is at least 1007; offline mode skips the connection and fixes fw at 1009.
Imports System.Math
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Section and key names passed to clsINI; LANGUAGE is written and WORKING DIR read under the
    ''' GENERAL section below.
    ''' </summary>
    Public Shared sezGenerale As String = "GENERAL"
    Public Shared sezHelp As String = "HELP-"
    Public Shared keyWkDir As String = "WORKING DIR"
    Public Shared keyLang As String = "LANGUAGE"
    Public Shared keyStart As String = "FIRSTSTART"
    Public Shared keyUpdate As String = "UPDATE"
    Public Shared keyUpdateName As String = "UPDATE-NAME"
    ''' <summary>
    ''' Path of default.zsg in the folder that holds the executable, built once when the class is
    ''' first used.
    ''' </summary>
    Public Shared default_ini As String = IO.Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.zsg")

    ''' <summary>
    ''' Shows a modal message box placed from this form's location and size, and returns True only
    ''' when the box closes with OK; any other result gives False.
    ''' </summary>
    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean

        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(2, s, Me.Location, Me.Size)

        If (msg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Shows a modal message and returns nothing; the call blocks until the box is closed.
    ''' </summary>
    Public Sub visualizzaMsg(ByVal s As String)
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)

        msg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the message first and then, only when ex is not Nothing, a second box with
    ''' ex.ToString(), which includes the exception type, message and stack trace, so the user sees
    ''' two dialogs in turn.
    ''' </summary>
    Public Sub visualizzaMsgErrore(ByVal s As String, ex As Exception)
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)

        msg.ShowDialog()
        If Not ex Is Nothing Then
            msg = New frmVisualizzaMessaggio(1, ex.ToString(), Me.Location, Me.Size)
            msg.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Prepares the wizard on load: stores every tab page, shows only step 0, sets default combo
    ''' selections and the version label, and reads the working directory from the INI file.
    ''' </summary>
    Private Sub Procedura_guidata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iTab As Integer
        Dim ver As Version


        ' Disegno per riordinare i tabs in un Array

        ReDim tabs(TabControl1.TabCount - 1)

        ' Each pass stores page 0 and then removes it, so tabs(i) ends up holding the page that
        ' was at position i in the designer, and the control is left empty. Because stato is used
        ' directly as an index into tabs, the designer order must match the step numbers; for
        ' example, step 16 shows the seventeenth page.
        For iTab = 0 To TabControl1.TabCount - 1
            tabs(iTab) = TabControl1.TabPages(0)
            TabControl1.TabPages.RemoveAt(0)
        Next iTab

        stato = 0

        TabControl1.TabPages.Add(tabs(stato))

        ' The header text is cleared; nuovaTab repeats this for each page it shows later.
        TabControl1.TabPages(0).Text = ""

        btnIndietro.Enabled = False
        btnAvanti.Enabled = True
        ButtonHome.Enabled = True
        ' Index 0 is the first entry of each list; checkConnected maps parity index 0 to
        ' Parity.None.
        cmbModbusParity.SelectedIndex = 0
        cmbModbusBaud.SelectedIndex = 0
        txtStato.Text = My.Resources.StNonConnesso

        ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version

        ' Minor and Build are joined with no separator, so version 1.2.3 shows as VER 1.23, and
        ' 1.21.3 and 1.2.13 both show as VER 1.213.
        Label_versione.Text = String.Format("VER {0}.{1}{2}", ver.Major, ver.Minor, ver.Build)


        ' An absent key yields the empty string as its default.
        wkdir = clsINI.INI_LEGGI(inifile, sezGenerale, keyWkDir, "")

    End Sub

    ''' <summary>
    ''' Opens the language picker with the current culture. On OK, the chosen culture is written
    ''' under LANGUAGE in the GENERAL section, and b decides whether the restart warning is shown.
    ''' Cancel leaves the INI file untouched.
    ''' </summary>
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim frm As frmSelezioneLinguaggio
        Dim res As DialogResult

        frm = New frmSelezioneLinguaggio(cult)
        res = frm.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, frm.cult)
            If b Then
                visualizzaMsg(My.Resources.avvertimentoRestart)
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Packs a string into consecutive 16-bit register values starting at reply(pos), two
    ''' characters per value, with the second character in the high byte. An odd length is first
    ''' padded with Chr(0). Example: "ABC" becomes "ABC"+Chr(0), so reply(pos) = 66*256+65 = 16961
    ''' and reply(pos+1) = 0*256+67 = 67. reply must have room for pos plus half the padded length.
    ''' </summary>
    Private Sub buildWord(ByRef reply As Integer(), ByVal pos As Integer, ByVal s As String)
        Dim i As Integer
        If Not (s.Length Mod 2 = 0) Then
            s = s & Chr(0)
        End If
        ' s.Length is even at this point, so the / division gives a whole number and the loop runs
        ' exactly s.Length/2 times.
        For i = 0 To s.Length / 2 - 1
            reply(pos + i) = Asc(s(2 * i + 1)) * 256 + Asc(s(2 * i))
        Next
    End Sub

    ''' <summary>
    ''' Shifts right by integer division by 2^nr_bit, dropping the low bits: 4660 with nr_bit 4
    ''' gives 4660 \ 16 = 291.
    ''' </summary>
    Private Function Right_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Return CUInt(valore \ (2 ^ nr_bit))
    End Function

    ''' <summary>
    ''' Shifts left by multiplying by 2^nr_bit. Unlike the &lt;&lt; operator, high bits are not
    ''' dropped: CUInt throws OverflowException when the product exceeds UInt32.MaxValue, for
    ''' example 2^31 shifted by 1.
    ''' </summary>
    Private Function Left_Shift(ByVal valore As UInt32, ByVal nr_bit As Integer) As UInt32
        Return CUInt(valore * (2 ^ nr_bit))
    End Function


    ''' <summary>
    ''' checkConnected leaves the port open after a successful probe, so it is closed here when the
    ''' form goes away.
    ''' </summary>
    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If

    End Sub

    ''' <summary>
    ''' Advances the wizard. Configuration steps run 3, 4, 5, 16, 12, 15, 6, and each one calls its
    ''' stato routine to refresh its controls from earlier choices; step 0 goes to 1, and step 11
    ''' tries the manual connection. Any other step value is left unchanged, and nuovaTab always
    ''' runs at the end, re-showing the current page when stato did not move.
    ''' </summary>
    Private Sub btnAvanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAvanti.Click

        If stato = 0 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 4
            stato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 4 Then
            stato = 5
            stato5()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 5 Then
            stato = 16
            stato16()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 16 Then
            stato = 12
            stato12()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 12 Then
            stato = 15
            stato15()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 15 Then
            stato = 6
            stato6()
            ' Step 6 is the last configuration page, so Next is disabled there.
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        ElseIf stato = 11 Then
            ' Offline mode is cleared before trying the device, which enables the device buttons.
            setOffline(False)
            Try

                Dim bb As String

                ' The baud item text is cut at its first space and the leading part is parsed by
                ' CInt, so an item must start with the numeric rate followed by a space. With no
                ' space, IndexOf returns -1 and Substring throws, which the Catch turns into the
                ' not-connected message.
                bb = CType(cmbModbusBaud.Items(cmbModbusBaud.SelectedIndex), String)
                bb = bb.Substring(0, bb.IndexOf(" "))

                ' Runs two probes on the same settings. checkConnected checks register 0's high
                ' byte, then check_fw_rel reads register 1 into fw and rejects values below 1007.
                ' Each probe closes an already open port before reopening it.
                If checkConnected(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), _
                                  CInt(bb), _
                                  cmbModbusParity.SelectedIndex, _
                                  numModbusAddr.Value) Then

                    If check_fw_rel(CType(cmbModbusCom.Items(cmbModbusCom.SelectedIndex), String), _
                                    CInt(bb), _
                                    cmbModbusParity.SelectedIndex, _
                                    numModbusAddr.Value) Then


                        Timer2.Stop()


                        ' Next is disabled on step 7; Back returns from step 7 to step 1.
                        stato = 7
                        btnAvanti.Enabled = False
                        btnIndietro.Enabled = True

                        visualizzaMsg(My.Resources.ConnessoaZSG + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + bb + " Parity : " + cmbModbusParity.SelectedItem)
                        showStatoConnesso()
                    Else
                        visualizzaMsg(My.Resources.FwError)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 11
                        btnAvanti.Enabled = True
                        btnIndietro.Enabled = True
                    End If
                Else
                    visualizzaMsg(My.Resources.NonConnessoaZSG)
                    txtStato.Text = My.Resources.StNonConnesso
                    stato = 11

                    btnAvanti.Enabled = True
                    btnIndietro.Enabled = True
                End If
            Catch ex As Exception
                visualizzaMsg(My.Resources.NonConnessoaZSG)
                txtStato.Text = My.Resources.StNonConnesso
            End Try

        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Refreshes step 3. Mode index 0 enables the cell full-scale group and disables the
    ''' known-weight group; any other mode does the reverse. The ADC polarity group is usable only
    ''' when fw &gt; 1008, and with mode 0 it is disabled and forced to index 0. Offline mode sets
    ''' fw to 1009, which passes this test.
    ''' </summary>
    Private Sub stato3()

        If ComboBoxMode.SelectedIndex = 0 Then
            GroupBoxKnownWeight.Enabled = False
            DratefenGroupBoxCellFullScale.Enabled = True
        Else
            GroupBoxKnownWeight.Enabled = True
            DratefenGroupBoxCellFullScale.Enabled = False
        End If

        'fw 08/10/14 
        If fw > 1008 Then

            If ComboBoxMode.SelectedIndex = 0 Then
                GroupBoxADCPolarity.Enabled = False
                ComboBoxADCPolarity.SelectedIndex = 0
            Else
                GroupBoxADCPolarity.Enabled = True
            End If
        Else
            ' With fw at 1008 or below, the polarity group is hidden rather than disabled.
            GroupBoxADCPolarity.Visible = False
        End If

        ' The unit labels beside the full-scale and known-weight inputs copy the measure unit
        ' chosen earlier.
        TextBoxUnitCellFullScale.Text = ComboBoxMeasureUnit.SelectedItem
        TextBoxKnonWeight.Text = ComboBoxMeasureUnit.SelectedItem

    End Sub

    ''' <summary>
    ''' The resolution settings are editable only for hysteresis index 1.
    ''' </summary>
    Private Sub stato4()

        If ComboBoxHysteresis.SelectedIndex = 1 Then
            DratefenGroupBoxResolution.Enabled = True
        Else
            DratefenGroupBoxResolution.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The digital output groups are enabled only when the in/out selector is at index 0. The
    ''' threshold group also needs output mode index 1, so in/out 0 with mode 0 leaves the threshold
    ''' disabled.
    ''' </summary>
    Private Sub stato5()

        If ComboBoxInOutSelect.SelectedIndex = 0 Then
            GroupBoxDigOutConf.Enabled = True
            GroupBoxNCNO.Enabled = True
        Else
            GroupBoxDigOutConf.Enabled = False
            GroupBoxNCNO.Enabled = False
        End If

        TextBoxThreshold.Text = ComboBoxMeasureUnit.SelectedItem

        If ComboBoxOutMode.SelectedIndex = 1 And ComboBoxInOutSelect.SelectedIndex = 0 Then
            GroupBoxThreshold.Enabled = True
        Else
            GroupBoxThreshold.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the measure unit into this step's three unit boxes, and enables the protocol group
    ''' unless cmbMBon is at index 0.
    ''' </summary>
    Private Sub stato12()
        TextBox100Out.Text = ComboBoxMeasureUnit.SelectedItem
        TextBox0Out.Text = ComboBoxMeasureUnit.SelectedItem
        TextBoxDPeso.Text = ComboBoxMeasureUnit.SelectedItem

        If cmbMBon.SelectedIndex = 0 Then
            DratefenGroupBoxProtocol.Enabled = False
        Else
            DratefenGroupBoxProtocol.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Stops Timer4 while the port is closed and then restarts it, so the next tick starts with the
    ''' serial port closed.
    ''' </summary>
    Private Sub stato14()
        Timer4.Stop()
        If mCom.Serial_isOpen Then
            mCom.Serial_Close()
        End If
        Timer4.Start()
    End Sub

    ''' <summary>
    ''' Draws DIP switches 1-5 from earlier choices. Switches 2 and 3 encode the output type index
    ''' in binary, with switch 2 as the high bit: index 2 is 10, so switch 2 is on and switch 3 off,
    ''' and index 3 turns both on. An index outside 0-3 leaves the previous images in place.
    ''' </summary>
    Private Sub stato15()

        If ComboBoxInOutSelect.SelectedIndex = 0 Then
            PictureBoxDip1.BackgroundImage = My.Resources.dip_generic_on
        Else
            PictureBoxDip1.BackgroundImage = My.Resources.dip_generic_off
        End If

        If ComboBoxOutType.SelectedIndex = 0 Then
            PictureBoxDip2.BackgroundImage = My.Resources.dip_generic_off
            PictureBoxDip3.BackgroundImage = My.Resources.dip_generic_off
        ElseIf ComboBoxOutType.SelectedIndex = 1 Then
            PictureBoxDip2.BackgroundImage = My.Resources.dip_generic_off
            PictureBoxDip3.BackgroundImage = My.Resources.dip_generic_on
        ElseIf ComboBoxOutType.SelectedIndex = 2 Then
            PictureBoxDip2.BackgroundImage = My.Resources.dip_generic_on
            PictureBoxDip3.BackgroundImage = My.Resources.dip_generic_off
        ElseIf ComboBoxOutType.SelectedIndex = 3 Then
            PictureBoxDip2.BackgroundImage = My.Resources.dip_generic_on
            PictureBoxDip3.BackgroundImage = My.Resources.dip_generic_on
        End If

        ' Switch 4 is off in both branches; only switch 5 follows the mode, and it is on for any
        ' mode other than index 0.
        If ComboBoxMode.SelectedIndex = 0 Then
            PictureBoxDip4.BackgroundImage = My.Resources.dip_generic_off
            PictureBoxDip5.BackgroundImage = My.Resources.dip_generic_off
        Else
            PictureBoxDip4.BackgroundImage = My.Resources.dip_generic_off
            PictureBoxDip5.BackgroundImage = My.Resources.dip_generic_on
        End If

    End Sub

    ''' <summary>
    ''' Fills the analog output end points from the output type: index 0 gives 0-10 V, 1 gives 0-5
    ''' V, 2 gives 0-20 mA, and any other index, including -1 when nothing is selected, gives 4-20
    ''' mA.
    ''' </summary>
    Private Sub stato16()

        If ComboBoxOutType.SelectedIndex = 0 Then
            TextBox100Out.Text = "10"
            TextBox0Out.Text = "0"
            TextBoxUnitMis100Out.Text = "V"
            TextBoxUnitMis0Out.Text = "V"
        ElseIf ComboBoxOutType.SelectedIndex = 1 Then
            TextBox100Out.Text = "5"
            TextBox0Out.Text = "0"
            TextBoxUnitMis100Out.Text = "V"
            TextBoxUnitMis0Out.Text = "V"
        ElseIf ComboBoxOutType.SelectedIndex = 2 Then
            TextBox100Out.Text = "20"
            TextBox0Out.Text = "0"
            TextBoxUnitMis100Out.Text = "mA"
            TextBoxUnitMis0Out.Text = "mA"
        Else
            TextBox100Out.Text = "20"
            TextBox0Out.Text = "4"
            TextBoxUnitMis100Out.Text = "mA"
            TextBoxUnitMis0Out.Text = "mA"
        End If

        ' The weight-side unit labels for both end points use the chosen measure unit.
        TextBoxUnitMeasOut100.Text = ComboBoxMeasureUnit.SelectedItem
        TextBoxUnitMeasOut0.Text = ComboBoxMeasureUnit.SelectedItem

    End Sub


    ''' <summary>
    ''' Summary page. With cmbMBon at index 0, the eight DIP images and their labels are hidden and
    ''' the baud and address labels are shown; any other index shows the DIP row and hides baud and
    ''' address.
    ''' </summary>
    Private Sub stato6()

        If cmbMBon.SelectedIndex = 0 Then

            PictureBoxDip1Completed.Visible = False
            PictureBoxDip2Completed.Visible = False
            PictureBoxDip3Completed.Visible = False
            PictureBoxDip4Completed.Visible = False
            PictureBoxDip5Completed.Visible = False
            PictureBoxDip6Completed.Visible = False
            PictureBoxDip7Completed.Visible = False
            PictureBoxDip8Completed.Visible = False

            LabelDIP1.Visible = False
            LabelDIP2.Visible = False
            LabelDIP3.Visible = False
            LabelDIP4.Visible = False
            LabelDIP5.Visible = False
            LabelDIP6.Visible = False
            LabelDIP7.Visible = False
            LabelDIP8.Visible = False

            LabelBaud.Visible = True
            LabelAddr.Visible = True

        Else

            PictureBoxDip1Completed.Visible = True
            PictureBoxDip2Completed.Visible = True
            PictureBoxDip3Completed.Visible = True
            PictureBoxDip4Completed.Visible = True
            PictureBoxDip5Completed.Visible = True
            PictureBoxDip6Completed.Visible = True
            PictureBoxDip7Completed.Visible = True
            PictureBoxDip8Completed.Visible = True

            LabelDIP1.Visible = True
            LabelDIP2.Visible = True
            LabelDIP3.Visible = True
            LabelDIP4.Visible = True
            LabelDIP5.Visible = True
            LabelDIP6.Visible = True
            LabelDIP7.Visible = True
            LabelDIP8.Visible = True

            LabelBaud.Visible = False
            LabelAddr.Visible = False

        End If

    End Sub


    ''' <summary>
    ''' The status text is the connected resource string followed directly by fw, with no separator,
    ''' for example ending in 1009 offline.
    ''' </summary>
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        txtStato.Text = txtStato.Text & String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    ''' <summary>
    ''' Replaces the single visible page with tabs(stato); it expects exactly one page to be present
    ''' and stato to be a valid index into tabs.
    ''' </summary>
    Private Sub nuovaTab()
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
    End Sub

    ''' <summary>
    ''' Fills the port list in descending order and probes each port at 2400 baud, no parity,
    ''' address 1, stopping at the first one that answers. It returns False on every path and leaves
    ''' the status at not connected. A port that answers stays open, since checkConnected does not
    ''' close it on success.
    ''' </summary>
    Private Function ricercaOffline() As Boolean
        Dim coms() As String
        Dim icom As Integer

        coms = New String() {}

        coms = mCom.Get_Serial()

        ' Sort then Reverse gives descending text order, not port-number order: COM1, COM3, COM10
        ' sort as COM1, COM10, COM3 and end up as COM3, COM10, COM1.
        Array.Sort(coms)
        Array.Reverse(coms)

        If coms.Length > 0 Then
            cmbModbusCom.Items.Clear()
            cmbModbusCom.Items.AddRange(coms)
            cmbModbusCom.SelectedIndex = 0

            For icom = 0 To coms.Length - 1

                If checkConnected(coms(icom), 2400, 0, 1) Then
                    txtStato.Text = My.Resources.StNonConnesso
                    Return False
                End If

            Next

        End If

        txtStato.Text = My.Resources.StNonConnesso
        Return False
    End Function

    ''' <summary>
    ''' Starts the automatic search on step 2. This handler only resets the scan state and computes
    ''' its length; the probes run one per Timer3 tick, so the form keeps handling messages between
    ''' probes.
    ''' </summary>
    Private Sub btnRicercaAut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRicercaAut.Click

        stato = 2
        nuovaTab()
        setOffline(False)

        btnIndietro.Enabled = False
        btnAvanti.Enabled = False
        pBarRicercaAut.Value = 0

        ' These three fields are reset here, but the scan in Timer3_Tick takes baud, parity and
        ' address from ra_values instead.
        ricautAddr = 1
        ricautBaud = 0
        ricautParity = 0

        ricautComs = mCom.Get_Serial()
        Array.Sort(ricautComs)
        Array.Reverse(ricautComs)

        If ricautComs.Length() > 0 Then
            ricautIndCom = 0

            ' ra_newAddr False tells the first tick to load the address range from
            ' ra_values(ra_index).
            ra_index = 0
            ra_newAddr = False

            Dim i As Integer
            Dim tmpstr As String
            Dim tmpAddrMi As String
            Dim tmpAddrMa As String

            Dim num_addr As Integer = 0

            ' Two cuts past the first two commas leave the min-max part of each entry, and the
            ' range sizes are summed. For example, entries with 1-10 and 1-5 give num_addr = 10 +
            ' 5 = 15.
            For i = 0 To ra_values.Length - 1
                tmpstr = ra_values(i)
                tmpstr = tmpstr.Substring(tmpstr.IndexOf(",") + 1)
                tmpstr = tmpstr.Substring(tmpstr.IndexOf(",") + 1)

                tmpAddrMi = tmpstr.Substring(0, tmpstr.IndexOf("-"))
                tmpAddrMa = tmpstr.Substring(tmpstr.IndexOf("-") + 1)

                num_addr = num_addr + CInt(tmpAddrMa) - CInt(tmpAddrMi) + 1

            Next

            ' Total probes across all ports, used for the progress bar: 2 ports with num_addr 15
            ' give ra_total 30. ra_tent counts probes starting from 1.
            ra_total = ricautComs.Length() * num_addr
            ra_tent = 1

            Timer3.Start()

        Else

            ' With no serial ports, the search goes straight back to step 1.
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False

        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Timer2_action()

    End Sub

    ''' <summary>
    ''' Probes one port setting. It closes any open port, opens com with 8 data bits, one stop bit
    ''' and no handshake, then reads holding register 0 from addr with one retry and a 300 timeout.
    ''' It returns True when the reply's high byte is 23 (for example, 5900 \ 256 = 23) and leaves
    ''' the port open for the caller. Any other reply, or an exception, closes the port and returns
    ''' False.
    ''' </summary>
    Private Function checkConnected(ByVal com As String, ByVal baud As Integer, _
                                  ByVal p As Integer, _
                                  ByVal addr As Integer) As Boolean
        Dim par As Parity

        Try

            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            ' Parity index mapping shared by both probes: 0 is None, 2 is Even, and anything else
            ' is Odd, so index 1 means Odd.
            If p = 0 Then
                par = Parity.None
            ElseIf p = 2 Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, par, 8, StopBits.One, _
                                 100, Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 1
            mRtu.Timeout = 300

            mRtu.Address = addr

            Dim reply As Integer()

            reply = New Integer() {}

            reply = mRtu.Read_Holding_Registers(0, 1)

            If reply.Length = 1 Then

                Dim msw As Integer

                msw = reply(0) \ 256

                ' se è la versione 23, PCC_ver
                If msw = 23 Then
                    Return True
                End If

            End If

            mCom.Serial_Close()

            Return False

        Catch ex As System.Exception
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            Return False

        End Try
    End Function

    ''' <summary>
    ''' Reads holding register 1 with three retries and an 800 timeout, stores it in fw whatever its
    ''' value, and returns True only when it is at least 1007. The port is closed on every path,
    ''' including success.
    ''' </summary>
    Private Function check_fw_rel(ByVal com As String, ByVal baud As Integer, _
                                  ByVal p As Integer, _
                                  ByVal addr As Integer) As Boolean
        Dim par As Parity

        Try

            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            If p = 0 Then
                par = Parity.None
            ElseIf p = 2 Then
                par = Parity.Even
            Else
                par = Parity.Odd
            End If

            mCom.Serial_Open(com, baud, par, 8, StopBits.One, _
                                 100, Handshake.None)

            mRtu.Modbus_setSerial(mCom)

            mRtu.nRetry = 3
            mRtu.Timeout = 800

            mRtu.Address = addr

            Dim reply As Integer()

            reply = New Integer() {}

            reply = mRtu.Read_Holding_Registers(1, 1)

            If reply.Length = 1 Then

                ' fw is assigned before the limit check, so a rejected device still leaves its
                ' value in fw.
                fw = reply(0)

                If reply(0) < 1007 Then
                    mCom.Serial_Close()
                    Return False
                End If

                mCom.Serial_Close()
                Return True

            End If
            mCom.Serial_Close()
            Return False

        Catch ex As System.Exception
            If mCom.Serial_isOpen Then
                mCom.Serial_Close()
            End If

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Steps back through the wizard, mirroring btnAvanti for the configuration steps and
    ''' refreshing each target page with its stato routine. Steps 3, 7, 8 and 11 return to step 1. A
    ''' value with no branch, such as 2 during the scan, keeps stato and only re-shows the current
    ''' page.
    ''' </summary>
    Private Sub btnIndietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIndietro.Click

        If stato = 0 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
        ElseIf stato = 1 Then
            stato = 0
            btnIndietro.Enabled = False
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 3 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 4 Then
            stato = 3
            stato3()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 5 Then
            stato = 4
            stato4()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 16 Then
            stato = 5
            stato5()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 12 Then
            stato = 16
            stato16()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 15 Then
            stato = 12
            stato12()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 14 Then
            stato = 15
            stato15()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
        ElseIf stato = 7 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = True
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 8 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            txtStato.Text = My.Resources.StNonConnesso
        ElseIf stato = 9 Then
            stato = 8
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        ElseIf stato = 10 Then
            stato = 7
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
            Timer3.Stop()
            Timer4.Stop()
        ElseIf stato = 11 Then
            stato = 1
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Timer2.Stop()
        ElseIf stato = 6 Then
            stato = 15
            stato15()
            btnAvanti.Enabled = True
            btnIndietro.Enabled = True
        ElseIf stato = 17 Then
            stato = 9
            btnAvanti.Enabled = False
            btnIndietro.Enabled = True
        End If
        nuovaTab()
    End Sub

    ''' <summary>
    ''' Works without a device: jumps to step 7 with fw fixed at 1009, so the fw tests in stato3
    ''' take their above-1008 branch.
    ''' </summary>
    Private Sub btnOffline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffline.Click

        stato = 7
        fw = 1009
        nuovaTab()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = False
        setOffline(True)

    End Sub

    ''' <summary>
    ''' Stores the mode in offline and sets the device buttons. Offline disables test, load and the
    ''' two send-configuration buttons, while btnSendStrum stays enabled in both modes.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        offline = b
        If b Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            ButtonSendConfigurationAndCell.Enabled = False
            Btn_InviaCfg.Enabled = False
        Else
            Btn_InviaCfg.Enabled = True
            ButtonSendConfigurationAndCell.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True
            btnSendStrum.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs one probe per tick. The timer is stopped first and restarted only when the scan
    ''' continues, so a slow probe or a message box cannot overlap the next tick. The current
    ''' ra_values entry supplies the address range; on a miss the address advances, then the entry,
    ''' then the port.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Dim tmp As String
        Dim tmp1 As String

        Timer3.Stop()

        ' Progress is computed before ra_tent advances: probe 1 of 30 gives CInt(3.33) = 3.
        pBarRicercaAut.Value = CInt(ra_tent * 100 / ra_total)
        ra_tent = ra_tent + 1

        tmp = ra_values(ra_index)

        tmp1 = tmp.Substring(0, tmp.IndexOf(","))
        ' Each ra_values entry is "baudIndex,parityIndex,min-max". baudIndex keeps the combo index,
        ' while tmp1 becomes the numeric rate read from that combo item.
        Dim baudIndex As Integer = Integer.Parse(tmp1)

        tmp = tmp.Substring(tmp.IndexOf(",") + 1)
        tmp1 = CType(cmbModbusBaud.Items(Integer.Parse(tmp1)), String)
        tmp1 = tmp1.Substring(0, tmp1.IndexOf(" "))

        Dim par As String = tmp.Substring(0, tmp.IndexOf(","))

        tmp = tmp.Substring(tmp.IndexOf(",") + 1)
        Dim addrmi As String = tmp.Substring(0, tmp.IndexOf("-"))
        Dim addrma As String = tmp.Substring(tmp.IndexOf("-") + 1)

        ' The range is loaded only at the start of an entry; ra_newAddr stays True until that
        ' entry's addresses are used up.
        If ra_newAddr = False Then
            ra_addr = addrmi
            ra_addr_max = addrma
            ra_newAddr = True
        End If

        If checkConnected(ricautComs(ricautIndCom), _
                        CInt(tmp1), _
                        CInt(par), _
                        ra_addr) Then

            ' A device that answers register 0 but fails the register 1 check ends the scan with
            ' FwError instead of trying further settings.
            If check_fw_rel(ricautComs(ricautIndCom), _
                            CInt(tmp1), _
                            CInt(par), _
                            ra_addr) Then

                Timer2.Stop()

                ' The combos are set to the settings that answered, so a later manual connection
                ' on step 11 uses them.
                cmbModbusCom.Items.Clear()
                cmbModbusCom.Items.AddRange(ricautComs)
                cmbModbusCom.SelectedIndex = ricautIndCom
                cmbModbusBaud.SelectedIndex = baudIndex
                cmbModbusParity.SelectedIndex = CInt(par)

                numModbusAddr.Value = ra_addr

                stato = 7

                btnIndietro.Enabled = True
                btnAvanti.Enabled = True
                nuovaTab()

                visualizzaMsg(My.Resources.ConnessoaZSG + " : " + cmbModbusCom.SelectedItem + " Addr : " + String.Format("{0}", numModbusAddr.Value) + " Baud : " + tmp1 + " Parity : " + cmbModbusParity.SelectedItem)
                showStatoConnesso()
            Else
                visualizzaMsg(My.Resources.FwError)
                txtStato.Text = My.Resources.StNonConnesso
                stato = 1
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If

        Else
            ' With range 1-3, the probes use addresses 1, 2 and 3, and after 3 the next entry is
            ' taken. After the last entry, the scan moves to the next port and restarts at entry
            ' 0; after the last port, it reports not found and stops without restarting the timer.
            ra_addr = ra_addr + 1

            If ra_addr > ra_addr_max Then

                ra_index = ra_index + 1

                If ra_index = ra_values.Length Then
                    ricautIndCom = ricautIndCom + 1
                    If ricautIndCom = ricautComs.Length() Then
                        visualizzaMsg(My.Resources.NonTrovatoZSG)
                        txtStato.Text = My.Resources.StNonConnesso
                        stato = 1
                        nuovaTab()
                        btnIndietro.Enabled = True
                        btnAvanti.Enabled = False
                        Exit Sub
                    Else
                        ' se ho provato con tutte le configurazioni 

                        ra_index = 0

                    End If
                End If

                ' Makes the next tick read the new entry's range.
                ra_newAddr = False

            Else

            End If

            Timer3.Start()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new configuration at step 3. Defaults are loaded from file before stato3 runs, so
    ''' stato3 reads the combo selections in place after loading.
    ''' </summary>
    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        stato = 3
        loadCfgDefFromFile()
        stato3()
        btnIndietro.Enabled = True
        btnAvanti.Enabled = True

        nuovaTab()
    End Sub


End Class
