<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockGroupAlter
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtSelGroup = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtSubGroup = New UserComboBox.UserComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtUnderGroup = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(19, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Change To...."
        '
        'TxtSelGroup
        '
        Me.TxtSelGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtSelGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSelGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSelGroup.FormattingEnabled = True
        Me.TxtSelGroup.Location = New System.Drawing.Point(161, 19)
        Me.TxtSelGroup.Name = "TxtSelGroup"
        Me.TxtSelGroup.Size = New System.Drawing.Size(326, 24)
        Me.TxtSelGroup.Sorted = True
        Me.TxtSelGroup.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(623, 44)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "A L T E R     G R O U P"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtSubGroup
        '
        Me.TxtSubGroup.AllowEmpty = True
        Me.TxtSubGroup.AllowOnlyListValues = False
        Me.TxtSubGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UPPER_CASE
        Me.TxtSubGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSubGroup.ForeColor = System.Drawing.Color.Blue
        Me.TxtSubGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSubGroup.GotFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSubGroup.IsAllowDigits = True
        Me.TxtSubGroup.IsAllowSpace = True
        Me.TxtSubGroup.IsAllowSplChars = True
        Me.TxtSubGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSubGroup.Location = New System.Drawing.Point(173, 153)
        Me.TxtSubGroup.LostFocusFontColor = System.Drawing.Color.Empty
        Me.TxtSubGroup.Margin = New System.Windows.Forms.Padding(5)
        Me.TxtSubGroup.MaxLength = 25
        Me.TxtSubGroup.Name = "TxtSubGroup"
        Me.TxtSubGroup.Size = New System.Drawing.Size(326, 28)
        Me.TxtSubGroup.Sorted = True
        Me.TxtSubGroup.SpecialCharList = "&-/@"
        Me.TxtSubGroup.TabIndex = 0
        Me.TxtSubGroup.UseFunctionKeys = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtSelGroup)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(557, 62)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(5, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 16)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Select Stock Group:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(18, 201)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(139, 16)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Under Stock Group"
        '
        'TxtUnderGroup
        '
        Me.TxtUnderGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtUnderGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnderGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtUnderGroup.FormattingEnabled = True
        Me.TxtUnderGroup.Location = New System.Drawing.Point(173, 201)
        Me.TxtUnderGroup.Name = "TxtUnderGroup"
        Me.TxtUnderGroup.Size = New System.Drawing.Size(326, 24)
        Me.TxtUnderGroup.Sorted = True
        Me.TxtUnderGroup.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(18, 153)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 16)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Stock Group  Name :"
        '
        'UserButton2
        '
        Me.UserButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.close32
        Me.UserButton2.Location = New System.Drawing.Point(102, 250)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(166, 55)
        Me.UserButton2.TabIndex = 3
        Me.UserButton2.Text = "Close"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.save1
        Me.UserButton1.Location = New System.Drawing.Point(333, 250)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(166, 55)
        Me.UserButton1.TabIndex = 2
        Me.UserButton1.Text = "Alter"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'StockGroupAlter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(623, 339)
        Me.Controls.Add(Me.UserButton2)
        Me.Controls.Add(Me.UserButton1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtSubGroup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TxtUnderGroup)
        Me.Controls.Add(Me.Label28)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "StockGroupAlter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "StockGroupAlter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtSelGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtSubGroup As UserComboBox.UserComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtUnderGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserButton1 As UserButton.UserButton
End Class
