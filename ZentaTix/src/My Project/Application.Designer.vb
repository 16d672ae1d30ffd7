Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZentaTix.MainForm
        End Sub
    End Class
End Namespace
