Partial Class Upgrade
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxtPath = New UserLabel.UserLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TxtVats = New System.Windows.Forms.ListBox
        Me.TxtNetProfit = New UserNumericTextBox.UserNumericTextBox
        Me.TxtIncomeAmount = New UserNumericTextBox.UserNumericTextBox
        Me.TxtProfit = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSalesAmount = New UserNumericTextBox.UserNumericTextBox
        Me.TxtExpenseAmount = New UserNumericTextBox.UserNumericTextBox
        Me.TxtPurchaseAmount = New UserNumericTextBox.UserNumericTextBox
        Me.BtnProcess = New UserButton.UserButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.UserButton6 = New UserButton.UserButton
        Me.UserButton5 = New UserButton.UserButton
        Me.ledgerzerolists = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ledgerlists = New System.Windows.Forms.DataGridView
        Me.tlname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.UserButton10 = New UserButton.UserButton
        Me.UserButton9 = New UserButton.UserButton
        Me.UserButton7 = New UserButton.UserButton
        Me.UserButton8 = New UserButton.UserButton
        Me.TxtExpenseList = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtIncomesLists = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.UserButton13 = New UserButton.UserButton
        Me.UserButton14 = New UserButton.UserButton
        Me.TxtOtherLedgers = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtOtherLedgersZero = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.UserLabel15 = New UserLabel.UserLabel
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.UserButton15 = New UserButton.UserButton
        Me.UserButton16 = New UserButton.UserButton
        Me.TxtStockListZero = New System.Windows.Forms.DataGridView
        Me.TxtstockList = New System.Windows.Forms.DataGridView
        Me.UserLabel18 = New UserLabel.UserLabel
        Me.UserLabel19 = New UserLabel.UserLabel
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.UserButton11 = New UserButton.UserButton
        Me.UserButton12 = New UserButton.UserButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLabel16 = New UserLabel.UserLabel
        Me.UserLabel17 = New UserLabel.UserLabel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.UserButton3 = New UserButton.UserButton
        Me.UserLabel20 = New UserLabel.UserLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtUpdateStatus = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.ledgerzerolists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledgerlists, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.TxtExpenseList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncomesLists, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.TxtOtherLedgers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOtherLedgersZero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.TxtStockListZero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtstockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(432, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 42)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Select Older Database "
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtPath
        '
        Me.TxtPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPath.Location = New System.Drawing.Point(3, 0)
        Me.TxtPath.Name = "TxtPath"
        Me.TxtPath.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TxtPath.Size = New System.Drawing.Size(72, 48)
        Me.TxtPath.TabIndex = 3
        Me.TxtPath.Text = "path"
        Me.TxtPath.TextEnglishCode = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.UserButton2)
        Me.GroupBox1.Controls.Add(Me.UserButton1)
        Me.GroupBox1.Controls.Add(Me.UserLabel7)
        Me.GroupBox1.Controls.Add(Me.UserLabel4)
        Me.GroupBox1.Controls.Add(Me.UserLabel2)
        Me.GroupBox1.Controls.Add(Me.UserLabel6)
        Me.GroupBox1.Controls.Add(Me.UserLabel5)
        Me.GroupBox1.Controls.Add(Me.UserLabel3)
        Me.GroupBox1.Controls.Add(Me.UserLabel1)
        Me.GroupBox1.Controls.Add(Me.TxtVats)
        Me.GroupBox1.Controls.Add(Me.TxtNetProfit)
        Me.GroupBox1.Controls.Add(Me.TxtIncomeAmount)
        Me.GroupBox1.Controls.Add(Me.TxtProfit)
        Me.GroupBox1.Controls.Add(Me.TxtSalesAmount)
        Me.GroupBox1.Controls.Add(Me.TxtExpenseAmount)
        Me.GroupBox1.Controls.Add(Me.TxtPurchaseAmount)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(928, 482)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Profit & Loss Account"
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Location = New System.Drawing.Point(638, 187)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(75, 23)
        Me.UserButton2.TabIndex = 14
        Me.UserButton2.Text = "Delete"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(557, 188)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(75, 23)
        Me.UserButton1.TabIndex = 14
        Me.UserButton1.Text = "Add"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel7.Location = New System.Drawing.Point(554, 24)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(35, 15)
        Me.UserLabel7.TabIndex = 13
        Me.UserLabel7.Text = "VAT "
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel4.Location = New System.Drawing.Point(251, 87)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(54, 15)
        Me.UserLabel4.TabIndex = 13
        Me.UserLabel4.Text = "Income"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel2.Location = New System.Drawing.Point(251, 27)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(66, 15)
        Me.UserLabel2.TabIndex = 13
        Me.UserLabel2.Text = "Sales A/c"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel6.Location = New System.Drawing.Point(11, 120)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(67, 15)
        Me.UserLabel6.TabIndex = 13
        Me.UserLabel6.Text = "Net Profit"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel5.Location = New System.Drawing.Point(11, 51)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(82, 15)
        Me.UserLabel5.TabIndex = 13
        Me.UserLabel5.Text = "Gross Profit"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel3.Location = New System.Drawing.Point(11, 87)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(62, 15)
        Me.UserLabel3.TabIndex = 13
        Me.UserLabel3.Text = "Expense"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(11, 27)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(90, 15)
        Me.UserLabel1.TabIndex = 13
        Me.UserLabel1.Text = "Purchase A/c"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtVats
        '
        Me.TxtVats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVats.FormattingEnabled = True
        Me.TxtVats.ItemHeight = 15
        Me.TxtVats.Location = New System.Drawing.Point(557, 42)
        Me.TxtVats.Name = "TxtVats"
        Me.TxtVats.Size = New System.Drawing.Size(156, 139)
        Me.TxtVats.TabIndex = 12
        '
        'TxtNetProfit
        '
        Me.TxtNetProfit.AllHelpText = True
        Me.TxtNetProfit.AllowDecimal = False
        Me.TxtNetProfit.AllowFormulas = False
        Me.TxtNetProfit.AllowForQty = True
        Me.TxtNetProfit.AllowNegative = False
        Me.TxtNetProfit.AllowPerSign = False
        Me.TxtNetProfit.AllowPlusSign = False
        Me.TxtNetProfit.AllowToolTip = True
        Me.TxtNetProfit.DecimalPlaces = CType(2, Short)
        Me.TxtNetProfit.ExitOnEscKey = True
        Me.TxtNetProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetProfit.ForeColor = System.Drawing.Color.Navy
        Me.TxtNetProfit.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetProfit.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetProfit.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtNetProfit.HelpText = Nothing
        Me.TxtNetProfit.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetProfit.Location = New System.Drawing.Point(107, 114)
        Me.TxtNetProfit.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetProfit.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetProfit.Max = CType(100000000000000, Long)
        Me.TxtNetProfit.Min = CType(0, Long)
        Me.TxtNetProfit.Name = "TxtNetProfit"
        Me.TxtNetProfit.NextOnEnter = True
        Me.TxtNetProfit.Size = New System.Drawing.Size(129, 21)
        Me.TxtNetProfit.TabIndex = 11
        Me.TxtNetProfit.Text = "0"
        Me.TxtNetProfit.ToolTip = Nothing
        Me.TxtNetProfit.UseFunctionKeys = False
        Me.TxtNetProfit.UseUpDownArrowKeys = False
        '
        'TxtIncomeAmount
        '
        Me.TxtIncomeAmount.AllHelpText = True
        Me.TxtIncomeAmount.AllowDecimal = False
        Me.TxtIncomeAmount.AllowFormulas = False
        Me.TxtIncomeAmount.AllowForQty = True
        Me.TxtIncomeAmount.AllowNegative = False
        Me.TxtIncomeAmount.AllowPerSign = False
        Me.TxtIncomeAmount.AllowPlusSign = False
        Me.TxtIncomeAmount.AllowToolTip = True
        Me.TxtIncomeAmount.DecimalPlaces = CType(2, Short)
        Me.TxtIncomeAmount.ExitOnEscKey = True
        Me.TxtIncomeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncomeAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtIncomeAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtIncomeAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtIncomeAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtIncomeAmount.HelpText = Nothing
        Me.TxtIncomeAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtIncomeAmount.Location = New System.Drawing.Point(347, 87)
        Me.TxtIncomeAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtIncomeAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtIncomeAmount.Max = CType(100000000000000, Long)
        Me.TxtIncomeAmount.Min = CType(0, Long)
        Me.TxtIncomeAmount.Name = "TxtIncomeAmount"
        Me.TxtIncomeAmount.NextOnEnter = True
        Me.TxtIncomeAmount.Size = New System.Drawing.Size(145, 21)
        Me.TxtIncomeAmount.TabIndex = 8
        Me.TxtIncomeAmount.Text = "0"
        Me.TxtIncomeAmount.ToolTip = Nothing
        Me.TxtIncomeAmount.UseFunctionKeys = False
        Me.TxtIncomeAmount.UseUpDownArrowKeys = False
        '
        'TxtProfit
        '
        Me.TxtProfit.AllHelpText = True
        Me.TxtProfit.AllowDecimal = False
        Me.TxtProfit.AllowFormulas = False
        Me.TxtProfit.AllowForQty = True
        Me.TxtProfit.AllowNegative = False
        Me.TxtProfit.AllowPerSign = False
        Me.TxtProfit.AllowPlusSign = False
        Me.TxtProfit.AllowToolTip = True
        Me.TxtProfit.DecimalPlaces = CType(2, Short)
        Me.TxtProfit.ExitOnEscKey = True
        Me.TxtProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProfit.ForeColor = System.Drawing.Color.Navy
        Me.TxtProfit.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtProfit.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtProfit.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtProfit.HelpText = Nothing
        Me.TxtProfit.LFocusBackColor = System.Drawing.Color.White
        Me.TxtProfit.Location = New System.Drawing.Point(107, 51)
        Me.TxtProfit.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtProfit.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtProfit.Max = CType(100000000000000, Long)
        Me.TxtProfit.Min = CType(0, Long)
        Me.TxtProfit.Name = "TxtProfit"
        Me.TxtProfit.NextOnEnter = True
        Me.TxtProfit.Size = New System.Drawing.Size(129, 21)
        Me.TxtProfit.TabIndex = 4
        Me.TxtProfit.Text = "0"
        Me.TxtProfit.ToolTip = Nothing
        Me.TxtProfit.UseFunctionKeys = False
        Me.TxtProfit.UseUpDownArrowKeys = False
        '
        'TxtSalesAmount
        '
        Me.TxtSalesAmount.AllHelpText = True
        Me.TxtSalesAmount.AllowDecimal = False
        Me.TxtSalesAmount.AllowFormulas = False
        Me.TxtSalesAmount.AllowForQty = True
        Me.TxtSalesAmount.AllowNegative = False
        Me.TxtSalesAmount.AllowPerSign = False
        Me.TxtSalesAmount.AllowPlusSign = False
        Me.TxtSalesAmount.AllowToolTip = True
        Me.TxtSalesAmount.DecimalPlaces = CType(2, Short)
        Me.TxtSalesAmount.ExitOnEscKey = True
        Me.TxtSalesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSalesAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtSalesAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalesAmount.HelpText = Nothing
        Me.TxtSalesAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesAmount.Location = New System.Drawing.Point(347, 24)
        Me.TxtSalesAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalesAmount.Max = CType(100000000000000, Long)
        Me.TxtSalesAmount.Min = CType(0, Long)
        Me.TxtSalesAmount.Name = "TxtSalesAmount"
        Me.TxtSalesAmount.NextOnEnter = True
        Me.TxtSalesAmount.Size = New System.Drawing.Size(145, 21)
        Me.TxtSalesAmount.TabIndex = 6
        Me.TxtSalesAmount.Text = "0"
        Me.TxtSalesAmount.ToolTip = Nothing
        Me.TxtSalesAmount.UseFunctionKeys = False
        Me.TxtSalesAmount.UseUpDownArrowKeys = False
        '
        'TxtExpenseAmount
        '
        Me.TxtExpenseAmount.AllHelpText = True
        Me.TxtExpenseAmount.AllowDecimal = False
        Me.TxtExpenseAmount.AllowFormulas = False
        Me.TxtExpenseAmount.AllowForQty = True
        Me.TxtExpenseAmount.AllowNegative = False
        Me.TxtExpenseAmount.AllowPerSign = False
        Me.TxtExpenseAmount.AllowPlusSign = False
        Me.TxtExpenseAmount.AllowToolTip = True
        Me.TxtExpenseAmount.DecimalPlaces = CType(2, Short)
        Me.TxtExpenseAmount.ExitOnEscKey = True
        Me.TxtExpenseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtExpenseAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtExpenseAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtExpenseAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtExpenseAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtExpenseAmount.HelpText = Nothing
        Me.TxtExpenseAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtExpenseAmount.Location = New System.Drawing.Point(107, 87)
        Me.TxtExpenseAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtExpenseAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtExpenseAmount.Max = CType(100000000000000, Long)
        Me.TxtExpenseAmount.Min = CType(0, Long)
        Me.TxtExpenseAmount.Name = "TxtExpenseAmount"
        Me.TxtExpenseAmount.NextOnEnter = True
        Me.TxtExpenseAmount.Size = New System.Drawing.Size(129, 21)
        Me.TxtExpenseAmount.TabIndex = 5
        Me.TxtExpenseAmount.Text = "0"
        Me.TxtExpenseAmount.ToolTip = Nothing
        Me.TxtExpenseAmount.UseFunctionKeys = False
        Me.TxtExpenseAmount.UseUpDownArrowKeys = False
        '
        'TxtPurchaseAmount
        '
        Me.TxtPurchaseAmount.AllHelpText = True
        Me.TxtPurchaseAmount.AllowDecimal = False
        Me.TxtPurchaseAmount.AllowFormulas = False
        Me.TxtPurchaseAmount.AllowForQty = True
        Me.TxtPurchaseAmount.AllowNegative = False
        Me.TxtPurchaseAmount.AllowPerSign = False
        Me.TxtPurchaseAmount.AllowPlusSign = False
        Me.TxtPurchaseAmount.AllowToolTip = True
        Me.TxtPurchaseAmount.DecimalPlaces = CType(2, Short)
        Me.TxtPurchaseAmount.ExitOnEscKey = True
        Me.TxtPurchaseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurchaseAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtPurchaseAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPurchaseAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPurchaseAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPurchaseAmount.HelpText = Nothing
        Me.TxtPurchaseAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPurchaseAmount.Location = New System.Drawing.Point(107, 24)
        Me.TxtPurchaseAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPurchaseAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPurchaseAmount.Max = CType(100000000000000, Long)
        Me.TxtPurchaseAmount.Min = CType(0, Long)
        Me.TxtPurchaseAmount.Name = "TxtPurchaseAmount"
        Me.TxtPurchaseAmount.NextOnEnter = True
        Me.TxtPurchaseAmount.Size = New System.Drawing.Size(129, 21)
        Me.TxtPurchaseAmount.TabIndex = 3
        Me.TxtPurchaseAmount.Text = "0"
        Me.TxtPurchaseAmount.ToolTip = Nothing
        Me.TxtPurchaseAmount.UseFunctionKeys = False
        Me.TxtPurchaseAmount.UseUpDownArrowKeys = False
        '
        'BtnProcess
        '
        Me.BtnProcess.Enabled = False
        Me.BtnProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnProcess.ForeColor = System.Drawing.Color.Blue
        Me.BtnProcess.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnProcess.Location = New System.Drawing.Point(617, 3)
        Me.BtnProcess.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(166, 42)
        Me.BtnProcess.TabIndex = 5
        Me.BtnProcess.Text = "Check Now"
        Me.BtnProcess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnProcess.UseFunctionKeys = False
        Me.BtnProcess.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TabControl1, 3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(3, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(942, 514)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(934, 488)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Profit && Loss"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UserButton6)
        Me.TabPage2.Controls.Add(Me.UserButton5)
        Me.TabPage2.Controls.Add(Me.ledgerzerolists)
        Me.TabPage2.Controls.Add(Me.ledgerlists)
        Me.TabPage2.Controls.Add(Me.UserLabel11)
        Me.TabPage2.Controls.Add(Me.UserLabel9)
        Me.TabPage2.Controls.Add(Me.UserLabel10)
        Me.TabPage2.Controls.Add(Me.UserLabel8)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Blue
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(934, 488)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Suppliers/Customers"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UserButton6
        '
        Me.UserButton6.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton6.Location = New System.Drawing.Point(750, 118)
        Me.UserButton6.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton6.Name = "UserButton6"
        Me.UserButton6.Size = New System.Drawing.Size(117, 35)
        Me.UserButton6.TabIndex = 2
        Me.UserButton6.Text = "Deselect All"
        Me.UserButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton6.UseFunctionKeys = False
        Me.UserButton6.UseVisualStyleBackColor = True
        '
        'UserButton5
        '
        Me.UserButton5.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton5.Location = New System.Drawing.Point(750, 68)
        Me.UserButton5.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton5.Name = "UserButton5"
        Me.UserButton5.Size = New System.Drawing.Size(117, 35)
        Me.UserButton5.TabIndex = 2
        Me.UserButton5.Text = "Select All"
        Me.UserButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton5.UseFunctionKeys = False
        Me.UserButton5.UseVisualStyleBackColor = True
        '
        'ledgerzerolists
        '
        Me.ledgerzerolists.AllowUserToAddRows = False
        Me.ledgerzerolists.AllowUserToDeleteRows = False
        Me.ledgerzerolists.AllowUserToOrderColumns = True
        Me.ledgerzerolists.AllowUserToResizeRows = False
        Me.ledgerzerolists.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ledgerzerolists.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1})
        Me.ledgerzerolists.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ledgerzerolists.Location = New System.Drawing.Point(473, 49)
        Me.ledgerzerolists.Name = "ledgerzerolists"
        Me.ledgerzerolists.RowHeadersVisible = False
        Me.ledgerzerolists.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ledgerzerolists.ShowCellErrors = False
        Me.ledgerzerolists.ShowRowErrors = False
        Me.ledgerzerolists.Size = New System.Drawing.Size(271, 325)
        Me.ledgerzerolists.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "Allow"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'ledgerlists
        '
        Me.ledgerlists.AllowUserToAddRows = False
        Me.ledgerlists.AllowUserToDeleteRows = False
        Me.ledgerlists.AllowUserToOrderColumns = True
        Me.ledgerlists.AllowUserToResizeRows = False
        Me.ledgerlists.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ledgerlists.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tlname, Me.tdr, Me.tcr})
        Me.ledgerlists.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ledgerlists.Location = New System.Drawing.Point(10, 49)
        Me.ledgerlists.Name = "ledgerlists"
        Me.ledgerlists.RowHeadersVisible = False
        Me.ledgerlists.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ledgerlists.Size = New System.Drawing.Size(405, 325)
        Me.ledgerlists.TabIndex = 1
        '
        'tlname
        '
        Me.tlname.HeaderText = "Name"
        Me.tlname.Name = "tlname"
        Me.tlname.Width = 150
        '
        'tdr
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tdr.DefaultCellStyle = DataGridViewCellStyle1
        Me.tdr.HeaderText = "Debit"
        Me.tdr.Name = "tdr"
        Me.tdr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'tcr
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.tcr.DefaultCellStyle = DataGridViewCellStyle2
        Me.tcr.HeaderText = "Credit"
        Me.tcr.Name = "tcr"
        Me.tcr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(474, 18)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(140, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Zero Balance Accounts"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(474, 33)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(297, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Please Check to Create Ledgers or uncheck ignore"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(12, 33)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(233, 13)
        Me.UserLabel10.TabIndex = 0
        Me.UserLabel10.Text = "These Ledger are created Automatically"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(7, 13)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(89, 13)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Ledger Details"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.UserButton10)
        Me.TabPage3.Controls.Add(Me.UserButton9)
        Me.TabPage3.Controls.Add(Me.UserButton7)
        Me.TabPage3.Controls.Add(Me.UserButton8)
        Me.TabPage3.Controls.Add(Me.TxtExpenseList)
        Me.TabPage3.Controls.Add(Me.txtIncomesLists)
        Me.TabPage3.Controls.Add(Me.UserLabel13)
        Me.TabPage3.Controls.Add(Me.UserLabel12)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(934, 488)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Expense & Income Ledgers"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'UserButton10
        '
        Me.UserButton10.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton10.Location = New System.Drawing.Point(292, 105)
        Me.UserButton10.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton10.Name = "UserButton10"
        Me.UserButton10.Size = New System.Drawing.Size(117, 35)
        Me.UserButton10.TabIndex = 6
        Me.UserButton10.Text = "Deselect All"
        Me.UserButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton10.UseFunctionKeys = False
        Me.UserButton10.UseVisualStyleBackColor = True
        '
        'UserButton9
        '
        Me.UserButton9.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton9.Location = New System.Drawing.Point(292, 55)
        Me.UserButton9.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton9.Name = "UserButton9"
        Me.UserButton9.Size = New System.Drawing.Size(117, 35)
        Me.UserButton9.TabIndex = 7
        Me.UserButton9.Text = "Select All"
        Me.UserButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton9.UseFunctionKeys = False
        Me.UserButton9.UseVisualStyleBackColor = True
        '
        'UserButton7
        '
        Me.UserButton7.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton7.Location = New System.Drawing.Point(769, 105)
        Me.UserButton7.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton7.Name = "UserButton7"
        Me.UserButton7.Size = New System.Drawing.Size(117, 35)
        Me.UserButton7.TabIndex = 6
        Me.UserButton7.Text = "Deselect All"
        Me.UserButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton7.UseFunctionKeys = False
        Me.UserButton7.UseVisualStyleBackColor = True
        '
        'UserButton8
        '
        Me.UserButton8.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton8.Location = New System.Drawing.Point(769, 55)
        Me.UserButton8.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton8.Name = "UserButton8"
        Me.UserButton8.Size = New System.Drawing.Size(117, 35)
        Me.UserButton8.TabIndex = 7
        Me.UserButton8.Text = "Select All"
        Me.UserButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton8.UseFunctionKeys = False
        Me.UserButton8.UseVisualStyleBackColor = True
        '
        'TxtExpenseList
        '
        Me.TxtExpenseList.AllowUserToAddRows = False
        Me.TxtExpenseList.AllowUserToDeleteRows = False
        Me.TxtExpenseList.AllowUserToOrderColumns = True
        Me.TxtExpenseList.AllowUserToResizeRows = False
        Me.TxtExpenseList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtExpenseList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.TxtExpenseList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtExpenseList.Location = New System.Drawing.Point(15, 36)
        Me.TxtExpenseList.Name = "TxtExpenseList"
        Me.TxtExpenseList.RowHeadersVisible = False
        Me.TxtExpenseList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtExpenseList.ShowCellErrors = False
        Me.TxtExpenseList.ShowRowErrors = False
        Me.TxtExpenseList.Size = New System.Drawing.Size(271, 325)
        Me.TxtExpenseList.TabIndex = 5
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = "Allow"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'txtIncomesLists
        '
        Me.txtIncomesLists.AllowUserToAddRows = False
        Me.txtIncomesLists.AllowUserToDeleteRows = False
        Me.txtIncomesLists.AllowUserToOrderColumns = True
        Me.txtIncomesLists.AllowUserToResizeRows = False
        Me.txtIncomesLists.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.txtIncomesLists.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.txtIncomesLists.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.txtIncomesLists.Location = New System.Drawing.Point(492, 36)
        Me.txtIncomesLists.Name = "txtIncomesLists"
        Me.txtIncomesLists.RowHeadersVisible = False
        Me.txtIncomesLists.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.txtIncomesLists.ShowCellErrors = False
        Me.txtIncomesLists.ShowRowErrors = False
        Me.txtIncomesLists.Size = New System.Drawing.Size(271, 325)
        Me.txtIncomesLists.TabIndex = 5
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Allow"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(489, 20)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(54, 13)
        Me.UserLabel13.TabIndex = 3
        Me.UserLabel13.Text = "Incomes"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(12, 20)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(61, 13)
        Me.UserLabel12.TabIndex = 3
        Me.UserLabel12.Text = "Expenses"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.UserButton13)
        Me.TabPage4.Controls.Add(Me.UserButton14)
        Me.TabPage4.Controls.Add(Me.TxtOtherLedgers)
        Me.TabPage4.Controls.Add(Me.TxtOtherLedgersZero)
        Me.TabPage4.Controls.Add(Me.UserLabel14)
        Me.TabPage4.Controls.Add(Me.UserLabel15)
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(934, 488)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Ledgers"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'UserButton13
        '
        Me.UserButton13.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton13.Location = New System.Drawing.Point(777, 3)
        Me.UserButton13.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton13.Name = "UserButton13"
        Me.UserButton13.Size = New System.Drawing.Size(117, 35)
        Me.UserButton13.TabIndex = 12
        Me.UserButton13.Text = "Deselect All"
        Me.UserButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton13.UseFunctionKeys = False
        Me.UserButton13.UseVisualStyleBackColor = True
        '
        'UserButton14
        '
        Me.UserButton14.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton14.Location = New System.Drawing.Point(655, 3)
        Me.UserButton14.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton14.Name = "UserButton14"
        Me.UserButton14.Size = New System.Drawing.Size(117, 35)
        Me.UserButton14.TabIndex = 14
        Me.UserButton14.Text = "Select All"
        Me.UserButton14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton14.UseFunctionKeys = False
        Me.UserButton14.UseVisualStyleBackColor = True
        '
        'TxtOtherLedgers
        '
        Me.TxtOtherLedgers.AllowUserToAddRows = False
        Me.TxtOtherLedgers.AllowUserToDeleteRows = False
        Me.TxtOtherLedgers.AllowUserToOrderColumns = True
        Me.TxtOtherLedgers.AllowUserToResizeRows = False
        Me.TxtOtherLedgers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtOtherLedgers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.Column2, Me.Column3})
        Me.TxtOtherLedgers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtOtherLedgers.Location = New System.Drawing.Point(13, 41)
        Me.TxtOtherLedgers.Name = "TxtOtherLedgers"
        Me.TxtOtherLedgers.RowHeadersVisible = False
        Me.TxtOtherLedgers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtOtherLedgers.ShowCellErrors = False
        Me.TxtOtherLedgers.ShowRowErrors = False
        Me.TxtOtherLedgers.Size = New System.Drawing.Size(411, 320)
        Me.TxtOtherLedgers.TabIndex = 10
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 200
        '
        'Column2
        '
        Me.Column2.HeaderText = "Debit"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Credit"
        Me.Column3.Name = "Column3"
        '
        'TxtOtherLedgersZero
        '
        Me.TxtOtherLedgersZero.AllowUserToAddRows = False
        Me.TxtOtherLedgersZero.AllowUserToDeleteRows = False
        Me.TxtOtherLedgersZero.AllowUserToOrderColumns = True
        Me.TxtOtherLedgersZero.AllowUserToResizeRows = False
        Me.TxtOtherLedgersZero.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtOtherLedgersZero.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.TxtOtherLedgersZero.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtOtherLedgersZero.Location = New System.Drawing.Point(505, 44)
        Me.TxtOtherLedgersZero.Name = "TxtOtherLedgersZero"
        Me.TxtOtherLedgersZero.RowHeadersVisible = False
        Me.TxtOtherLedgersZero.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtOtherLedgersZero.ShowCellErrors = False
        Me.TxtOtherLedgersZero.ShowRowErrors = False
        Me.TxtOtherLedgersZero.Size = New System.Drawing.Size(373, 317)
        Me.TxtOtherLedgersZero.TabIndex = 11
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = "Allow"
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'UserLabel14
        '
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(502, 28)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(152, 13)
        Me.UserLabel14.TabIndex = 8
        Me.UserLabel14.Text = "Ledgers without balances"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'UserLabel15
        '
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.Location = New System.Drawing.Point(12, 25)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(129, 13)
        Me.UserLabel15.TabIndex = 9
        Me.UserLabel15.Text = "Ledger with Balances"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.UserButton15)
        Me.TabPage5.Controls.Add(Me.UserButton16)
        Me.TabPage5.Controls.Add(Me.TxtStockListZero)
        Me.TabPage5.Controls.Add(Me.TxtstockList)
        Me.TabPage5.Controls.Add(Me.UserLabel18)
        Me.TabPage5.Controls.Add(Me.UserLabel19)
        Me.TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.ForeColor = System.Drawing.Color.Blue
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(934, 488)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Stock"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'UserButton15
        '
        Me.UserButton15.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton15.Location = New System.Drawing.Point(720, 0)
        Me.UserButton15.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton15.Name = "UserButton15"
        Me.UserButton15.Size = New System.Drawing.Size(117, 35)
        Me.UserButton15.TabIndex = 19
        Me.UserButton15.Text = "Deselect All"
        Me.UserButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton15.UseFunctionKeys = False
        Me.UserButton15.UseVisualStyleBackColor = True
        '
        'UserButton16
        '
        Me.UserButton16.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton16.Location = New System.Drawing.Point(598, 0)
        Me.UserButton16.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton16.Name = "UserButton16"
        Me.UserButton16.Size = New System.Drawing.Size(117, 35)
        Me.UserButton16.TabIndex = 20
        Me.UserButton16.Text = "Select All"
        Me.UserButton16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton16.UseFunctionKeys = False
        Me.UserButton16.UseVisualStyleBackColor = True
        '
        'TxtStockListZero
        '
        Me.TxtStockListZero.AllowUserToAddRows = False
        Me.TxtStockListZero.AllowUserToDeleteRows = False
        Me.TxtStockListZero.AllowUserToOrderColumns = True
        Me.TxtStockListZero.AllowUserToResizeRows = False
        Me.TxtStockListZero.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TxtStockListZero.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtStockListZero.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.Column9, Me.Column7, Me.DataGridViewTextBoxColumn14, Me.Column11, Me.Column13})
        Me.TxtStockListZero.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtStockListZero.Location = New System.Drawing.Point(496, 49)
        Me.TxtStockListZero.Name = "TxtStockListZero"
        Me.TxtStockListZero.RowHeadersVisible = False
        Me.TxtStockListZero.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtStockListZero.ShowCellErrors = False
        Me.TxtStockListZero.ShowRowErrors = False
        Me.TxtStockListZero.Size = New System.Drawing.Size(450, 320)
        Me.TxtStockListZero.TabIndex = 17
        '
        'TxtstockList
        '
        Me.TxtstockList.AllowUserToAddRows = False
        Me.TxtstockList.AllowUserToDeleteRows = False
        Me.TxtstockList.AllowUserToOrderColumns = True
        Me.TxtstockList.AllowUserToResizeRows = False
        Me.TxtstockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TxtstockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtstockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.Column4, Me.Column8, Me.Column5, Me.Column6, Me.Column12})
        Me.TxtstockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtstockList.Location = New System.Drawing.Point(5, 49)
        Me.TxtstockList.Name = "TxtstockList"
        Me.TxtstockList.RowHeadersVisible = False
        Me.TxtstockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtstockList.ShowCellErrors = False
        Me.TxtstockList.ShowRowErrors = False
        Me.TxtstockList.Size = New System.Drawing.Size(485, 320)
        Me.TxtstockList.TabIndex = 17
        '
        'UserLabel18
        '
        Me.UserLabel18.AutoSize = True
        Me.UserLabel18.Location = New System.Drawing.Point(493, 33)
        Me.UserLabel18.Name = "UserLabel18"
        Me.UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel18.Size = New System.Drawing.Size(174, 13)
        Me.UserLabel18.TabIndex = 15
        Me.UserLabel18.Text = "Zero or Negative Stock Items"
        Me.UserLabel18.TextEnglishCode = Nothing
        '
        'UserLabel19
        '
        Me.UserLabel19.AutoSize = True
        Me.UserLabel19.Location = New System.Drawing.Point(11, 33)
        Me.UserLabel19.Name = "UserLabel19"
        Me.UserLabel19.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel19.Size = New System.Drawing.Size(130, 13)
        Me.UserLabel19.TabIndex = 16
        Me.UserLabel19.Text = "Available Stock Items"
        Me.UserLabel19.TextEnglishCode = Nothing
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TxtUpdateStatus)
        Me.TabPage6.Controls.Add(Me.UserLabel20)
        Me.TabPage6.Controls.Add(Me.UserButton3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(934, 488)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Upgrade"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'UserButton11
        '
        Me.UserButton11.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton11.Location = New System.Drawing.Point(721, 3)
        Me.UserButton11.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton11.Name = "UserButton11"
        Me.UserButton11.Size = New System.Drawing.Size(117, 35)
        Me.UserButton11.TabIndex = 12
        Me.UserButton11.Text = "Deselect All"
        Me.UserButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton11.UseFunctionKeys = False
        Me.UserButton11.UseVisualStyleBackColor = True
        '
        'UserButton12
        '
        Me.UserButton12.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton12.Location = New System.Drawing.Point(599, 3)
        Me.UserButton12.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton12.Name = "UserButton12"
        Me.UserButton12.Size = New System.Drawing.Size(117, 35)
        Me.UserButton12.TabIndex = 14
        Me.UserButton12.Text = "Select All"
        Me.UserButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton12.UseFunctionKeys = False
        Me.UserButton12.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(13, 41)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowRowErrors = False
        Me.DataGridView1.Size = New System.Drawing.Size(411, 320)
        Me.DataGridView1.TabIndex = 10
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn3, Me.DataGridViewTextBoxColumn9})
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView2.Location = New System.Drawing.Point(449, 44)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.ShowCellErrors = False
        Me.DataGridView2.ShowRowErrors = False
        Me.DataGridView2.Size = New System.Drawing.Size(373, 317)
        Me.DataGridView2.TabIndex = 11
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = "Allow"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'UserLabel16
        '
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.Location = New System.Drawing.Point(446, 28)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(152, 13)
        Me.UserLabel16.TabIndex = 8
        Me.UserLabel16.Text = "Ledgers without balances"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.Location = New System.Drawing.Point(12, 25)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(129, 13)
        Me.UserLabel17.TabIndex = 9
        Me.UserLabel17.Text = "Ledger with Balances"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.75806!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.24194!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 333.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnProcess, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPath, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(948, 568)
        Me.TableLayoutPanel2.TabIndex = 7
        '
        'UserButton3
        '
        Me.UserButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.UserButton3.ForeColor = System.Drawing.Color.Blue
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Location = New System.Drawing.Point(356, 380)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(304, 70)
        Me.UserButton3.TabIndex = 0
        Me.UserButton3.Text = "START UPGRADE NOW"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'UserLabel20
        '
        Me.UserLabel20.AutoSize = True
        Me.UserLabel20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel20.Location = New System.Drawing.Point(23, 45)
        Me.UserLabel20.Name = "UserLabel20"
        Me.UserLabel20.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel20.Size = New System.Drawing.Size(97, 13)
        Me.UserLabel20.TabIndex = 2
        Me.UserLabel20.Text = "Current Process"
        Me.UserLabel20.TextEnglishCode = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stock Name"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Stock Size"
        Me.Column4.Name = "Column4"
        '
        'Column8
        '
        Me.Column8.HeaderText = "MRP"
        Me.Column8.Name = "Column8"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Qty"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Rate"
        Me.Column6.Name = "Column6"
        '
        'Column12
        '
        Me.Column12.HeaderText = "StockGroup"
        Me.Column12.Name = "Column12"
        '
        'Column10
        '
        Me.Column10.HeaderText = "Allow"
        Me.Column10.Name = "Column10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Name"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stock Size"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'Column9
        '
        Me.Column9.HeaderText = "MRP"
        Me.Column9.Name = "Column9"
        '
        'Column7
        '
        Me.Column7.HeaderText = "Qty"
        Me.Column7.Name = "Column7"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Rate"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'Column11
        '
        Me.Column11.HeaderText = "Color"
        Me.Column11.Name = "Column11"
        '
        'Column13
        '
        Me.Column13.HeaderText = "StockGroup"
        Me.Column13.Name = "Column13"
        '
        'TxtUpdateStatus
        '
        Me.TxtUpdateStatus.AutoSize = True
        Me.TxtUpdateStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUpdateStatus.Location = New System.Drawing.Point(26, 62)
        Me.TxtUpdateStatus.Name = "TxtUpdateStatus"
        Me.TxtUpdateStatus.Size = New System.Drawing.Size(63, 13)
        Me.TxtUpdateStatus.TabIndex = 3
        Me.TxtUpdateStatus.Text = "Start Now"
        '
        'Upgrade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(948, 568)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MinimizeBox = False
        Me.Name = "Upgrade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upgrade"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.ledgerzerolists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledgerlists, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.TxtExpenseList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncomesLists, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.TxtOtherLedgers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOtherLedgersZero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.TxtStockListZero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtstockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
