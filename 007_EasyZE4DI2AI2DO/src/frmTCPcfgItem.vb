''' <summary>
''' A dialog for editing one TCP register mapping entry. The user picks a device (index 0 is a
''' manual entry; the other indexes are modules with named resources), then a resource, a Modbus
''' address and register, a data type, and a TCP register. The constructor fills the combos and
''' calls setRisorsa, which decides which fields are editable and fills them from the matching
''' module record. initRisorsa loads an existing entry. The TCP register field skips over registers
''' already occupied by the entries in cfg.
''' </summary>
Public Class frmTCPcfgItem

    Private moduli As ArrayList
    Private risorse As ArrayList
    Private moduliName() As String

    ''' <summary>
    ''' While True, the combo SelectedIndexChanged handlers return early, so indexes set from code
    ''' do not trigger reloading. It starts True and is cleared at the end of the constructor.
    ''' </summary>
    Private initing As Boolean = True

    Private cfg() As clsTCPitem = Nothing
    Private cfgdim As Integer
    ''' <summary>
    ''' When active, indirizzoTCPescluso holds the 1-based TCP register of the entry being edited,
    ''' so that entry's own register is not rejected as already used.
    ''' </summary>
    Private indirizzoTCPesclusoAttivo As Boolean
    Private indirizzoTCPescluso As Integer
    ''' <summary>
    ''' Guards numTCPreg_ValueChanged against re-entering itself while it moves the value to a free
    ''' register.
    ''' </summary>
    Private tcpregDisable As Boolean


    Public Sub New(ByRef rcfg() As clsTCPitem, ByVal rcfgdim As Integer, ByRef mods As ArrayList, ByRef modsName() As String, ByRef ris As ArrayList, ByVal m As String, ByRef tipoDato As String(), ByVal pos As Drawing.Point, ByVal size As Drawing.Point)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        StartPosition = FormStartPosition.Manual
        ' Centres the dialog in the rectangle given by pos and size. For example, pos (100,100),
        ' size (800,600) and a 400×300 form give (300,250).
        Me.Location = New Drawing.Point(CInt(pos.X + (size.X - Me.Width) / 2), CInt(pos.Y + (size.Y - Me.Height) / 2))


        lblTitle.Text = m

        ' Usare la barra del titolo come messaggio
        Me.Text = m

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        cfg = rcfg
        cfgdim = rcfgdim
        ' mods and modsName are shallow-copied, while ris and rcfg are kept as the caller's own
        ' references.
        moduli = CType(mods.Clone, ArrayList)
        risorse = ris
        moduliName = CType(modsName.Clone, String())
        cmbTipoDato.Items.Clear()
        cmbTipoDato.Items.AddRange(tipoDato)

        cmbTipoDispositivo.Items.Clear()
        cmbTipoDispositivo.Items.AddRange(moduliName)

        cmbTipoDispositivo.SelectedIndex = 0
        cmbRisorsaDispositivo.SelectedIndex = 0
        cmb485num.SelectedIndex = 0
        initing = False
        indirizzoTCPesclusoAttivo = False
        tcpregDisable = False
        ' Runs after initing is cleared so the initial device selection configures the controls.
        setRisorsa()
    End Sub

    ''' <summary>
    ''' Hide rather than Close keeps the instance and its control values available after the dialog
    ''' returns.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub frmTCPcfgItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Matches s against the device combo's items, one by one, by string equality.
    ''' </summary>
    Private Function esisteDispositivo(ByRef s As String) As Boolean
        Dim i As Integer
        Dim t As String
        For i = 0 To cmbTipoDispositivo.Items.Count - 1
            t = CStr(cmbTipoDispositivo.Items.Item(i))
            If t = s Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns the first module whose device name and resource name both match, or Nothing when
    ''' none matches.
    ''' </summary>
    Private Function ricercaModulo(ByRef t As String, ByRef r As String) As clsModuloDratefen
        Dim i As Integer
        Dim chiediDB As clsModuloDratefen
        For i = 0 To moduli.Count - 1
            chiediDB = CType(moduli.Item(i), clsModuloDratefen)
            If chiediDB.rs485_device_id_name = t And chiediDB.rs485_resource_id_name = r Then
                Return chiediDB
            End If
        Next i
        Return Nothing
    End Function


    Public Sub setRisorsa()
        Dim ris As String
        Dim nomeDevice As String
        Dim ndevice As Integer = cmbTipoDispositivo.SelectedIndex
        nomeDevice = CStr(cmbTipoDispositivo.SelectedItem)

        ' Device 0 is manual entry: the register and data type stay editable and are reset to
        ' register 1 and the first data type. Otherwise they come from the module record and are
        ' locked.
        If ndevice = 0 Then
            cmbRisorsaDispositivo.Visible = False
            ' The request type is fixed at index 2, which numMBreg_ValueChanged maps to base
            ' 40000.
            cmbMBreqTipo.SelectedIndex = 2
            numMBreg.Value = 1
            cmbTipoDato.SelectedIndex = 0
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = False
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = True
            lblAddrDratefen.Visible = True

            lblMBreg.Visible = True
            cmbTipoDato.Visible = True
            cmbTipoDato.Enabled = True
        Else

            ris = CStr(cmbRisorsaDispositivo.SelectedItem)
            Dim chiediDB As clsModuloDratefen
            chiediDB = ricercaModulo(nomeDevice, ris)


            cmbRisorsaDispositivo.Visible = True
            cmbMBreqTipo.SelectedIndex = 2
            numMBreg.Value = chiediDB.rs485_reg_addr
            cmbTipoDato.SelectedIndex = chiediDB.rs485_data_type
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = False
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            lblAddrDratefen.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = False
            lblMBreg.Visible = True
            cmbTipoDato.Visible = True
            cmbTipoDato.Enabled = False

        End If
        ' Called directly because assigning an unchanged value raises no ValueChanged, and the
        ' address labels must still refresh.
        numMBreg_ValueChanged(Nothing, Nothing)
        numTCPreg_ValueChanged(Nothing, Nothing)
    End Sub

    Private Sub cmbMBreqTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMBreqTipo.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Stored addresses are 0-based and the controls are 1-based, hence the +1 offsets.
    ''' </summary>
    Public Sub initRisorsa(ByRef c As clsTCPitem)
        indirizzoTCPesclusoAttivo = True
        indirizzoTCPescluso = c.tcp_reg_addr + 1
        ' With initing False, a changed device index runs reloadRisorse and setRisorsa through the
        ' handler.
        cmbTipoDispositivo.SelectedIndex = c.rs485_device_id
        If c.rs485_device_id = 0 Then
            cmbMBreqTipo.SelectedIndex = 2
            numMBreg.Value = c.rs485_reg_addr + 1
        Else
            ' Suppresses the handler during the reload's own SelectedIndex = 0. The assignment
            ' that follows then runs setRisorsa with the stored resource.
            initing = True
            reloadRisorse()
            initing = False
            cmbRisorsaDispositivo.SelectedIndex = c.rs485_resource_id
        End If
        ' Restores the stored values after setRisorsa may have overwritten them with defaults.
        cmbTipoDato.SelectedIndex = c.rs485_data_type
        cmb485num.SelectedIndex = c.rs485
        numMBaddr.Value = c.rs485_addr
        txtNome.Text = c.nome
        numTCPreg.Value = c.tcp_reg_addr + 1
    End Sub

    Private Sub cmbTipoDispositivo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoDispositivo.SelectedIndexChanged
        If initing Then Exit Sub
        reloadRisorse()
        setRisorsa()
    End Sub

    Private Sub cmbRisorsaDispositivo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRisorsaDispositivo.SelectedIndexChanged
        If initing Then Exit Sub
        setRisorsa()
    End Sub

    Private Sub reloadRisorse()
        Dim i As Integer
        Dim ndevice As Integer = cmbTipoDispositivo.SelectedIndex
        ' Device 0 has no resource list. risorse is indexed in parallel with the device combo.
        If ndevice <= 0 Then Exit Sub
        cmbRisorsaDispositivo.Items.Clear()
        Dim risorseModulo As ArrayList = CType(risorse.Item(ndevice), ArrayList)
        For i = 0 To risorseModulo.Count - 1
            cmbRisorsaDispositivo.Items.Add(risorseModulo.Item(i))
        Next
        cmbRisorsaDispositivo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows the device address as base plus register. Index 2 gives 40000, index 3 gives 30000,
    ''' and any other index gives 10000×(index+1). For example, index 2 with register 5 shows 40005.
    ''' </summary>
    Private Sub numMBreg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numMBreg.ValueChanged
        Dim MB_md_code_base As Integer
        If cmbMBreqTipo.SelectedIndex = 2 Then
            MB_md_code_base = 40000
        ElseIf cmbMBreqTipo.SelectedIndex = 3 Then
            MB_md_code_base = 30000
        Else
            MB_md_code_base = 10000 * (cmbMBreqTipo.SelectedIndex + 1)
        End If
        lblAddrDratefen.Text = String.Format("{0}", MB_md_code_base + numMBreg.Value)
    End Sub

    Private Sub numTCPreg_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numTCPreg.ValueChanged
        lblTCPaddrDratefen.Text = String.Format("{0}", 40000 + numTCPreg.Value)
        If tcpregDisable Then Exit Sub
        If indirizzoTCPesclusoAttivo And numTCPreg.Value = indirizzoTCPescluso Then Exit Sub
        ' numTCPreg is 1-based and regUsed expects a 0-based register. On a collision, the value
        ' jumps to the register after the last entry in cfg.
        If regUsed(CInt(numTCPreg.Value - 1)) Then
            tcpregDisable = True
            numTCPreg.Value = findNextAddrFree()
            tcpregDisable = False
        End If
    End Sub

    ''' <summary>
    ''' An entry occupies nregFromDataType/2 consecutive 0-based registers starting at tcp_reg_addr.
    ''' For example, an entry at 10 with data type 2 covers 10 and 11, so 11 is used and 12 is free.
    ''' </summary>
    Private Function regUsed(ByVal reg As Integer) As Boolean
        Dim i As Integer
        For i = 0 To cfgdim - 1
            Dim cd As clsTCPitem = cfg(i)
            If reg >= cd.tcp_reg_addr And reg < cd.tcp_reg_addr + nregFromDataType(cd.rs485_data_type) \ 2 Then Return True
        Next
        Return False
    End Function

    Private Function nregFromDataType(ByVal dt As Integer) As Integer
        ' Data types 0 and 1 yield 2, and every other type yields 4; callers halve this to get a
        ' register count.
        If dt = 0 Or dt = 1 Then Return 2
        Return 4
    End Function

    ''' <summary>
    ''' Uses the last entry in cfg by position and returns the 1-based register right after it. For
    ''' tcp_reg_addr 10 and type 2, that is 10+1+2 = 13, which is 0-based 12. With an empty cfg it
    ''' returns 1.
    ''' </summary>
    Private Function findNextAddrFree() As Integer
        If cfgdim > 0 Then
            Dim cd As clsTCPitem = cfg(cfgdim - 1)
            Return cd.tcp_reg_addr + 1 + nregFromDataType(cd.rs485_data_type) \ 2
        End If
        Return 1
    End Function
End Class
