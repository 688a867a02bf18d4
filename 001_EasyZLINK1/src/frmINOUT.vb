''' <summary>
''' Dialog that edits one endpoint of a digital or analog link. The endpoint is either the choice at
''' device index 0, whose request type, register, bit and address are typed in, or a named device
''' whose resource picks a preset entry from the module list. The constructor centres the form,
''' copies the list, fills the device combo with distinct srgNome values and lays out the fields;
''' the caller may then load an existing endpoint with initDigSrg, initDigDst, initAnaSrg or
''' initAnaDst. A device change reloads the resource combo, and a resource change copies the
''' matching entry's settings into locked fields through setAnalogica or setDigitale. The initing
''' flag silences the combo handlers while the code sets selections itself, and OK and Cancel only
''' hide the form, so the caller can still read its controls.
''' </summary>
Public Class frmINOUT

    ''' <summary>
    ''' 1 selects analog handling with clsAnalogica entries; any other value selects digital
    ''' handling with clsDigitale entries.
    ''' </summary>
    Dim typeMode As Integer
    Dim typeSrgDst As Boolean
    ''' <summary>
    ''' Every entry must match typeMode (clsAnalogica in analog mode, clsDigitale otherwise),
    ''' because each loop casts entries without checking and a mismatch throws.
    ''' </summary>
    Dim moduli As ArrayList
    ''' <summary>
    ''' While True, the three combo SelectedIndexChanged handlers return at once, so selections made
    ''' by code do not start reloads or relayouts. It starts True and is cleared at the end of the
    ''' constructor.
    ''' </summary>
    Dim initing As Boolean = True
    Sub New(ByVal mode As Integer, ByVal srgdst As Boolean, ByRef mods As ArrayList, ByVal m As String, ByVal pos As Drawing.Point, ByVal size As Drawing.Point)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        StartPosition = FormStartPosition.Manual
        ' Centres the dialog inside the rectangle given by pos and size. For example, pos.X = 100,
        ' size.X = 800 and Width = 400 give x = 100 + 200 = 300.
        Dim x As Integer = CInt(pos.X + ((size.X - Me.Width) / 2))
        Dim y As Integer = CInt(pos.Y + ((size.Y - Me.Height) / 2))
        Me.Location = New Point(x, y)
        ' Il codice inserito in questa posizione verrà eseguito successivamente all'inizializzazione.
        lblTitle.Text = m
        Me.Text = m
        typeMode = mode
        typeSrgDst = srgdst
        ' ArrayList.Clone is shallow: later changes to the caller's list do not reach this copy,
        ' but the entry objects are shared.
        moduli = CType(mods.Clone(), ArrayList)
        ' Index 0 is selected before any names are added, so both combos need at least one item
        ' already, and the device combo's item 0 is the manual-entry choice.
        cmbTipoDispositivo.SelectedIndex = 0
        cmbRisorsaDispositivo.SelectedIndex = 0
        ' In both branches, the device combo gains each distinct srgNome in list order, after the
        ' items it already holds.
        If typeMode = 1 Then
            ' definisce le finestre per le analogiche
            If typeSrgDst Then
                For i As Integer = 0 To moduli.Count - 1
                    'ricerco se esiste gia
                    Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
                    If esisteDispositivo(a.srgNome) = False Then cmbTipoDispositivo.Items.Add(a.srgNome)
                Next
            Else
                For i As Integer = 0 To moduli.Count - 1
                    'ricerco se esiste gia
                    Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
                    If esisteDispositivo(a.srgNome) = False Then cmbTipoDispositivo.Items.Add(a.srgNome)
                Next
            End If
            setAnalogica()
        Else
            ' definisce le finestre per le digitali
            If typeSrgDst Then
                For i As Integer = 0 To moduli.Count - 1
                    'ricerco se esiste gia
                    Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
                    If esisteDispositivo(a.srgNome) = False Then cmbTipoDispositivo.Items.Add(a.srgNome)
                Next
            Else
                For i As Integer = 0 To moduli.Count - 1
                    'ricerco se esiste gia
                    Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
                    If esisteDispositivo(a.srgNome) = False Then cmbTipoDispositivo.Items.Add(a.srgNome)
                Next
            End If
            setDigitale()
        End If
        initing = False
    End Sub

    ''' <summary>
    ''' Hide, not Close, leaves the form and its control values alive for the caller after
    ''' ShowDialog returns.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub frmINOUT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive string comparison over every current item; this keeps repeated device
    ''' names out of the combo.
    ''' </summary>
    Private Function esisteDispositivo(ByRef s As String) As Boolean
        Dim i As Integer
        Dim st As String
        For i = 0 To cmbTipoDispositivo.Items.Count - 1
            st = CStr(cmbTipoDispositivo.Items(i))
            If st = s Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns the first entry whose device name is t and whose resource name is r, or Nothing when
    ''' no entry matches.
    ''' </summary>
    Private Function ricercaModuloAnalogica(ByRef t As String, ByRef r As String) As clsAnalogica
        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
            If a.srgNome = t And a.dstNome = r Then Return a
        Next
        Return Nothing
    End Function
    Private Function ricercaModuloDigitale(ByRef t As String, ByRef r As String) As clsDigitale
        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
            If a.srgNome = t And a.dstNome = r Then Return a
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' With device 0, the Modbus fields are reset to editable defaults (request type index 2,
    ''' register 1). With another device and a selected resource, the matching entry's type,
    ''' register and size are copied in, and type and register are locked, leaving only the address
    ''' editable.
    ''' </summary>
    Public Sub setAnalogica()
        Dim dispositivo As Integer
        Dim stDispositivo As String
        Dim stRisorsa As String
        Dim a As clsAnalogica

        dispositivo = cmbTipoDispositivo.SelectedIndex
        stDispositivo = CStr(cmbTipoDispositivo.SelectedItem)

        If dispositivo = 0 Then
            'scelta zlink
            cmbRisorsaDispositivo.Visible = False
            cmbMBreqTipo.SelectedIndex = 2
            numMBreg.Value = 1
            cmbAnaSize.SelectedIndex = 0
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = True
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = True
            lblAddrDratefen.Visible = True
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            cmbAnaSize.Enabled = True
            numMBbit.Visible = False
            lblMBbit.Visible = False
        ElseIf cmbRisorsaDispositivo.SelectedIndex <> -1 Then
            'altro dispositivo
            stRisorsa = CStr(cmbRisorsaDispositivo.SelectedItem)
            a = ricercaModuloAnalogica(stDispositivo, stRisorsa)

            cmbRisorsaDispositivo.Visible = True
            cmbMBreqTipo.SelectedIndex = a.srgMBtype
            numMBreg.Value = a.srgMBreg
            cmbAnaSize.SelectedIndex = a.tipo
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
            cmbAnaSize.Visible = False
            cmbAnaSize.Enabled = False
            numMBbit.Visible = False
            lblMBbit.Visible = False
        End If
        ' Called directly because setting numMBreg.Value only raises ValueChanged when the value
        ' actually changes, while the request type may have changed as well.
        numMBreg_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same layout rules as setAnalogica, except the default request type is index 0 and a device
    ''' entry also supplies the bit number.
    ''' </summary>
    Public Sub setDigitale()
        Dim dispositivo As Integer
        Dim stDispositivo As String
        Dim stRisorsa As String
        Dim a As clsDigitale
        dispositivo = cmbTipoDispositivo.SelectedIndex
        stDispositivo = CStr(cmbTipoDispositivo.SelectedItem)

        If dispositivo = 0 Then
            'scelta zlink
            cmbRisorsaDispositivo.Visible = False
            cmbMBreqTipo.SelectedIndex = 0
            numMBreg.Value = 1
            cmbAnaSize.SelectedIndex = 0
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = True
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = True
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            numMBbit.Visible = False
            lblMBbit.Visible = False
        ElseIf cmbRisorsaDispositivo.SelectedIndex <> -1 Then
            'altro dispositivo
            stRisorsa = CStr(cmbRisorsaDispositivo.SelectedItem)
            a = ricercaModuloDigitale(stDispositivo, stRisorsa)
            cmbRisorsaDispositivo.Visible = True
            cmbMBreqTipo.SelectedIndex = a.srgMBtype
            numMBreg.Value = a.srgMBreg
            numMBbit.Value = a.srgMBbit
            cmbAnaSize.SelectedIndex = 0
            cmbMBreqTipo.Visible = True
            cmbMBreqTipo.Enabled = False
            lblTipoRichiestaMB.Visible = True
            numMBaddr.Visible = True
            numMBaddr.Enabled = True
            lblMBaddr.Visible = True
            numMBreg.Visible = True
            numMBreg.Enabled = False
            lblMBreg.Visible = True
            cmbAnaSize.Visible = False
            numMBbit.Enabled = False
            ' The bit field is shown only for request type indexes 2 and above, matching the rule
            ' in cmbMBreqTipo_SelectedIndexChanged.
            If cmbMBreqTipo.SelectedIndex < 2 Then
                numMBbit.Visible = False
                lblMBbit.Visible = False
            Else
                numMBbit.Visible = True
                lblMBbit.Visible = True
            End If
        End If
        numMBreg_ValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Digital mode shows the bit field for type indexes above 1. Analog mode forces any index
    ''' below 2 up to 2; that assignment raises this event again, and on that second pass the index
    ''' is already 2.
    ''' </summary>
    Private Sub cmbMBreqTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMBreqTipo.SelectedIndexChanged
        If initing Then Exit Sub
        If typeMode = 0 Then
            If cmbMBreqTipo.SelectedIndex > 1 Then
                numMBbit.Visible = True
                lblMBbit.Visible = True
            Else
                numMBbit.Visible = False
                lblMBbit.Visible = False
            End If
        Else
            'modifica limiti per l'analogica
            If cmbMBreqTipo.SelectedIndex < 2 Then cmbMBreqTipo.SelectedIndex = 2
        End If
        numMBreg_ValueChanged(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Returns the position of a matching entry within its device's resource list, which is the
    ''' index that reloadRisorseDigitali gives it in the resource combo. The counter restarts at 0
    ''' whenever srgNome differs from the previous entry. For example, with names A, A, B, B and a
    ''' match at the fourth entry, the result is 1. It returns -1 when nothing matches, and this
    ''' clears the combo selection.
    ''' </summary>
    Public Function ricercaRisorsaSrgDigitale(ByRef c As clsDigitale) As Integer
        Dim risorsa As Integer
        Dim nomeOld As String = ""

        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
            If nomeOld <> a.srgNome Then
                risorsa = 0
                nomeOld = a.srgNome
            End If
            ' List entries hold type, register and bit one above c's values, so c's register 4
            ' matches an entry with register 5. The first match anywhere in the list wins,
            ' whatever its device name.
            If a.srgMBtype = c.srgMBtype And a.srgMBreg = c.srgMBreg + 1 And a.srgMBbit = c.srgMBbit + 1 Then
                Return risorsa
            Else
                risorsa = risorsa + 1
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Same counting as ricercaRisorsaSrgDigitale, but c's destination fields are compared against
    ''' the list entries' srg fields.
    ''' </summary>
    Public Function ricercaRisorsaDstDigitale(ByRef c As clsDigitale) As Integer
        Dim risorsa As Integer
        Dim nomeOld As String = ""

        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
            If nomeOld <> a.srgNome Then
                risorsa = 0
                nomeOld = a.srgNome
            End If
            If a.srgMBtype = c.dstMBtype And a.srgMBreg = c.dstMBreg + 1 And a.srgMBbit = c.dstMBbit + 1 Then
                Return risorsa
            Else
                risorsa = risorsa + 1
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Analog counterpart of ricercaRisorsaSrgDigitale: it has no bit, so only type and register
    ''' (plus one) are compared.
    ''' </summary>
    Public Function ricercaRisorsaSrgAnalogica(ByRef c As clsAnalogica) As Integer
        Dim risorsa As Integer
        Dim nomeOld As String = ""

        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
            If nomeOld <> a.srgNome Then
                risorsa = 0
                nomeOld = a.srgNome
            End If
            If a.srgMBtype = c.srgMBtype And a.srgMBreg = c.srgMBreg + 1 Then
                Return risorsa
            Else
                risorsa = risorsa + 1
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Compares c's destination type and register (plus one) against the entries' srg fields,
    ''' counting per device group as above.
    ''' </summary>
    Public Function ricercaRisorsaDstAnalogica(ByRef c As clsAnalogica) As Integer
        Dim risorsa As Integer
        Dim nomeOld As String = ""

        For i As Integer = 0 To moduli.Count - 1
            'ricerco se esiste gia
            Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
            If nomeOld <> a.srgNome Then
                risorsa = 0
                nomeOld = a.srgNome
            End If
            If a.srgMBtype = c.dstMBtype And a.srgMBreg = c.dstMBreg + 1 Then
                Return risorsa
            Else
                risorsa = risorsa + 1
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The first assignment raises cmbTipoDispositivo_SelectedIndexChanged, which reloads resources
    ''' and lays out the fields for the chosen device.
    ''' </summary>
    Public Sub initDigSrg(ByRef c As clsDigitale)
        'setta su interfaccia il sorgente
        cmbTipoDispositivo.SelectedIndex = c.srgDispositivo
        If c.srgDispositivo = 0 Then
            'caso eZCOM
            cmbMBreqTipo.SelectedIndex = c.srgMBtype
            ' Register and bit are kept one lower than the numbers shown, so stored 0 appears as
            ' 1.
            numMBreg.Value = c.srgMBreg + 1
            numMBbit.Value = c.srgMBbit + 1
        Else
            'caso DEVICES
            initing = True
            ' initing stops the resource combo handler during the reload. The selection set after
            ' initing is cleared does run it, so setDigitale copies the found entry's settings
            ' into the fields.
            reloadRisorseDigitali()
            initing = False
            cmbRisorsaDispositivo.SelectedIndex = ricercaRisorsaSrgDigitale(c)
        End If
        ' Address and name come from c whether or not a device was chosen.
        numMBaddr.Value = c.srgMBaddr
        txtNome.Text = c.srgNome
    End Sub
    ''' <summary>
    ''' Mirror of initDigSrg that reads the dst fields of c.
    ''' </summary>
    Public Sub initDigDst(ByRef c As clsDigitale)
        'setta su interfaccia la destinazione
        cmbTipoDispositivo.SelectedIndex = c.dstDispositivo
        If c.dstDispositivo = 0 Then
            'caso eZCOM
            cmbMBreqTipo.SelectedIndex = c.dstMBtype
            numMBreg.Value = c.dstMBreg + 1
            numMBbit.Value = c.dstMBbit + 1
        Else
            'caso DEVICES
            initing = True
            reloadRisorseDigitali()
            initing = False
            cmbRisorsaDispositivo.SelectedIndex = ricercaRisorsaDstDigitale(c)
        End If
        numMBaddr.Value = c.dstMBaddr
        txtNome.Text = c.dstNome
    End Sub
    ''' <summary>
    ''' Analog version of initDigSrg: there is no bit, and the resource is found with
    ''' ricercaRisorsaSrgAnalogica.
    ''' </summary>
    Public Sub initAnaSrg(ByRef c As clsAnalogica)
        'setta su interfaccia il sorgente
        cmbTipoDispositivo.SelectedIndex = c.srgDispositivo
        If c.srgDispositivo = 0 Then
            'caso eZCOM
            cmbMBreqTipo.SelectedIndex = c.srgMBtype
            numMBreg.Value = c.srgMBreg + 1
        Else
            'caso DEVICES
            initing = True
            reloadRisorseAnalogica()
            initing = False
            cmbRisorsaDispositivo.SelectedIndex = ricercaRisorsaSrgAnalogica(c)
        End If
        numMBaddr.Value = c.srgMBaddr
        txtNome.Text = c.srgNome
    End Sub
    ''' <summary>
    ''' Mirror of initAnaSrg that reads the dst fields of c.
    ''' </summary>
    Public Sub initAnaDst(ByRef c As clsAnalogica)
        'setta su interfaccia la destinazione
        cmbTipoDispositivo.SelectedIndex = c.dstDispositivo
        If c.dstDispositivo = 0 Then
            'caso eZCOM
            cmbMBreqTipo.SelectedIndex = c.dstMBtype
            numMBreg.Value = c.dstMBreg + 1
        Else
            'caso DEVICES
            initing = True
            reloadRisorseAnalogica()
            initing = False
            cmbRisorsaDispositivo.SelectedIndex = ricercaRisorsaDstAnalogica(c)
        End If
        numMBaddr.Value = c.dstMBaddr
        txtNome.Text = c.dstNome
    End Sub

    ''' <summary>
    ''' A new device needs its resource list rebuilt before the layout routine looks up the selected
    ''' resource.
    ''' </summary>
    Private Sub cmbTipoDispositivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoDispositivo.SelectedIndexChanged
        If initing Then Exit Sub
        If typeMode = 1 Then
            reloadRisorseAnalogica()
            setAnalogica()
        Else
            reloadRisorseDigitali()
            setDigitale()
        End If
    End Sub

    Private Sub cmbRisorsaDispositivo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRisorsaDispositivo.SelectedIndexChanged
        If initing Then Exit Sub
        If typeMode = 1 Then
            setAnalogica()
        Else
            setDigitale()
        End If
    End Sub

    ''' <summary>
    ''' Index 0 keeps its current resource items. Any other device is refilled with the dstNome of
    ''' every entry whose srgNome is the selected name. When the name came from the list, at least
    ''' one item is added, so selecting index 0 stays in range.
    ''' </summary>
    Private Sub reloadRisorseDigitali()
        Dim ss As String
        Dim n As Integer

        ss = CStr(cmbTipoDispositivo.SelectedItem)
        n = cmbTipoDispositivo.SelectedIndex
        If n > 0 Then
            'non e eZCOM : va ripopolata la combo delle risorse
            cmbRisorsaDispositivo.Items.Clear()
            For i As Integer = 0 To moduli.Count - 1
                Dim a As clsDigitale = CType(moduli.Item(i), clsDigitale)
                If a.srgNome = ss Then cmbRisorsaDispositivo.Items.Add(a.dstNome)
            Next
            ' When initing is False, this selection also raises the resource handler, which lays
            ' out the fields a second time.
            cmbRisorsaDispositivo.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Analog counterpart of reloadRisorseDigitali, reading clsAnalogica entries.
    ''' </summary>
    Private Sub reloadRisorseAnalogica()
        Dim ss As String
        Dim n As Integer

        ss = CStr(cmbTipoDispositivo.SelectedItem)
        n = cmbTipoDispositivo.SelectedIndex
        If n > 0 Then
            'non e eZCOM : va ripopolata la combo delle risorse
            cmbRisorsaDispositivo.Items.Clear()
            For i As Integer = 0 To moduli.Count - 1
                Dim a As clsAnalogica = CType(moduli.Item(i), clsAnalogica)
                If a.srgNome = ss Then cmbRisorsaDispositivo.Items.Add(a.dstNome)
            Next
            cmbRisorsaDispositivo.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The shown address is a base chosen by the request type plus the register: index 2 gives
    ''' 40000, index 3 gives 30000, and indexes 0 and 1 give 10000 and 20000. For example, index 2
    ''' with register 5 shows 40005. The sender and e arguments are unused, which is why other
    ''' methods call this with Nothing.
    ''' </summary>
    Private Sub numMBreg_ValueChanged(sender As Object, e As EventArgs) Handles numMBreg.ValueChanged
        Dim a As Integer
        If cmbMBreqTipo.SelectedIndex = 2 Then
            a = 40000
        ElseIf cmbMBreqTipo.SelectedIndex = 3 Then
            a = 30000
        Else
            a = 10000 * (cmbMBreqTipo.SelectedIndex + 1)
        End If
        lblAddrDratefen.Text = String.Format("{0}", a + numMBreg.Value)
    End Sub
End Class
