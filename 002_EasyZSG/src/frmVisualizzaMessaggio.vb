''' <summary>
''' Message dialog centred on its owner: tipo 1 = message with OK, tipo 2 = confirmation with
''' OK/Cancel (DialogResult OK on confirm).
''' </summary>
Public Class frmVisualizzaMessaggio
    Public Sub New(ByVal tipo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)
        InitializeComponent()
        lblMessaggio.Text = testo
        btnAnnulla.Visible = (tipo = 2)
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(posizione.X + (dimensione.Width - Me.Width) \ 2, posizione.Y + (dimensione.Height - Me.Height) \ 2)
    End Sub
End Class
