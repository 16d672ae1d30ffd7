Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JalleZa.frmTD_JIG
        End Sub
    End Class
End Namespace
