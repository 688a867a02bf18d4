Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EasyZ4TC.Procedura_guidata
        End Sub
    End Class
End Namespace
