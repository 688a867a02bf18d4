Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "CONFIGURAZIONE"
    ''' <summary>
    ''' Section that holds every key of a .ze4d file, read by leggiFile and written by
    ''' btnSaveCfgFile_Click.
    ''' </summary>
    Public Shared sezMain As String = "MAIN"
    ''' <summary>
    ''' Template loaded for a new configuration, expected next to the executable.
    ''' </summary>
    Public Shared default_ini As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "default.ze4d")

    ''' <summary>
    ''' Mappa dei registri della configurazione: dal
    ''' registro cfgRegBase in poi, i valori delle pagine nell'ordine delle pagine (Ethernet,
    ''' Modbus-TCP, RS485, ingressi analogici, ingressi digitali, uscite), un registro per valore
    ''' (numeri a 16 bit, combo = indice, casella = 0/1) e 16 registri per la password del MAC
    ''' (2 caratteri per registro). Le stesse voci, per nome del controllo, sono le chiavi del file.
    ''' </summary>
    Private Const cfgRegBase As Integer = 100

    ''' <summary>
    ''' The order here fixes the register layout. sendModbus and receiveModbus walk these pages and
    ''' controls in order from cfgRegBase, so adding, removing or moving a control shifts every
    ''' register after it. The file keys are the control names, so renaming a control changes its
    ''' key.
    ''' </summary>
    Private Function cfgPagine() As Control()()
        Return New Control()() {
            New Control() {cmbDHCP, numIP1, numIP2, numIP3, numIP4, numMASK1, numMASK2, numMASK3, numMASK4, numGAT1, numGAT2, numGAT3, numGAT4, numWebSrvPort, chkMAC, numMAC1, numMAC2, numMAC3, numMAC4, numMAC5, numMAC6, txtMACpsw},
            New Control() {numTCPport1, numTCPport2, numTCPport3, numTCPport4, numTCPport5, numTCPport6, numTCPport7, numTCPport8, numTCPaddr1, numTCPaddr2, numTCPaddr3, numTCPaddr4, numTCPaddr5, numTCPaddr6, numTCPaddr7, numTCPaddr8, numTCPtmo1},
            New Control() {cmb485baud1, cmb485parity1, cmb485stopBits1, num485addr1, num485tmo1, cmb485baud2, cmb485parity2, cmb485stopBits2, num485addr2, num485tmo2},
            New Control() {cmbAna1Tipo, numAna1Filter, numAna1scalaInizio, numAna1scalaFine, numAna1scalaEngInizio, numAna1scalaEngFine, cmbAna2Tipo, numAna2Filter, numAna2scalaInizio, numAna2scalaFine, numAna2scalaEngInizio, numAna2scalaEngFine, numAnaTc},
            New Control() {cmbDigTipo, numDig1filter, numDig2filter, numDig3filter, numDig4filter},
            New Control() {cmbOutFail, numOutFail, cmbOut1Fail, cmbOut2Fail}}
    End Function

    ''' <summary>
    ''' A TextBox takes 16 registers for its packed text. Every other control takes one.
    ''' </summary>
    Private Function nReg(ByVal c As Control) As Integer
        If TypeOf c Is TextBox Then Return 16
        Return 1
    End Function

    ''' <summary>I registri di una pagina della configurazione.</summary>
    Private Function cfgCodifica(ByVal pagina As Control()) As Integer()
        ' The first pass sizes the array. On the Ethernet page, 21 one-register controls plus 16
        ' for txtMACpsw, if it is a TextBox, give 37 registers.
        Dim n As Integer = 0
        For Each c As Control In pagina
            n += nReg(c)
        Next
        Dim r(n - 1) As Integer
        Dim i As Integer = 0
        For Each c As Control In pagina
            If TypeOf c Is NumericUpDown Then
                ' CInt rounds the decimal, and the mask keeps 16 bits, so a negative value is
                ' stored as two's complement: -10 becomes 65526.
                r(i) = CInt(CType(c, NumericUpDown).Value) And &HFFFF
            ElseIf TypeOf c Is ComboBox Then
                ' A combo with nothing selected gives -1.
                r(i) = CType(c, ComboBox).SelectedIndex
            ElseIf TypeOf c Is CheckBox Then
                r(i) = If(CType(c, CheckBox).Checked, 1, 0)
            Else
                ' insertNome clears and fills the 16 slots that nReg reserved, two characters per
                ' register.
                insertNome(r, i, c.Text)
            End If
            ' Advancing by nReg keeps i in step with the size counted above.
            i += nReg(c)
        Next
        Return r
    End Function

    ''' <summary>
    ''' This mirrors cfgCodifica: r must hold the page's registers in the same order and count.
    ''' </summary>
    Private Sub cfgDecodifica(ByVal pagina As Control(), ByVal r As Integer())
        Dim i As Integer = 0
        For Each c As Control In pagina
            If TypeOf c Is NumericUpDown Then
                Dim nud As NumericUpDown = CType(c, NumericUpDown)
                ' A field that allows negatives reads the register through getint, so 65526 comes
                ' back as -10. A value outside the control's range throws, and receiveModbus
                ' reports it.
                If nud.Minimum < 0 Then nud.Value = getint(r(i)) Else nud.Value = r(i)
            ElseIf TypeOf c Is ComboBox Then
                ' An index the combo does not list throws in the same way.
                CType(c, ComboBox).SelectedIndex = r(i)
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = (r(i) <> 0)
            Else
                ' extractNome stops at the first zero byte or after 9 registers, so at most 18
                ' characters come back from the 16 copied registers.
                Dim s(nReg(c) - 1) As Integer
                Array.Copy(r, i, s, 0, s.Length)
                c.Text = extractNome(s, 0)
            End If
            i += nReg(c)
        Next
    End Sub

    Private Sub btnNuovaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuovaCfg.Click
        ' The MAC fields are reset before the template fills the controls. The first page that
        ' paginePerTipo gives for the module type is then opened.
        initMac()
        loadCfgDefFromFile()
        apriPaginaCfg(paginePerTipo()(0))
    End Sub

    Private Sub btnModCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModCfg.Click
        ' stato selects the page nuovaTab shows. Forward stays disabled on these menu pages.
        stato = 8
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub ButtonTornaMenuCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTornaMenuCfg.Click
        stato = 7
        btnAvanti.Enabled = False
        btnIndietro.Enabled = True
        nuovaTab()
    End Sub

    Private Sub btnChangeCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeCfg.Click
        apriPaginaCfg(paginePerTipo()(0))
    End Sub

    Private Sub loadCfgDefFromFile()
        Try
            ' A failing load is reported. Controls set before the failure keep their new values.
            leggiFile(default_ini)
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFileDef, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The stored value is the combo text, a comma and the index. Only the index is read back. A
    ''' combo with index -1 throws here, and the save handler reports it.
    ''' </summary>
    Private Function encodeCmb(ByRef c As ComboBox) As String
        Dim s As String = CStr(c.Items(c.SelectedIndex))
        s += "," + String.Format("{0}", c.SelectedIndex)
        Return s
    End Function

    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String)
        ' The index is whatever follows the first comma. With no comma, IndexOf gives -1, so the
        ' whole string is parsed.
        Dim s1 As String = s.Substring(s.IndexOf(",") + 1)
        c.SelectedIndex = CInt(s1)
    End Sub

    Private Sub leggiFile(ByVal file As String)
        For Each pagina As Control() In cfgPagine()
            For Each c As Control In pagina
                ' An empty value cannot be converted for a number, combo or checkbox. It throws,
                ' which ends the load, and later controls keep their values.
                Dim v As String = clsINI.INI_LEGGI(file, sezMain, c.Name, "")
                If TypeOf c Is NumericUpDown Then
                    ' Setting a TCP port fires its ValueChanged handler, so checkTCPport runs on
                    ' the partly loaded ports.
                    CType(c, NumericUpDown).Value = CDec(v)
                ElseIf TypeOf c Is ComboBox Then
                    decodeCmb(CType(c, ComboBox), v)
                ElseIf TypeOf c Is CheckBox Then
                    CType(c, CheckBox).Checked = (CInt(v) <> 0)
                Else
                    c.Text = v
                End If
            Next
        Next
    End Sub

    Private Sub btnSaveCfgFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCfgFile.Click
        Try
            Dim OFDSaveCfgFile As New SaveFileDialog()
            OFDSaveCfgFile.Title = My.Resources.SelSaveFile
            OFDSaveCfgFile.InitialDirectory = wkdir
            OFDSaveCfgFile.Filter = "(*.ze4d) | *.ze4d"
            If OFDSaveCfgFile.ShowDialog = DialogResult.OK Then
                Dim filename As String = OFDSaveCfgFile.FileName
                ' The old file is deleted first, so keys from an earlier save cannot remain.
                If System.IO.File.Exists(filename) Then
                    System.IO.File.Delete(filename)
                End If
                For Each pagina As Control() In cfgPagine()
                    For Each c As Control In pagina
                        Dim v As String
                        If TypeOf c Is NumericUpDown Then
                            ' CStr writes the decimal in the current culture's format, and
                            ' leggiFile reads it back with CDec in the same culture.
                            v = CStr(CType(c, NumericUpDown).Value)
                        ElseIf TypeOf c Is ComboBox Then
                            v = encodeCmb(CType(c, ComboBox))
                        ElseIf TypeOf c Is CheckBox Then
                            v = If(CType(c, CheckBox).Checked, "1", "0")
                        Else
                            v = c.Text
                        End If
                        clsINI.INI_SCRIVI(filename, sezMain, c.Name, v)
                    Next
                Next
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrSaveFile, ex)
        End Try
    End Sub

    Private Sub btnLoadFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadFile.Click
        Try
            Dim OFDLoadCfgFile As New OpenFileDialog
            OFDLoadCfgFile.CheckFileExists = True
            OFDLoadCfgFile.Multiselect = False
            OFDLoadCfgFile.Title = My.Resources.SelLoadFile
            OFDLoadCfgFile.InitialDirectory = wkdir
            OFDLoadCfgFile.Filter = "(*.ze4d) | *.ze4d"
            If OFDLoadCfgFile.ShowDialog = DialogResult.OK Then
                leggiFile(OFDLoadCfgFile.FileName)
                ' A loaded file leads to state 9, the same page as a successful read from the
                ' module.
                stato = 9
                nuovaTab()
                btnIndietro.Enabled = True
                btnAvanti.Enabled = False
            End If
        Catch ex As Exception
            visualizzaMsgErrore(My.Resources.ErrLoadFile, ex)
        End Try
    End Sub

    Private Sub apriPortaCfg()
        If mCom.Serial_isOpen() Then mCom.Serial_Close()
        ' Every exchange uses 38400 baud, 8 data bits, no parity, two stop bits and slave address
        ' 1 on the port chosen in ricautComs(ricautIndCom). The firmware and test timers use the
        ' same settings.
        mCom.Serial_Open(ricautComs(ricautIndCom), 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None)
        mRtu.Modbus_setSerial(mCom)
        mRtu.nRetry = 3
        mRtu.Address = 1
        mRtu.Timeout = 1000
    End Sub

    ''' <summary>
    ''' Scrive le pagine della configurazione, una scrittura per pagina; la barra avanza a ogni pagina.
    ''' </summary>
    Public Function sendModbus(ByRef pBar As ProgressBar, Optional ByVal sh As Boolean = True) As Boolean
        Try
            apriPortaCfg()
            Dim reg As Integer = cfgRegBase
            Dim pagine As Control()() = cfgPagine()
            For p As Integer = 0 To pagine.Length - 1
                Dim valori As Integer() = cfgCodifica(pagine(p))
                ' An empty reply ends the send, and sendModbusError closes the port. Pages already
                ' written stay on the module.
                If mRtu.Write_Multiple_Register(reg, valori.Length, valori).Length = 0 Then
                    sendModbusError(Nothing, sh)
                    Return False
                End If
                ' The next page starts right after this one. With 37 registers on the Ethernet
                ' page, the Modbus-TCP page starts at 137.
                reg += valori.Length
                ' With six pages, integer division moves the bar to 16, 33, 50, 66, 83 and 100.
                pBar.Value = (p + 1) * 100 \ pagine.Length
            Next
            mCom.Serial_Close()
            ' With sh False, the result reaches the caller only as the return value.
            If sh Then visualizzaMsg(My.Resources.SendOk)
            Return True
        Catch ex As Exception
            sendModbusError(ex, sh)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ex is Nothing when the module gave no reply instead of throwing.
    ''' </summary>
    Private Sub sendModbusError(ByRef ex As Exception, ByVal sh As Boolean)
        If (mCom.Serial_isOpen()) Then mCom.Serial_Close()
        If (sh) Then
            visualizzaMsgErrore(My.Resources.SendErr, ex)
        End If
    End Sub

    ''' <summary>
    ''' Legge le pagine della configurazione, una lettura per pagina, nei controlli.
    ''' </summary>
    Private Function receiveModbus() As Boolean
        Try
            apriPortaCfg()
            Dim reg As Integer = cfgRegBase
            Dim pagine As Control()() = cfgPagine()
            For p As Integer = 0 To pagine.Length - 1
                ' The count comes from encoding the current controls, so each read matches the
                ' size sendModbus writes for that page.
                Dim n As Integer = cfgCodifica(pagine(p)).Length
                Dim reply As Integer() = mRtu.Read_Holding_Registers(reg, n)
                If (reply.Length = 0) Then
                    rcvModbusError(Nothing)
                    Return False
                End If
                ' Each page is decoded before the next read, so a failure partway leaves the
                ' earlier pages already changed.
                cfgDecodifica(pagine(p), reply)
                reg += n
                pBar2.Value = (p + 1) * 100 \ pagine.Length
            Next
            mCom.Serial_Close()
            visualizzaMsg(My.Resources.ReadOk)
            Return True
        Catch ex As Exception
            rcvModbusError(ex)
            Return False
        End Try
    End Function

    Private Sub btnLoadStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadStrum.Click
        btnLoadFile.Enabled = False
        btnLoadStrum.Enabled = False
        pBar2.Value = 0
        pBar2.Visible = True
        ' On failure the wizard returns to the not-connected state 1. In both cases the buttons
        ' come back and the bar is hidden afterwards.
        If (receiveModbus()) Then
            stato = 9
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        Else
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
        End If
        btnLoadFile.Enabled = True
        btnLoadStrum.Enabled = True
        pBar2.Value = 0
        pBar2.Visible = False
    End Sub

    Private Sub btnSendStrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendStrum.Click
        ' senza modulo si torna alla pagina "non connesso" per cercarlo
        If offline Then
            stato = 1
            txtStato.Text = My.Resources.StNonConnesso
            nuovaTab()
            btnIndietro.Enabled = True
            btnAvanti.Enabled = False
            Return
        End If
        ' The send runs on the UI thread and blocks until it ends, so the buttons stay disabled
        ' only for its duration.
        btnChangeCfg.Enabled = False
        btnSendStrum.Enabled = False
        pBar3.Value = 0
        pBar3.Visible = True
        ' The result is not used here, because sendModbus with the default sh already shows the
        ' outcome.
        sendModbus(pBar3)
        btnChangeCfg.Enabled = True
        btnSendStrum.Enabled = True
        pBar3.Value = 0
        pBar3.Visible = False
    End Sub

    Private Sub Btn_InviaCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_InviaCfg.Click
        ' This button and the save button stay off while pBar1 tracks the send.
        Btn_InviaCfg.Enabled = False
        btnSaveCfgFile.Enabled = False
        pBar1.Value = 0
        pBar1.Visible = True
        sendModbus(pBar1)
        Btn_InviaCfg.Enabled = True
        btnSaveCfgFile.Enabled = True
        pBar1.Value = 0
        pBar1.Visible = False
    End Sub
#End Region

End Class
