Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EasyZLINK1.Procedura_guidata
        End Sub
    End Class
End Namespace
