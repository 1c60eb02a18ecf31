<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockAdvance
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserButton1 = New UserButton.UserButton
        Me.TxtSearchBox = New UserTextBox.UserTextBox
        Me.TxtTax = New UserComboBox.UserComboBox
        Me.TxtColor = New UserComboBox.UserComboBox
        Me.TxtSize = New UserComboBox.UserComboBox
        Me.TxtCode = New UserComboBox.UserComboBox
        Me.TxtStockGroup = New UserComboBox.UserComboBox
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.StockList = New System.Windows.Forms.DataGridView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BtnSave = New UserButton.UserButton
        Me.TxtQty = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSalesRate = New UserNumericTextBox.UserNumericTextBox
        Me.TxtMRP = New UserNumericTextBox.UserNumericTextBox
        Me.TxtRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.StockList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1016, 481)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Size = New System.Drawing.Size(1010, 23)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "STOCK LIST"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Controls.Add(Me.TxtSearchBox)
        Me.Panel1.Controls.Add(Me.TxtTax)
        Me.Panel1.Controls.Add(Me.TxtColor)
        Me.Panel1.Controls.Add(Me.TxtSize)
        Me.Panel1.Controls.Add(Me.TxtCode)
        Me.Panel1.Controls.Add(Me.TxtStockGroup)
        Me.Panel1.Controls.Add(Me.UserLabel7)
        Me.Panel1.Controls.Add(Me.UserLabel8)
        Me.Panel1.Controls.Add(Me.UserLabel6)
        Me.Panel1.Controls.Add(Me.UserLabel5)
        Me.Panel1.Controls.Add(Me.UserLabel4)
        Me.Panel1.Controls.Add(Me.UserLabel3)
        Me.Panel1.Controls.Add(Me.UserLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(3, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1010, 53)
        Me.Panel1.TabIndex = 1
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.document_inspector
        Me.UserButton1.Location = New System.Drawing.Point(642, 3)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(120, 46)
        Me.UserButton1.TabIndex = 3
        Me.UserButton1.Text = "Show"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtSearchBox
        '
        Me.TxtSearchBox.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TxtSearchBox.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSearchBox.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSearchBox.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtSearchBox.IsAllowDigits = True
        Me.TxtSearchBox.IsAllowSpace = True
        Me.TxtSearchBox.IsAllowSplChars = True
        Me.TxtSearchBox.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSearchBox.Location = New System.Drawing.Point(793, 29)
        Me.TxtSearchBox.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSearchBox.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSearchBox.MaxLength = 75
        Me.TxtSearchBox.Name = "TxtSearchBox"
        Me.TxtSearchBox.Size = New System.Drawing.Size(192, 20)
        Me.TxtSearchBox.SpecialCharList = "&-/@"
        Me.TxtSearchBox.TabIndex = 2
        Me.TxtSearchBox.UseFunctionKeys = False
        '
        'TxtTax
        '
        Me.TxtTax.AllowEmpty = False
        Me.TxtTax.AllowOnlyListValues = False
        Me.TxtTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtTax.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtTax.ForeColor = System.Drawing.Color.Navy
        Me.TxtTax.FormattingEnabled = True
        Me.TxtTax.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTax.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTax.IsAllowDigits = True
        Me.TxtTax.IsAllowSpace = True
        Me.TxtTax.IsAllowSplChars = True
        Me.TxtTax.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTax.Location = New System.Drawing.Point(540, 28)
        Me.TxtTax.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTax.Name = "TxtTax"
        Me.TxtTax.Size = New System.Drawing.Size(92, 21)
        Me.TxtTax.Sorted = True
        Me.TxtTax.SpecialCharList = "&-/@"
        Me.TxtTax.TabIndex = 1
        Me.TxtTax.UseFunctionKeys = False
        '
        'TxtColor
        '
        Me.TxtColor.AllowEmpty = True
        Me.TxtColor.AllowOnlyListValues = True
        Me.TxtColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtColor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtColor.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtColor.ForeColor = System.Drawing.Color.Navy
        Me.TxtColor.FormattingEnabled = True
        Me.TxtColor.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtColor.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtColor.IsAllowDigits = True
        Me.TxtColor.IsAllowSpace = True
        Me.TxtColor.IsAllowSplChars = True
        Me.TxtColor.LFocusBackColor = System.Drawing.Color.White
        Me.TxtColor.Location = New System.Drawing.Point(414, 29)
        Me.TxtColor.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtColor.MaxLength = 15
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.Size = New System.Drawing.Size(116, 21)
        Me.TxtColor.Sorted = True
        Me.TxtColor.SpecialCharList = "&-/@"
        Me.TxtColor.TabIndex = 1
        Me.TxtColor.UseFunctionKeys = False
        '
        'TxtSize
        '
        Me.TxtSize.AllowEmpty = True
        Me.TxtSize.AllowOnlyListValues = True
        Me.TxtSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSize.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtSize.ForeColor = System.Drawing.Color.Navy
        Me.TxtSize.FormattingEnabled = True
        Me.TxtSize.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSize.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSize.IsAllowDigits = True
        Me.TxtSize.IsAllowSpace = True
        Me.TxtSize.IsAllowSplChars = True
        Me.TxtSize.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSize.Location = New System.Drawing.Point(305, 29)
        Me.TxtSize.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSize.MaxLength = 10
        Me.TxtSize.Name = "TxtSize"
        Me.TxtSize.Size = New System.Drawing.Size(100, 21)
        Me.TxtSize.Sorted = True
        Me.TxtSize.SpecialCharList = "&-/@"
        Me.TxtSize.TabIndex = 1
        Me.TxtSize.UseFunctionKeys = False
        '
        'TxtCode
        '
        Me.TxtCode.AllowEmpty = True
        Me.TxtCode.AllowOnlyListValues = True
        Me.TxtCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCode.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtCode.ForeColor = System.Drawing.Color.Navy
        Me.TxtCode.FormattingEnabled = True
        Me.TxtCode.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCode.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCode.IsAllowDigits = True
        Me.TxtCode.IsAllowSpace = True
        Me.TxtCode.IsAllowSplChars = True
        Me.TxtCode.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCode.Location = New System.Drawing.Point(151, 29)
        Me.TxtCode.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.Size = New System.Drawing.Size(148, 21)
        Me.TxtCode.Sorted = True
        Me.TxtCode.SpecialCharList = "&-/@"
        Me.TxtCode.TabIndex = 1
        Me.TxtCode.UseFunctionKeys = False
        '
        'TxtStockGroup
        '
        Me.TxtStockGroup.AllowEmpty = True
        Me.TxtStockGroup.AllowOnlyListValues = True
        Me.TxtStockGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtStockGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtStockGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtStockGroup.ForeColor = System.Drawing.Color.Navy
        Me.TxtStockGroup.FormattingEnabled = True
        Me.TxtStockGroup.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtStockGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStockGroup.IsAllowDigits = True
        Me.TxtStockGroup.IsAllowSpace = True
        Me.TxtStockGroup.IsAllowSplChars = True
        Me.TxtStockGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStockGroup.Location = New System.Drawing.Point(6, 29)
        Me.TxtStockGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStockGroup.Name = "TxtStockGroup"
        Me.TxtStockGroup.Size = New System.Drawing.Size(142, 21)
        Me.TxtStockGroup.Sorted = True
        Me.TxtStockGroup.SpecialCharList = "&-/@"
        Me.TxtStockGroup.TabIndex = 1
        Me.TxtStockGroup.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(537, 12)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(31, 13)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "VAT"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(790, 13)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(101, 13)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Search By Name"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(411, 13)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(73, 13)
        Me.UserLabel6.TabIndex = 0
        Me.UserLabel6.Text = "Stock Color"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(305, 14)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(68, 13)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "Stock Size"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(152, 14)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(73, 13)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "Stock Code"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(6, 14)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(78, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Stock Group"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(53, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Filter By"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'StockList
        '
        Me.StockList.AllowUserToAddRows = False
        Me.StockList.AllowUserToDeleteRows = False
        Me.StockList.AllowUserToOrderColumns = True
        Me.StockList.AllowUserToResizeRows = False
        Me.StockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StockList.DefaultCellStyle = DataGridViewCellStyle1
        Me.StockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StockList.Location = New System.Drawing.Point(3, 85)
        Me.StockList.MultiSelect = False
        Me.StockList.Name = "StockList"
        Me.StockList.RowHeadersVisible = False
        Me.StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StockList.Size = New System.Drawing.Size(819, 357)
        Me.StockList.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnSave)
        Me.Panel2.Controls.Add(Me.TxtQty)
        Me.Panel2.Controls.Add(Me.TxtSalesRate)
        Me.Panel2.Controls.Add(Me.TxtMRP)
        Me.Panel2.Controls.Add(Me.TxtRate)
        Me.Panel2.Controls.Add(Me.UserLabel13)
        Me.Panel2.Controls.Add(Me.UserLabel10)
        Me.Panel2.Controls.Add(Me.UserLabel12)
        Me.Panel2.Controls.Add(Me.UserLabel11)
        Me.Panel2.Controls.Add(Me.UserLabel9)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(828, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(185, 357)
        Me.Panel2.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(6, 276)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(154, 46)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "Modify"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'TxtQty
        '
        Me.TxtQty.AllHelpText = True
        Me.TxtQty.AllowDecimal = True
        Me.TxtQty.AllowFormulas = True
        Me.TxtQty.AllowForQty = True
        Me.TxtQty.AllowNegative = False
        Me.TxtQty.AllowPerSign = False
        Me.TxtQty.AllowPlusSign = False
        Me.TxtQty.AllowToolTip = True
        Me.TxtQty.DecimalPlaces = CType(2, Short)
        Me.TxtQty.ExitOnEscKey = True
        Me.TxtQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtQty.HelpText = Nothing
        Me.TxtQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtQty.Location = New System.Drawing.Point(44, 231)
        Me.TxtQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtQty.Max = CType(100000000000000, Long)
        Me.TxtQty.Min = CType(-100000000000000, Long)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.NextOnEnter = True
        Me.TxtQty.Size = New System.Drawing.Size(100, 20)
        Me.TxtQty.TabIndex = 3
        Me.TxtQty.ToolTip = Nothing
        Me.TxtQty.UseFunctionKeys = False
        Me.TxtQty.UseUpDownArrowKeys = False
        '
        'TxtSalesRate
        '
        Me.TxtSalesRate.AllHelpText = True
        Me.TxtSalesRate.AllowDecimal = True
        Me.TxtSalesRate.AllowFormulas = True
        Me.TxtSalesRate.AllowForQty = True
        Me.TxtSalesRate.AllowNegative = False
        Me.TxtSalesRate.AllowPerSign = False
        Me.TxtSalesRate.AllowPlusSign = False
        Me.TxtSalesRate.AllowToolTip = True
        Me.TxtSalesRate.DecimalPlaces = CType(2, Short)
        Me.TxtSalesRate.ExitOnEscKey = True
        Me.TxtSalesRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalesRate.HelpText = Nothing
        Me.TxtSalesRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesRate.Location = New System.Drawing.Point(44, 178)
        Me.TxtSalesRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalesRate.Max = CType(100000000000000, Long)
        Me.TxtSalesRate.Min = CType(0, Long)
        Me.TxtSalesRate.Name = "TxtSalesRate"
        Me.TxtSalesRate.NextOnEnter = True
        Me.TxtSalesRate.Size = New System.Drawing.Size(100, 20)
        Me.TxtSalesRate.TabIndex = 2
        Me.TxtSalesRate.ToolTip = Nothing
        Me.TxtSalesRate.UseFunctionKeys = False
        Me.TxtSalesRate.UseUpDownArrowKeys = False
        '
        'TxtMRP
        '
        Me.TxtMRP.AllHelpText = True
        Me.TxtMRP.AllowDecimal = True
        Me.TxtMRP.AllowFormulas = True
        Me.TxtMRP.AllowForQty = True
        Me.TxtMRP.AllowNegative = False
        Me.TxtMRP.AllowPerSign = False
        Me.TxtMRP.AllowPlusSign = False
        Me.TxtMRP.AllowToolTip = True
        Me.TxtMRP.DecimalPlaces = CType(2, Short)
        Me.TxtMRP.ExitOnEscKey = True
        Me.TxtMRP.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtMRP.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtMRP.HelpText = Nothing
        Me.TxtMRP.LFocusBackColor = System.Drawing.Color.White
        Me.TxtMRP.Location = New System.Drawing.Point(44, 76)
        Me.TxtMRP.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtMRP.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtMRP.Max = CType(100000000000000, Long)
        Me.TxtMRP.Min = CType(0, Long)
        Me.TxtMRP.Name = "TxtMRP"
        Me.TxtMRP.NextOnEnter = True
        Me.TxtMRP.Size = New System.Drawing.Size(100, 20)
        Me.TxtMRP.TabIndex = 0
        Me.TxtMRP.ToolTip = Nothing
        Me.TxtMRP.UseFunctionKeys = False
        Me.TxtMRP.UseUpDownArrowKeys = False
        '
        'TxtRate
        '
        Me.TxtRate.AllHelpText = True
        Me.TxtRate.AllowDecimal = True
        Me.TxtRate.AllowFormulas = True
        Me.TxtRate.AllowForQty = True
        Me.TxtRate.AllowNegative = False
        Me.TxtRate.AllowPerSign = False
        Me.TxtRate.AllowPlusSign = False
        Me.TxtRate.AllowToolTip = True
        Me.TxtRate.DecimalPlaces = CType(2, Short)
        Me.TxtRate.ExitOnEscKey = True
        Me.TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRate.HelpText = Nothing
        Me.TxtRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRate.Location = New System.Drawing.Point(44, 127)
        Me.TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRate.Max = CType(100000000000000, Long)
        Me.TxtRate.Min = CType(0, Long)
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.NextOnEnter = True
        Me.TxtRate.Size = New System.Drawing.Size(100, 20)
        Me.TxtRate.TabIndex = 1
        Me.TxtRate.ToolTip = Nothing
        Me.TxtRate.UseFunctionKeys = False
        Me.TxtRate.UseUpDownArrowKeys = False
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(17, 215)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(88, 13)
        Me.UserLabel13.TabIndex = 0
        Me.UserLabel13.Text = "Enter Quantity"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(17, 59)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(68, 13)
        Me.UserLabel10.TabIndex = 0
        Me.UserLabel10.Text = "Enter MRP"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(17, 162)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(103, 13)
        Me.UserLabel12.TabIndex = 0
        Me.UserLabel12.Text = "Enter Sales Rate"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(17, 110)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(68, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Enter Rate"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel9.ForeColor = System.Drawing.Color.Maroon
        Me.UserLabel9.Location = New System.Drawing.Point(3, 13)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(150, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Alter/Change The Values"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'StockAdvance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 481)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "StockAdvance"
        Me.Text = "Show Stock"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtTax As UserComboBox.UserComboBox
    Friend WithEvents TxtColor As UserComboBox.UserComboBox
    Friend WithEvents TxtSize As UserComboBox.UserComboBox
    Friend WithEvents TxtCode As UserComboBox.UserComboBox
    Friend WithEvents TxtStockGroup As UserComboBox.UserComboBox
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtSearchBox As UserTextBox.UserTextBox
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents TxtQty As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtSalesRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtMRP As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
End Class
