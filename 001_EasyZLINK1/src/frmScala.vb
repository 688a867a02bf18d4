' A dialog that edits an analog channel's scaling: input start and end, output start and end, a
' fault value and a fault mode. The selected data size (U16, U32, S16, S32) sets the allowed range
' of all five numeric fields. The fields are filled from a clsAnalogica through init, or given
' default values through initNew. OK and Cancel only set DialogResult and hide the form, so its
' controls keep their values after it closes.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmScala
    ''' <summary>
    ''' Centers the dialog over the area given by pos (top-left) and size (width, height). For
    ''' example, pos (100,100), size (800,600) and a 400x300 form give a location of (300,250). The
    ''' location is only honored because StartPosition is set to Manual.
    ''' </summary>
    Public Sub New(ByVal pos As Point, ByVal size As Point)
        ' Chiamata richiesta da Progettazione Windows form.
        InitializeComponent()
        Me.StartPosition = Windows.Forms.FormStartPosition.Manual
        Dim x As Integer = CInt(pos.X + ((size.X - Me.Width) / 2))
        Dim y As Integer = CInt(pos.Y + ((size.Y - Me.Height) / 2))
        Me.Location = New Point(x, y)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub


    Private Sub frmScala_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Applies the range of the selected size to all five fields; only when b is True are the
    ''' defaults (0 and 10000, fault 0) written. An index outside 0 to 3 leaves every range
    ''' unchanged.
    ''' </summary>
    Private Sub updateAnaSize(ByVal b As Boolean)
        If Me.cmbAnaSize.SelectedIndex = 0 Then 'U16
            set16u(numIngressoInizioScala, 0, b)
            set16u(numIngressoFineScala, 10000, b)
            set16u(numUscitaInizioScala, 0, b)
            set16u(numUscitaFineScala, 10000, b)
            set16u(numFault, 0, b)
        ElseIf Me.cmbAnaSize.SelectedIndex = 1 Then 'U32
            set32u(numIngressoInizioScala, 0, b)
            set32u(numIngressoFineScala, 10000, b)
            set32u(numUscitaInizioScala, 0, b)
            set32u(numUscitaFineScala, 10000, b)
            set32u(numFault, 0, b)
        ElseIf Me.cmbAnaSize.SelectedIndex = 2 Then 'S16
            set16s(numIngressoInizioScala, 0, b)
            set16s(numIngressoFineScala, 10000, b)
            set16s(numUscitaInizioScala, 0, b)
            set16s(numUscitaFineScala, 10000, b)
            set16s(numFault, 0, b)
        ElseIf Me.cmbAnaSize.SelectedIndex = 3 Then 'S32
            set32s(numIngressoInizioScala, 0, b)
            set32s(numIngressoFineScala, 10000, b)
            set32s(numUscitaInizioScala, 0, b)
            set32s(numUscitaFineScala, 10000, b)
            set32s(numFault, 0, b)
        End If
    End Sub

    ''' <summary>
    ''' Raising Minimum to 0 clamps a negative current value, such as one left over from S16, to 0.
    ''' </summary>
    Private Sub set16u(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 65535
        n.Minimum = 0
        If b Then
            n.Value = v
        End If
    End Sub

    ''' <summary>
    ''' Minimum is lowered first so the remapped negative value fits. A value above 32767 is read as
    ''' two's complement, so 40000 becomes -25536, before Maximum drops to 32767, which would
    ''' otherwise clamp it to 32767.
    ''' </summary>
    Private Sub set16s(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Minimum = -32768
        If n.Value > 32767 Then
            n.Value = -(65536 - n.Value)
        End If
        n.Maximum = 32767
        n.Minimum = -32768
        If b Then
            n.Value = v
        End If
    End Sub


    Private Sub set32u(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 4294967295L
        n.Minimum = 0

        If b Then
            n.Value = v
        End If
    End Sub

    ''' <summary>
    ''' Unlike set16s, values above 2147483647 are clamped rather than reinterpreted.
    ''' </summary>
    Private Sub set32s(ByRef n As NumericUpDown, ByVal v As Integer, ByVal b As Boolean)
        n.Maximum = 2147483647
        n.Minimum = -2147483648
        If b Then
            n.Value = v
        End If
    End Sub

    ''' <summary>
    ''' A size change keeps the current values and only adjusts the ranges.
    ''' </summary>
    Private Sub cmbAnaSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnaSize.SelectedIndexChanged
        updateAnaSize(False)

    End Sub

    ''' <summary>
    ''' The size is selected first so the ranges fit before any value is assigned. A scala value
    ''' outside the range makes the assignment throw.
    ''' </summary>
    Public Sub init(ByRef c As clsAnalogica)
        cmbAnaSize.SelectedIndex = c.tipo
        updateAnaSize(False)
        ' For S16, stored values above 32767 are read as two's complement, for example 65535
        ' becomes -1. This rewrites c.scala and c.fault themselves.
        If c.tipo = 2 Then
            If c.scala(0) > 32767 Then
                c.scala(0) = -(65536 - c.scala(0))
            End If
            If c.scala(1) > 32767 Then
                c.scala(1) = -(65536 - c.scala(1))
            End If
            If c.scala(2) > 32767 Then
                c.scala(2) = -(65536 - c.scala(2))
            End If
            If c.scala(3) > 32767 Then
                c.scala(3) = -(65536 - c.scala(3))
            End If
            If c.fault > 32767 Then
                c.fault = -(65536 - c.fault)
            End If
        End If
        numIngressoInizioScala.Value = c.scala(0)
        numIngressoFineScala.Value = c.scala(1)
        numUscitaInizioScala.Value = c.scala(2)
        numUscitaFineScala.Value = c.scala(3)
        ' A fault value outside the current range falls back to 0 instead of raising.
        Try
            numFault.Value = c.fault
        Catch ex As Exception
            numFault.Value = 0
        End Try

        cmbFaultMode.SelectedIndex = c.faultMode
    End Sub


    ''' <summary>
    ''' Mode 0 hides the fault value and its label; every other mode shows them.
    ''' </summary>
    Private Sub cmbFaultMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFaultMode.SelectedIndexChanged
        If cmbFaultMode.SelectedIndex = 0 Then
            numFault.Visible = False
            lblFaultValue.Visible = False
        Else
            numFault.Visible = True
            lblFaultValue.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a new channel as U16 with default scaling 0 to 10000 and fault mode 0.
    ''' </summary>
    Public Sub initNew()
        cmbAnaSize.SelectedIndex = 0
        updateAnaSize(True)
        cmbFaultMode.SelectedIndex = 0
    End Sub


End Class
