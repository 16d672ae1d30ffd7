<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txbPassword = New System.Windows.Forms.TextBox()
        Me.btnLoginOk = New System.Windows.Forms.Button()
        Me.btnLoginCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(20, 24)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(53, 12)
        Me.lblPassword.TabIndex = 0
        Me.lblPassword.Text = "비밀번호"
        '
        'txbPassword
        '
        Me.txbPassword.Location = New System.Drawing.Point(90, 20)
        Me.txbPassword.Name = "txbPassword"
        Me.txbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txbPassword.Size = New System.Drawing.Size(190, 21)
        Me.txbPassword.TabIndex = 1
        '
        'btnLoginOk
        '
        Me.btnLoginOk.Location = New System.Drawing.Point(90, 56)
        Me.btnLoginOk.Name = "btnLoginOk"
        Me.btnLoginOk.Size = New System.Drawing.Size(90, 30)
        Me.btnLoginOk.TabIndex = 2
        Me.btnLoginOk.Text = "확인"
        Me.btnLoginOk.UseVisualStyleBackColor = True
        '
        'btnLoginCancel
        '
        Me.btnLoginCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLoginCancel.Location = New System.Drawing.Point(190, 56)
        Me.btnLoginCancel.Name = "btnLoginCancel"
        Me.btnLoginCancel.Size = New System.Drawing.Size(90, 30)
        Me.btnLoginCancel.TabIndex = 3
        Me.btnLoginCancel.Text = "취소"
        Me.btnLoginCancel.UseVisualStyleBackColor = True
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btnLoginOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnLoginCancel
        Me.ClientSize = New System.Drawing.Size(300, 100)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txbPassword)
        Me.Controls.Add(Me.btnLoginOk)
        Me.Controls.Add(Me.btnLoginCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검사기 설정 로그인"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPassword As Label
    Friend WithEvents txbPassword As TextBox
    Friend WithEvents btnLoginOk As Button
    Friend WithEvents btnLoginCancel As Button
End Class
