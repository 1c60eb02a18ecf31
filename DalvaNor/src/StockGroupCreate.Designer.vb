<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockGroupCreate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing as boolean)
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
        Me.TxtSubGroup = New UserComboBox.UserComboBox()
        Me.TxtLedgerGroup = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserButton1 = New UserButton.UserButton()
        Me.UserButton2 = New UserButton.UserButton()
        Me.SuspendLayout()
        '
        'TxtSubGroup
        '
        Me.TxtSubGroup.AllowEmpty = True
        Me.TxtSubGroup.AllowOnlyListValues = false
        Me.TxtSubGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NoUpperLower
        Me.TxtSubGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSubGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSubGroup.IsAllowDigits = True
        Me.TxtSubGroup.IsAllowSpace = True
        Me.TxtSubGroup.IsAllowSplChars = True
        Me.TxtSubGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSubGroup.Location = New System.Drawing.Point(158, 100)
        Me.TxtSubGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSubGroup.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtSubGroup.MaxLength = 25
        Me.TxtSubGroup.Name = "TxtSubGroup"
        Me.TxtSubGroup.Size = New System.Drawing.Size(319, 28)
        Me.TxtSubGroup.Sorted = true
        Me.TxtSubGroup.SpecialCharList = "&-/@"
        Me.TxtSubGroup.TabIndex = 0
        Me.TxtSubGroup.UseFunctionKeys = false
        '
        'TxtLedgerGroup
        '
        Me.TxtLedgerGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtLedgerGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLedgerGroup.FormattingEnabled = True
        Me.TxtLedgerGroup.Location = New System.Drawing.Point(158, 160)
        Me.TxtLedgerGroup.Name = "TxtLedgerGroup"
        Me.TxtLedgerGroup.Size = New System.Drawing.Size(319, 24)
        Me.TxtLedgerGroup.Sorted = True
        Me.TxtLedgerGroup.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(11, 163)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(147, 16)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "Under Stock Group :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(12, 106)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 16)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Stock Group  Name :"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 18!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(590, 44)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "C R E A T E  S T O C K   G R O U P"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UserButton1
        '
        Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.save1
        Me.UserButton1.Location = New System.Drawing.Point(328, 220)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(166, 55)
        Me.UserButton1.TabIndex = 2
        Me.UserButton1.Text = "Create"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = false
        Me.UserButton1.UseVisualStyleBackColor = true
        '
        'UserButton2
        '
        Me.UserButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.close32
        Me.UserButton2.Location = New System.Drawing.Point(97, 220)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(166, 55)
        Me.UserButton2.TabIndex = 3
        Me.UserButton2.Text = "Close"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = false
        Me.UserButton2.UseVisualStyleBackColor = true
        '
        'StockGroupCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(590, 322)
        Me.Controls.Add(Me.UserButton2)
        Me.Controls.Add(Me.UserButton1)
        Me.Controls.Add(Me.TxtSubGroup)
        Me.Controls.Add(Me.TxtLedgerGroup)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Name = "StockGroupCreate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Stock Group Create"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents TxtSubGroup As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents UserButton2 As UserButton.UserButton
End Class
