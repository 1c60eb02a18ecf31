<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserSettings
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
        Me.TxtNewUserName = New UserTextBox.UserTextBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserButton1 = New UserButton.UserButton
        Me.UserButton2 = New UserButton.UserButton
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.TxtNewPassword = New System.Windows.Forms.TextBox
        Me.TxtNewConPassword = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtA = New System.Windows.Forms.TextBox
        Me.TxtQ = New System.Windows.Forms.ComboBox
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.UserButton3 = New UserButton.UserButton
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNewUserName
        '
        Me.TxtNewUserName.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NoChange
        Me.TxtNewUserName.Enabled = False
        Me.TxtNewUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewUserName.ForeColor = System.Drawing.Color.Blue
        Me.TxtNewUserName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNewUserName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNewUserName.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNewUserName.IsAllowDigits = True
        Me.TxtNewUserName.IsAllowSpace = True
        Me.TxtNewUserName.IsAllowSplChars = True
        Me.TxtNewUserName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNewUserName.Location = New System.Drawing.Point(206, 43)
        Me.TxtNewUserName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNewUserName.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNewUserName.MaxLength = 75
        Me.TxtNewUserName.Name = "TxtNewUserName"
        Me.TxtNewUserName.Size = New System.Drawing.Size(202, 22)
        Me.TxtNewUserName.SpecialCharList = "&-/@"
        Me.TxtNewUserName.TabIndex = 0
        Me.TxtNewUserName.UseFunctionKeys = False
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(75, 46)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(73, 13)
        Me.UserLabel1.TabIndex = 1
        Me.UserLabel1.Text = "User Name:"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(75, 101)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(90, 13)
        Me.UserLabel2.TabIndex = 1
        Me.UserLabel2.Text = "New Password"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(75, 127)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(107, 13)
        Me.UserLabel3.TabIndex = 1
        Me.UserLabel3.Text = "Confirm Password"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.close32
        Me.UserButton1.Location = New System.Drawing.Point(73, 180)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(157, 47)
        Me.UserButton1.TabIndex = 4
        Me.UserButton1.Text = "Close"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.save1
        Me.UserButton2.Location = New System.Drawing.Point(275, 180)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(174, 47)
        Me.UserButton2.TabIndex = 3
        Me.UserButton2.Text = "Save"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserLabel4
        '
        Me.UserLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UserLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(536, 25)
        Me.UserLabel4.TabIndex = 1
        Me.UserLabel4.Text = "CHANGE PASSWORD"
        Me.UserLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'TxtNewPassword
        '
        Me.TxtNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewPassword.ForeColor = System.Drawing.Color.Blue
        Me.TxtNewPassword.Location = New System.Drawing.Point(206, 93)
        Me.TxtNewPassword.Name = "TxtNewPassword"
        Me.TxtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPassword.Size = New System.Drawing.Size(202, 22)
        Me.TxtNewPassword.TabIndex = 1
        '
        'TxtNewConPassword
        '
        Me.TxtNewConPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNewConPassword.ForeColor = System.Drawing.Color.Blue
        Me.TxtNewConPassword.Location = New System.Drawing.Point(206, 120)
        Me.TxtNewConPassword.Name = "TxtNewConPassword"
        Me.TxtNewConPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewConPassword.Size = New System.Drawing.Size(202, 22)
        Me.TxtNewConPassword.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtA)
        Me.GroupBox1.Controls.Add(Me.TxtQ)
        Me.GroupBox1.Controls.Add(Me.UserLabel6)
        Me.GroupBox1.Controls.Add(Me.UserButton3)
        Me.GroupBox1.Controls.Add(Me.UserLabel5)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 268)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(521, 165)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Security Option"
        '
        'TxtA
        '
        Me.TxtA.Location = New System.Drawing.Point(153, 76)
        Me.TxtA.MaxLength = 30
        Me.TxtA.Name = "TxtA"
        Me.TxtA.Size = New System.Drawing.Size(187, 20)
        Me.TxtA.TabIndex = 1
        '
        'TxtQ
        '
        Me.TxtQ.DropDownWidth = 500
        Me.TxtQ.FormattingEnabled = True
        Me.TxtQ.Location = New System.Drawing.Point(9, 38)
        Me.TxtQ.Name = "TxtQ"
        Me.TxtQ.Size = New System.Drawing.Size(483, 21)
        Me.TxtQ.TabIndex = 0
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(41, 79)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(89, 13)
        Me.UserLabel6.TabIndex = 1
        Me.UserLabel6.Text = "Enter Answer?"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserButton3
        '
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.save1
        Me.UserButton3.Location = New System.Drawing.Point(308, 103)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(174, 47)
        Me.UserButton3.TabIndex = 3
        Me.UserButton3.Text = "Update"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(9, 22)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(96, 13)
        Me.UserLabel5.TabIndex = 1
        Me.UserLabel5.Text = "Type Question?"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 493)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TxtNewConPassword)
        Me.Controls.Add(Me.TxtNewPassword)
        Me.Controls.Add(Me.UserButton2)
        Me.Controls.Add(Me.UserButton1)
        Me.Controls.Add(Me.UserLabel3)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.UserLabel4)
        Me.Controls.Add(Me.UserLabel1)
        Me.Controls.Add(Me.TxtNewUserName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "UserSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtNewUserName As UserTextBox.UserTextBox
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents TxtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewConPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtA As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ As System.Windows.Forms.ComboBox
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserButton3 As UserButton.UserButton
End Class
