''' <summary>
''' Language choice: cult is the culture name chosen (it-IT or en); OK/Cancel.
''' </summary>
Public Class frmSelezioneLinguaggio
    Private ReadOnly culture() As String = {"it-IT", "en"}

    Public Property cult As String

    Public Sub New(ByVal cultCorrente As String)
        InitializeComponent()
        cult = cultCorrente
        cmbLingua.SelectedIndex = If(cultCorrente IsNot Nothing AndAlso cultCorrente.StartsWith("it"), 0, 1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        cult = culture(cmbLingua.SelectedIndex)
    End Sub
End Class
