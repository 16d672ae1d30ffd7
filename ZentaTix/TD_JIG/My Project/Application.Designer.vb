Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZentaTix.TD_JIG
        End Sub
    End Class
End Namespace
