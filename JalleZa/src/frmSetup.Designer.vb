<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSetupExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnSetupExit
        '
        Me.btnSetupExit.Location = New System.Drawing.Point(635, 36)
        Me.btnSetupExit.Name = "btnSetupExit"
        Me.btnSetupExit.Size = New System.Drawing.Size(122, 60)
        Me.btnSetupExit.TabIndex = 0
        Me.btnSetupExit.Text = "Exit"
        Me.btnSetupExit.UseVisualStyleBackColor = True
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.btnSetupExit)
        Me.Name = "frmSetup"
        Me.Text = "WELNODEX Setup Utility"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSetupExit As Button
End Class
