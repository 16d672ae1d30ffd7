''' <summary>
''' Setup window whose exit button hides it rather than closing it.
''' </summary>
Public Class frmSetup

    Private Sub btnSetupExit_Click(sender As Object, e As EventArgs) Handles btnSetupExit.Click
        ' Hiding leaves the form undisposed, so it can be shown again.
        Me.Hide()
    End Sub
End Class
