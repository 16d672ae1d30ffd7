Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JalleZa.frmTD_JIG
            ' frmTD_JIG's code sizes its panels for the scale that a font of 7x12 gives its 8x15 design;
            ' this completes that scale where the default font measures otherwise.
            Me.MainForm.Scale(New System.Drawing.SizeF(7 / Me.MainForm.CurrentAutoScaleDimensions.Width, 12 / Me.MainForm.CurrentAutoScaleDimensions.Height))
        End Sub
    End Class
End Namespace
