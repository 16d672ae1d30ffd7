<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMqtt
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
        Me.lblMqttAd = New System.Windows.Forms.Label()
        Me.txbMqttAd = New System.Windows.Forms.TextBox()
        Me.lblMqttTp = New System.Windows.Forms.Label()
        Me.txbMqttTp = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblMqttAd
        '
        Me.lblMqttAd.AutoSize = True
        Me.lblMqttAd.Location = New System.Drawing.Point(20, 24)
        Me.lblMqttAd.Name = "lblMqttAd"
        Me.lblMqttAd.Size = New System.Drawing.Size(83, 12)
        Me.lblMqttAd.TabIndex = 0
        Me.lblMqttAd.Text = "MQTT Broker"
        '
        'txbMqttAd
        '
        Me.txbMqttAd.Location = New System.Drawing.Point(120, 20)
        Me.txbMqttAd.Name = "txbMqttAd"
        Me.txbMqttAd.Size = New System.Drawing.Size(220, 21)
        Me.txbMqttAd.TabIndex = 1
        '
        'lblMqttTp
        '
        Me.lblMqttTp.AutoSize = True
        Me.lblMqttTp.Location = New System.Drawing.Point(20, 56)
        Me.lblMqttTp.Name = "lblMqttTp"
        Me.lblMqttTp.Size = New System.Drawing.Size(77, 12)
        Me.lblMqttTp.TabIndex = 2
        Me.lblMqttTp.Text = "MQTT Topic"
        '
        'txbMqttTp
        '
        Me.txbMqttTp.Location = New System.Drawing.Point(120, 52)
        Me.txbMqttTp.Name = "txbMqttTp"
        Me.txbMqttTp.Size = New System.Drawing.Size(220, 21)
        Me.txbMqttTp.TabIndex = 3
        '
        'frmMqtt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 92)
        Me.Controls.Add(Me.lblMqttAd)
        Me.Controls.Add(Me.txbMqttAd)
        Me.Controls.Add(Me.lblMqttTp)
        Me.Controls.Add(Me.txbMqttTp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMqtt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MQTT 설정"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMqttAd As Label
    Friend WithEvents txbMqttAd As TextBox
    Friend WithEvents lblMqttTp As Label
    Friend WithEvents txbMqttTp As TextBox
End Class
