<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerPriceList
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LedgerList = New System.Windows.Forms.DataGridView()
        Me.Tgroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tPerRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UserLabel1 = New UserLabel.UserLabel()
        Me.TxtLedgerList = New UserComboBox.UserComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnClose = New UserButton.UserButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Txtmargin = New UserNumericTextBox.UserNumericTextBox()
        Me.BtnApply = New UserButton.UserButton()
        Me.UserLabel3 = New UserLabel.UserLabel()
        Me.UserLabel2 = New UserLabel.UserLabel()
        Me.TxtGroupList = New UserComboBox.UserComboBox()
        Me.TxtSubGroupalso = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 244.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LedgerList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Navy
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(879, 501)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'LedgerList
        '
        Me.LedgerList.AllowUserToAddRows = False
        Me.LedgerList.AllowUserToDeleteRows = False
        Me.LedgerList.AllowUserToResizeRows = False
        Me.LedgerList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LedgerList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.LedgerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LedgerList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tgroup, Me.tPerRate})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LedgerList.DefaultCellStyle = DataGridViewCellStyle8
        Me.LedgerList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LedgerList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.LedgerList.Location = New System.Drawing.Point(3, 60)
        Me.LedgerList.MultiSelect = False
        Me.LedgerList.Name = "LedgerList"
        Me.LedgerList.ReadOnly = True
        Me.LedgerList.RowHeadersVisible = False
        Me.LedgerList.RowHeadersWidth = 30
        Me.LedgerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LedgerList.Size = New System.Drawing.Size(629, 381)
        Me.LedgerList.TabIndex = 2
        '
        'Tgroup
        '
        Me.Tgroup.FillWeight = 6.802719!
        Me.Tgroup.HeaderText = "Stock Group"
        Me.Tgroup.Name = "Tgroup"
        Me.Tgroup.ReadOnly = True
        Me.Tgroup.Width = 250
        '
        'tPerRate
        '
        Me.tPerRate.HeaderText = "Margin on Purchase Rate"
        Me.tPerRate.Name = "tPerRate"
        Me.tPerRate.ReadOnly = True
        Me.tPerRate.Width = 250
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserLabel1)
        Me.Panel1.Controls.Add(Me.TxtLedgerList)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(629, 51)
        Me.Panel1.TabIndex = 0
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(35, 19)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(154, 15)
        Me.UserLabel1.TabIndex = 1
        Me.UserLabel1.Text = "Select Customer Name"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtLedgerList
        '
        Me.TxtLedgerList.AllowEmpty = True
        Me.TxtLedgerList.AllowOnlyListValues = False
        Me.TxtLedgerList.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtLedgerList.FormattingEnabled = True
        Me.TxtLedgerList.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLedgerList.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerList.IsAllowDigits = True
        Me.TxtLedgerList.IsAllowSpace = True
        Me.TxtLedgerList.IsAllowSplChars = True
        Me.TxtLedgerList.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerList.Location = New System.Drawing.Point(195, 16)
        Me.TxtLedgerList.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerList.Name = "TxtLedgerList"
        Me.TxtLedgerList.Size = New System.Drawing.Size(332, 23)
        Me.TxtLedgerList.Sorted = True
        Me.TxtLedgerList.SpecialCharList = "&-/@"
        Me.TxtLedgerList.TabIndex = 0
        Me.TxtLedgerList.UseFunctionKeys = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 447)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(629, 51)
        Me.Panel2.TabIndex = 1
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(216, 2)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(120, 48)
        Me.BtnClose.TabIndex = 8
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TxtSubGroupalso)
        Me.Panel3.Controls.Add(Me.Txtmargin)
        Me.Panel3.Controls.Add(Me.BtnApply)
        Me.Panel3.Controls.Add(Me.UserLabel3)
        Me.Panel3.Controls.Add(Me.UserLabel2)
        Me.Panel3.Controls.Add(Me.TxtGroupList)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(638, 60)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(238, 381)
        Me.Panel3.TabIndex = 3
        '
        'Txtmargin
        '
        Me.Txtmargin.AllHelpText = True
        Me.Txtmargin.AllowDecimal = False
        Me.Txtmargin.AllowFormulas = False
        Me.Txtmargin.AllowForQty = True
        Me.Txtmargin.AllowNegative = False
        Me.Txtmargin.AllowPerSign = False
        Me.Txtmargin.AllowPlusSign = False
        Me.Txtmargin.AllowToolTip = True
        Me.Txtmargin.DecimalPlaces = CType(2, Short)
        Me.Txtmargin.ExitOnEscKey = True
        Me.Txtmargin.GFocusBackColor = System.Drawing.Color.Yellow
        Me.Txtmargin.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.Txtmargin.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Txtmargin.HelpText = Nothing
        Me.Txtmargin.LFocusBackColor = System.Drawing.Color.White
        Me.Txtmargin.Location = New System.Drawing.Point(105, 103)
        Me.Txtmargin.LostFocusFontColor = System.Drawing.Color.Blue
        Me.Txtmargin.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.Txtmargin.Max = CType(100000000000000, Long)
        Me.Txtmargin.Min = CType(0, Long)
        Me.Txtmargin.Name = "Txtmargin"
        Me.Txtmargin.NextOnEnter = True
        Me.Txtmargin.Size = New System.Drawing.Size(77, 21)
        Me.Txtmargin.TabIndex = 2
        Me.Txtmargin.Text = "0"
        Me.Txtmargin.ToolTip = Nothing
        Me.Txtmargin.UseFunctionKeys = False
        Me.Txtmargin.UseUpDownArrowKeys = False
        '
        'BtnApply
        '
        Me.BtnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApply.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnApply.Image = My.Resources.Resources.save1
        Me.BtnApply.Location = New System.Drawing.Point(57, 154)
        Me.BtnApply.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnApply.Name = "BtnApply"
        Me.BtnApply.Size = New System.Drawing.Size(146, 48)
        Me.BtnApply.TabIndex = 7
        Me.BtnApply.Text = "Apply"
        Me.BtnApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnApply.UseFunctionKeys = False
        Me.BtnApply.UseVisualStyleBackColor = True
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(14, 103)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(84, 15)
        Me.UserLabel3.TabIndex = 1
        Me.UserLabel3.Text = "Percentage:"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(14, 50)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(139, 15)
        Me.UserLabel2.TabIndex = 1
        Me.UserLabel2.Text = "Apply to Stock Group"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtGroupList
        '
        Me.TxtGroupList.AllowEmpty = True
        Me.TxtGroupList.AllowOnlyListValues = False
        Me.TxtGroupList.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtGroupList.FormattingEnabled = True
        Me.TxtGroupList.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtGroupList.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtGroupList.IsAllowDigits = True
        Me.TxtGroupList.IsAllowSpace = True
        Me.TxtGroupList.IsAllowSplChars = True
        Me.TxtGroupList.LFocusBackColor = System.Drawing.Color.White
        Me.TxtGroupList.Location = New System.Drawing.Point(17, 68)
        Me.TxtGroupList.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtGroupList.Name = "TxtGroupList"
        Me.TxtGroupList.Size = New System.Drawing.Size(207, 23)
        Me.TxtGroupList.Sorted = True
        Me.TxtGroupList.SpecialCharList = "&-/@"
        Me.TxtGroupList.TabIndex = 0
        Me.TxtGroupList.UseFunctionKeys = False
        '
        'TxtSubGroupalso
        '
        Me.TxtSubGroupalso.AutoSize = True
        Me.TxtSubGroupalso.Location = New System.Drawing.Point(17, 135)
        Me.TxtSubGroupalso.Name = "TxtSubGroupalso"
        Me.TxtSubGroupalso.Size = New System.Drawing.Size(183, 19)
        Me.TxtSubGroupalso.TabIndex = 8
        Me.TxtSubGroupalso.Text = "All Sub Group Also Apply"
        Me.TxtSubGroupalso.UseVisualStyleBackColor = True
        '
        'CustomerPriceList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 501)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "CustomerPriceList"
        Me.Text = "CustomerPriceList"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtLedgerList As UserComboBox.UserComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents LedgerList As System.Windows.Forms.DataGridView
    Friend WithEvents TxtGroupList As UserComboBox.UserComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Txtmargin As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents BtnApply As UserButton.UserButton
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents Tgroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tPerRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtSubGroupalso As System.Windows.Forms.CheckBox
End Class
