''' <summary>
''' Logica del collegamento digitale: inversione e comportamento in caso di fault. Centrato
''' sull'area del chiamante come frmScala; OK/Annulla nascondono la finestra.
''' </summary>
Public Class frmDigitale
    Public Sub New(ByVal pos As Point, ByVal size As Point)
        InitializeComponent()
        Me.StartPosition = Windows.Forms.FormStartPosition.Manual
        Dim x As Integer = CInt(pos.X + ((size.X - Me.Width) / 2))
        Dim y As Integer = CInt(pos.Y + ((size.Y - Me.Height) / 2))
        Me.Location = New Point(x, y)
        cmbFault.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Public Sub init(ByRef c As clsDigitale)
        chkInvert.Checked = (c.invert <> 0)
        cmbFault.SelectedIndex = c.fault
    End Sub
End Class
