Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ZentaTix.AgingForm
        End Sub
    End Class
End Namespace
