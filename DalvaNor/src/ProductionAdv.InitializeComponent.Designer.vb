Partial Class ProductionAdv
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnSave = New UserButton.UserButton
        Me.BtnOpen = New UserButton.UserButton
        Me.BtnNew = New UserButton.UserButton
        Me.BtnDelete = New UserButton.UserButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnPrint = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnDAdd = New UserButton.UserButton
        Me.UserLabel18 = New UserLabel.UserLabel
        Me.TxtDRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel19 = New UserLabel.UserLabel
        Me.TxtDQty = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel20 = New UserLabel.UserLabel
        Me.TxtDMRP = New UserComboBox.UserComboBox
        Me.UserLabel21 = New UserLabel.UserLabel
        Me.TxtDItemName = New UserComboBox.UserComboBox
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.TxtDItemSize = New UserComboBox.UserComboBox
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.TxtDItemColor = New UserComboBox.UserComboBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxtDate = New System.Windows.Forms.DateTimePicker
        Me.TxtInvoiceNo = New UserTextBox.UserTextBox
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtSalary = New UserNumericTextBox.UserNumericTextBox
        Me.TxtEmployeeName = New UserComboBox.UserComboBox
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.ItemListD = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemListS = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.TxtSTotalQty = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSTotalAmount = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel15 = New UserLabel.UserLabel
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.TxtDTotalQty = New UserNumericTextBox.UserNumericTextBox
        Me.TxtDTotalAmount = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel16 = New UserLabel.UserLabel
        Me.UserLabel17 = New UserLabel.UserLabel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.TxtSRate = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSITemName = New UserComboBox.UserComboBox
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.TxtSITemSize = New UserComboBox.UserComboBox
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.TxtSITemColor = New UserComboBox.UserComboBox
        Me.TxtSQty = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.TxtSMRP = New UserComboBox.UserComboBox
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.BtnSAdd = New UserButton.UserButton
        Me.UserLabel22 = New UserLabel.UserLabel
        Me.UserLabel23 = New UserLabel.UserLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ItemListD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemListS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ItemListD, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ItemListS, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel22, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel23, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 74.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1033, 510)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 8
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel4, 2)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.BtnSave, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnOpen, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnNew, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnDelete, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnPrint, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnClose, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 452)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1027, 55)
        Me.TableLayoutPanel4.TabIndex = 9
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(803, 3)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(150, 49)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Save-F2"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        Me.BtnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnOpen.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnOpen.Image = My.Resources.Resources.fileexplorer32
        Me.BtnOpen.Location = New System.Drawing.Point(647, 3)
        Me.BtnOpen.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(150, 49)
        Me.BtnOpen.TabIndex = 1
        Me.BtnOpen.Text = "Open-F3"
        Me.BtnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOpen.UseFunctionKeys = False
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Image = My.Resources.Resources.document
        Me.BtnNew.Location = New System.Drawing.Point(491, 3)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(150, 49)
        Me.BtnNew.TabIndex = 2
        Me.BtnNew.Text = "New-F4"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnDelete.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnDelete.Image = My.Resources.Resources.delete32
        Me.BtnDelete.Location = New System.Drawing.Point(335, 3)
        Me.BtnDelete.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(150, 49)
        Me.BtnDelete.TabIndex = 3
        Me.BtnDelete.Text = "Delete-F5"
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDelete.UseFunctionKeys = False
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(8, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(115, 20)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(115, 20)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Visible = False
        '
        'BtnPrint
        '
        Me.BtnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnPrint.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnPrint.Image = My.Resources.Resources.print
        Me.BtnPrint.Location = New System.Drawing.Point(179, 3)
        Me.BtnPrint.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(150, 49)
        Me.BtnPrint.TabIndex = 4
        Me.BtnPrint.Text = "Print-F6"
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnPrint.UseFunctionKeys = False
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(23, 3)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(150, 49)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Close-Esc"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.BtnDAdd, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel18, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDRate, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel19, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDQty, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel20, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDMRP, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel21, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDItemName, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel8, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDItemSize, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel9, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDItemColor, 2, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(519, 130)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.2093!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.7907!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(511, 43)
        Me.TableLayoutPanel3.TabIndex = 8
        '
        'BtnDAdd
        '
        Me.BtnDAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnDAdd.Location = New System.Drawing.Point(396, 3)
        Me.BtnDAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnDAdd.Name = "BtnDAdd"
        Me.TableLayoutPanel3.SetRowSpan(Me.BtnDAdd, 2)
        Me.BtnDAdd.Size = New System.Drawing.Size(81, 36)
        Me.BtnDAdd.TabIndex = 6
        Me.BtnDAdd.Text = "Add"
        Me.BtnDAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDAdd.UseFunctionKeys = False
        Me.BtnDAdd.UseVisualStyleBackColor = True
        '
        'UserLabel18
        '
        Me.UserLabel18.AutoSize = True
        Me.UserLabel18.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel18.Name = "UserLabel18"
        Me.UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel18.Size = New System.Drawing.Size(77, 15)
        Me.UserLabel18.TabIndex = 6
        Me.UserLabel18.Text = "Item Name"
        Me.UserLabel18.TextEnglishCode = Nothing
        '
        'TxtDRate
        '
        Me.TxtDRate.AllHelpText = True
        Me.TxtDRate.AllowDecimal = True
        Me.TxtDRate.AllowFormulas = True
        Me.TxtDRate.AllowForQty = True
        Me.TxtDRate.AllowNegative = False
        Me.TxtDRate.AllowPerSign = False
        Me.TxtDRate.AllowPlusSign = False
        Me.TxtDRate.AllowToolTip = True
        Me.TxtDRate.DecimalPlaces = CType(2, Short)
        Me.TxtDRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDRate.ExitOnEscKey = True
        Me.TxtDRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDRate.HelpText = Nothing
        Me.TxtDRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDRate.Location = New System.Drawing.Point(315, 18)
        Me.TxtDRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDRate.Max = CType(100000000000000, Long)
        Me.TxtDRate.MaxLength = 12
        Me.TxtDRate.Min = CType(0, Long)
        Me.TxtDRate.Name = "TxtDRate"
        Me.TxtDRate.NextOnEnter = True
        Me.TxtDRate.Size = New System.Drawing.Size(75, 21)
        Me.TxtDRate.TabIndex = 5
        Me.TxtDRate.Text = "0"
        Me.TxtDRate.ToolTip = Nothing
        Me.TxtDRate.UseFunctionKeys = False
        Me.TxtDRate.UseUpDownArrowKeys = False
        '
        'UserLabel19
        '
        Me.UserLabel19.AutoSize = True
        Me.UserLabel19.Location = New System.Drawing.Point(147, 0)
        Me.UserLabel19.Name = "UserLabel19"
        Me.UserLabel19.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel19.Size = New System.Drawing.Size(38, 15)
        Me.UserLabel19.TabIndex = 7
        Me.UserLabel19.Text = "MRP"
        Me.UserLabel19.TextEnglishCode = Nothing
        '
        'TxtDQty
        '
        Me.TxtDQty.AllHelpText = True
        Me.TxtDQty.AllowDecimal = True
        Me.TxtDQty.AllowFormulas = True
        Me.TxtDQty.AllowForQty = True
        Me.TxtDQty.AllowNegative = False
        Me.TxtDQty.AllowPerSign = False
        Me.TxtDQty.AllowPlusSign = False
        Me.TxtDQty.AllowToolTip = True
        Me.TxtDQty.DecimalPlaces = CType(2, Short)
        Me.TxtDQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDQty.ExitOnEscKey = True
        Me.TxtDQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDQty.HelpText = Nothing
        Me.TxtDQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDQty.Location = New System.Drawing.Point(246, 18)
        Me.TxtDQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDQty.Max = CType(100000000000000, Long)
        Me.TxtDQty.MaxLength = 12
        Me.TxtDQty.Min = CType(0, Long)
        Me.TxtDQty.Name = "TxtDQty"
        Me.TxtDQty.NextOnEnter = True
        Me.TxtDQty.Size = New System.Drawing.Size(63, 21)
        Me.TxtDQty.TabIndex = 4
        Me.TxtDQty.Text = "0"
        Me.TxtDQty.ToolTip = Nothing
        Me.TxtDQty.UseFunctionKeys = False
        Me.TxtDQty.UseUpDownArrowKeys = False
        '
        'UserLabel20
        '
        Me.UserLabel20.AutoSize = True
        Me.UserLabel20.Location = New System.Drawing.Point(246, 0)
        Me.UserLabel20.Name = "UserLabel20"
        Me.UserLabel20.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel20.Size = New System.Drawing.Size(27, 15)
        Me.UserLabel20.TabIndex = 4
        Me.UserLabel20.Text = "Qty"
        Me.UserLabel20.TextEnglishCode = Nothing
        '
        'TxtDMRP
        '
        Me.TxtDMRP.AllowEmpty = True
        Me.TxtDMRP.AllowOnlyListValues = True
        Me.TxtDMRP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDMRP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDMRP.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtDMRP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDMRP.FormattingEnabled = True
        Me.TxtDMRP.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDMRP.IsAllowDigits = True
        Me.TxtDMRP.IsAllowSpace = True
        Me.TxtDMRP.IsAllowSplChars = True
        Me.TxtDMRP.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDMRP.Location = New System.Drawing.Point(147, 18)
        Me.TxtDMRP.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDMRP.Name = "TxtDMRP"
        Me.TxtDMRP.Size = New System.Drawing.Size(93, 23)
        Me.TxtDMRP.Sorted = True
        Me.TxtDMRP.SpecialCharList = "&-/@"
        Me.TxtDMRP.TabIndex = 3
        Me.TxtDMRP.UseFunctionKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(100, 0)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(35, 15)
        Me.UserLabel8.TabIndex = 8
        Me.UserLabel8.Text = "Size"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'TxtDItemSize
        '
        Me.TxtDItemSize.AllowEmpty = True
        Me.TxtDItemSize.AllowOnlyListValues = True
        Me.TxtDItemSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDItemSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDItemSize.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtDItemSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDItemSize.FormattingEnabled = True
        Me.TxtDItemSize.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDItemSize.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDItemSize.IsAllowDigits = True
        Me.TxtDItemSize.IsAllowSpace = True
        Me.TxtDItemSize.IsAllowSplChars = True
        Me.TxtDItemSize.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDItemSize.Location = New System.Drawing.Point(100, 18)
        Me.TxtDItemSize.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDItemSize.Name = "TxtDItemSize"
        Me.TxtDItemSize.Size = New System.Drawing.Size(66, 23)
        Me.TxtDItemSize.Sorted = True
        Me.TxtDItemSize.SpecialCharList = "&-/@"
        Me.TxtDItemSize.TabIndex = 1
        Me.TxtDItemSize.UseFunctionKeys = False
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(170, 0)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(46, 15)
        Me.UserLabel9.TabIndex = 9
        Me.UserLabel9.Text = "Colour"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'TxtDItemColor
        '
        Me.TxtDItemColor.AllowEmpty = True
        Me.TxtDItemColor.AllowOnlyListValues = True
        Me.TxtDItemColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDItemColor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDItemColor.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtDItemColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDItemColor.FormattingEnabled = True
        Me.TxtDItemColor.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDItemColor.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDItemColor.IsAllowDigits = True
        Me.TxtDItemColor.IsAllowSpace = True
        Me.TxtDItemColor.IsAllowSplChars = True
        Me.TxtDItemColor.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDItemColor.Location = New System.Drawing.Point(170, 18)
        Me.TxtDItemColor.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDItemColor.Name = "TxtDItemColor"
        Me.TxtDItemColor.Size = New System.Drawing.Size(66, 23)
        Me.TxtDItemColor.Sorted = True
        Me.TxtDItemColor.SpecialCharList = "&-/@"
        Me.TxtDItemColor.TabIndex = 2
        Me.TxtDItemColor.UseFunctionKeys = False
        '
        'UserLabel21
        '
        Me.UserLabel21.AutoSize = True
        Me.UserLabel21.Location = New System.Drawing.Point(315, 0)
        Me.UserLabel21.Name = "UserLabel21"
        Me.UserLabel21.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel21.Size = New System.Drawing.Size(37, 15)
        Me.UserLabel21.TabIndex = 5
        Me.UserLabel21.Text = "Rate"
        Me.UserLabel21.TextEnglishCode = Nothing
        '
        'TxtDItemName
        '
        Me.TxtDItemName.AllowEmpty = True
        Me.TxtDItemName.AllowOnlyListValues = True
        Me.TxtDItemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDItemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDItemName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtDItemName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDItemName.DropDownWidth = 150
        Me.TxtDItemName.FormattingEnabled = True
        Me.TxtDItemName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDItemName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDItemName.IsAllowDigits = True
        Me.TxtDItemName.IsAllowSpace = True
        Me.TxtDItemName.IsAllowSplChars = True
        Me.TxtDItemName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDItemName.Location = New System.Drawing.Point(3, 18)
        Me.TxtDItemName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDItemName.MaxDropDownItems = 12
        Me.TxtDItemName.Name = "TxtDItemName"
        Me.TxtDItemName.Size = New System.Drawing.Size(138, 23)
        Me.TxtDItemName.Sorted = True
        Me.TxtDItemName.SpecialCharList = "&-/@"
        Me.TxtDItemName.TabIndex = 0
        Me.TxtDItemName.UseFunctionKeys = False
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Size = New System.Drawing.Size(1027, 31)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "PRODUCTION"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtDate)
        Me.Panel1.Controls.Add(Me.TxtInvoiceNo)
        Me.Panel1.Controls.Add(Me.UserLabel3)
        Me.Panel1.Controls.Add(Me.UserLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(510, 68)
        Me.Panel1.TabIndex = 1
        '
        'TxtDate
        '
        Me.TxtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate.Location = New System.Drawing.Point(136, 39)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(134, 21)
        Me.TxtDate.TabIndex = 1
        '
        'TxtInvoiceNo
        '
        Me.TxtInvoiceNo.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.PropertyCase
        Me.TxtInvoiceNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtInvoiceNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtInvoiceNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtInvoiceNo.IsAllowDigits = True
        Me.TxtInvoiceNo.IsAllowSpace = True
        Me.TxtInvoiceNo.IsAllowSplChars = True
        Me.TxtInvoiceNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtInvoiceNo.Location = New System.Drawing.Point(138, 13)
        Me.TxtInvoiceNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtInvoiceNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtInvoiceNo.MaxLength = 75
        Me.TxtInvoiceNo.Name = "TxtInvoiceNo"
        Me.TxtInvoiceNo.ReadOnly = True
        Me.TxtInvoiceNo.Size = New System.Drawing.Size(132, 21)
        Me.TxtInvoiceNo.SpecialCharList = "&-/@"
        Me.TxtInvoiceNo.TabIndex = 0
        Me.TxtInvoiceNo.UseFunctionKeys = False
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(10, 40)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(114, 15)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Production Date:"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(10, 13)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(102, 15)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Production No:"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtSalary)
        Me.Panel2.Controls.Add(Me.TxtEmployeeName)
        Me.Panel2.Controls.Add(Me.UserLabel5)
        Me.Panel2.Controls.Add(Me.UserLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(519, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(511, 68)
        Me.Panel2.TabIndex = 2
        '
        'TxtSalary
        '
        Me.TxtSalary.AllHelpText = True
        Me.TxtSalary.AllowDecimal = False
        Me.TxtSalary.AllowFormulas = False
        Me.TxtSalary.AllowForQty = True
        Me.TxtSalary.AllowNegative = False
        Me.TxtSalary.AllowPerSign = False
        Me.TxtSalary.AllowPlusSign = False
        Me.TxtSalary.AllowToolTip = True
        Me.TxtSalary.DecimalPlaces = CType(2, Short)
        Me.TxtSalary.ExitOnEscKey = True
        Me.TxtSalary.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalary.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalary.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalary.HelpText = Nothing
        Me.TxtSalary.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalary.Location = New System.Drawing.Point(126, 39)
        Me.TxtSalary.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalary.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalary.Max = CType(100000000000000, Long)
        Me.TxtSalary.MaxLength = 12
        Me.TxtSalary.Min = CType(0, Long)
        Me.TxtSalary.Name = "TxtSalary"
        Me.TxtSalary.NextOnEnter = True
        Me.TxtSalary.Size = New System.Drawing.Size(127, 21)
        Me.TxtSalary.TabIndex = 1
        Me.TxtSalary.Text = "0"
        Me.TxtSalary.ToolTip = Nothing
        Me.TxtSalary.UseFunctionKeys = False
        Me.TxtSalary.UseUpDownArrowKeys = False
        '
        'TxtEmployeeName
        '
        Me.TxtEmployeeName.AllowEmpty = True
        Me.TxtEmployeeName.AllowOnlyListValues = False
        Me.TxtEmployeeName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtEmployeeName.FormattingEnabled = True
        Me.TxtEmployeeName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtEmployeeName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtEmployeeName.IsAllowDigits = True
        Me.TxtEmployeeName.IsAllowSpace = True
        Me.TxtEmployeeName.IsAllowSplChars = True
        Me.TxtEmployeeName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtEmployeeName.Location = New System.Drawing.Point(126, 13)
        Me.TxtEmployeeName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtEmployeeName.Name = "TxtEmployeeName"
        Me.TxtEmployeeName.Size = New System.Drawing.Size(281, 23)
        Me.TxtEmployeeName.Sorted = True
        Me.TxtEmployeeName.SpecialCharList = "&-/@"
        Me.TxtEmployeeName.TabIndex = 0
        Me.TxtEmployeeName.UseFunctionKeys = False
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(3, 40)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(106, 15)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "Wages Amount:"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(3, 13)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(116, 15)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "Employee Name:"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'ItemListD
        '
        Me.ItemListD.AllowUserToAddRows = False
        Me.ItemListD.AllowUserToDeleteRows = False
        Me.ItemListD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ItemListD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemListD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column9, Me.Column10, Me.Column6, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.ItemListD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemListD.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ItemListD.Location = New System.Drawing.Point(519, 157)
        Me.ItemListD.Name = "ItemListD"
        Me.ItemListD.RowHeadersWidth = 30
        Me.ItemListD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemListD.Size = New System.Drawing.Size(511, 238)
        Me.ItemListD.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Stock Item"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'Column9
        '
        Me.Column9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column9.HeaderText = "Size"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column10.HeaderText = "Colour"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 60
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column6.HeaderText = "MRP"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'ItemListS
        '
        Me.ItemListS.AllowUserToAddRows = False
        Me.ItemListS.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ItemListS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ItemListS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column7, Me.Column8, Me.Column5, Me.Column2, Me.Column3, Me.Column4})
        Me.ItemListS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemListS.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ItemListS.Location = New System.Drawing.Point(3, 157)
        Me.ItemListS.Name = "ItemListS"
        Me.ItemListS.RowHeadersWidth = 30
        Me.ItemListS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ItemListS.Size = New System.Drawing.Size(510, 238)
        Me.ItemListS.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.HeaderText = "Stock Item"
        Me.Column1.Name = "Column1"
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column7.HeaderText = "Size"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 60
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column8.HeaderText = "Colour"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 60
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.HeaderText = "MRP"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 70
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "Qty"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.HeaderText = "Rate"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.HeaderText = "Amount"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 70
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TxtSTotalQty)
        Me.Panel5.Controls.Add(Me.TxtSTotalAmount)
        Me.Panel5.Controls.Add(Me.UserLabel15)
        Me.Panel5.Controls.Add(Me.UserLabel14)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 401)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(510, 45)
        Me.Panel5.TabIndex = 5
        '
        'TxtSTotalQty
        '
        Me.TxtSTotalQty.AllHelpText = True
        Me.TxtSTotalQty.AllowDecimal = False
        Me.TxtSTotalQty.AllowFormulas = False
        Me.TxtSTotalQty.AllowForQty = True
        Me.TxtSTotalQty.AllowNegative = False
        Me.TxtSTotalQty.AllowPerSign = False
        Me.TxtSTotalQty.AllowPlusSign = False
        Me.TxtSTotalQty.AllowToolTip = True
        Me.TxtSTotalQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSTotalQty.DecimalPlaces = CType(2, Short)
        Me.TxtSTotalQty.ExitOnEscKey = True
        Me.TxtSTotalQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSTotalQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSTotalQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSTotalQty.HelpText = Nothing
        Me.TxtSTotalQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSTotalQty.Location = New System.Drawing.Point(234, 17)
        Me.TxtSTotalQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSTotalQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSTotalQty.Max = CType(100000000000000, Long)
        Me.TxtSTotalQty.Min = CType(0, Long)
        Me.TxtSTotalQty.Name = "TxtSTotalQty"
        Me.TxtSTotalQty.NextOnEnter = True
        Me.TxtSTotalQty.ReadOnly = True
        Me.TxtSTotalQty.Size = New System.Drawing.Size(116, 21)
        Me.TxtSTotalQty.TabIndex = 1
        Me.TxtSTotalQty.ToolTip = Nothing
        Me.TxtSTotalQty.UseFunctionKeys = False
        Me.TxtSTotalQty.UseUpDownArrowKeys = False
        '
        'TxtSTotalAmount
        '
        Me.TxtSTotalAmount.AllHelpText = True
        Me.TxtSTotalAmount.AllowDecimal = False
        Me.TxtSTotalAmount.AllowFormulas = False
        Me.TxtSTotalAmount.AllowForQty = True
        Me.TxtSTotalAmount.AllowNegative = False
        Me.TxtSTotalAmount.AllowPerSign = False
        Me.TxtSTotalAmount.AllowPlusSign = False
        Me.TxtSTotalAmount.AllowToolTip = True
        Me.TxtSTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSTotalAmount.DecimalPlaces = CType(2, Short)
        Me.TxtSTotalAmount.ExitOnEscKey = True
        Me.TxtSTotalAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSTotalAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSTotalAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSTotalAmount.HelpText = Nothing
        Me.TxtSTotalAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSTotalAmount.Location = New System.Drawing.Point(385, 17)
        Me.TxtSTotalAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSTotalAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSTotalAmount.Max = CType(100000000000000, Long)
        Me.TxtSTotalAmount.Min = CType(0, Long)
        Me.TxtSTotalAmount.Name = "TxtSTotalAmount"
        Me.TxtSTotalAmount.NextOnEnter = True
        Me.TxtSTotalAmount.ReadOnly = True
        Me.TxtSTotalAmount.Size = New System.Drawing.Size(116, 21)
        Me.TxtSTotalAmount.TabIndex = 1
        Me.TxtSTotalAmount.ToolTip = Nothing
        Me.TxtSTotalAmount.UseFunctionKeys = False
        Me.TxtSTotalAmount.UseUpDownArrowKeys = False
        '
        'UserLabel15
        '
        Me.UserLabel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.Location = New System.Drawing.Point(410, 2)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(91, 15)
        Me.UserLabel15.TabIndex = 0
        Me.UserLabel15.Text = "Total Amount"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'UserLabel14
        '
        Me.UserLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(256, 2)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(63, 15)
        Me.UserLabel14.TabIndex = 0
        Me.UserLabel14.Text = "Total Qty"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TxtDTotalQty)
        Me.Panel6.Controls.Add(Me.TxtDTotalAmount)
        Me.Panel6.Controls.Add(Me.UserLabel16)
        Me.Panel6.Controls.Add(Me.UserLabel17)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(519, 401)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(511, 45)
        Me.Panel6.TabIndex = 6
        '
        'TxtDTotalQty
        '
        Me.TxtDTotalQty.AllHelpText = True
        Me.TxtDTotalQty.AllowDecimal = False
        Me.TxtDTotalQty.AllowFormulas = False
        Me.TxtDTotalQty.AllowForQty = True
        Me.TxtDTotalQty.AllowNegative = False
        Me.TxtDTotalQty.AllowPerSign = False
        Me.TxtDTotalQty.AllowPlusSign = False
        Me.TxtDTotalQty.AllowToolTip = True
        Me.TxtDTotalQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDTotalQty.DecimalPlaces = CType(2, Short)
        Me.TxtDTotalQty.ExitOnEscKey = True
        Me.TxtDTotalQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDTotalQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDTotalQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDTotalQty.HelpText = Nothing
        Me.TxtDTotalQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDTotalQty.Location = New System.Drawing.Point(231, 17)
        Me.TxtDTotalQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDTotalQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDTotalQty.Max = CType(100000000000000, Long)
        Me.TxtDTotalQty.Min = CType(0, Long)
        Me.TxtDTotalQty.Name = "TxtDTotalQty"
        Me.TxtDTotalQty.NextOnEnter = True
        Me.TxtDTotalQty.ReadOnly = True
        Me.TxtDTotalQty.Size = New System.Drawing.Size(116, 21)
        Me.TxtDTotalQty.TabIndex = 4
        Me.TxtDTotalQty.ToolTip = Nothing
        Me.TxtDTotalQty.UseFunctionKeys = False
        Me.TxtDTotalQty.UseUpDownArrowKeys = False
        '
        'TxtDTotalAmount
        '
        Me.TxtDTotalAmount.AllHelpText = True
        Me.TxtDTotalAmount.AllowDecimal = False
        Me.TxtDTotalAmount.AllowFormulas = False
        Me.TxtDTotalAmount.AllowForQty = True
        Me.TxtDTotalAmount.AllowNegative = False
        Me.TxtDTotalAmount.AllowPerSign = False
        Me.TxtDTotalAmount.AllowPlusSign = False
        Me.TxtDTotalAmount.AllowToolTip = True
        Me.TxtDTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDTotalAmount.DecimalPlaces = CType(2, Short)
        Me.TxtDTotalAmount.ExitOnEscKey = True
        Me.TxtDTotalAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDTotalAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDTotalAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDTotalAmount.HelpText = Nothing
        Me.TxtDTotalAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDTotalAmount.Location = New System.Drawing.Point(382, 17)
        Me.TxtDTotalAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDTotalAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDTotalAmount.Max = CType(100000000000000, Long)
        Me.TxtDTotalAmount.Min = CType(0, Long)
        Me.TxtDTotalAmount.Name = "TxtDTotalAmount"
        Me.TxtDTotalAmount.NextOnEnter = True
        Me.TxtDTotalAmount.ReadOnly = True
        Me.TxtDTotalAmount.Size = New System.Drawing.Size(116, 21)
        Me.TxtDTotalAmount.TabIndex = 5
        Me.TxtDTotalAmount.ToolTip = Nothing
        Me.TxtDTotalAmount.UseFunctionKeys = False
        Me.TxtDTotalAmount.UseUpDownArrowKeys = False
        '
        'UserLabel16
        '
        Me.UserLabel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.Location = New System.Drawing.Point(407, 2)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(91, 15)
        Me.UserLabel16.TabIndex = 2
        Me.UserLabel16.Text = "Total Amount"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        Me.UserLabel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.Location = New System.Drawing.Point(253, 2)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(63, 15)
        Me.UserLabel17.TabIndex = 3
        Me.UserLabel17.Text = "Total Qty"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSRate, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSITemName, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel6, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSITemSize, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel7, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSITemColor, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSQty, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel12, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtSMRP, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel11, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel10, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnSAdd, 6, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 130)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.2093!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.7907!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(510, 43)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(77, 15)
        Me.UserLabel13.TabIndex = 6
        Me.UserLabel13.Text = "Item Name"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'TxtSRate
        '
        Me.TxtSRate.AllHelpText = True
        Me.TxtSRate.AllowDecimal = True
        Me.TxtSRate.AllowFormulas = True
        Me.TxtSRate.AllowForQty = True
        Me.TxtSRate.AllowNegative = False
        Me.TxtSRate.AllowPerSign = False
        Me.TxtSRate.AllowPlusSign = False
        Me.TxtSRate.AllowToolTip = True
        Me.TxtSRate.DecimalPlaces = CType(2, Short)
        Me.TxtSRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSRate.ExitOnEscKey = True
        Me.TxtSRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSRate.HelpText = Nothing
        Me.TxtSRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSRate.Location = New System.Drawing.Point(322, 18)
        Me.TxtSRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSRate.Max = CType(100000000000000, Long)
        Me.TxtSRate.MaxLength = 16
        Me.TxtSRate.Min = CType(0, Long)
        Me.TxtSRate.Name = "TxtSRate"
        Me.TxtSRate.NextOnEnter = True
        Me.TxtSRate.Size = New System.Drawing.Size(76, 21)
        Me.TxtSRate.TabIndex = 5
        Me.TxtSRate.Text = "0"
        Me.TxtSRate.ToolTip = Nothing
        Me.TxtSRate.UseFunctionKeys = False
        Me.TxtSRate.UseUpDownArrowKeys = False
        '
        'TxtSITemName
        '
        Me.TxtSITemName.AllowEmpty = True
        Me.TxtSITemName.AllowOnlyListValues = True
        Me.TxtSITemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSITemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSITemName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtSITemName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSITemName.DropDownWidth = 150
        Me.TxtSITemName.FormattingEnabled = True
        Me.TxtSITemName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSITemName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSITemName.IsAllowDigits = True
        Me.TxtSITemName.IsAllowSpace = True
        Me.TxtSITemName.IsAllowSplChars = True
        Me.TxtSITemName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSITemName.Location = New System.Drawing.Point(3, 18)
        Me.TxtSITemName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSITemName.MaxDropDownItems = 12
        Me.TxtSITemName.Name = "TxtSITemName"
        Me.TxtSITemName.Size = New System.Drawing.Size(141, 23)
        Me.TxtSITemName.Sorted = True
        Me.TxtSITemName.SpecialCharList = "&-/@"
        Me.TxtSITemName.TabIndex = 0
        Me.TxtSITemName.UseFunctionKeys = False
        '
        'TxtSQty
        '
        Me.TxtSQty.AllHelpText = True
        Me.TxtSQty.AllowDecimal = True
        Me.TxtSQty.AllowFormulas = True
        Me.TxtSQty.AllowForQty = True
        Me.TxtSQty.AllowNegative = False
        Me.TxtSQty.AllowPerSign = False
        Me.TxtSQty.AllowPlusSign = False
        Me.TxtSQty.AllowToolTip = True
        Me.TxtSQty.DecimalPlaces = CType(2, Short)
        Me.TxtSQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSQty.ExitOnEscKey = True
        Me.TxtSQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSQty.HelpText = Nothing
        Me.TxtSQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSQty.Location = New System.Drawing.Point(251, 18)
        Me.TxtSQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSQty.Max = CType(100000000000000, Long)
        Me.TxtSQty.MaxLength = 12
        Me.TxtSQty.Min = CType(0, Long)
        Me.TxtSQty.Name = "TxtSQty"
        Me.TxtSQty.NextOnEnter = True
        Me.TxtSQty.Size = New System.Drawing.Size(65, 21)
        Me.TxtSQty.TabIndex = 4
        Me.TxtSQty.Text = "0"
        Me.TxtSQty.ToolTip = Nothing
        Me.TxtSQty.UseFunctionKeys = False
        Me.TxtSQty.UseUpDownArrowKeys = False
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(100, 0)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(35, 15)
        Me.UserLabel6.TabIndex = 8
        Me.UserLabel6.Text = "Size"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'TxtSITemSize
        '
        Me.TxtSITemSize.AllowEmpty = True
        Me.TxtSITemSize.AllowOnlyListValues = True
        Me.TxtSITemSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSITemSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSITemSize.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtSITemSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSITemSize.FormattingEnabled = True
        Me.TxtSITemSize.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSITemSize.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSITemSize.IsAllowDigits = True
        Me.TxtSITemSize.IsAllowSpace = True
        Me.TxtSITemSize.IsAllowSplChars = True
        Me.TxtSITemSize.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSITemSize.Location = New System.Drawing.Point(100, 18)
        Me.TxtSITemSize.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSITemSize.Name = "TxtSITemSize"
        Me.TxtSITemSize.Size = New System.Drawing.Size(66, 23)
        Me.TxtSITemSize.Sorted = True
        Me.TxtSITemSize.SpecialCharList = "&-/@"
        Me.TxtSITemSize.TabIndex = 1
        Me.TxtSITemSize.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(170, 0)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(46, 15)
        Me.UserLabel7.TabIndex = 9
        Me.UserLabel7.Text = "Colour"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'TxtSITemColor
        '
        Me.TxtSITemColor.AllowEmpty = True
        Me.TxtSITemColor.AllowOnlyListValues = True
        Me.TxtSITemColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSITemColor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSITemColor.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtSITemColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSITemColor.FormattingEnabled = True
        Me.TxtSITemColor.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSITemColor.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSITemColor.IsAllowDigits = True
        Me.TxtSITemColor.IsAllowSpace = True
        Me.TxtSITemColor.IsAllowSplChars = True
        Me.TxtSITemColor.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSITemColor.Location = New System.Drawing.Point(170, 18)
        Me.TxtSITemColor.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSITemColor.Name = "TxtSITemColor"
        Me.TxtSITemColor.Size = New System.Drawing.Size(66, 23)
        Me.TxtSITemColor.Sorted = True
        Me.TxtSITemColor.SpecialCharList = "&-/@"
        Me.TxtSITemColor.TabIndex = 2
        Me.TxtSITemColor.UseFunctionKeys = False
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(150, 0)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(38, 15)
        Me.UserLabel12.TabIndex = 7
        Me.UserLabel12.Text = "MRP"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TxtSMRP
        '
        Me.TxtSMRP.AllowEmpty = True
        Me.TxtSMRP.AllowOnlyListValues = True
        Me.TxtSMRP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSMRP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSMRP.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropertyCase
        Me.TxtSMRP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSMRP.FormattingEnabled = True
        Me.TxtSMRP.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSMRP.IsAllowDigits = True
        Me.TxtSMRP.IsAllowSpace = True
        Me.TxtSMRP.IsAllowSplChars = True
        Me.TxtSMRP.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSMRP.Location = New System.Drawing.Point(150, 18)
        Me.TxtSMRP.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSMRP.Name = "TxtSMRP"
        Me.TxtSMRP.Size = New System.Drawing.Size(95, 23)
        Me.TxtSMRP.Sorted = True
        Me.TxtSMRP.SpecialCharList = "&-/@"
        Me.TxtSMRP.TabIndex = 3
        Me.TxtSMRP.UseFunctionKeys = False
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(251, 0)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(27, 15)
        Me.UserLabel11.TabIndex = 4
        Me.UserLabel11.Text = "Qty"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(322, 0)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(37, 15)
        Me.UserLabel10.TabIndex = 5
        Me.UserLabel10.Text = "Rate"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'BtnSAdd
        '
        Me.BtnSAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSAdd.Location = New System.Drawing.Point(404, 3)
        Me.BtnSAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSAdd.Name = "BtnSAdd"
        Me.TableLayoutPanel2.SetRowSpan(Me.BtnSAdd, 2)
        Me.BtnSAdd.Size = New System.Drawing.Size(80, 36)
        Me.BtnSAdd.TabIndex = 6
        Me.BtnSAdd.Text = "Add"
        Me.BtnSAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSAdd.UseFunctionKeys = False
        Me.BtnSAdd.UseVisualStyleBackColor = True
        '
        'UserLabel22
        '
        Me.UserLabel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel22.Location = New System.Drawing.Point(3, 105)
        Me.UserLabel22.Name = "UserLabel22"
        Me.UserLabel22.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel22.Size = New System.Drawing.Size(510, 22)
        Me.UserLabel22.TabIndex = 10
        Me.UserLabel22.Text = "Source Items (Used)"
        Me.UserLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel22.TextEnglishCode = Nothing
        '
        'UserLabel23
        '
        Me.UserLabel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel23.Location = New System.Drawing.Point(519, 105)
        Me.UserLabel23.Name = "UserLabel23"
        Me.UserLabel23.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel23.Size = New System.Drawing.Size(510, 22)
        Me.UserLabel23.TabIndex = 11
        Me.UserLabel23.Text = "Destination Items (Produced)"
        Me.UserLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel23.TextEnglishCode = Nothing
        '
        'ProductionAdv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 510)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "ProductionAdv"
        Me.Text = "Production"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.ItemListD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemListS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
