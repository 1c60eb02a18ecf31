<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PasswordRecover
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
        Me.TxtPassQ = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserButton1 = New UserButton.UserButton
        Me.TxtPassA = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(34, 22)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(352, 13)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Please Enter the Security Answer for the following Question?"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtPassQ
        '
        Me.TxtPassQ.Location = New System.Drawing.Point(34, 47)
        Me.TxtPassQ.Name = "TxtPassQ"
        Me.TxtPassQ.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassQ.Size = New System.Drawing.Size(506, 50)
        Me.TxtPassQ.TabIndex = 0
        Me.TxtPassQ.Text = "QA"
        Me.TxtPassQ.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(34, 104)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(82, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Enter Answer"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(336, 94)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(107, 40)
        Me.UserButton1.TabIndex = 2
        Me.UserButton1.Text = "Recover"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtPassA
        '
        Me.TxtPassA.Location = New System.Drawing.Point(122, 101)
        Me.TxtPassA.Name = "TxtPassA"
        Me.TxtPassA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassA.Size = New System.Drawing.Size(172, 20)
        Me.TxtPassA.TabIndex = 3
        '
        'PasswordRecover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(512, 220)
        Me.Controls.Add(Me.TxtPassA)
        Me.Controls.Add(Me.UserButton1)
        Me.Controls.Add(Me.TxtPassQ)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.UserLabel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "PasswordRecover"
        Me.Text = "Password Recover"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtPassQ As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents TxtPassA As System.Windows.Forms.TextBox
End Class
