Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Autoskola7.MainForm
        End Sub
    End Class
End Namespace
