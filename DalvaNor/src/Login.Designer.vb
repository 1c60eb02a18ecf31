<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.BtnLogin = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.LnkForgot = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(34, 29)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.Size = New System.Drawing.Size(71, 13)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "User Name"
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(132, 26)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(200, 20)
        Me.TxtUserName.TabIndex = 1
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(34, 64)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.Size = New System.Drawing.Size(64, 13)
        Me.UserLabel2.TabIndex = 2
        Me.UserLabel2.Text = "Password"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(132, 61)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(200, 20)
        Me.TxtPassword.TabIndex = 3
        '
        'BtnLogin
        '
        Me.BtnLogin.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnLogin.Location = New System.Drawing.Point(132, 100)
        Me.BtnLogin.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(96, 40)
        Me.BtnLogin.TabIndex = 4
        Me.BtnLogin.Text = "Login"
        Me.BtnLogin.UseFunctionKeys = False
        Me.BtnLogin.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Location = New System.Drawing.Point(236, 100)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(96, 40)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Close"
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LnkForgot
        '
        Me.LnkForgot.AutoSize = True
        Me.LnkForgot.Location = New System.Drawing.Point(34, 156)
        Me.LnkForgot.Name = "LnkForgot"
        Me.LnkForgot.Size = New System.Drawing.Size(110, 13)
        Me.LnkForgot.TabIndex = 6
        Me.LnkForgot.TabStop = True
        Me.LnkForgot.Text = "Forgot Password?"
        '
        'Login
        '
        Me.AcceptButton = Me.BtnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(370, 190)
        Me.Controls.Add(Me.LnkForgot)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnLogin)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.UserLabel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents BtnLogin As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents LnkForgot As System.Windows.Forms.LinkLabel
End Class
