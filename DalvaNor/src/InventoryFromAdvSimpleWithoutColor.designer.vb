Partial Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.VhTitle2 = New System.Windows.Forms.Panel
        Me.TxtPriceName = New UserComboBox.UserComboBox
        Me.UserLabel29 = New UserLabel.UserLabel
        Me.TxtPayMethod = New UserComboBox.UserComboBox
        Me.TxtLedgerName = New UserComboBox.UserComboBox
        Me.TxtDate = New System.Windows.Forms.DateTimePicker
        Me.TxtRefID = New UserTextBox.UserTextBox
        Me.TxtInvoiceNo = New UserTextBox.UserTextBox
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.TxtCurrentBalance = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.TxtQty = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.TxtMRP = New UserComboBox.UserComboBox
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.TxtRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel26 = New UserLabel.UserLabel
        Me.UserLabel25 = New UserLabel.UserLabel
        Me.StockList = New System.Windows.Forms.DataGridView
        Me.tSno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.titemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcolor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdisc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdisc2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trebat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tnetrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ttaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtStockColor = New UserComboBox.UserComboBox
        Me.TxtStockSize = New UserComboBox.UserComboBox
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.UserLabel28 = New UserLabel.UserLabel
        Me.UserLabel27 = New UserLabel.UserLabel
        Me.PrtDoc = New System.Drawing.Printing.PrintDocument
        Me.TxtStockCode = New UserComboBox.UserComboBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolTripSavef2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTripDeletef5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTripNewF4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTripOpenF3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTripPrintF6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripClose = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnSave = New UserButton.UserButton
        Me.BtnOpen = New UserButton.UserButton
        Me.BtnNew = New UserButton.UserButton
        Me.BtnDelete = New UserButton.UserButton
        Me.BtnPrint = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.VhTitle1 = New UserLabel.UserLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnAdd = New UserButton.UserButton
        Me.VhTittle3 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtRebat = New UserNumericTextBox.UserNumericTextBox
        Me.TxtDisc2 = New UserNumericTextBox.UserNumericTextBox
        Me.TxtDisc1 = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.TxtTax = New UserComboBox.UserComboBox
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.TxtNetRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.TxtAmount = New UserNumericTextBox.UserNumericTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxtNarration = New System.Windows.Forms.TextBox
        Me.TxtTotalQty = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtPaidAmount = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel18 = New UserLabel.UserLabel
        Me.UserLabel19 = New UserLabel.UserLabel
        Me.TxtPaidBalance = New UserNumericTextBox.UserNumericTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtCashPer = New UserNumericTextBox.UserNumericTextBox
        Me.TxtCashDiscount = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel21 = New UserLabel.UserLabel
        Me.UserLabel22 = New UserLabel.UserLabel
        Me.UserLabel20 = New UserLabel.UserLabel
        Me.txtCashDiscbalance = New UserNumericTextBox.UserNumericTextBox
        Me.TxtNetTotal = New UserNumericTextBox.UserNumericTextBox
        Me.TxtAvailableStock = New UserLabel.UserLabel
        Me.UserLabel23 = New UserLabel.UserLabel
        Me.UserLabel24 = New UserLabel.UserLabel
        Me.label222 = New UserLabel.UserLabel
        Me.TxtInwords = New UserLabel.UserLabel
        Me.TxtRoundOff = New UserNumericTextBox.UserNumericTextBox
        Me.TxtLessAdd = New UserNumericTextBox.UserNumericTextBox
        Me.TxtTaxTotal = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSubtotal = New UserNumericTextBox.UserNumericTextBox
        Me.label344 = New UserLabel.UserLabel
        Me.UserLabel17 = New UserLabel.UserLabel
        Me.UserLabel16 = New UserLabel.UserLabel
        Me.UserLabel15 = New UserLabel.UserLabel
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.VhTitle2.SuspendLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.VhTittle3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'VhTitle2
        '
        Me.VhTitle2.Controls.Add(Me.TxtPriceName)
        Me.VhTitle2.Controls.Add(Me.UserLabel29)
        Me.VhTitle2.Controls.Add(Me.TxtPayMethod)
        Me.VhTitle2.Controls.Add(Me.TxtLedgerName)
        Me.VhTitle2.Controls.Add(Me.TxtDate)
        Me.VhTitle2.Controls.Add(Me.TxtRefID)
        Me.VhTitle2.Controls.Add(Me.TxtInvoiceNo)
        Me.VhTitle2.Controls.Add(Me.UserLabel3)
        Me.VhTitle2.Controls.Add(Me.UserLabel6)
        Me.VhTitle2.Controls.Add(Me.TxtCurrentBalance)
        Me.VhTitle2.Controls.Add(Me.UserLabel2)
        Me.VhTitle2.Controls.Add(Me.UserLabel4)
        Me.VhTitle2.Controls.Add(Me.UserLabel1)
        Me.VhTitle2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTitle2.Location = New System.Drawing.Point(422, 0)
        Me.VhTitle2.Margin = New System.Windows.Forms.Padding(0)
        Me.VhTitle2.Name = "VhTitle2"
        Me.VhTitle2.Size = New System.Drawing.Size(618, 79)
        Me.VhTitle2.TabIndex = 0
        '
        'TxtPriceName
        '
        Me.TxtPriceName.AllowEmpty = False
        Me.TxtPriceName.AllowOnlyListValues = True
        Me.TxtPriceName.AutoCompleteCustomSource.AddRange(New String() {"Cash", "Credit"})
        Me.TxtPriceName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Proper
        Me.TxtPriceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtPriceName.FormattingEnabled = True
        Me.TxtPriceName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPriceName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPriceName.IsAllowDigits = True
        Me.TxtPriceName.IsAllowSpace = True
        Me.TxtPriceName.IsAllowSplChars = True
        Me.TxtPriceName.Items.AddRange(New Object() {"Custom", "DRP", "WRP"})
        Me.TxtPriceName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPriceName.Location = New System.Drawing.Point(422, 52)
        Me.TxtPriceName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPriceName.Name = "TxtPriceName"
        Me.TxtPriceName.Size = New System.Drawing.Size(139, 21)
        Me.TxtPriceName.Sorted = True
        Me.TxtPriceName.SpecialCharList = "&-/@"
        Me.TxtPriceName.TabIndex = 6
        Me.TxtPriceName.UseFunctionKeys = False
        '
        'UserLabel29
        '
        Me.UserLabel29.AutoSize = True
        Me.UserLabel29.Location = New System.Drawing.Point(419, 39)
        Me.UserLabel29.Name = "UserLabel29"
        Me.UserLabel29.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel29.Size = New System.Drawing.Size(60, 13)
        Me.UserLabel29.TabIndex = 5
        Me.UserLabel29.Text = "Price List"
        Me.UserLabel29.TextEnglishCode = Nothing
        '
        'TxtPayMethod
        '
        Me.TxtPayMethod.AllowEmpty = False
        Me.TxtPayMethod.AllowOnlyListValues = True
        Me.TxtPayMethod.AutoCompleteCustomSource.AddRange(New String() {"Cash", "Credit"})
        Me.TxtPayMethod.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Proper
        Me.TxtPayMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtPayMethod.FormattingEnabled = True
        Me.TxtPayMethod.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPayMethod.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPayMethod.IsAllowDigits = True
        Me.TxtPayMethod.IsAllowSpace = True
        Me.TxtPayMethod.IsAllowSplChars = True
        Me.TxtPayMethod.Items.AddRange(New Object() {"Cash", "Credit"})
        Me.TxtPayMethod.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPayMethod.Location = New System.Drawing.Point(278, 52)
        Me.TxtPayMethod.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPayMethod.Name = "TxtPayMethod"
        Me.TxtPayMethod.Size = New System.Drawing.Size(124, 21)
        Me.TxtPayMethod.Sorted = True
        Me.TxtPayMethod.SpecialCharList = "&-/@"
        Me.TxtPayMethod.TabIndex = 4
        Me.TxtPayMethod.UseFunctionKeys = False
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.AllowEmpty = True
        Me.TxtLedgerName.AllowOnlyListValues = True
        Me.TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Proper
        Me.TxtLedgerName.FormattingEnabled = True
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(423, 4)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(342, 21)
        Me.TxtLedgerName.Sorted = True
        Me.TxtLedgerName.SpecialCharList = "&-/@"
        Me.TxtLedgerName.TabIndex = 3
        Me.TxtLedgerName.UseFunctionKeys = False
        '
        'TxtDate
        '
        Me.TxtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate.Location = New System.Drawing.Point(114, 28)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(146, 20)
        Me.TxtDate.TabIndex = 1
        '
        'TxtRefID
        '
        Me.TxtRefID.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.Proper
        Me.TxtRefID.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRefID.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRefID.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtRefID.IsAllowDigits = True
        Me.TxtRefID.IsAllowSpace = True
        Me.TxtRefID.IsAllowSplChars = True
        Me.TxtRefID.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRefID.Location = New System.Drawing.Point(114, 52)
        Me.TxtRefID.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRefID.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRefID.MaxLength = 20
        Me.TxtRefID.Name = "TxtRefID"
        Me.TxtRefID.Size = New System.Drawing.Size(146, 20)
        Me.TxtRefID.SpecialCharList = "&-/@"
        Me.TxtRefID.TabIndex = 2
        Me.TxtRefID.UseFunctionKeys = False
        '
        'TxtInvoiceNo
        '
        Me.TxtInvoiceNo.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.Proper
        Me.TxtInvoiceNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtInvoiceNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtInvoiceNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtInvoiceNo.IsAllowDigits = True
        Me.TxtInvoiceNo.IsAllowSpace = True
        Me.TxtInvoiceNo.IsAllowSplChars = True
        Me.TxtInvoiceNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtInvoiceNo.Location = New System.Drawing.Point(114, 4)
        Me.TxtInvoiceNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtInvoiceNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtInvoiceNo.MaxLength = 15
        Me.TxtInvoiceNo.Name = "TxtInvoiceNo"
        Me.TxtInvoiceNo.Size = New System.Drawing.Size(146, 20)
        Me.TxtInvoiceNo.SpecialCharList = "&-/@"
        Me.TxtInvoiceNo.TabIndex = 0
        Me.TxtInvoiceNo.UseFunctionKeys = False
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(3, 55)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(87, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Refference ID"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(279, 40)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(105, 13)
        Me.UserLabel6.TabIndex = 0
        Me.UserLabel6.Text = "Payment Method:"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'TxtCurrentBalance
        '
        Me.TxtCurrentBalance.AutoSize = True
        Me.TxtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCurrentBalance.ForeColor = System.Drawing.Color.Black
        Me.TxtCurrentBalance.Location = New System.Drawing.Point(421, 23)
        Me.TxtCurrentBalance.Name = "TxtCurrentBalance"
        Me.TxtCurrentBalance.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TxtCurrentBalance.Size = New System.Drawing.Size(119, 16)
        Me.TxtCurrentBalance.TabIndex = 0
        Me.TxtCurrentBalance.Text = "Curr Bal: 0.00 Dr"
        Me.TxtCurrentBalance.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(3, 29)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(84, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Invoice Date:"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(279, 4)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(121, 13)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "Party/Ledger Name:"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(3, 4)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(69, 13)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Invoice No"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(503, 2)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Rate"
        Me.UserLabel9.TextEnglishCode = Nothing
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
        Me.TxtQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtQty.ExitOnEscKey = True
        Me.TxtQty.ForeColor = System.Drawing.Color.Navy
        Me.TxtQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtQty.HelpText = Nothing
        Me.TxtQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtQty.Location = New System.Drawing.Point(419, 18)
        Me.TxtQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtQty.Max = CType(100000000000000, Long)
        Me.TxtQty.MaxLength = 12
        Me.TxtQty.Min = CType(0, Long)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.NextOnEnter = True
        Me.TxtQty.Size = New System.Drawing.Size(78, 20)
        Me.TxtQty.TabIndex = 4
        Me.TxtQty.Text = "7"
        Me.TxtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtQty.ToolTip = Nothing
        Me.TxtQty.UseFunctionKeys = False
        Me.TxtQty.UseUpDownArrowKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(419, 2)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(74, 13)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "No.Of Items"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'TxtMRP
        '
        Me.TxtMRP.AllowEmpty = False
        Me.TxtMRP.AllowOnlyListValues = True
        Me.TxtMRP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtMRP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtMRP.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Upper
        Me.TxtMRP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMRP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtMRP.ForeColor = System.Drawing.Color.Navy
        Me.TxtMRP.FormattingEnabled = True
        Me.TxtMRP.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtMRP.IsAllowDigits = True
        Me.TxtMRP.IsAllowSpace = True
        Me.TxtMRP.IsAllowSplChars = True
        Me.TxtMRP.Items.AddRange(New Object() {"0"})
        Me.TxtMRP.LFocusBackColor = System.Drawing.Color.White
        Me.TxtMRP.Location = New System.Drawing.Point(320, 18)
        Me.TxtMRP.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtMRP.MaxLength = 15
        Me.TxtMRP.Name = "TxtMRP"
        Me.TxtMRP.Size = New System.Drawing.Size(93, 21)
        Me.TxtMRP.Sorted = True
        Me.TxtMRP.SpecialCharList = "&-/@"
        Me.TxtMRP.TabIndex = 3
        Me.TxtMRP.UseFunctionKeys = False
        '
        'UserLabel13
        '
        Me.UserLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(320, 2)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel13.TabIndex = 0
        Me.UserLabel13.Text = "MRP"
        Me.UserLabel13.TextEnglishCode = Nothing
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
        Me.TxtRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRate.ExitOnEscKey = True
        Me.TxtRate.ForeColor = System.Drawing.Color.Navy
        Me.TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRate.HelpText = Nothing
        Me.TxtRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRate.Location = New System.Drawing.Point(503, 18)
        Me.TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRate.Max = CType(100000000000000, Long)
        Me.TxtRate.MaxLength = 12
        Me.TxtRate.Min = CType(0, Long)
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.NextOnEnter = True
        Me.TxtRate.Size = New System.Drawing.Size(82, 20)
        Me.TxtRate.TabIndex = 5
        Me.TxtRate.Text = "0"
        Me.TxtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRate.ToolTip = Nothing
        Me.TxtRate.UseFunctionKeys = False
        Me.TxtRate.UseUpDownArrowKeys = False
        '
        'UserLabel26
        '
        Me.UserLabel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel26.AutoSize = True
        Me.UserLabel26.Location = New System.Drawing.Point(419, 35)
        Me.UserLabel26.Name = "UserLabel26"
        Me.UserLabel26.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel26.Size = New System.Drawing.Size(36, 9)
        Me.UserLabel26.TabIndex = 0
        Me.UserLabel26.Text = "Color"
        Me.UserLabel26.TextEnglishCode = Nothing
        Me.UserLabel26.Visible = False
        '
        'UserLabel25
        '
        Me.UserLabel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel25.AutoSize = True
        Me.UserLabel25.Location = New System.Drawing.Point(209, 2)
        Me.UserLabel25.Name = "UserLabel25"
        Me.UserLabel25.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel25.Size = New System.Drawing.Size(31, 13)
        Me.UserLabel25.TabIndex = 0
        Me.UserLabel25.Text = "Size"
        Me.UserLabel25.TextEnglishCode = Nothing
        '
        'StockList
        '
        Me.StockList.AllowUserToAddRows = False
        Me.StockList.AllowUserToDeleteRows = False
        Me.StockList.AllowUserToOrderColumns = True
        Me.StockList.AllowUserToResizeRows = False
        Me.StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tSno, Me.titemcode, Me.tsize, Me.tcolor, Me.tmrp, Me.tQty, Me.trate, Me.tdisc, Me.tdisc2, Me.trebat, Me.tTax, Me.tnetrate, Me.ttaxamt, Me.tamount, Me.tID})
        Me.StockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StockList.Location = New System.Drawing.Point(3, 152)
        Me.StockList.MultiSelect = False
        Me.StockList.Name = "StockList"
        Me.StockList.RowHeadersWidth = 30
        Me.StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StockList.Size = New System.Drawing.Size(1040, 180)
        Me.StockList.TabIndex = 2
        '
        'tSno
        '
        Me.tSno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tSno.FillWeight = 54.70953!
        Me.tSno.HeaderText = "SNo"
        Me.tSno.Name = "tsno"
        Me.tSno.Width = 50
        '
        'titemcode
        '
        Me.titemcode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.titemcode.FillWeight = 54.70953!
        Me.titemcode.HeaderText = "Item Name or Code"
        Me.titemcode.Name = "titemcode"
        Me.titemcode.Width = 180
        '
        'tsize
        '
        Me.tsize.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tsize.HeaderText = "Size"
        Me.tsize.Name = "tsize"
        '
        'tcolor
        '
        Me.tcolor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tcolor.HeaderText = "Color"
        Me.tcolor.Name = "tcolor"
        Me.tcolor.Visible = False
        '
        'tmrp
        '
        Me.tmrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tmrp.DefaultCellStyle = DataGridViewCellStyle1
        Me.tmrp.FillWeight = 54.70953!
        Me.tmrp.HeaderText = "MRP"
        Me.tmrp.Name = "tmrp"
        Me.tmrp.Width = 80
        '
        'tQty
        '
        Me.tQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.tQty.DefaultCellStyle = DataGridViewCellStyle2
        Me.tQty.FillWeight = 54.70953!
        Me.tQty.HeaderText = "Qty"
        Me.tQty.Name = "tqty"
        Me.tQty.Width = 80
        '
        'trate
        '
        Me.trate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.trate.DefaultCellStyle = DataGridViewCellStyle3
        Me.trate.FillWeight = 54.70953!
        Me.trate.HeaderText = "Rate"
        Me.trate.Name = "trate"
        '
        'tdisc
        '
        Me.tdisc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.tdisc.DefaultCellStyle = DataGridViewCellStyle4
        Me.tdisc.FillWeight = 54.70953!
        Me.tdisc.HeaderText = "Disc%"
        Me.tdisc.Name = "tdisc"
        Me.tdisc.Width = 60
        '
        'tdisc2
        '
        Me.tdisc2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tdisc2.HeaderText = "Disc2%"
        Me.tdisc2.Name = "tdisc2"
        Me.tdisc2.Visible = False
        Me.tdisc2.Width = 60
        '
        'trebat
        '
        Me.trebat.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.trebat.HeaderText = "Rebet"
        Me.trebat.Name = "trebat"
        Me.trebat.Visible = False
        Me.trebat.Width = 60
        '
        'tTax
        '
        Me.tTax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.tTax.DefaultCellStyle = DataGridViewCellStyle5
        Me.tTax.FillWeight = 54.70953!
        Me.tTax.HeaderText = "TAX"
        Me.tTax.Name = "ttax"
        Me.tTax.Width = 80
        '
        'tnetrate
        '
        Me.tnetrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.tnetrate.DefaultCellStyle = DataGridViewCellStyle6
        Me.tnetrate.FillWeight = 54.70953!
        Me.tnetrate.HeaderText = "Net Rate"
        Me.tnetrate.Name = "tnetrate"
        Me.tnetrate.Width = 95
        '
        'ttaxamt
        '
        Me.ttaxamt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ttaxamt.DefaultCellStyle = DataGridViewCellStyle7
        Me.ttaxamt.FillWeight = 54.70953!
        Me.ttaxamt.HeaderText = "Tax Amount"
        Me.ttaxamt.Name = "ttaxamt"
        Me.ttaxamt.Width = 80
        '
        'tamount
        '
        Me.tamount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.tamount.DefaultCellStyle = DataGridViewCellStyle8
        Me.tamount.FillWeight = 507.6142!
        Me.tamount.HeaderText = "Amount"
        Me.tamount.Name = "tamount"
        Me.tamount.Width = 80
        '
        'tID
        '
        Me.tID.HeaderText = "ID"
        Me.tID.Name = "tid"
        Me.tID.Visible = False
        '
        'TxtStockColor
        '
        Me.TxtStockColor.AllowEmpty = False
        Me.TxtStockColor.AllowOnlyListValues = True
        Me.TxtStockColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtStockColor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtStockColor.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Upper
        Me.TxtStockColor.ForeColor = System.Drawing.Color.Navy
        Me.TxtStockColor.FormattingEnabled = True
        Me.TxtStockColor.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtStockColor.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStockColor.IsAllowDigits = True
        Me.TxtStockColor.IsAllowSpace = True
        Me.TxtStockColor.IsAllowSplChars = True
        Me.TxtStockColor.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtStockColor.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStockColor.Location = New System.Drawing.Point(419, 47)
        Me.TxtStockColor.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStockColor.MaxLength = 10
        Me.TxtStockColor.Name = "TxtStockColor"
        Me.TxtStockColor.Size = New System.Drawing.Size(78, 21)
        Me.TxtStockColor.Sorted = True
        Me.TxtStockColor.SpecialCharList = "&-/@"
        Me.TxtStockColor.TabIndex = 2
        Me.TxtStockColor.UseFunctionKeys = False
        Me.TxtStockColor.Visible = False
        '
        'TxtStockSize
        '
        Me.TxtStockSize.AllowEmpty = False
        Me.TxtStockSize.AllowOnlyListValues = True
        Me.TxtStockSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtStockSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtStockSize.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Upper
        Me.TxtStockSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtStockSize.ForeColor = System.Drawing.Color.Navy
        Me.TxtStockSize.FormattingEnabled = True
        Me.TxtStockSize.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtStockSize.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStockSize.IsAllowDigits = True
        Me.TxtStockSize.IsAllowSpace = True
        Me.TxtStockSize.IsAllowSplChars = True
        Me.TxtStockSize.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtStockSize.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStockSize.Location = New System.Drawing.Point(209, 18)
        Me.TxtStockSize.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStockSize.MaxLength = 12
        Me.TxtStockSize.Name = "TxtStockSize"
        Me.TxtStockSize.Size = New System.Drawing.Size(105, 21)
        Me.TxtStockSize.Sorted = True
        Me.TxtStockSize.SpecialCharList = "&-/@"
        Me.TxtStockSize.TabIndex = 1
        Me.TxtStockSize.UseFunctionKeys = False
        '
        'UserLabel10
        '
        Me.UserLabel10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(3, 35)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(52, 9)
        Me.UserLabel10.TabIndex = 0
        Me.UserLabel10.Text = "Disc2 %"
        Me.UserLabel10.TextEnglishCode = Nothing
        Me.UserLabel10.Visible = False
        '
        'UserLabel28
        '
        Me.UserLabel28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel28.AutoSize = True
        Me.UserLabel28.Location = New System.Drawing.Point(118, 35)
        Me.UserLabel28.Name = "UserLabel28"
        Me.UserLabel28.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel28.Size = New System.Drawing.Size(66, 9)
        Me.UserLabel28.TabIndex = 0
        Me.UserLabel28.Text = "Rebet Amt"
        Me.UserLabel28.TextEnglishCode = Nothing
        Me.UserLabel28.Visible = False
        '
        'UserLabel27
        '
        Me.UserLabel27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel27.AutoSize = True
        Me.UserLabel27.Location = New System.Drawing.Point(591, 2)
        Me.UserLabel27.Name = "UserLabel27"
        Me.UserLabel27.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel27.Size = New System.Drawing.Size(45, 13)
        Me.UserLabel27.TabIndex = 0
        Me.UserLabel27.Text = "Disc %"
        Me.UserLabel27.TextEnglishCode = Nothing
        '
        'TxtStockCode
        '
        Me.TxtStockCode.AllowEmpty = False
        Me.TxtStockCode.AllowOnlyListValues = True
        Me.TxtStockCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtStockCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtStockCode.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Upper
        Me.VhTittle3.SetColumnSpan(Me.TxtStockCode, 2)
        Me.TxtStockCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtStockCode.ForeColor = System.Drawing.Color.Navy
        Me.TxtStockCode.FormattingEnabled = True
        Me.TxtStockCode.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtStockCode.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStockCode.IsAllowDigits = True
        Me.TxtStockCode.IsAllowSpace = True
        Me.TxtStockCode.IsAllowSplChars = True
        Me.TxtStockCode.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStockCode.Location = New System.Drawing.Point(3, 18)
        Me.TxtStockCode.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStockCode.MaxLength = 50
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Size = New System.Drawing.Size(200, 21)
        Me.TxtStockCode.Sorted = True
        Me.TxtStockCode.SpecialCharList = "&-/@"
        Me.TxtStockCode.TabIndex = 0
        Me.TxtStockCode.UseFunctionKeys = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 8
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.MenuStrip1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnSave, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnOpen, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnNew, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnDelete, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnPrint, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.BtnClose, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 459)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1040, 51)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolTripSavef2, Me.ToolTripDeletef5, Me.ToolTripNewF4, Me.ToolTripOpenF3, Me.ToolTripPrintF6, Me.ToolStripClose})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(20, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ToolTripSavef2
        '
        Me.ToolTripSavef2.Name = "ToolTripSavef2"
        Me.ToolTripSavef2.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolTripSavef2.Size = New System.Drawing.Size(128, 20)
        Me.ToolTripSavef2.Text = "ToolStripMenuItem1"
        Me.ToolTripSavef2.Visible = False
        '
        'ToolTripDeletef5
        '
        Me.ToolTripDeletef5.Name = "ToolTripDeletef5"
        Me.ToolTripDeletef5.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ToolTripDeletef5.Size = New System.Drawing.Size(128, 20)
        Me.ToolTripDeletef5.Text = "ToolStripMenuItem2"
        Me.ToolTripDeletef5.Visible = False
        '
        'ToolTripNewF4
        '
        Me.ToolTripNewF4.Name = "ToolTripNewF4"
        Me.ToolTripNewF4.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ToolTripNewF4.Size = New System.Drawing.Size(128, 20)
        Me.ToolTripNewF4.Text = "ToolStripMenuItem1"
        Me.ToolTripNewF4.Visible = False
        '
        'ToolTripOpenF3
        '
        Me.ToolTripOpenF3.Name = "ToolTripOpenF3"
        Me.ToolTripOpenF3.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolTripOpenF3.Size = New System.Drawing.Size(128, 20)
        Me.ToolTripOpenF3.Text = "ToolStripMenuItem1"
        Me.ToolTripOpenF3.Visible = False
        '
        'ToolTripPrintF6
        '
        Me.ToolTripPrintF6.Name = "ToolTripPrintF6"
        Me.ToolTripPrintF6.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.ToolTripPrintF6.Size = New System.Drawing.Size(128, 20)
        Me.ToolTripPrintF6.Text = "ToolStripMenuItem1"
        Me.ToolTripPrintF6.Visible = False
        '
        'ToolStripClose
        '
        Me.ToolStripClose.Name = "ToolStripClose"
        Me.ToolStripClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ToolStripClose.Size = New System.Drawing.Size(128, 20)
        Me.ToolStripClose.Text = "ToolStripMenuItem1"
        Me.ToolStripClose.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(843, 3)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(158, 45)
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
        Me.BtnOpen.Location = New System.Drawing.Point(679, 3)
        Me.BtnOpen.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(158, 45)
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
        Me.BtnNew.Location = New System.Drawing.Point(515, 3)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(158, 45)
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
        Me.BtnDelete.Location = New System.Drawing.Point(351, 3)
        Me.BtnDelete.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(158, 45)
        Me.BtnDelete.TabIndex = 3
        Me.BtnDelete.Text = "Delete-F5"
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDelete.UseFunctionKeys = False
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnPrint.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnPrint.Image = My.Resources.Resources.print
        Me.BtnPrint.Location = New System.Drawing.Point(187, 3)
        Me.BtnPrint.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(158, 45)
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
        Me.BtnClose.Size = New System.Drawing.Size(158, 45)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Close-Esc"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'UserLabel7
        '
        Me.UserLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(3, 2)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(64, 13)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "Item Code"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.StockList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1046, 513)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 422.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.VhTitle2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.VhTitle1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1040, 79)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'VhTitle1
        '
        Me.VhTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.VhTitle1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VhTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VhTitle1.ForeColor = System.Drawing.Color.White
        Me.VhTitle1.Location = New System.Drawing.Point(3, 0)
        Me.VhTitle1.Name = "VhTitle1"
        Me.VhTitle1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.VhTitle1.Size = New System.Drawing.Size(416, 79)
        Me.VhTitle1.TabIndex = 0
        Me.VhTitle1.Text = "SALES RETURNS CREDIT NOTE"
        Me.VhTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VhTitle1.TextEnglishCode = Nothing
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel2.Controls.Add(Me.VhTittle3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 85)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1046, 64)
        Me.Panel2.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.BtnAdd, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(946, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 68.96552!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(100, 64)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'BtnAdd
        '
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnAdd.Image = My.Resources.Resources.add124
        Me.BtnAdd.Location = New System.Drawing.Point(0, 0)
        Me.BtnAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(100, 64)
        Me.BtnAdd.TabIndex = 0
        Me.BtnAdd.Text = "Add"
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd.UseFunctionKeys = False
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'VhTittle3
        '
        Me.VhTittle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VhTittle3.ColumnCount = 12
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.99426!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.699809!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.61185!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.464627!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.030593!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.413002!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.596558!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.787763!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.891013!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.560229!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 3.154876!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.VhTittle3.Controls.Add(Me.UserLabel7, 0, 0)
        Me.VhTittle3.Controls.Add(Me.TxtStockCode, 0, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel25, 2, 0)
        Me.VhTittle3.Controls.Add(Me.TxtStockSize, 2, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel10, 0, 2)
        Me.VhTittle3.Controls.Add(Me.UserLabel28, 1, 2)
        Me.VhTittle3.Controls.Add(Me.TxtRebat, 2, 2)
        Me.VhTittle3.Controls.Add(Me.TxtDisc2, 3, 2)
        Me.VhTittle3.Controls.Add(Me.UserLabel26, 4, 2)
        Me.VhTittle3.Controls.Add(Me.TxtStockColor, 4, 3)
        Me.VhTittle3.Controls.Add(Me.UserLabel13, 3, 0)
        Me.VhTittle3.Controls.Add(Me.TxtMRP, 3, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel8, 4, 0)
        Me.VhTittle3.Controls.Add(Me.TxtQty, 4, 1)
        Me.VhTittle3.Controls.Add(Me.TxtRate, 5, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel9, 5, 0)
        Me.VhTittle3.Controls.Add(Me.UserLabel27, 6, 0)
        Me.VhTittle3.Controls.Add(Me.TxtDisc1, 6, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel11, 7, 0)
        Me.VhTittle3.Controls.Add(Me.TxtTax, 7, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel12, 8, 0)
        Me.VhTittle3.Controls.Add(Me.TxtNetRate, 8, 1)
        Me.VhTittle3.Controls.Add(Me.UserLabel14, 9, 0)
        Me.VhTittle3.Controls.Add(Me.TxtAmount, 9, 1)
        Me.VhTittle3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTittle3.Location = New System.Drawing.Point(0, 0)
        Me.VhTittle3.Margin = New System.Windows.Forms.Padding(0)
        Me.VhTittle3.Name = "VhTittle3"
        Me.VhTittle3.RowCount = 4
        Me.VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.VhTittle3.Size = New System.Drawing.Size(1046, 64)
        Me.VhTittle3.TabIndex = 0
        '
        'TxtRebat
        '
        Me.TxtRebat.AllHelpText = True
        Me.TxtRebat.AllowDecimal = True
        Me.TxtRebat.AllowFormulas = True
        Me.TxtRebat.AllowForQty = True
        Me.TxtRebat.AllowNegative = False
        Me.TxtRebat.AllowPerSign = False
        Me.TxtRebat.AllowPlusSign = False
        Me.TxtRebat.AllowToolTip = True
        Me.TxtRebat.DecimalPlaces = CType(2, Short)
        Me.TxtRebat.ExitOnEscKey = True
        Me.TxtRebat.ForeColor = System.Drawing.Color.Navy
        Me.TxtRebat.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRebat.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRebat.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRebat.HelpText = Nothing
        Me.TxtRebat.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRebat.Location = New System.Drawing.Point(209, 38)
        Me.TxtRebat.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRebat.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRebat.Max = CType(99, Long)
        Me.TxtRebat.MaxLength = 6
        Me.TxtRebat.Min = CType(0, Long)
        Me.TxtRebat.Name = "TxtRebat"
        Me.TxtRebat.NextOnEnter = True
        Me.TxtRebat.Size = New System.Drawing.Size(91, 20)
        Me.TxtRebat.TabIndex = 8
        Me.TxtRebat.Text = "0"
        Me.TxtRebat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRebat.ToolTip = Nothing
        Me.TxtRebat.UseFunctionKeys = False
        Me.TxtRebat.UseUpDownArrowKeys = False
        Me.TxtRebat.Visible = False
        '
        'TxtDisc2
        '
        Me.TxtDisc2.AllHelpText = True
        Me.TxtDisc2.AllowDecimal = True
        Me.TxtDisc2.AllowFormulas = True
        Me.TxtDisc2.AllowForQty = True
        Me.TxtDisc2.AllowNegative = False
        Me.TxtDisc2.AllowPerSign = False
        Me.TxtDisc2.AllowPlusSign = False
        Me.TxtDisc2.AllowToolTip = True
        Me.TxtDisc2.DecimalPlaces = CType(2, Short)
        Me.TxtDisc2.ExitOnEscKey = True
        Me.TxtDisc2.ForeColor = System.Drawing.Color.Navy
        Me.TxtDisc2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDisc2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDisc2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDisc2.HelpText = Nothing
        Me.TxtDisc2.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDisc2.Location = New System.Drawing.Point(320, 38)
        Me.TxtDisc2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDisc2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDisc2.Max = CType(99, Long)
        Me.TxtDisc2.MaxLength = 6
        Me.TxtDisc2.Min = CType(0, Long)
        Me.TxtDisc2.Name = "TxtDisc2"
        Me.TxtDisc2.NextOnEnter = True
        Me.TxtDisc2.Size = New System.Drawing.Size(86, 20)
        Me.TxtDisc2.TabIndex = 7
        Me.TxtDisc2.Text = "0"
        Me.TxtDisc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDisc2.ToolTip = Nothing
        Me.TxtDisc2.UseFunctionKeys = False
        Me.TxtDisc2.UseUpDownArrowKeys = False
        Me.TxtDisc2.Visible = False
        '
        'TxtDisc1
        '
        Me.TxtDisc1.AllHelpText = True
        Me.TxtDisc1.AllowDecimal = True
        Me.TxtDisc1.AllowFormulas = True
        Me.TxtDisc1.AllowForQty = True
        Me.TxtDisc1.AllowNegative = False
        Me.TxtDisc1.AllowPerSign = False
        Me.TxtDisc1.AllowPlusSign = False
        Me.TxtDisc1.AllowToolTip = True
        Me.TxtDisc1.DecimalPlaces = CType(2, Short)
        Me.TxtDisc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDisc1.ExitOnEscKey = True
        Me.TxtDisc1.ForeColor = System.Drawing.Color.Navy
        Me.TxtDisc1.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDisc1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDisc1.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDisc1.HelpText = Nothing
        Me.TxtDisc1.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDisc1.Location = New System.Drawing.Point(591, 18)
        Me.TxtDisc1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDisc1.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDisc1.Max = CType(99, Long)
        Me.TxtDisc1.MaxLength = 6
        Me.TxtDisc1.Min = CType(0, Long)
        Me.TxtDisc1.Name = "TxtDisc1"
        Me.TxtDisc1.NextOnEnter = True
        Me.TxtDisc1.Size = New System.Drawing.Size(63, 20)
        Me.TxtDisc1.TabIndex = 6
        Me.TxtDisc1.Text = "0"
        Me.TxtDisc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDisc1.ToolTip = Nothing
        Me.TxtDisc1.UseFunctionKeys = False
        Me.TxtDisc1.UseUpDownArrowKeys = False
        '
        'UserLabel11
        '
        Me.UserLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(660, 2)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(28, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Tax"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'TxtTax
        '
        Me.TxtTax.AllowEmpty = False
        Me.TxtTax.AllowOnlyListValues = False
        Me.TxtTax.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Upper
        Me.TxtTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtTax.ForeColor = System.Drawing.Color.Navy
        Me.TxtTax.FormattingEnabled = True
        Me.TxtTax.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtTax.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTax.IsAllowDigits = True
        Me.TxtTax.IsAllowSpace = True
        Me.TxtTax.IsAllowSplChars = True
        Me.TxtTax.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtTax.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTax.Location = New System.Drawing.Point(660, 18)
        Me.TxtTax.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTax.Name = "TxtTax"
        Me.TxtTax.Size = New System.Drawing.Size(65, 21)
        Me.TxtTax.Sorted = True
        Me.TxtTax.SpecialCharList = "&-/@"
        Me.TxtTax.TabIndex = 7
        Me.TxtTax.UseFunctionKeys = False
        '
        'UserLabel12
        '
        Me.UserLabel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(731, 2)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(58, 13)
        Me.UserLabel12.TabIndex = 0
        Me.UserLabel12.Text = "Net Rate"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TxtNetRate
        '
        Me.TxtNetRate.AllHelpText = True
        Me.TxtNetRate.AllowDecimal = True
        Me.TxtNetRate.AllowFormulas = True
        Me.TxtNetRate.AllowForQty = True
        Me.TxtNetRate.AllowNegative = False
        Me.TxtNetRate.AllowPerSign = False
        Me.TxtNetRate.AllowPlusSign = False
        Me.TxtNetRate.AllowToolTip = True
        Me.TxtNetRate.DecimalPlaces = CType(2, Short)
        Me.TxtNetRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetRate.ExitOnEscKey = True
        Me.TxtNetRate.ForeColor = System.Drawing.Color.Navy
        Me.TxtNetRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtNetRate.HelpText = Nothing
        Me.TxtNetRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetRate.Location = New System.Drawing.Point(731, 18)
        Me.TxtNetRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetRate.Max = CType(100000000000000, Long)
        Me.TxtNetRate.MaxLength = 16
        Me.TxtNetRate.Min = CType(0, Long)
        Me.TxtNetRate.Name = "TxtNetRate"
        Me.TxtNetRate.NextOnEnter = True
        Me.TxtNetRate.Size = New System.Drawing.Size(87, 20)
        Me.TxtNetRate.TabIndex = 8
        Me.TxtNetRate.Text = "0"
        Me.TxtNetRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetRate.ToolTip = Nothing
        Me.TxtNetRate.UseFunctionKeys = False
        Me.TxtNetRate.UseUpDownArrowKeys = False
        '
        'UserLabel14
        '
        Me.UserLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(824, 2)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(49, 13)
        Me.UserLabel14.TabIndex = 0
        Me.UserLabel14.Text = "Amount"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'TxtAmount
        '
        Me.TxtAmount.AllHelpText = True
        Me.TxtAmount.AllowDecimal = True
        Me.TxtAmount.AllowFormulas = True
        Me.TxtAmount.AllowForQty = True
        Me.TxtAmount.AllowNegative = False
        Me.TxtAmount.AllowPerSign = False
        Me.TxtAmount.AllowPlusSign = False
        Me.TxtAmount.AllowToolTip = True
        Me.TxtAmount.DecimalPlaces = CType(2, Short)
        Me.TxtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAmount.ExitOnEscKey = True
        Me.TxtAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtAmount.HelpText = Nothing
        Me.TxtAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtAmount.Location = New System.Drawing.Point(824, 18)
        Me.TxtAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtAmount.Max = CType(100000000000000, Long)
        Me.TxtAmount.MaxLength = 16
        Me.TxtAmount.Min = CType(0, Long)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.NextOnEnter = True
        Me.TxtAmount.Size = New System.Drawing.Size(94, 20)
        Me.TxtAmount.TabIndex = 9
        Me.TxtAmount.Text = "0"
        Me.TxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAmount.ToolTip = Nothing
        Me.TxtAmount.UseFunctionKeys = False
        Me.TxtAmount.UseUpDownArrowKeys = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtNarration)
        Me.Panel1.Controls.Add(Me.TxtTotalQty)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.TxtNetTotal)
        Me.Panel1.Controls.Add(Me.TxtAvailableStock)
        Me.Panel1.Controls.Add(Me.UserLabel23)
        Me.Panel1.Controls.Add(Me.UserLabel24)
        Me.Panel1.Controls.Add(Me.label222)
        Me.Panel1.Controls.Add(Me.TxtInwords)
        Me.Panel1.Controls.Add(Me.TxtRoundOff)
        Me.Panel1.Controls.Add(Me.TxtLessAdd)
        Me.Panel1.Controls.Add(Me.TxtTaxTotal)
        Me.Panel1.Controls.Add(Me.TxtSubtotal)
        Me.Panel1.Controls.Add(Me.label344)
        Me.Panel1.Controls.Add(Me.UserLabel17)
        Me.Panel1.Controls.Add(Me.UserLabel16)
        Me.Panel1.Controls.Add(Me.UserLabel15)
        Me.Panel1.Controls.Add(Me.UserLabel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 335)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1046, 121)
        Me.Panel1.TabIndex = 4
        '
        'TxtNarration
        '
        Me.TxtNarration.BackColor = System.Drawing.Color.White
        Me.TxtNarration.ForeColor = System.Drawing.Color.Maroon
        Me.TxtNarration.Location = New System.Drawing.Point(248, 36)
        Me.TxtNarration.MaxLength = 150
        Me.TxtNarration.Multiline = True
        Me.TxtNarration.Name = "TxtNarration"
        Me.TxtNarration.Size = New System.Drawing.Size(298, 47)
        Me.TxtNarration.TabIndex = 3
        '
        'TxtTotalQty
        '
        Me.TxtTotalQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTotalQty.BackColor = System.Drawing.Color.White
        Me.TxtTotalQty.ForeColor = System.Drawing.Color.Maroon
        Me.TxtTotalQty.Location = New System.Drawing.Point(275, 3)
        Me.TxtTotalQty.Name = "TxtTotalQty"
        Me.TxtTotalQty.ReadOnly = True
        Me.TxtTotalQty.Size = New System.Drawing.Size(100, 20)
        Me.TxtTotalQty.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TxtPaidAmount)
        Me.GroupBox2.Controls.Add(Me.UserLabel18)
        Me.GroupBox2.Controls.Add(Me.UserLabel19)
        Me.GroupBox2.Controls.Add(Me.TxtPaidBalance)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(437, 59)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(311, 62)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Advance Payment"
        '
        'TxtPaidAmount
        '
        Me.TxtPaidAmount.AllHelpText = True
        Me.TxtPaidAmount.AllowDecimal = True
        Me.TxtPaidAmount.AllowFormulas = True
        Me.TxtPaidAmount.AllowForQty = True
        Me.TxtPaidAmount.AllowNegative = False
        Me.TxtPaidAmount.AllowPerSign = False
        Me.TxtPaidAmount.AllowPlusSign = False
        Me.TxtPaidAmount.AllowToolTip = True
        Me.TxtPaidAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaidAmount.DecimalPlaces = CType(2, Short)
        Me.TxtPaidAmount.ExitOnEscKey = True
        Me.TxtPaidAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPaidAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPaidAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPaidAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPaidAmount.HelpText = Nothing
        Me.TxtPaidAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPaidAmount.Location = New System.Drawing.Point(136, 16)
        Me.TxtPaidAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPaidAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPaidAmount.Max = CType(100000000000000, Long)
        Me.TxtPaidAmount.MaxLength = 12
        Me.TxtPaidAmount.Min = CType(0, Long)
        Me.TxtPaidAmount.Name = "TxtPaidAmount"
        Me.TxtPaidAmount.NextOnEnter = True
        Me.TxtPaidAmount.Size = New System.Drawing.Size(163, 20)
        Me.TxtPaidAmount.TabIndex = 1
        Me.TxtPaidAmount.Text = "0"
        Me.TxtPaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPaidAmount.ToolTip = Nothing
        Me.TxtPaidAmount.UseFunctionKeys = False
        Me.TxtPaidAmount.UseUpDownArrowKeys = False
        '
        'UserLabel18
        '
        Me.UserLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel18.AutoSize = True
        Me.UserLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel18.Location = New System.Drawing.Point(14, 40)
        Me.UserLabel18.Name = "UserLabel18"
        Me.UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel18.Size = New System.Drawing.Size(53, 13)
        Me.UserLabel18.TabIndex = 0
        Me.UserLabel18.Text = "Balance"
        Me.UserLabel18.TextEnglishCode = Nothing
        '
        'UserLabel19
        '
        Me.UserLabel19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel19.AutoSize = True
        Me.UserLabel19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel19.Location = New System.Drawing.Point(14, 16)
        Me.UserLabel19.Name = "UserLabel19"
        Me.UserLabel19.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel19.Size = New System.Drawing.Size(78, 13)
        Me.UserLabel19.TabIndex = 0
        Me.UserLabel19.Text = "Paid Amount"
        Me.UserLabel19.TextEnglishCode = Nothing
        '
        'TxtPaidBalance
        '
        Me.TxtPaidBalance.AllHelpText = True
        Me.TxtPaidBalance.AllowDecimal = False
        Me.TxtPaidBalance.AllowFormulas = False
        Me.TxtPaidBalance.AllowForQty = True
        Me.TxtPaidBalance.AllowNegative = False
        Me.TxtPaidBalance.AllowPerSign = False
        Me.TxtPaidBalance.AllowPlusSign = False
        Me.TxtPaidBalance.AllowToolTip = True
        Me.TxtPaidBalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaidBalance.DecimalPlaces = CType(2, Short)
        Me.TxtPaidBalance.ExitOnEscKey = True
        Me.TxtPaidBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPaidBalance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPaidBalance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPaidBalance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPaidBalance.HelpText = Nothing
        Me.TxtPaidBalance.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPaidBalance.Location = New System.Drawing.Point(136, 38)
        Me.TxtPaidBalance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPaidBalance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPaidBalance.Max = CType(100000000000000, Long)
        Me.TxtPaidBalance.Min = CType(0, Long)
        Me.TxtPaidBalance.Name = "TxtPaidBalance"
        Me.TxtPaidBalance.NextOnEnter = True
        Me.TxtPaidBalance.ReadOnly = True
        Me.TxtPaidBalance.Size = New System.Drawing.Size(163, 20)
        Me.TxtPaidBalance.TabIndex = 1
        Me.TxtPaidBalance.Text = "0"
        Me.TxtPaidBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtPaidBalance.ToolTip = Nothing
        Me.TxtPaidBalance.UseFunctionKeys = False
        Me.TxtPaidBalance.UseUpDownArrowKeys = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TxtCashPer)
        Me.GroupBox1.Controls.Add(Me.TxtCashDiscount)
        Me.GroupBox1.Controls.Add(Me.UserLabel21)
        Me.GroupBox1.Controls.Add(Me.UserLabel22)
        Me.GroupBox1.Controls.Add(Me.UserLabel20)
        Me.GroupBox1.Controls.Add(Me.txtCashDiscbalance)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(437, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(310, 62)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cash Discount"
        '
        'TxtCashPer
        '
        Me.TxtCashPer.AllHelpText = True
        Me.TxtCashPer.AllowDecimal = True
        Me.TxtCashPer.AllowFormulas = True
        Me.TxtCashPer.AllowForQty = True
        Me.TxtCashPer.AllowNegative = False
        Me.TxtCashPer.AllowPerSign = True
        Me.TxtCashPer.AllowPlusSign = False
        Me.TxtCashPer.AllowToolTip = True
        Me.TxtCashPer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCashPer.DecimalPlaces = CType(2, Short)
        Me.TxtCashPer.ExitOnEscKey = True
        Me.TxtCashPer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCashPer.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCashPer.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCashPer.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtCashPer.HelpText = Nothing
        Me.TxtCashPer.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCashPer.Location = New System.Drawing.Point(134, 13)
        Me.TxtCashPer.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCashPer.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCashPer.Max = CType(99, Long)
        Me.TxtCashPer.MaxLength = 5
        Me.TxtCashPer.Min = CType(0, Long)
        Me.TxtCashPer.Name = "TxtCashPer"
        Me.TxtCashPer.NextOnEnter = True
        Me.TxtCashPer.Size = New System.Drawing.Size(54, 20)
        Me.TxtCashPer.TabIndex = 1
        Me.TxtCashPer.Text = "0"
        Me.TxtCashPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCashPer.ToolTip = Nothing
        Me.TxtCashPer.UseFunctionKeys = False
        Me.TxtCashPer.UseUpDownArrowKeys = False
        '
        'TxtCashDiscount
        '
        Me.TxtCashDiscount.AllHelpText = True
        Me.TxtCashDiscount.AllowDecimal = True
        Me.TxtCashDiscount.AllowFormulas = True
        Me.TxtCashDiscount.AllowForQty = True
        Me.TxtCashDiscount.AllowNegative = False
        Me.TxtCashDiscount.AllowPerSign = True
        Me.TxtCashDiscount.AllowPlusSign = False
        Me.TxtCashDiscount.AllowToolTip = True
        Me.TxtCashDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCashDiscount.DecimalPlaces = CType(2, Short)
        Me.TxtCashDiscount.ExitOnEscKey = True
        Me.TxtCashDiscount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCashDiscount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCashDiscount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCashDiscount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtCashDiscount.HelpText = Nothing
        Me.TxtCashDiscount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCashDiscount.Location = New System.Drawing.Point(211, 14)
        Me.TxtCashDiscount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCashDiscount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCashDiscount.Max = CType(100000000000000, Long)
        Me.TxtCashDiscount.MaxLength = 12
        Me.TxtCashDiscount.Min = CType(0, Long)
        Me.TxtCashDiscount.Name = "TxtCashDiscount"
        Me.TxtCashDiscount.NextOnEnter = True
        Me.TxtCashDiscount.Size = New System.Drawing.Size(89, 20)
        Me.TxtCashDiscount.TabIndex = 1
        Me.TxtCashDiscount.Text = "0"
        Me.TxtCashDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCashDiscount.ToolTip = Nothing
        Me.TxtCashDiscount.UseFunctionKeys = False
        Me.TxtCashDiscount.UseUpDownArrowKeys = False
        '
        'UserLabel21
        '
        Me.UserLabel21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel21.AutoSize = True
        Me.UserLabel21.Location = New System.Drawing.Point(185, 16)
        Me.UserLabel21.Name = "UserLabel21"
        Me.UserLabel21.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel21.Size = New System.Drawing.Size(16, 13)
        Me.UserLabel21.TabIndex = 0
        Me.UserLabel21.Text = "%"
        Me.UserLabel21.TextEnglishCode = Nothing
        '
        'UserLabel22
        '
        Me.UserLabel22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel22.AutoSize = True
        Me.UserLabel22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel22.Location = New System.Drawing.Point(22, 38)
        Me.UserLabel22.Name = "UserLabel22"
        Me.UserLabel22.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel22.Size = New System.Drawing.Size(77, 13)
        Me.UserLabel22.TabIndex = 0
        Me.UserLabel22.Text = "Net Balance"
        Me.UserLabel22.TextEnglishCode = Nothing
        '
        'UserLabel20
        '
        Me.UserLabel20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel20.AutoSize = True
        Me.UserLabel20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel20.Location = New System.Drawing.Point(22, 14)
        Me.UserLabel20.Name = "UserLabel20"
        Me.UserLabel20.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel20.Size = New System.Drawing.Size(89, 13)
        Me.UserLabel20.TabIndex = 0
        Me.UserLabel20.Text = "Cash Discount"
        Me.UserLabel20.TextEnglishCode = Nothing
        '
        'txtCashDiscbalance
        '
        Me.txtCashDiscbalance.AllHelpText = True
        Me.txtCashDiscbalance.AllowDecimal = False
        Me.txtCashDiscbalance.AllowFormulas = False
        Me.txtCashDiscbalance.AllowForQty = True
        Me.txtCashDiscbalance.AllowNegative = False
        Me.txtCashDiscbalance.AllowPerSign = False
        Me.txtCashDiscbalance.AllowPlusSign = False
        Me.txtCashDiscbalance.AllowToolTip = True
        Me.txtCashDiscbalance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCashDiscbalance.DecimalPlaces = CType(2, Short)
        Me.txtCashDiscbalance.ExitOnEscKey = True
        Me.txtCashDiscbalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCashDiscbalance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.txtCashDiscbalance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtCashDiscbalance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtCashDiscbalance.HelpText = Nothing
        Me.txtCashDiscbalance.LFocusBackColor = System.Drawing.Color.White
        Me.txtCashDiscbalance.Location = New System.Drawing.Point(134, 36)
        Me.txtCashDiscbalance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtCashDiscbalance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.txtCashDiscbalance.Max = CType(100000000000000, Long)
        Me.txtCashDiscbalance.Min = CType(0, Long)
        Me.txtCashDiscbalance.Name = "txtCashDiscbalance"
        Me.txtCashDiscbalance.NextOnEnter = True
        Me.txtCashDiscbalance.ReadOnly = True
        Me.txtCashDiscbalance.Size = New System.Drawing.Size(166, 20)
        Me.txtCashDiscbalance.TabIndex = 1
        Me.txtCashDiscbalance.Text = "0"
        Me.txtCashDiscbalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCashDiscbalance.ToolTip = Nothing
        Me.txtCashDiscbalance.UseFunctionKeys = False
        Me.txtCashDiscbalance.UseUpDownArrowKeys = False
        '
        'TxtNetTotal
        '
        Me.TxtNetTotal.AllHelpText = True
        Me.TxtNetTotal.AllowDecimal = False
        Me.TxtNetTotal.AllowFormulas = False
        Me.TxtNetTotal.AllowForQty = True
        Me.TxtNetTotal.AllowNegative = False
        Me.TxtNetTotal.AllowPerSign = False
        Me.TxtNetTotal.AllowPlusSign = False
        Me.TxtNetTotal.AllowToolTip = True
        Me.TxtNetTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNetTotal.DecimalPlaces = CType(2, Short)
        Me.TxtNetTotal.ExitOnEscKey = True
        Me.TxtNetTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtNetTotal.HelpText = Nothing
        Me.TxtNetTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetTotal.Location = New System.Drawing.Point(846, 93)
        Me.TxtNetTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetTotal.Max = CType(100000000000000, Long)
        Me.TxtNetTotal.Min = CType(0, Long)
        Me.TxtNetTotal.Name = "TxtNetTotal"
        Me.TxtNetTotal.NextOnEnter = True
        Me.TxtNetTotal.ReadOnly = True
        Me.TxtNetTotal.Size = New System.Drawing.Size(189, 20)
        Me.TxtNetTotal.TabIndex = 1
        Me.TxtNetTotal.Text = "0"
        Me.TxtNetTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetTotal.ToolTip = Nothing
        Me.TxtNetTotal.UseFunctionKeys = False
        Me.TxtNetTotal.UseUpDownArrowKeys = False
        '
        'TxtAvailableStock
        '
        Me.TxtAvailableStock.BackColor = System.Drawing.Color.Black
        Me.TxtAvailableStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAvailableStock.ForeColor = System.Drawing.Color.Red
        Me.TxtAvailableStock.Location = New System.Drawing.Point(3, 33)
        Me.TxtAvailableStock.Name = "TxtAvailableStock"
        Me.TxtAvailableStock.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TxtAvailableStock.Size = New System.Drawing.Size(241, 49)
        Me.TxtAvailableStock.TabIndex = 0
        Me.TxtAvailableStock.Text = "0"
        Me.TxtAvailableStock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtAvailableStock.TextEnglishCode = Nothing
        '
        'UserLabel23
        '
        Me.UserLabel23.AutoSize = True
        Me.UserLabel23.ForeColor = System.Drawing.Color.Maroon
        Me.UserLabel23.Location = New System.Drawing.Point(3, 18)
        Me.UserLabel23.Name = "UserLabel23"
        Me.UserLabel23.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel23.Size = New System.Drawing.Size(96, 13)
        Me.UserLabel23.TabIndex = 0
        Me.UserLabel23.Text = "Stock Available"
        Me.UserLabel23.TextEnglishCode = Nothing
        '
        'UserLabel24
        '
        Me.UserLabel24.AutoSize = True
        Me.UserLabel24.Location = New System.Drawing.Point(244, 18)
        Me.UserLabel24.Name = "UserLabel24"
        Me.UserLabel24.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel24.Size = New System.Drawing.Size(59, 13)
        Me.UserLabel24.TabIndex = 0
        Me.UserLabel24.Text = "Narration"
        Me.UserLabel24.TextEnglishCode = Nothing
        '
        'label222
        '
        Me.label222.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label222.AutoSize = True
        Me.label222.Location = New System.Drawing.Point(203, 4)
        Me.label222.Name = "label222"
        Me.label222.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.label222.Size = New System.Drawing.Size(59, 13)
        Me.label222.TabIndex = 0
        Me.label222.Text = "Total Qty"
        Me.label222.TextEnglishCode = Nothing
        '
        'TxtInwords
        '
        Me.TxtInwords.Location = New System.Drawing.Point(3, 81)
        Me.TxtInwords.Name = "TxtInwords"
        Me.TxtInwords.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TxtInwords.Size = New System.Drawing.Size(728, 40)
        Me.TxtInwords.TabIndex = 0
        Me.TxtInwords.Text = "In words"
        Me.TxtInwords.TextEnglishCode = Nothing
        '
        'TxtRoundOff
        '
        Me.TxtRoundOff.AllHelpText = True
        Me.TxtRoundOff.AllowDecimal = True
        Me.TxtRoundOff.AllowFormulas = True
        Me.TxtRoundOff.AllowForQty = False
        Me.TxtRoundOff.AllowNegative = True
        Me.TxtRoundOff.AllowPerSign = False
        Me.TxtRoundOff.AllowPlusSign = False
        Me.TxtRoundOff.AllowToolTip = True
        Me.TxtRoundOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtRoundOff.DecimalPlaces = CType(2, Short)
        Me.TxtRoundOff.ExitOnEscKey = True
        Me.TxtRoundOff.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRoundOff.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRoundOff.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRoundOff.HelpText = Nothing
        Me.TxtRoundOff.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRoundOff.Location = New System.Drawing.Point(846, 70)
        Me.TxtRoundOff.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRoundOff.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRoundOff.Max = CType(100000000000000, Long)
        Me.TxtRoundOff.Min = CType(-100000000000000, Long)
        Me.TxtRoundOff.Name = "TxtRoundOff"
        Me.TxtRoundOff.NextOnEnter = True
        Me.TxtRoundOff.ReadOnly = True
        Me.TxtRoundOff.Size = New System.Drawing.Size(189, 20)
        Me.TxtRoundOff.TabIndex = 1
        Me.TxtRoundOff.Text = "0"
        Me.TxtRoundOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRoundOff.ToolTip = Nothing
        Me.TxtRoundOff.UseFunctionKeys = False
        Me.TxtRoundOff.UseUpDownArrowKeys = False
        '
        'TxtLessAdd
        '
        Me.TxtLessAdd.AllHelpText = True
        Me.TxtLessAdd.AllowDecimal = True
        Me.TxtLessAdd.AllowFormulas = True
        Me.TxtLessAdd.AllowForQty = True
        Me.TxtLessAdd.AllowNegative = False
        Me.TxtLessAdd.AllowPerSign = False
        Me.TxtLessAdd.AllowPlusSign = False
        Me.TxtLessAdd.AllowToolTip = True
        Me.TxtLessAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtLessAdd.DecimalPlaces = CType(2, Short)
        Me.TxtLessAdd.ExitOnEscKey = True
        Me.TxtLessAdd.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLessAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLessAdd.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtLessAdd.HelpText = Nothing
        Me.TxtLessAdd.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLessAdd.Location = New System.Drawing.Point(846, 48)
        Me.TxtLessAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLessAdd.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtLessAdd.Max = CType(100000000000000, Long)
        Me.TxtLessAdd.MaxLength = 12
        Me.TxtLessAdd.Min = CType(-100000000000000, Long)
        Me.TxtLessAdd.Name = "TxtLessAdd"
        Me.TxtLessAdd.NextOnEnter = True
        Me.TxtLessAdd.Size = New System.Drawing.Size(189, 20)
        Me.TxtLessAdd.TabIndex = 1
        Me.TxtLessAdd.Text = "0"
        Me.TxtLessAdd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtLessAdd.ToolTip = Nothing
        Me.TxtLessAdd.UseFunctionKeys = False
        Me.TxtLessAdd.UseUpDownArrowKeys = False
        '
        'TxtTaxTotal
        '
        Me.TxtTaxTotal.AllHelpText = True
        Me.TxtTaxTotal.AllowDecimal = False
        Me.TxtTaxTotal.AllowFormulas = False
        Me.TxtTaxTotal.AllowForQty = True
        Me.TxtTaxTotal.AllowNegative = False
        Me.TxtTaxTotal.AllowPerSign = False
        Me.TxtTaxTotal.AllowPlusSign = False
        Me.TxtTaxTotal.AllowToolTip = True
        Me.TxtTaxTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTaxTotal.DecimalPlaces = CType(2, Short)
        Me.TxtTaxTotal.ExitOnEscKey = True
        Me.TxtTaxTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTaxTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTaxTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtTaxTotal.HelpText = Nothing
        Me.TxtTaxTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTaxTotal.Location = New System.Drawing.Point(846, 25)
        Me.TxtTaxTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTaxTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTaxTotal.Max = CType(100000000000000, Long)
        Me.TxtTaxTotal.Min = CType(0, Long)
        Me.TxtTaxTotal.Name = "TxtTaxTotal"
        Me.TxtTaxTotal.NextOnEnter = True
        Me.TxtTaxTotal.ReadOnly = True
        Me.TxtTaxTotal.Size = New System.Drawing.Size(189, 20)
        Me.TxtTaxTotal.TabIndex = 1
        Me.TxtTaxTotal.Text = "0"
        Me.TxtTaxTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtTaxTotal.ToolTip = Nothing
        Me.TxtTaxTotal.UseFunctionKeys = False
        Me.TxtTaxTotal.UseUpDownArrowKeys = False
        '
        'TxtSubtotal
        '
        Me.TxtSubtotal.AllHelpText = True
        Me.TxtSubtotal.AllowDecimal = False
        Me.TxtSubtotal.AllowFormulas = False
        Me.TxtSubtotal.AllowForQty = True
        Me.TxtSubtotal.AllowNegative = False
        Me.TxtSubtotal.AllowPerSign = False
        Me.TxtSubtotal.AllowPlusSign = False
        Me.TxtSubtotal.AllowToolTip = True
        Me.TxtSubtotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSubtotal.DecimalPlaces = CType(2, Short)
        Me.TxtSubtotal.ExitOnEscKey = True
        Me.TxtSubtotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSubtotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSubtotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSubtotal.HelpText = Nothing
        Me.TxtSubtotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSubtotal.Location = New System.Drawing.Point(846, 2)
        Me.TxtSubtotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSubtotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSubtotal.Max = CType(100000000000000, Long)
        Me.TxtSubtotal.Min = CType(0, Long)
        Me.TxtSubtotal.Name = "TxtSubtotal"
        Me.TxtSubtotal.NextOnEnter = True
        Me.TxtSubtotal.ReadOnly = True
        Me.TxtSubtotal.Size = New System.Drawing.Size(189, 20)
        Me.TxtSubtotal.TabIndex = 1
        Me.TxtSubtotal.Text = "0"
        Me.TxtSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSubtotal.ToolTip = Nothing
        Me.TxtSubtotal.UseFunctionKeys = False
        Me.TxtSubtotal.UseUpDownArrowKeys = False
        '
        'label344
        '
        Me.label344.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label344.AutoSize = True
        Me.label344.Location = New System.Drawing.Point(749, 74)
        Me.label344.Name = "label344"
        Me.label344.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.label344.Size = New System.Drawing.Size(65, 13)
        Me.label344.TabIndex = 0
        Me.label344.Text = "Round Off"
        Me.label344.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        Me.UserLabel17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.Location = New System.Drawing.Point(749, 97)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(73, 13)
        Me.UserLabel17.TabIndex = 0
        Me.UserLabel17.Text = "Net Amount"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'UserLabel16
        '
        Me.UserLabel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.Location = New System.Drawing.Point(749, 52)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(61, 13)
        Me.UserLabel16.TabIndex = 0
        Me.UserLabel16.Text = "Less/Add"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'UserLabel15
        '
        Me.UserLabel15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.Location = New System.Drawing.Point(749, 29)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(74, 13)
        Me.UserLabel15.TabIndex = 0
        Me.UserLabel15.Text = "Tax Amount"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        Me.UserLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(749, 6)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(58, 13)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "SubTotal"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'InventoryFromAdvSimpleWithoutColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "InventoryFromAdvSimpleWithoutColor"
        Me.Size = New System.Drawing.Size(1046, 513)
        Me.VhTitle2.ResumeLayout(False)
        Me.VhTitle2.PerformLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.VhTittle3.ResumeLayout(False)
        Me.VhTittle3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
