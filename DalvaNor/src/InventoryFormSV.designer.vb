Partial Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        VhTitle2 = New System.Windows.Forms.Panel
        TxtPriceName = New UserComboBox.UserComboBox
        UserLabel29 = New UserLabel.UserLabel
        TxtPayMethod = New UserComboBox.UserComboBox
        TxtLedgerName = New UserComboBox.UserComboBox
        TxtDate = New System.Windows.Forms.DateTimePicker
        TxtRefID = New UserTextBox.UserTextBox
        TxtInvoiceNo = New UserTextBox.UserTextBox
        UserLabel3 = New UserLabel.UserLabel
        UserLabel6 = New UserLabel.UserLabel
        TxtCurrentBalance = New UserLabel.UserLabel
        UserLabel2 = New UserLabel.UserLabel
        UserLabel4 = New UserLabel.UserLabel
        UserLabel1 = New UserLabel.UserLabel
        VhTitle1 = New UserLabel.UserLabel
        StockList = New System.Windows.Forms.DataGridView
        tSno = New System.Windows.Forms.DataGridViewTextBoxColumn
        titemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        tmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        tQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        trate = New System.Windows.Forms.DataGridViewTextBoxColumn
        tdisc = New System.Windows.Forms.DataGridViewTextBoxColumn
        tTax = New System.Windows.Forms.DataGridViewTextBoxColumn
        tnetrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        ttaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        tamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        tID = New System.Windows.Forms.DataGridViewTextBoxColumn
        TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        MenuStrip1 = New System.Windows.Forms.MenuStrip
        ToolTripSavef2 = New System.Windows.Forms.ToolStripMenuItem
        ToolTripDeletef5 = New System.Windows.Forms.ToolStripMenuItem
        ToolTripNewF4 = New System.Windows.Forms.ToolStripMenuItem
        ToolTripOpenF3 = New System.Windows.Forms.ToolStripMenuItem
        ToolTripPrintF6 = New System.Windows.Forms.ToolStripMenuItem
        ToolStripClose = New System.Windows.Forms.ToolStripMenuItem
        BtnSave = New UserButton.UserButton
        BtnOpen = New UserButton.UserButton
        BtnNew = New UserButton.UserButton
        BtnDelete = New UserButton.UserButton
        BtnPrint = New UserButton.UserButton
        BtnClose = New UserButton.UserButton
        Panel2 = New System.Windows.Forms.Panel
        TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        BtnAdd = New UserButton.UserButton
        VhTittle3 = New System.Windows.Forms.TableLayoutPanel
        UserLabel7 = New UserLabel.UserLabel
        TxtStockCode = New UserComboBox.UserComboBox
        UserLabel12 = New UserLabel.UserLabel
        UserLabel11 = New UserLabel.UserLabel
        UserLabel10 = New UserLabel.UserLabel
        UserLabel9 = New UserLabel.UserLabel
        UserLabel8 = New UserLabel.UserLabel
        UserLabel13 = New UserLabel.UserLabel
        UserLabel14 = New UserLabel.UserLabel
        TxtMRP = New UserComboBox.UserComboBox
        TxtTax = New UserComboBox.UserComboBox
        TxtQty = New UserNumericTextBox.UserNumericTextBox
        TxtRate = New UserNumericTextBox.UserNumericTextBox
        TxtDisc = New UserNumericTextBox.UserNumericTextBox
        TxtNetRate = New UserNumericTextBox.UserNumericTextBox
        TxtAmount = New UserNumericTextBox.UserNumericTextBox
        Panel1 = New System.Windows.Forms.Panel
        TxtNarration = New System.Windows.Forms.TextBox
        TxtTotalQty = New System.Windows.Forms.TextBox
        GroupBox2 = New System.Windows.Forms.GroupBox
        TxtPaidAmount = New UserNumericTextBox.UserNumericTextBox
        UserLabel18 = New UserLabel.UserLabel
        UserLabel19 = New UserLabel.UserLabel
        TxtPaidBalance = New UserNumericTextBox.UserNumericTextBox
        GroupBox1 = New System.Windows.Forms.GroupBox
        TxtCashPer = New UserNumericTextBox.UserNumericTextBox
        TxtCashDiscount = New UserNumericTextBox.UserNumericTextBox
        UserLabel21 = New UserLabel.UserLabel
        UserLabel22 = New UserLabel.UserLabel
        UserLabel20 = New UserLabel.UserLabel
        txtCashDiscbalance = New UserNumericTextBox.UserNumericTextBox
        TxtNetTotal = New UserNumericTextBox.UserNumericTextBox
        TxtAvailableStock = New UserLabel.UserLabel
        UserLabel23 = New UserLabel.UserLabel
        UserLabel24 = New UserLabel.UserLabel
        label222 = New UserLabel.UserLabel
        TxtInwords = New UserLabel.UserLabel
        TxtRoundOff = New UserNumericTextBox.UserNumericTextBox
        TxtLessAdd = New UserNumericTextBox.UserNumericTextBox
        TxtTaxTotal = New UserNumericTextBox.UserNumericTextBox
        TxtSubtotal = New UserNumericTextBox.UserNumericTextBox
        label344 = New UserLabel.UserLabel
        UserLabel17 = New UserLabel.UserLabel
        UserLabel16 = New UserLabel.UserLabel
        UserLabel15 = New UserLabel.UserLabel
        UserLabel5 = New UserLabel.UserLabel
        PrtDoc = New System.Drawing.Printing.PrintDocument
        TableLayoutPanel1.SuspendLayout()
        TableLayoutPanel2.SuspendLayout()
        VhTitle2.SuspendLayout()
        CType(StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        TableLayoutPanel3.SuspendLayout()
        MenuStrip1.SuspendLayout()
        Panel2.SuspendLayout()
        TableLayoutPanel4.SuspendLayout()
        VhTittle3.SuspendLayout()
        Panel1.SuspendLayout()
        GroupBox2.SuspendLayout()
        GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel1.Controls.Add(TableLayoutPanel2, 0, 0)
        TableLayoutPanel1.Controls.Add(StockList, 0, 2)
        TableLayoutPanel1.Controls.Add(TableLayoutPanel3, 0, 4)
        TableLayoutPanel1.Controls.Add(Panel2, 0, 1)
        TableLayoutPanel1.Controls.Add(Panel1, 0, 3)
        TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 5
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(1031, 509)
        TableLayoutPanel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        TableLayoutPanel2.ColumnCount = 2
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 362.0!))
        TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel2.Controls.Add(VhTitle2, 1, 0)
        TableLayoutPanel2.Controls.Add(VhTitle1, 0, 0)
        TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        TableLayoutPanel2.Name = "TableLayoutPanel2"
        TableLayoutPanel2.RowCount = 1
        TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel2.Size = New System.Drawing.Size(1025, 79)
        TableLayoutPanel2.TabIndex = 2
        '
        'VhTitle2
        '
        VhTitle2.Controls.Add(TxtPriceName)
        VhTitle2.Controls.Add(UserLabel29)
        VhTitle2.Controls.Add(TxtPayMethod)
        VhTitle2.Controls.Add(TxtLedgerName)
        VhTitle2.Controls.Add(TxtDate)
        VhTitle2.Controls.Add(TxtRefID)
        VhTitle2.Controls.Add(TxtInvoiceNo)
        VhTitle2.Controls.Add(UserLabel3)
        VhTitle2.Controls.Add(UserLabel6)
        VhTitle2.Controls.Add(TxtCurrentBalance)
        VhTitle2.Controls.Add(UserLabel2)
        VhTitle2.Controls.Add(UserLabel4)
        VhTitle2.Controls.Add(UserLabel1)
        VhTitle2.Dock = System.Windows.Forms.DockStyle.Fill
        VhTitle2.Location = New System.Drawing.Point(362, 0)
        VhTitle2.Margin = New System.Windows.Forms.Padding(0)
        VhTitle2.Name = "VhTitle2"
        VhTitle2.Size = New System.Drawing.Size(663, 79)
        VhTitle2.TabIndex = 0
        '
        'TxtPriceName
        '
        TxtPriceName.AllowEmpty = False
        TxtPriceName.AllowOnlyListValues = True
        TxtPriceName.AutoCompleteCustomSource.AddRange(New String() {"Cash", "Credit"})
        TxtPriceName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        TxtPriceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        TxtPriceName.FormattingEnabled = True
        TxtPriceName.GFocusBackColor = System.Drawing.Color.LightYellow
        TxtPriceName.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtPriceName.IsAllowDigits = True
        TxtPriceName.IsAllowSpace = True
        TxtPriceName.IsAllowSplChars = True
        TxtPriceName.Items.AddRange(New Object() {"Custom", "DRP", "WRP"})
        TxtPriceName.LFocusBackColor = System.Drawing.Color.White
        TxtPriceName.Location = New System.Drawing.Point(405, 51)
        TxtPriceName.LostFocusFontColor = System.Drawing.Color.Blue
        TxtPriceName.Name = "TxtPriceName"
        TxtPriceName.Size = New System.Drawing.Size(139, 21)
        TxtPriceName.Sorted = True
        TxtPriceName.SpecialCharList = "&-/@"
        TxtPriceName.TabIndex = 6
        TxtPriceName.UseFunctionKeys = False
        '
        'UserLabel29
        '
        UserLabel29.AutoSize = True
        UserLabel29.Location = New System.Drawing.Point(402, 38)
        UserLabel29.Name = "UserLabel29"
        UserLabel29.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel29.Size = New System.Drawing.Size(60, 13)
        UserLabel29.TabIndex = 5
        UserLabel29.Text = "Price List"
        UserLabel29.TextEnglishCode = Nothing
        '
        'TxtPayMethod
        '
        TxtPayMethod.AllowEmpty = False
        TxtPayMethod.AllowOnlyListValues = True
        TxtPayMethod.AutoCompleteCustomSource.AddRange(New String() {"Cash", "Credit"})
        TxtPayMethod.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        TxtPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        TxtPayMethod.FormattingEnabled = True
        TxtPayMethod.GFocusBackColor = System.Drawing.Color.LightYellow
        TxtPayMethod.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtPayMethod.IsAllowDigits = True
        TxtPayMethod.IsAllowSpace = True
        TxtPayMethod.IsAllowSplChars = True
        TxtPayMethod.Items.AddRange(New Object() {"Cash", "Credit"})
        TxtPayMethod.LFocusBackColor = System.Drawing.Color.White
        TxtPayMethod.Location = New System.Drawing.Point(241, 51)
        TxtPayMethod.LostFocusFontColor = System.Drawing.Color.Blue
        TxtPayMethod.Name = "TxtPayMethod"
        TxtPayMethod.Size = New System.Drawing.Size(137, 21)
        TxtPayMethod.Sorted = True
        TxtPayMethod.SpecialCharList = "&-/@"
        TxtPayMethod.TabIndex = 4
        TxtPayMethod.UseFunctionKeys = False
        '
        'TxtLedgerName
        '
        TxtLedgerName.AllowEmpty = True
        TxtLedgerName.AllowOnlyListValues = True
        TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        TxtLedgerName.FormattingEnabled = True
        TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtLedgerName.IsAllowDigits = True
        TxtLedgerName.IsAllowSpace = True
        TxtLedgerName.IsAllowSplChars = True
        TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        TxtLedgerName.Location = New System.Drawing.Point(363, 4)
        TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        TxtLedgerName.Name = "TxtLedgerName"
        TxtLedgerName.Size = New System.Drawing.Size(294, 21)
        TxtLedgerName.Sorted = True
        TxtLedgerName.SpecialCharList = "&-/@"
        TxtLedgerName.TabIndex = 3
        TxtLedgerName.UseFunctionKeys = False
        '
        'TxtDate
        '
        TxtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        TxtDate.Location = New System.Drawing.Point(98, 28)
        TxtDate.Name = "TxtDate"
        TxtDate.Size = New System.Drawing.Size(126, 20)
        TxtDate.TabIndex = 1
        '
        'TxtRefID
        '
        TxtRefID.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        TxtRefID.GFocusBackColor = System.Drawing.Color.Yellow
        TxtRefID.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtRefID.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        TxtRefID.IsAllowDigits = True
        TxtRefID.IsAllowSpace = True
        TxtRefID.IsAllowSplChars = True
        TxtRefID.LFocusBackColor = System.Drawing.Color.White
        TxtRefID.Location = New System.Drawing.Point(98, 52)
        TxtRefID.LostFocusFontColor = System.Drawing.Color.Blue
        TxtRefID.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtRefID.MaxLength = 20
        TxtRefID.Name = "TxtRefID"
        TxtRefID.Size = New System.Drawing.Size(126, 20)
        TxtRefID.SpecialCharList = "&-/@"
        TxtRefID.TabIndex = 2
        TxtRefID.UseFunctionKeys = False
        '
        'TxtInvoiceNo
        '
        TxtInvoiceNo.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        TxtInvoiceNo.GFocusBackColor = System.Drawing.Color.Yellow
        TxtInvoiceNo.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtInvoiceNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        TxtInvoiceNo.IsAllowDigits = True
        TxtInvoiceNo.IsAllowSpace = True
        TxtInvoiceNo.IsAllowSplChars = True
        TxtInvoiceNo.LFocusBackColor = System.Drawing.Color.White
        TxtInvoiceNo.Location = New System.Drawing.Point(98, 4)
        TxtInvoiceNo.LostFocusFontColor = System.Drawing.Color.Blue
        TxtInvoiceNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtInvoiceNo.MaxLength = 15
        TxtInvoiceNo.Name = "TxtInvoiceNo"
        TxtInvoiceNo.Size = New System.Drawing.Size(126, 20)
        TxtInvoiceNo.SpecialCharList = "&-/@"
        TxtInvoiceNo.TabIndex = 0
        TxtInvoiceNo.UseFunctionKeys = False
        '
        'UserLabel3
        '
        UserLabel3.AutoSize = True
        UserLabel3.Location = New System.Drawing.Point(3, 55)
        UserLabel3.Name = "UserLabel3"
        UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel3.Size = New System.Drawing.Size(87, 13)
        UserLabel3.TabIndex = 0
        UserLabel3.Text = "Refference ID"
        UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        UserLabel6.AutoSize = True
        UserLabel6.Location = New System.Drawing.Point(239, 39)
        UserLabel6.Name = "UserLabel6"
        UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel6.Size = New System.Drawing.Size(105, 13)
        UserLabel6.TabIndex = 0
        UserLabel6.Text = "Payment Method:"
        UserLabel6.TextEnglishCode = Nothing
        '
        'TxtCurrentBalance
        '
        TxtCurrentBalance.AutoSize = True
        TxtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtCurrentBalance.ForeColor = System.Drawing.Color.Black
        TxtCurrentBalance.Location = New System.Drawing.Point(360, 23)
        TxtCurrentBalance.Name = "TxtCurrentBalance"
        TxtCurrentBalance.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        TxtCurrentBalance.Size = New System.Drawing.Size(119, 16)
        TxtCurrentBalance.TabIndex = 0
        TxtCurrentBalance.Text = "Curr Bal: 0.00 Dr"
        TxtCurrentBalance.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        UserLabel2.AutoSize = True
        UserLabel2.Location = New System.Drawing.Point(3, 29)
        UserLabel2.Name = "UserLabel2"
        UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel2.Size = New System.Drawing.Size(84, 13)
        UserLabel2.TabIndex = 0
        UserLabel2.Text = "Invoice Date:"
        UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        UserLabel4.AutoSize = True
        UserLabel4.Location = New System.Drawing.Point(239, 4)
        UserLabel4.Name = "UserLabel4"
        UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel4.Size = New System.Drawing.Size(121, 13)
        UserLabel4.TabIndex = 0
        UserLabel4.Text = "Party/Ledger Name:"
        UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel1
        '
        UserLabel1.AutoSize = True
        UserLabel1.Location = New System.Drawing.Point(3, 4)
        UserLabel1.Name = "UserLabel1"
        UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel1.Size = New System.Drawing.Size(69, 13)
        UserLabel1.TabIndex = 0
        UserLabel1.Text = "Invoice No"
        UserLabel1.TextEnglishCode = Nothing
        '
        'VhTitle1
        '
        VhTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        VhTitle1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        VhTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        VhTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        VhTitle1.ForeColor = System.Drawing.Color.White
        VhTitle1.Location = New System.Drawing.Point(3, 0)
        VhTitle1.Name = "VhTitle1"
        VhTitle1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        VhTitle1.Size = New System.Drawing.Size(356, 79)
        VhTitle1.TabIndex = 0
        VhTitle1.Text = "SALES RETURNS CREDIT NOTE"
        VhTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        VhTitle1.TextEnglishCode = Nothing
        '
        'StockList
        '
        StockList.AllowUserToAddRows = False
        StockList.AllowUserToDeleteRows = False
        StockList.AllowUserToOrderColumns = True
        StockList.AllowUserToResizeRows = False
        StockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        StockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {tSno, titemcode, tmrp, tQty, trate, tdisc, tTax, tnetrate, ttaxamt, tamount, tID})
        StockList.Dock = System.Windows.Forms.DockStyle.Fill
        StockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        StockList.Location = New System.Drawing.Point(3, 149)
        StockList.MultiSelect = False
        StockList.Name = "StockList"
        StockList.RowHeadersWidth = 30
        StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        StockList.Size = New System.Drawing.Size(1025, 179)
        StockList.TabIndex = 2
        '
        'tSno
        '
        tSno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        tSno.FillWeight = 54.70953!
        tSno.HeaderText = "SNo"
        tSno.Name = "tsno"
        tSno.Width = 50
        '
        'titemcode
        '
        titemcode.FillWeight = 54.70953!
        titemcode.HeaderText = "Item Name or Code"
        titemcode.Name = "titemcode"
        '
        'tmrp
        '
        tmrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle41.Format = "N2"
        DataGridViewCellStyle41.NullValue = Nothing
        tmrp.DefaultCellStyle = DataGridViewCellStyle41
        tmrp.FillWeight = 54.70953!
        tmrp.HeaderText = "MRP"
        tmrp.Name = "tmrp"
        tmrp.Width = 80
        '
        'tQty
        '
        tQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        tQty.DefaultCellStyle = DataGridViewCellStyle42
        tQty.FillWeight = 54.70953!
        tQty.HeaderText = "Qty"
        tQty.Name = "tqty"
        tQty.Width = 80
        '
        'trate
        '
        trate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle43.Format = "N2"
        DataGridViewCellStyle43.NullValue = Nothing
        trate.DefaultCellStyle = DataGridViewCellStyle43
        trate.FillWeight = 54.70953!
        trate.HeaderText = "Rate"
        trate.Name = "trate"
        '
        'tdisc
        '
        tdisc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle44.Format = "N2"
        DataGridViewCellStyle44.NullValue = Nothing
        tdisc.DefaultCellStyle = DataGridViewCellStyle44
        tdisc.FillWeight = 54.70953!
        tdisc.HeaderText = "Discount"
        tdisc.Name = "tdisc"
        tdisc.Width = 80
        '
        'tTax
        '
        tTax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle45.Format = "N2"
        DataGridViewCellStyle45.NullValue = Nothing
        tTax.DefaultCellStyle = DataGridViewCellStyle45
        tTax.FillWeight = 54.70953!
        tTax.HeaderText = "TAX"
        tTax.Name = "ttax"
        tTax.Width = 80
        '
        'tnetrate
        '
        tnetrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle46.Format = "N2"
        DataGridViewCellStyle46.NullValue = Nothing
        tnetrate.DefaultCellStyle = DataGridViewCellStyle46
        tnetrate.FillWeight = 54.70953!
        tnetrate.HeaderText = "Net Rate"
        tnetrate.Name = "tnetrate"
        tnetrate.Width = 95
        '
        'ttaxamt
        '
        ttaxamt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle47.Format = "N2"
        DataGridViewCellStyle47.NullValue = Nothing
        ttaxamt.DefaultCellStyle = DataGridViewCellStyle47
        ttaxamt.FillWeight = 54.70953!
        ttaxamt.HeaderText = "Tax Amount"
        ttaxamt.Name = "ttaxamt"
        '
        'tamount
        '
        tamount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle48.Format = "N2"
        DataGridViewCellStyle48.NullValue = Nothing
        tamount.DefaultCellStyle = DataGridViewCellStyle48
        tamount.FillWeight = 507.6142!
        tamount.HeaderText = "Amount"
        tamount.Name = "tamount"
        tamount.Width = 150
        '
        'tID
        '
        tID.HeaderText = "ID"
        tID.Name = "tid"
        tID.Visible = False
        '
        'TableLayoutPanel3
        '
        TableLayoutPanel3.ColumnCount = 8
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        TableLayoutPanel3.Controls.Add(MenuStrip1, 0, 0)
        TableLayoutPanel3.Controls.Add(BtnSave, 6, 0)
        TableLayoutPanel3.Controls.Add(BtnOpen, 5, 0)
        TableLayoutPanel3.Controls.Add(BtnNew, 4, 0)
        TableLayoutPanel3.Controls.Add(BtnDelete, 3, 0)
        TableLayoutPanel3.Controls.Add(BtnPrint, 2, 0)
        TableLayoutPanel3.Controls.Add(BtnClose, 1, 0)
        TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel3.Location = New System.Drawing.Point(3, 455)
        TableLayoutPanel3.Name = "TableLayoutPanel3"
        TableLayoutPanel3.RowCount = 1
        TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel3.Size = New System.Drawing.Size(1025, 51)
        TableLayoutPanel3.TabIndex = 0
        '
        'MenuStrip1
        '
        MenuStrip1.Dock = System.Windows.Forms.DockStyle.Left
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ToolTripSavef2, ToolTripDeletef5, ToolTripNewF4, ToolTripOpenF3, ToolTripPrintF6, ToolStripClose})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        MenuStrip1.Size = New System.Drawing.Size(20, 51)
        MenuStrip1.TabIndex = 7
        MenuStrip1.Text = "MenuStrip1"
        MenuStrip1.Visible = False
        '
        'ToolTripSavef2
        '
        ToolTripSavef2.Name = "ToolTripSavef2"
        ToolTripSavef2.ShortcutKeys = System.Windows.Forms.Keys.F2
        ToolTripSavef2.Size = New System.Drawing.Size(119, 19)
        ToolTripSavef2.Text = "ToolStripMenuItem1"
        ToolTripSavef2.Visible = False
        '
        'ToolTripDeletef5
        '
        ToolTripDeletef5.Name = "ToolTripDeletef5"
        ToolTripDeletef5.ShortcutKeys = System.Windows.Forms.Keys.F5
        ToolTripDeletef5.Size = New System.Drawing.Size(119, 19)
        ToolTripDeletef5.Text = "ToolStripMenuItem2"
        ToolTripDeletef5.Visible = False
        '
        'ToolTripNewF4
        '
        ToolTripNewF4.Name = "ToolTripNewF4"
        ToolTripNewF4.ShortcutKeys = System.Windows.Forms.Keys.F4
        ToolTripNewF4.Size = New System.Drawing.Size(119, 19)
        ToolTripNewF4.Text = "ToolStripMenuItem1"
        ToolTripNewF4.Visible = False
        '
        'ToolTripOpenF3
        '
        ToolTripOpenF3.Name = "ToolTripOpenF3"
        ToolTripOpenF3.ShortcutKeys = System.Windows.Forms.Keys.F3
        ToolTripOpenF3.Size = New System.Drawing.Size(119, 19)
        ToolTripOpenF3.Text = "ToolStripMenuItem1"
        ToolTripOpenF3.Visible = False
        '
        'ToolTripPrintF6
        '
        ToolTripPrintF6.Name = "ToolTripPrintF6"
        ToolTripPrintF6.ShortcutKeys = System.Windows.Forms.Keys.F6
        ToolTripPrintF6.Size = New System.Drawing.Size(119, 19)
        ToolTripPrintF6.Text = "ToolStripMenuItem1"
        ToolTripPrintF6.Visible = False
        '
        'ToolStripClose
        '
        ToolStripClose.Name = "ToolStripClose"
        ToolStripClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        ToolStripClose.Size = New System.Drawing.Size(119, 19)
        ToolStripClose.Text = "ToolStripMenuItem1"
        ToolStripClose.Visible = False
        '
        'BtnSave
        '
        BtnSave.Dock = System.Windows.Forms.DockStyle.Fill
        BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnSave.Image = My.Resources.Resources.save1
        BtnSave.Location = New System.Drawing.Point(833, 3)
        BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        BtnSave.Name = "BtnSave"
        BtnSave.Size = New System.Drawing.Size(156, 45)
        BtnSave.TabIndex = 0
        BtnSave.Text = "Save-F2"
        BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnSave.UseFunctionKeys = False
        BtnSave.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        BtnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        BtnOpen.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnOpen.Image = My.Resources.Resources.fileexplorer32
        BtnOpen.Location = New System.Drawing.Point(671, 3)
        BtnOpen.LostFocusFontColor = System.Drawing.Color.Blue
        BtnOpen.Name = "BtnOpen"
        BtnOpen.Size = New System.Drawing.Size(156, 45)
        BtnOpen.TabIndex = 1
        BtnOpen.Text = "Open-F3"
        BtnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnOpen.UseFunctionKeys = False
        BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        BtnNew.Dock = System.Windows.Forms.DockStyle.Fill
        BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnNew.Image = My.Resources.Resources.document
        BtnNew.Location = New System.Drawing.Point(509, 3)
        BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        BtnNew.Name = "BtnNew"
        BtnNew.Size = New System.Drawing.Size(156, 45)
        BtnNew.TabIndex = 2
        BtnNew.Text = "New-F4"
        BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnNew.UseFunctionKeys = False
        BtnNew.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        BtnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        BtnDelete.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnDelete.Image = My.Resources.Resources.delete32
        BtnDelete.Location = New System.Drawing.Point(347, 3)
        BtnDelete.LostFocusFontColor = System.Drawing.Color.Blue
        BtnDelete.Name = "BtnDelete"
        BtnDelete.Size = New System.Drawing.Size(156, 45)
        BtnDelete.TabIndex = 3
        BtnDelete.Text = "Delete-F5"
        BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnDelete.UseFunctionKeys = False
        BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        BtnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        BtnPrint.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnPrint.Image = My.Resources.Resources.print
        BtnPrint.Location = New System.Drawing.Point(185, 3)
        BtnPrint.LostFocusFontColor = System.Drawing.Color.Blue
        BtnPrint.Name = "BtnPrint"
        BtnPrint.Size = New System.Drawing.Size(156, 45)
        BtnPrint.TabIndex = 4
        BtnPrint.Text = "Print-F6"
        BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnPrint.UseFunctionKeys = False
        BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnClose.Image = My.Resources.Resources.close32
        BtnClose.Location = New System.Drawing.Point(23, 3)
        BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        BtnClose.Name = "BtnClose"
        BtnClose.Size = New System.Drawing.Size(156, 45)
        BtnClose.TabIndex = 5
        BtnClose.Text = "Close-Esc"
        BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnClose.UseFunctionKeys = False
        BtnClose.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Panel2.Controls.Add(TableLayoutPanel4)
        Panel2.Controls.Add(VhTittle3)
        Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Panel2.Location = New System.Drawing.Point(0, 85)
        Panel2.Margin = New System.Windows.Forms.Padding(0)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(1031, 61)
        Panel2.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        TableLayoutPanel4.ColumnCount = 1
        TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel4.Controls.Add(BtnAdd, 0, 0)
        TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Right
        TableLayoutPanel4.Location = New System.Drawing.Point(900, 0)
        TableLayoutPanel4.Name = "TableLayoutPanel4"
        TableLayoutPanel4.RowCount = 2
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 73.77049!))
        TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.22951!))
        TableLayoutPanel4.Size = New System.Drawing.Size(131, 61)
        TableLayoutPanel4.TabIndex = 1
        '
        'BtnAdd
        '
        BtnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        BtnAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        BtnAdd.Image = My.Resources.Resources.add124
        BtnAdd.Location = New System.Drawing.Point(0, 0)
        BtnAdd.LostFocusFontColor = System.Drawing.Color.Blue
        BtnAdd.Margin = New System.Windows.Forms.Padding(0)
        BtnAdd.Name = "BtnAdd"
        BtnAdd.Size = New System.Drawing.Size(131, 45)
        BtnAdd.TabIndex = 13
        BtnAdd.Text = "Add"
        BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        BtnAdd.UseFunctionKeys = False
        BtnAdd.UseVisualStyleBackColor = True
        '
        'VhTittle3
        '
        VhTittle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        VhTittle3.ColumnCount = 9
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.42328!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.523809!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.857613!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.324206!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.200438!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.324206!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.95767!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.21693!))
        VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.00529!))
        VhTittle3.Controls.Add(UserLabel7, 0, 0)
        VhTittle3.Controls.Add(TxtStockCode, 0, 1)
        VhTittle3.Controls.Add(UserLabel12, 6, 0)
        VhTittle3.Controls.Add(UserLabel11, 5, 0)
        VhTittle3.Controls.Add(UserLabel10, 4, 0)
        VhTittle3.Controls.Add(UserLabel9, 3, 0)
        VhTittle3.Controls.Add(UserLabel8, 2, 0)
        VhTittle3.Controls.Add(UserLabel13, 1, 0)
        VhTittle3.Controls.Add(UserLabel14, 7, 0)
        VhTittle3.Controls.Add(TxtMRP, 1, 1)
        VhTittle3.Controls.Add(TxtTax, 5, 1)
        VhTittle3.Controls.Add(TxtQty, 2, 1)
        VhTittle3.Controls.Add(TxtRate, 3, 1)
        VhTittle3.Controls.Add(TxtDisc, 4, 1)
        VhTittle3.Controls.Add(TxtNetRate, 6, 1)
        VhTittle3.Controls.Add(TxtAmount, 7, 1)
        VhTittle3.Dock = System.Windows.Forms.DockStyle.Fill
        VhTittle3.Location = New System.Drawing.Point(0, 0)
        VhTittle3.Margin = New System.Windows.Forms.Padding(0)
        VhTittle3.Name = "VhTittle3"
        VhTittle3.RowCount = 2
        VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 32.09877!))
        VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 67.90124!))
        VhTittle3.Size = New System.Drawing.Size(1031, 61)
        VhTittle3.TabIndex = 0
        '
        'UserLabel7
        '
        UserLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel7.AutoSize = True
        UserLabel7.Location = New System.Drawing.Point(3, 6)
        UserLabel7.Name = "UserLabel7"
        UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel7.Size = New System.Drawing.Size(64, 13)
        UserLabel7.TabIndex = 0
        UserLabel7.Text = "Item Code"
        UserLabel7.TextEnglishCode = Nothing
        '
        'TxtStockCode
        '
        TxtStockCode.AllowEmpty = False
        TxtStockCode.AllowOnlyListValues = True
        TxtStockCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        TxtStockCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        TxtStockCode.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.SentenceCase
        TxtStockCode.Dock = System.Windows.Forms.DockStyle.Fill
        TxtStockCode.ForeColor = System.Drawing.Color.Navy
        TxtStockCode.FormattingEnabled = True
        TxtStockCode.GFocusBackColor = System.Drawing.Color.Yellow
        TxtStockCode.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtStockCode.IsAllowDigits = True
        TxtStockCode.IsAllowSpace = True
        TxtStockCode.IsAllowSplChars = True
        TxtStockCode.LFocusBackColor = System.Drawing.Color.White
        TxtStockCode.Location = New System.Drawing.Point(3, 22)
        TxtStockCode.LostFocusFontColor = System.Drawing.Color.Blue
        TxtStockCode.MaxLength = 50
        TxtStockCode.Name = "TxtStockCode"
        TxtStockCode.Size = New System.Drawing.Size(204, 21)
        TxtStockCode.Sorted = True
        TxtStockCode.SpecialCharList = "&-/@"
        TxtStockCode.TabIndex = 5
        TxtStockCode.UseFunctionKeys = False
        '
        'UserLabel12
        '
        UserLabel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel12.AutoSize = True
        UserLabel12.Location = New System.Drawing.Point(677, 6)
        UserLabel12.Name = "UserLabel12"
        UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel12.Size = New System.Drawing.Size(58, 13)
        UserLabel12.TabIndex = 0
        UserLabel12.Text = "Net Rate"
        UserLabel12.TextEnglishCode = Nothing
        '
        'UserLabel11
        '
        UserLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel11.AutoSize = True
        UserLabel11.Location = New System.Drawing.Point(592, 6)
        UserLabel11.Name = "UserLabel11"
        UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel11.Size = New System.Drawing.Size(28, 13)
        UserLabel11.TabIndex = 0
        UserLabel11.Text = "Tax"
        UserLabel11.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        UserLabel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel10.AutoSize = True
        UserLabel10.Location = New System.Drawing.Point(497, 6)
        UserLabel10.Name = "UserLabel10"
        UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel10.Size = New System.Drawing.Size(66, 13)
        UserLabel10.TabIndex = 0
        UserLabel10.Text = "Discount%"
        UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        UserLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel9.AutoSize = True
        UserLabel9.Location = New System.Drawing.Point(412, 6)
        UserLabel9.Name = "UserLabel9"
        UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel9.Size = New System.Drawing.Size(34, 13)
        UserLabel9.TabIndex = 0
        UserLabel9.Text = "Rate"
        UserLabel9.TextEnglishCode = Nothing
        '
        'UserLabel8
        '
        UserLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel8.AutoSize = True
        UserLabel8.Location = New System.Drawing.Point(311, 6)
        UserLabel8.Name = "UserLabel8"
        UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel8.Size = New System.Drawing.Size(74, 13)
        UserLabel8.TabIndex = 0
        UserLabel8.Text = "No.Of Items"
        UserLabel8.TextEnglishCode = Nothing
        '
        'UserLabel13
        '
        UserLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel13.AutoSize = True
        UserLabel13.Location = New System.Drawing.Point(213, 6)
        UserLabel13.Name = "UserLabel13"
        UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel13.Size = New System.Drawing.Size(34, 13)
        UserLabel13.TabIndex = 0
        UserLabel13.Text = "MRP"
        UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel14
        '
        UserLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        UserLabel14.AutoSize = True
        UserLabel14.Location = New System.Drawing.Point(800, 6)
        UserLabel14.Name = "UserLabel14"
        UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel14.Size = New System.Drawing.Size(49, 13)
        UserLabel14.TabIndex = 0
        UserLabel14.Text = "Amount"
        UserLabel14.TextEnglishCode = Nothing
        '
        'TxtMRP
        '
        TxtMRP.AllowEmpty = False
        TxtMRP.AllowOnlyListValues = True
        TxtMRP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        TxtMRP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        TxtMRP.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.SentenceCase
        TxtMRP.Dock = System.Windows.Forms.DockStyle.Fill
        TxtMRP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        TxtMRP.ForeColor = System.Drawing.Color.Navy
        TxtMRP.FormattingEnabled = True
        TxtMRP.GFocusBackColor = System.Drawing.Color.LightYellow
        TxtMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtMRP.IsAllowDigits = True
        TxtMRP.IsAllowSpace = True
        TxtMRP.IsAllowSplChars = True
        TxtMRP.Items.AddRange(New Object() {"0"})
        TxtMRP.LFocusBackColor = System.Drawing.Color.White
        TxtMRP.Location = New System.Drawing.Point(213, 22)
        TxtMRP.LostFocusFontColor = System.Drawing.Color.Blue
        TxtMRP.MaxLength = 15
        TxtMRP.Name = "TxtMRP"
        TxtMRP.Size = New System.Drawing.Size(92, 21)
        TxtMRP.Sorted = True
        TxtMRP.SpecialCharList = "&-/@"
        TxtMRP.TabIndex = 6
        TxtMRP.UseFunctionKeys = False
        '
        'TxtTax
        '
        TxtTax.AllowEmpty = False
        TxtTax.AllowOnlyListValues = False
        TxtTax.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.SentenceCase
        TxtTax.Dock = System.Windows.Forms.DockStyle.Fill
        TxtTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        TxtTax.ForeColor = System.Drawing.Color.Navy
        TxtTax.FormattingEnabled = True
        TxtTax.GFocusBackColor = System.Drawing.Color.LightYellow
        TxtTax.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtTax.IsAllowDigits = True
        TxtTax.IsAllowSpace = True
        TxtTax.IsAllowSplChars = True
        TxtTax.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        TxtTax.LFocusBackColor = System.Drawing.Color.White
        TxtTax.Location = New System.Drawing.Point(592, 22)
        TxtTax.LostFocusFontColor = System.Drawing.Color.Blue
        TxtTax.Name = "TxtTax"
        TxtTax.Size = New System.Drawing.Size(79, 21)
        TxtTax.Sorted = True
        TxtTax.SpecialCharList = "&-/@"
        TxtTax.TabIndex = 10
        TxtTax.UseFunctionKeys = False
        '
        'TxtQty
        '
        TxtQty.AllHelpText = True
        TxtQty.AllowDecimal = True
        TxtQty.AllowFormulas = True
        TxtQty.AllowForQty = True
        TxtQty.AllowNegative = False
        TxtQty.AllowPerSign = False
        TxtQty.AllowPlusSign = False
        TxtQty.AllowToolTip = True
        TxtQty.DecimalPlaces = CType(2, Short)
        TxtQty.Dock = System.Windows.Forms.DockStyle.Fill
        TxtQty.ExitOnEscKey = True
        TxtQty.ForeColor = System.Drawing.Color.Navy
        TxtQty.GFocusBackColor = System.Drawing.Color.Yellow
        TxtQty.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtQty.HelpText = Nothing
        TxtQty.LFocusBackColor = System.Drawing.Color.White
        TxtQty.Location = New System.Drawing.Point(311, 22)
        TxtQty.LostFocusFontColor = System.Drawing.Color.Blue
        TxtQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtQty.Max = 100000000000000
        TxtQty.MaxLength = 12
        TxtQty.Min = 0
        TxtQty.Name = "TxtQty"
        TxtQty.NextOnEnter = True
        TxtQty.Size = New System.Drawing.Size(95, 20)
        TxtQty.TabIndex = 7
        TxtQty.Text = "7"
        TxtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtQty.ToolTip = Nothing
        TxtQty.UseFunctionKeys = False
        TxtQty.UseUpDownArrowKeys = False
        '
        'TxtRate
        '
        TxtRate.AllHelpText = True
        TxtRate.AllowDecimal = True
        TxtRate.AllowFormulas = True
        TxtRate.AllowForQty = True
        TxtRate.AllowNegative = False
        TxtRate.AllowPerSign = False
        TxtRate.AllowPlusSign = False
        TxtRate.AllowToolTip = True
        TxtRate.DecimalPlaces = CType(2, Short)
        TxtRate.Dock = System.Windows.Forms.DockStyle.Fill
        TxtRate.ExitOnEscKey = True
        TxtRate.ForeColor = System.Drawing.Color.Navy
        TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtRate.HelpText = Nothing
        TxtRate.LFocusBackColor = System.Drawing.Color.White
        TxtRate.Location = New System.Drawing.Point(412, 22)
        TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtRate.Max = 100000000000000
        TxtRate.MaxLength = 12
        TxtRate.Min = 0
        TxtRate.Name = "TxtRate"
        TxtRate.NextOnEnter = True
        TxtRate.Size = New System.Drawing.Size(79, 20)
        TxtRate.TabIndex = 8
        TxtRate.Text = "0"
        TxtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtRate.ToolTip = Nothing
        TxtRate.UseFunctionKeys = False
        TxtRate.UseUpDownArrowKeys = False
        '
        'TxtDisc
        '
        TxtDisc.AllHelpText = True
        TxtDisc.AllowDecimal = True
        TxtDisc.AllowFormulas = True
        TxtDisc.AllowForQty = True
        TxtDisc.AllowNegative = False
        TxtDisc.AllowPerSign = False
        TxtDisc.AllowPlusSign = False
        TxtDisc.AllowToolTip = True
        TxtDisc.DecimalPlaces = CType(2, Short)
        TxtDisc.Dock = System.Windows.Forms.DockStyle.Fill
        TxtDisc.ExitOnEscKey = True
        TxtDisc.ForeColor = System.Drawing.Color.Navy
        TxtDisc.GFocusBackColor = System.Drawing.Color.Yellow
        TxtDisc.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtDisc.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtDisc.HelpText = Nothing
        TxtDisc.LFocusBackColor = System.Drawing.Color.White
        TxtDisc.Location = New System.Drawing.Point(497, 22)
        TxtDisc.LostFocusFontColor = System.Drawing.Color.Blue
        TxtDisc.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtDisc.Max = 99
        TxtDisc.MaxLength = 6
        TxtDisc.Min = 0
        TxtDisc.Name = "TxtDisc"
        TxtDisc.NextOnEnter = True
        TxtDisc.Size = New System.Drawing.Size(89, 20)
        TxtDisc.TabIndex = 9
        TxtDisc.Text = "0"
        TxtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtDisc.ToolTip = Nothing
        TxtDisc.UseFunctionKeys = False
        TxtDisc.UseUpDownArrowKeys = False
        '
        'TxtNetRate
        '
        TxtNetRate.AllHelpText = True
        TxtNetRate.AllowDecimal = True
        TxtNetRate.AllowFormulas = True
        TxtNetRate.AllowForQty = True
        TxtNetRate.AllowNegative = False
        TxtNetRate.AllowPerSign = False
        TxtNetRate.AllowPlusSign = False
        TxtNetRate.AllowToolTip = True
        TxtNetRate.DecimalPlaces = CType(2, Short)
        TxtNetRate.Dock = System.Windows.Forms.DockStyle.Fill
        TxtNetRate.ExitOnEscKey = True
        TxtNetRate.ForeColor = System.Drawing.Color.Navy
        TxtNetRate.GFocusBackColor = System.Drawing.Color.Yellow
        TxtNetRate.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtNetRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtNetRate.HelpText = Nothing
        TxtNetRate.LFocusBackColor = System.Drawing.Color.White
        TxtNetRate.Location = New System.Drawing.Point(677, 22)
        TxtNetRate.LostFocusFontColor = System.Drawing.Color.Blue
        TxtNetRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtNetRate.Max = 100000000000000
        TxtNetRate.MaxLength = 16
        TxtNetRate.Min = 0
        TxtNetRate.Name = "TxtNetRate"
        TxtNetRate.NextOnEnter = True
        TxtNetRate.Size = New System.Drawing.Size(117, 20)
        TxtNetRate.TabIndex = 11
        TxtNetRate.Text = "0"
        TxtNetRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtNetRate.ToolTip = Nothing
        TxtNetRate.UseFunctionKeys = False
        TxtNetRate.UseUpDownArrowKeys = False
        '
        'TxtAmount
        '
        TxtAmount.AllHelpText = True
        TxtAmount.AllowDecimal = True
        TxtAmount.AllowFormulas = True
        TxtAmount.AllowForQty = True
        TxtAmount.AllowNegative = False
        TxtAmount.AllowPerSign = False
        TxtAmount.AllowPlusSign = False
        TxtAmount.AllowToolTip = True
        TxtAmount.DecimalPlaces = CType(2, Short)
        TxtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        TxtAmount.ExitOnEscKey = True
        TxtAmount.ForeColor = System.Drawing.Color.Navy
        TxtAmount.GFocusBackColor = System.Drawing.Color.Yellow
        TxtAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtAmount.HelpText = Nothing
        TxtAmount.LFocusBackColor = System.Drawing.Color.White
        TxtAmount.Location = New System.Drawing.Point(800, 22)
        TxtAmount.LostFocusFontColor = System.Drawing.Color.Blue
        TxtAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtAmount.Max = 100000000000000
        TxtAmount.MaxLength = 16
        TxtAmount.Min = 0
        TxtAmount.Name = "TxtAmount"
        TxtAmount.NextOnEnter = True
        TxtAmount.Size = New System.Drawing.Size(109, 20)
        TxtAmount.TabIndex = 12
        TxtAmount.Text = "0"
        TxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtAmount.ToolTip = Nothing
        TxtAmount.UseFunctionKeys = False
        TxtAmount.UseUpDownArrowKeys = False
        '
        'Panel1
        '
        Panel1.Controls.Add(TxtNarration)
        Panel1.Controls.Add(TxtTotalQty)
        Panel1.Controls.Add(GroupBox2)
        Panel1.Controls.Add(GroupBox1)
        Panel1.Controls.Add(TxtNetTotal)
        Panel1.Controls.Add(TxtAvailableStock)
        Panel1.Controls.Add(UserLabel23)
        Panel1.Controls.Add(UserLabel24)
        Panel1.Controls.Add(label222)
        Panel1.Controls.Add(TxtInwords)
        Panel1.Controls.Add(TxtRoundOff)
        Panel1.Controls.Add(TxtLessAdd)
        Panel1.Controls.Add(TxtTaxTotal)
        Panel1.Controls.Add(TxtSubtotal)
        Panel1.Controls.Add(label344)
        Panel1.Controls.Add(UserLabel17)
        Panel1.Controls.Add(UserLabel16)
        Panel1.Controls.Add(UserLabel15)
        Panel1.Controls.Add(UserLabel5)
        Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Panel1.Location = New System.Drawing.Point(0, 331)
        Panel1.Margin = New System.Windows.Forms.Padding(0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(1031, 121)
        Panel1.TabIndex = 4
        '
        'TxtNarration
        '
        TxtNarration.BackColor = System.Drawing.Color.White
        TxtNarration.ForeColor = System.Drawing.Color.Maroon
        TxtNarration.Location = New System.Drawing.Point(213, 36)
        TxtNarration.MaxLength = 150
        TxtNarration.Multiline = True
        TxtNarration.Name = "TxtNarration"
        TxtNarration.Size = New System.Drawing.Size(256, 47)
        TxtNarration.TabIndex = 3
        '
        'TxtTotalQty
        '
        TxtTotalQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtTotalQty.BackColor = System.Drawing.Color.White
        TxtTotalQty.ForeColor = System.Drawing.Color.Maroon
        TxtTotalQty.Location = New System.Drawing.Point(370, 3)
        TxtTotalQty.MaxLength = 16
        TxtTotalQty.Name = "TxtTotalQty"
        TxtTotalQty.ReadOnly = True
        TxtTotalQty.Size = New System.Drawing.Size(86, 20)
        TxtTotalQty.TabIndex = 3
        '
        'GroupBox2
        '
        GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GroupBox2.Controls.Add(TxtPaidAmount)
        GroupBox2.Controls.Add(UserLabel18)
        GroupBox2.Controls.Add(UserLabel19)
        GroupBox2.Controls.Add(TxtPaidBalance)
        GroupBox2.ForeColor = System.Drawing.Color.Maroon
        GroupBox2.Location = New System.Drawing.Point(509, 59)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New System.Drawing.Size(267, 62)
        GroupBox2.TabIndex = 2
        GroupBox2.TabStop = False
        GroupBox2.Text = "Advance Payment"
        '
        'TxtPaidAmount
        '
        TxtPaidAmount.AllHelpText = True
        TxtPaidAmount.AllowDecimal = True
        TxtPaidAmount.AllowFormulas = True
        TxtPaidAmount.AllowForQty = True
        TxtPaidAmount.AllowNegative = False
        TxtPaidAmount.AllowPerSign = False
        TxtPaidAmount.AllowPlusSign = False
        TxtPaidAmount.AllowToolTip = True
        TxtPaidAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtPaidAmount.DecimalPlaces = CType(2, Short)
        TxtPaidAmount.ExitOnEscKey = True
        TxtPaidAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtPaidAmount.GFocusBackColor = System.Drawing.Color.Yellow
        TxtPaidAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtPaidAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtPaidAmount.HelpText = Nothing
        TxtPaidAmount.LFocusBackColor = System.Drawing.Color.White
        TxtPaidAmount.Location = New System.Drawing.Point(117, 16)
        TxtPaidAmount.LostFocusFontColor = System.Drawing.Color.Blue
        TxtPaidAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtPaidAmount.Max = 100000000000000
        TxtPaidAmount.MaxLength = 16
        TxtPaidAmount.Min = 0
        TxtPaidAmount.Name = "TxtPaidAmount"
        TxtPaidAmount.NextOnEnter = True
        TxtPaidAmount.Size = New System.Drawing.Size(140, 20)
        TxtPaidAmount.TabIndex = 1
        TxtPaidAmount.Text = "0"
        TxtPaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtPaidAmount.ToolTip = Nothing
        TxtPaidAmount.UseFunctionKeys = False
        TxtPaidAmount.UseUpDownArrowKeys = False
        '
        'UserLabel18
        '
        UserLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel18.AutoSize = True
        UserLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        UserLabel18.Location = New System.Drawing.Point(12, 40)
        UserLabel18.Name = "UserLabel18"
        UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel18.Size = New System.Drawing.Size(53, 13)
        UserLabel18.TabIndex = 0
        UserLabel18.Text = "Balance"
        UserLabel18.TextEnglishCode = Nothing
        '
        'UserLabel19
        '
        UserLabel19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel19.AutoSize = True
        UserLabel19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        UserLabel19.Location = New System.Drawing.Point(12, 16)
        UserLabel19.Name = "UserLabel19"
        UserLabel19.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel19.Size = New System.Drawing.Size(78, 13)
        UserLabel19.TabIndex = 0
        UserLabel19.Text = "Paid Amount"
        UserLabel19.TextEnglishCode = Nothing
        '
        'TxtPaidBalance
        '
        TxtPaidBalance.AllHelpText = True
        TxtPaidBalance.AllowDecimal = False
        TxtPaidBalance.AllowFormulas = False
        TxtPaidBalance.AllowForQty = True
        TxtPaidBalance.AllowNegative = False
        TxtPaidBalance.AllowPerSign = False
        TxtPaidBalance.AllowPlusSign = False
        TxtPaidBalance.AllowToolTip = True
        TxtPaidBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtPaidBalance.DecimalPlaces = CType(2, Short)
        TxtPaidBalance.ExitOnEscKey = True
        TxtPaidBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtPaidBalance.GFocusBackColor = System.Drawing.Color.Yellow
        TxtPaidBalance.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtPaidBalance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtPaidBalance.HelpText = Nothing
        TxtPaidBalance.LFocusBackColor = System.Drawing.Color.White
        TxtPaidBalance.Location = New System.Drawing.Point(117, 38)
        TxtPaidBalance.LostFocusFontColor = System.Drawing.Color.Blue
        TxtPaidBalance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtPaidBalance.Max = 100000000000000
        TxtPaidBalance.MaxLength = 16
        TxtPaidBalance.Min = 0
        TxtPaidBalance.Name = "TxtPaidBalance"
        TxtPaidBalance.NextOnEnter = True
        TxtPaidBalance.ReadOnly = True
        TxtPaidBalance.Size = New System.Drawing.Size(140, 20)
        TxtPaidBalance.TabIndex = 1
        TxtPaidBalance.Text = "0"
        TxtPaidBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtPaidBalance.ToolTip = Nothing
        TxtPaidBalance.UseFunctionKeys = False
        TxtPaidBalance.UseUpDownArrowKeys = False
        '
        'GroupBox1
        '
        GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GroupBox1.Controls.Add(TxtCashPer)
        GroupBox1.Controls.Add(TxtCashDiscount)
        GroupBox1.Controls.Add(UserLabel21)
        GroupBox1.Controls.Add(UserLabel22)
        GroupBox1.Controls.Add(UserLabel20)
        GroupBox1.Controls.Add(txtCashDiscbalance)
        GroupBox1.ForeColor = System.Drawing.Color.Maroon
        GroupBox1.Location = New System.Drawing.Point(509, -2)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(266, 62)
        GroupBox1.TabIndex = 2
        GroupBox1.TabStop = False
        GroupBox1.Text = "Cash Discount"
        '
        'TxtCashPer
        '
        TxtCashPer.AllHelpText = True
        TxtCashPer.AllowDecimal = True
        TxtCashPer.AllowFormulas = True
        TxtCashPer.AllowForQty = True
        TxtCashPer.AllowNegative = False
        TxtCashPer.AllowPerSign = True
        TxtCashPer.AllowPlusSign = False
        TxtCashPer.AllowToolTip = True
        TxtCashPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtCashPer.DecimalPlaces = CType(2, Short)
        TxtCashPer.ExitOnEscKey = True
        TxtCashPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtCashPer.GFocusBackColor = System.Drawing.Color.Yellow
        TxtCashPer.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtCashPer.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtCashPer.HelpText = Nothing
        TxtCashPer.LFocusBackColor = System.Drawing.Color.White
        TxtCashPer.Location = New System.Drawing.Point(115, 13)
        TxtCashPer.LostFocusFontColor = System.Drawing.Color.Blue
        TxtCashPer.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtCashPer.Max = 99
        TxtCashPer.MaxLength = 5
        TxtCashPer.Min = 0
        TxtCashPer.Name = "TxtCashPer"
        TxtCashPer.NextOnEnter = True
        TxtCashPer.Size = New System.Drawing.Size(47, 20)
        TxtCashPer.TabIndex = 1
        TxtCashPer.Text = "0"
        TxtCashPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtCashPer.ToolTip = Nothing
        TxtCashPer.UseFunctionKeys = False
        TxtCashPer.UseUpDownArrowKeys = False
        '
        'TxtCashDiscount
        '
        TxtCashDiscount.AllHelpText = True
        TxtCashDiscount.AllowDecimal = True
        TxtCashDiscount.AllowFormulas = True
        TxtCashDiscount.AllowForQty = True
        TxtCashDiscount.AllowNegative = False
        TxtCashDiscount.AllowPerSign = True
        TxtCashDiscount.AllowPlusSign = False
        TxtCashDiscount.AllowToolTip = True
        TxtCashDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtCashDiscount.DecimalPlaces = CType(2, Short)
        TxtCashDiscount.ExitOnEscKey = True
        TxtCashDiscount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        TxtCashDiscount.GFocusBackColor = System.Drawing.Color.Yellow
        TxtCashDiscount.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtCashDiscount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtCashDiscount.HelpText = Nothing
        TxtCashDiscount.LFocusBackColor = System.Drawing.Color.White
        TxtCashDiscount.Location = New System.Drawing.Point(181, 14)
        TxtCashDiscount.LostFocusFontColor = System.Drawing.Color.Blue
        TxtCashDiscount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtCashDiscount.Max = 100000000000000
        TxtCashDiscount.MaxLength = 12
        TxtCashDiscount.Min = 0
        TxtCashDiscount.Name = "TxtCashDiscount"
        TxtCashDiscount.NextOnEnter = True
        TxtCashDiscount.Size = New System.Drawing.Size(77, 20)
        TxtCashDiscount.TabIndex = 1
        TxtCashDiscount.Text = "0"
        TxtCashDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtCashDiscount.ToolTip = Nothing
        TxtCashDiscount.UseFunctionKeys = False
        TxtCashDiscount.UseUpDownArrowKeys = False
        '
        'UserLabel21
        '
        UserLabel21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel21.AutoSize = True
        UserLabel21.Location = New System.Drawing.Point(159, 16)
        UserLabel21.Name = "UserLabel21"
        UserLabel21.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel21.Size = New System.Drawing.Size(16, 13)
        UserLabel21.TabIndex = 0
        UserLabel21.Text = "%"
        UserLabel21.TextEnglishCode = Nothing
        '
        'UserLabel22
        '
        UserLabel22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel22.AutoSize = True
        UserLabel22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        UserLabel22.Location = New System.Drawing.Point(19, 38)
        UserLabel22.Name = "UserLabel22"
        UserLabel22.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel22.Size = New System.Drawing.Size(77, 13)
        UserLabel22.TabIndex = 0
        UserLabel22.Text = "Net Balance"
        UserLabel22.TextEnglishCode = Nothing
        '
        'UserLabel20
        '
        UserLabel20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel20.AutoSize = True
        UserLabel20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        UserLabel20.Location = New System.Drawing.Point(19, 14)
        UserLabel20.Name = "UserLabel20"
        UserLabel20.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel20.Size = New System.Drawing.Size(89, 13)
        UserLabel20.TabIndex = 0
        UserLabel20.Text = "Cash Discount"
        UserLabel20.TextEnglishCode = Nothing
        '
        'txtCashDiscbalance
        '
        txtCashDiscbalance.AllHelpText = True
        txtCashDiscbalance.AllowDecimal = False
        txtCashDiscbalance.AllowFormulas = False
        txtCashDiscbalance.AllowForQty = True
        txtCashDiscbalance.AllowNegative = False
        txtCashDiscbalance.AllowPerSign = False
        txtCashDiscbalance.AllowPlusSign = False
        txtCashDiscbalance.AllowToolTip = True
        txtCashDiscbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        txtCashDiscbalance.DecimalPlaces = CType(2, Short)
        txtCashDiscbalance.ExitOnEscKey = True
        txtCashDiscbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        txtCashDiscbalance.GFocusBackColor = System.Drawing.Color.Yellow
        txtCashDiscbalance.GotFocusFontColor = System.Drawing.Color.Maroon
        txtCashDiscbalance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        txtCashDiscbalance.HelpText = Nothing
        txtCashDiscbalance.LFocusBackColor = System.Drawing.Color.White
        txtCashDiscbalance.Location = New System.Drawing.Point(115, 36)
        txtCashDiscbalance.LostFocusFontColor = System.Drawing.Color.Blue
        txtCashDiscbalance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        txtCashDiscbalance.Max = 100000000000000
        txtCashDiscbalance.Min = 0
        txtCashDiscbalance.Name = "txtCashDiscbalance"
        txtCashDiscbalance.NextOnEnter = True
        txtCashDiscbalance.ReadOnly = True
        txtCashDiscbalance.Size = New System.Drawing.Size(143, 20)
        txtCashDiscbalance.TabIndex = 1
        txtCashDiscbalance.Text = "0"
        txtCashDiscbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtCashDiscbalance.ToolTip = Nothing
        txtCashDiscbalance.UseFunctionKeys = False
        txtCashDiscbalance.UseUpDownArrowKeys = False
        '
        'TxtNetTotal
        '
        TxtNetTotal.AllHelpText = True
        TxtNetTotal.AllowDecimal = False
        TxtNetTotal.AllowFormulas = False
        TxtNetTotal.AllowForQty = True
        TxtNetTotal.AllowNegative = False
        TxtNetTotal.AllowPerSign = False
        TxtNetTotal.AllowPlusSign = False
        TxtNetTotal.AllowToolTip = True
        TxtNetTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtNetTotal.DecimalPlaces = CType(2, Short)
        TxtNetTotal.ExitOnEscKey = True
        TxtNetTotal.GFocusBackColor = System.Drawing.Color.Yellow
        TxtNetTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtNetTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtNetTotal.HelpText = Nothing
        TxtNetTotal.LFocusBackColor = System.Drawing.Color.White
        TxtNetTotal.Location = New System.Drawing.Point(859, 93)
        TxtNetTotal.LostFocusFontColor = System.Drawing.Color.Blue
        TxtNetTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtNetTotal.Max = 100000000000000
        TxtNetTotal.MaxLength = 16
        TxtNetTotal.Min = 0
        TxtNetTotal.Name = "TxtNetTotal"
        TxtNetTotal.NextOnEnter = True
        TxtNetTotal.ReadOnly = True
        TxtNetTotal.Size = New System.Drawing.Size(163, 20)
        TxtNetTotal.TabIndex = 1
        TxtNetTotal.Text = "0"
        TxtNetTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtNetTotal.ToolTip = Nothing
        TxtNetTotal.UseFunctionKeys = False
        TxtNetTotal.UseUpDownArrowKeys = False
        '
        'TxtAvailableStock
        '
        TxtAvailableStock.BackColor = System.Drawing.Color.Black
        TxtAvailableStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TxtAvailableStock.ForeColor = System.Drawing.Color.Red
        TxtAvailableStock.Location = New System.Drawing.Point(3, 33)
        TxtAvailableStock.Name = "TxtAvailableStock"
        TxtAvailableStock.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        TxtAvailableStock.Size = New System.Drawing.Size(206, 49)
        TxtAvailableStock.TabIndex = 0
        TxtAvailableStock.Text = "0"
        TxtAvailableStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        TxtAvailableStock.TextEnglishCode = Nothing
        '
        'UserLabel23
        '
        UserLabel23.AutoSize = True
        UserLabel23.ForeColor = System.Drawing.Color.Maroon
        UserLabel23.Location = New System.Drawing.Point(3, 18)
        UserLabel23.Name = "UserLabel23"
        UserLabel23.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel23.Size = New System.Drawing.Size(96, 13)
        UserLabel23.TabIndex = 0
        UserLabel23.Text = "Stock Available"
        UserLabel23.TextEnglishCode = Nothing
        '
        'UserLabel24
        '
        UserLabel24.AutoSize = True
        UserLabel24.Location = New System.Drawing.Point(209, 18)
        UserLabel24.Name = "UserLabel24"
        UserLabel24.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel24.Size = New System.Drawing.Size(59, 13)
        UserLabel24.TabIndex = 0
        UserLabel24.Text = "Narration"
        UserLabel24.TextEnglishCode = Nothing
        '
        'label222
        '
        label222.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        label222.AutoSize = True
        label222.Location = New System.Drawing.Point(308, 4)
        label222.Name = "label222"
        label222.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        label222.Size = New System.Drawing.Size(59, 13)
        label222.TabIndex = 0
        label222.Text = "Total Qty"
        label222.TextEnglishCode = Nothing
        '
        'TxtInwords
        '
        TxtInwords.Location = New System.Drawing.Point(3, 81)
        TxtInwords.Name = "TxtInwords"
        TxtInwords.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        TxtInwords.Size = New System.Drawing.Size(624, 40)
        TxtInwords.TabIndex = 0
        TxtInwords.Text = "In words"
        TxtInwords.TextEnglishCode = Nothing
        '
        'TxtRoundOff
        '
        TxtRoundOff.AllHelpText = True
        TxtRoundOff.AllowDecimal = True
        TxtRoundOff.AllowFormulas = True
        TxtRoundOff.AllowForQty = False
        TxtRoundOff.AllowNegative = True
        TxtRoundOff.AllowPerSign = False
        TxtRoundOff.AllowPlusSign = False
        TxtRoundOff.AllowToolTip = True
        TxtRoundOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtRoundOff.DecimalPlaces = CType(2, Short)
        TxtRoundOff.ExitOnEscKey = True
        TxtRoundOff.GFocusBackColor = System.Drawing.Color.Yellow
        TxtRoundOff.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtRoundOff.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtRoundOff.HelpText = Nothing
        TxtRoundOff.LFocusBackColor = System.Drawing.Color.White
        TxtRoundOff.Location = New System.Drawing.Point(859, 70)
        TxtRoundOff.LostFocusFontColor = System.Drawing.Color.Blue
        TxtRoundOff.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtRoundOff.Max = 100000000000000
        TxtRoundOff.MaxLength = 16
        TxtRoundOff.Min = -100000000000000
        TxtRoundOff.Name = "TxtRoundOff"
        TxtRoundOff.NextOnEnter = True
        TxtRoundOff.ReadOnly = True
        TxtRoundOff.Size = New System.Drawing.Size(163, 20)
        TxtRoundOff.TabIndex = 1
        TxtRoundOff.Text = "0"
        TxtRoundOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtRoundOff.ToolTip = Nothing
        TxtRoundOff.UseFunctionKeys = False
        TxtRoundOff.UseUpDownArrowKeys = False
        '
        'TxtLessAdd
        '
        TxtLessAdd.AllHelpText = True
        TxtLessAdd.AllowDecimal = True
        TxtLessAdd.AllowFormulas = True
        TxtLessAdd.AllowForQty = True
        TxtLessAdd.AllowNegative = False
        TxtLessAdd.AllowPerSign = False
        TxtLessAdd.AllowPlusSign = False
        TxtLessAdd.AllowToolTip = True
        TxtLessAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtLessAdd.DecimalPlaces = CType(2, Short)
        TxtLessAdd.ExitOnEscKey = True
        TxtLessAdd.GFocusBackColor = System.Drawing.Color.Yellow
        TxtLessAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtLessAdd.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtLessAdd.HelpText = Nothing
        TxtLessAdd.LFocusBackColor = System.Drawing.Color.White
        TxtLessAdd.Location = New System.Drawing.Point(859, 48)
        TxtLessAdd.LostFocusFontColor = System.Drawing.Color.Blue
        TxtLessAdd.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtLessAdd.Max = 100000000000000
        TxtLessAdd.MaxLength = 12
        TxtLessAdd.Min = -100000000000000
        TxtLessAdd.Name = "TxtLessAdd"
        TxtLessAdd.NextOnEnter = True
        TxtLessAdd.Size = New System.Drawing.Size(163, 20)
        TxtLessAdd.TabIndex = 1
        TxtLessAdd.Text = "0"
        TxtLessAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtLessAdd.ToolTip = Nothing
        TxtLessAdd.UseFunctionKeys = False
        TxtLessAdd.UseUpDownArrowKeys = False
        '
        'TxtTaxTotal
        '
        TxtTaxTotal.AllHelpText = True
        TxtTaxTotal.AllowDecimal = False
        TxtTaxTotal.AllowFormulas = False
        TxtTaxTotal.AllowForQty = True
        TxtTaxTotal.AllowNegative = False
        TxtTaxTotal.AllowPerSign = False
        TxtTaxTotal.AllowPlusSign = False
        TxtTaxTotal.AllowToolTip = True
        TxtTaxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtTaxTotal.DecimalPlaces = CType(2, Short)
        TxtTaxTotal.ExitOnEscKey = True
        TxtTaxTotal.GFocusBackColor = System.Drawing.Color.Yellow
        TxtTaxTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtTaxTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtTaxTotal.HelpText = Nothing
        TxtTaxTotal.LFocusBackColor = System.Drawing.Color.White
        TxtTaxTotal.Location = New System.Drawing.Point(859, 25)
        TxtTaxTotal.LostFocusFontColor = System.Drawing.Color.Blue
        TxtTaxTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtTaxTotal.Max = 100000000000000
        TxtTaxTotal.MaxLength = 16
        TxtTaxTotal.Min = 0
        TxtTaxTotal.Name = "TxtTaxTotal"
        TxtTaxTotal.NextOnEnter = True
        TxtTaxTotal.ReadOnly = True
        TxtTaxTotal.Size = New System.Drawing.Size(163, 20)
        TxtTaxTotal.TabIndex = 1
        TxtTaxTotal.Text = "0"
        TxtTaxTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtTaxTotal.ToolTip = Nothing
        TxtTaxTotal.UseFunctionKeys = False
        TxtTaxTotal.UseUpDownArrowKeys = False
        '
        'TxtSubtotal
        '
        TxtSubtotal.AllHelpText = True
        TxtSubtotal.AllowDecimal = False
        TxtSubtotal.AllowFormulas = False
        TxtSubtotal.AllowForQty = True
        TxtSubtotal.AllowNegative = False
        TxtSubtotal.AllowPerSign = False
        TxtSubtotal.AllowPlusSign = False
        TxtSubtotal.AllowToolTip = True
        TxtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TxtSubtotal.DecimalPlaces = CType(2, Short)
        TxtSubtotal.ExitOnEscKey = True
        TxtSubtotal.GFocusBackColor = System.Drawing.Color.Yellow
        TxtSubtotal.GotFocusFontColor = System.Drawing.Color.Maroon
        TxtSubtotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        TxtSubtotal.HelpText = Nothing
        TxtSubtotal.LFocusBackColor = System.Drawing.Color.White
        TxtSubtotal.Location = New System.Drawing.Point(859, 2)
        TxtSubtotal.LostFocusFontColor = System.Drawing.Color.Blue
        TxtSubtotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        TxtSubtotal.Max = 100000000000000
        TxtSubtotal.MaxLength = 16
        TxtSubtotal.Min = 0
        TxtSubtotal.Name = "TxtSubtotal"
        TxtSubtotal.NextOnEnter = True
        TxtSubtotal.ReadOnly = True
        TxtSubtotal.Size = New System.Drawing.Size(163, 20)
        TxtSubtotal.TabIndex = 1
        TxtSubtotal.Text = "0"
        TxtSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        TxtSubtotal.ToolTip = Nothing
        TxtSubtotal.UseFunctionKeys = False
        TxtSubtotal.UseUpDownArrowKeys = False
        '
        'label344
        '
        label344.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        label344.AutoSize = True
        label344.Location = New System.Drawing.Point(776, 74)
        label344.Name = "label344"
        label344.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        label344.Size = New System.Drawing.Size(65, 13)
        label344.TabIndex = 0
        label344.Text = "Round Off"
        label344.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        UserLabel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel17.AutoSize = True
        UserLabel17.Location = New System.Drawing.Point(776, 97)
        UserLabel17.Name = "UserLabel17"
        UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel17.Size = New System.Drawing.Size(73, 13)
        UserLabel17.TabIndex = 0
        UserLabel17.Text = "Net Amount"
        UserLabel17.TextEnglishCode = Nothing
        '
        'UserLabel16
        '
        UserLabel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel16.AutoSize = True
        UserLabel16.Location = New System.Drawing.Point(776, 52)
        UserLabel16.Name = "UserLabel16"
        UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel16.Size = New System.Drawing.Size(61, 13)
        UserLabel16.TabIndex = 0
        UserLabel16.Text = "Less/Add"
        UserLabel16.TextEnglishCode = Nothing
        '
        'UserLabel15
        '
        UserLabel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel15.AutoSize = True
        UserLabel15.Location = New System.Drawing.Point(776, 29)
        UserLabel15.Name = "UserLabel15"
        UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel15.Size = New System.Drawing.Size(74, 13)
        UserLabel15.TabIndex = 0
        UserLabel15.Text = "Tax Amount"
        UserLabel15.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        UserLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UserLabel5.AutoSize = True
        UserLabel5.Location = New System.Drawing.Point(776, 6)
        UserLabel5.Name = "UserLabel5"
        UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        UserLabel5.Size = New System.Drawing.Size(58, 13)
        UserLabel5.TabIndex = 0
        UserLabel5.Text = "SubTotal"
        UserLabel5.TextEnglishCode = Nothing
        '
        'InventoryFormSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Controls.Add(TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "InventoryFormSV"
        Me.Size = New System.Drawing.Size(1031, 509)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel2.ResumeLayout(False)
        VhTitle2.ResumeLayout(False)
        VhTitle2.PerformLayout()
        CType(StockList, System.ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel3.ResumeLayout(False)
        TableLayoutPanel3.PerformLayout()
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Panel2.ResumeLayout(False)
        TableLayoutPanel4.ResumeLayout(False)
        VhTittle3.ResumeLayout(False)
        VhTittle3.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
