<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaySalary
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker()
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.FilterByDate = New System.Windows.Forms.CheckBox()
        Me.UserLabel1 = New UserLabel.UserLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txtinvoiceno = New UserTextBox.UserTextBox()
        Me.TxtNarration = New UserTextBox.UserTextBox()
        Me.BtnPay = New UserButton.UserButton()
        Me.TxtPaymentType = New UserComboBox.UserComboBox()
        Me.TxtSalaryLedger = New UserComboBox.UserComboBox()
        Me.TxtPayHead = New UserComboBox.UserComboBox()
        Me.TxtLedgerName = New UserComboBox.UserComboBox()
        Me.TxtSalary = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtMonth = New System.Windows.Forms.DateTimePicker()
        Me.TxtDate = New System.Windows.Forms.DateTimePicker()
        Me.UserLabel7 = New UserLabel.UserLabel()
        Me.UserLabel5 = New UserLabel.UserLabel()
        Me.UserLabel6 = New UserLabel.UserLabel()
        Me.UserLabel9 = New UserLabel.UserLabel()
        Me.UserLabel8 = New UserLabel.UserLabel()
        Me.UserLabel4 = New UserLabel.UserLabel()
        Me.UserLabel3 = New UserLabel.UserLabel()
        Me.UserLabel10 = New UserLabel.UserLabel()
        Me.UserLabel2 = New UserLabel.UserLabel()
        Me.SalaryList = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FilterEmployeName = New UserComboBox.UserComboBox()
        Me.FilterbyEmp = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UserLabel11 = New UserLabel.UserLabel()
        Me.TxtDebitTotal = New UserTextBox.UserTextBox()
        Me.TxtCreditTotal = New UserTextBox.UserTextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.BtnClose = New UserButton.UserButton()
        Me.btnPrint = New UserButton.UserButton()
        Me.tsno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tTranscode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tPayDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tsdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tempname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpayby = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tnar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tcr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SalaryList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 375.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SalaryList, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(968, 499)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TxtStartDate)
        Me.Panel3.Controls.Add(Me.TxtEndDate)
        Me.Panel3.Controls.Add(Me.btnShow)
        Me.Panel3.Controls.Add(Me.FilterByDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(375, 176)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(593, 54)
        Me.Panel3.TabIndex = 4
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtStartDate.Location = New System.Drawing.Point(31, 24)
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.Size = New System.Drawing.Size(112, 20)
        Me.TxtStartDate.TabIndex = 0
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(164, 24)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(112, 20)
        Me.TxtEndDate.TabIndex = 1
        '
        'btnShow
        '
        Me.btnShow.Image = My.Resources.Resources.search
        Me.btnShow.Location = New System.Drawing.Point(306, 11)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(127, 41)
        Me.btnShow.TabIndex = 2
        Me.btnShow.Text = "&Show"
        Me.btnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'FilterByDate
        '
        Me.FilterByDate.AutoSize = True
        Me.FilterByDate.Checked = True
        Me.FilterByDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FilterByDate.Location = New System.Drawing.Point(15, 3)
        Me.FilterByDate.Name = "FilterByDate"
        Me.FilterByDate.Size = New System.Drawing.Size(135, 17)
        Me.FilterByDate.TabIndex = 4
        Me.FilterByDate.Text = "Filter By Date Wise"
        Me.FilterByDate.UseVisualStyleBackColor = True
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(962, 23)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "SALARY PAYMENT"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.Txtinvoiceno)
        Me.Panel1.Controls.Add(Me.TxtNarration)
        Me.Panel1.Controls.Add(Me.BtnPay)
        Me.Panel1.Controls.Add(Me.TxtPaymentType)
        Me.Panel1.Controls.Add(Me.TxtSalaryLedger)
        Me.Panel1.Controls.Add(Me.TxtPayHead)
        Me.Panel1.Controls.Add(Me.TxtLedgerName)
        Me.Panel1.Controls.Add(Me.TxtSalary)
        Me.Panel1.Controls.Add(Me.TxtMonth)
        Me.Panel1.Controls.Add(Me.TxtDate)
        Me.Panel1.Controls.Add(Me.UserLabel7)
        Me.Panel1.Controls.Add(Me.UserLabel5)
        Me.Panel1.Controls.Add(Me.UserLabel6)
        Me.Panel1.Controls.Add(Me.UserLabel9)
        Me.Panel1.Controls.Add(Me.UserLabel8)
        Me.Panel1.Controls.Add(Me.UserLabel4)
        Me.Panel1.Controls.Add(Me.UserLabel3)
        Me.Panel1.Controls.Add(Me.UserLabel10)
        Me.Panel1.Controls.Add(Me.UserLabel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(962, 147)
        Me.Panel1.TabIndex = 1
        '
        'Txtinvoiceno
        '
        Me.Txtinvoiceno.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UCASE
        Me.Txtinvoiceno.Enabled = False
        Me.Txtinvoiceno.GFocusBackColor = System.Drawing.Color.Yellow
        Me.Txtinvoiceno.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.Txtinvoiceno.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.Txtinvoiceno.IsAllowDigits = True
        Me.Txtinvoiceno.IsAllowSpace = True
        Me.Txtinvoiceno.IsAllowSplChars = True
        Me.Txtinvoiceno.LFocusBackColor = System.Drawing.Color.White
        Me.Txtinvoiceno.Location = New System.Drawing.Point(117, 5)
        Me.Txtinvoiceno.LostFocusFontColor = System.Drawing.Color.Blue
        Me.Txtinvoiceno.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.Txtinvoiceno.MaxLength = 75
        Me.Txtinvoiceno.Name = "Txtinvoiceno"
        Me.Txtinvoiceno.Size = New System.Drawing.Size(100, 20)
        Me.Txtinvoiceno.SpecialCharList = "&-/@"
        Me.Txtinvoiceno.TabIndex = 9
        Me.Txtinvoiceno.Text = "1"
        Me.Txtinvoiceno.UseFunctionKeys = False
        '
        'TxtNarration
        '
        Me.TxtNarration.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UCASE
        Me.TxtNarration.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNarration.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNarration.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNarration.IsAllowDigits = True
        Me.TxtNarration.IsAllowSpace = True
        Me.TxtNarration.IsAllowSplChars = True
        Me.TxtNarration.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNarration.Location = New System.Drawing.Point(461, 92)
        Me.TxtNarration.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNarration.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNarration.MaxLength = 75
        Me.TxtNarration.Multiline = True
        Me.TxtNarration.Name = "TxtNarration"
        Me.TxtNarration.Size = New System.Drawing.Size(263, 46)
        Me.TxtNarration.SpecialCharList = "&-/@"
        Me.TxtNarration.TabIndex = 7
        Me.TxtNarration.UseFunctionKeys = False
        '
        'BtnPay
        '
        Me.BtnPay.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnPay.Image = My.Resources.Resources.save1
        Me.BtnPay.Location = New System.Drawing.Point(726, 33)
        Me.BtnPay.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnPay.Name = "BtnPay"
        Me.BtnPay.Size = New System.Drawing.Size(196, 42)
        Me.BtnPay.TabIndex = 8
        Me.BtnPay.Text = "Pay Now"
        Me.BtnPay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnPay.UseFunctionKeys = False
        Me.BtnPay.UseVisualStyleBackColor = True
        '
        'TxtPaymentType
        '
        Me.TxtPaymentType.AllowEmpty = True
        Me.TxtPaymentType.AllowOnlyListValues = True
        Me.TxtPaymentType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtPaymentType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtPaymentType.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UCASE
        Me.TxtPaymentType.ForeColor = System.Drawing.Color.Blue
        Me.TxtPaymentType.FormattingEnabled = True
        Me.TxtPaymentType.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPaymentType.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPaymentType.IsAllowDigits = True
        Me.TxtPaymentType.IsAllowSpace = True
        Me.TxtPaymentType.IsAllowSplChars = True
        Me.TxtPaymentType.Items.AddRange(New Object() {"", "Cutting From Adavance", "Pay By Cash"})
        Me.TxtPaymentType.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPaymentType.Location = New System.Drawing.Point(461, 37)
        Me.TxtPaymentType.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPaymentType.Name = "TxtPaymentType"
        Me.TxtPaymentType.Size = New System.Drawing.Size(218, 21)
        Me.TxtPaymentType.Sorted = True
        Me.TxtPaymentType.SpecialCharList = "&-/@"
        Me.TxtPaymentType.TabIndex = 5
        Me.TxtPaymentType.UseFunctionKeys = False
        '
        'TxtSalaryLedger
        '
        Me.TxtSalaryLedger.AllowEmpty = True
        Me.TxtSalaryLedger.AllowOnlyListValues = True
        Me.TxtSalaryLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSalaryLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSalaryLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UCASE
        Me.TxtSalaryLedger.ForeColor = System.Drawing.Color.Blue
        Me.TxtSalaryLedger.FormattingEnabled = True
        Me.TxtSalaryLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSalaryLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalaryLedger.IsAllowDigits = True
        Me.TxtSalaryLedger.IsAllowSpace = True
        Me.TxtSalaryLedger.IsAllowSplChars = True
        Me.TxtSalaryLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalaryLedger.Location = New System.Drawing.Point(117, 112)
        Me.TxtSalaryLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalaryLedger.Name = "TxtSalaryLedger"
        Me.TxtSalaryLedger.Size = New System.Drawing.Size(220, 21)
        Me.TxtSalaryLedger.Sorted = True
        Me.TxtSalaryLedger.SpecialCharList = "&-/@"
        Me.TxtSalaryLedger.TabIndex = 3
        Me.TxtSalaryLedger.UseFunctionKeys = False
        '
        'TxtPayHead
        '
        Me.TxtPayHead.AllowEmpty = True
        Me.TxtPayHead.AllowOnlyListValues = True
        Me.TxtPayHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtPayHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtPayHead.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UCASE
        Me.TxtPayHead.ForeColor = System.Drawing.Color.Blue
        Me.TxtPayHead.FormattingEnabled = True
        Me.TxtPayHead.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPayHead.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPayHead.IsAllowDigits = True
        Me.TxtPayHead.IsAllowSpace = True
        Me.TxtPayHead.IsAllowSplChars = True
        Me.TxtPayHead.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPayHead.Location = New System.Drawing.Point(117, 84)
        Me.TxtPayHead.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPayHead.Name = "TxtPayHead"
        Me.TxtPayHead.Size = New System.Drawing.Size(220, 21)
        Me.TxtPayHead.Sorted = True
        Me.TxtPayHead.SpecialCharList = "&-/@"
        Me.TxtPayHead.TabIndex = 2
        Me.TxtPayHead.UseFunctionKeys = False
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.AllowEmpty = True
        Me.TxtLedgerName.AllowOnlyListValues = True
        Me.TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UCASE
        Me.TxtLedgerName.ForeColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.FormattingEnabled = True
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(461, 8)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(220, 21)
        Me.TxtLedgerName.Sorted = True
        Me.TxtLedgerName.SpecialCharList = "&-/@"
        Me.TxtLedgerName.TabIndex = 4
        Me.TxtLedgerName.UseFunctionKeys = False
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
        Me.TxtSalary.Location = New System.Drawing.Point(461, 64)
        Me.TxtSalary.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalary.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalary.Max = 100000000000000
        Me.TxtSalary.Min = 0
        Me.TxtSalary.Name = "TxtSalary"
        Me.TxtSalary.NextOnEnter = True
        Me.TxtSalary.Size = New System.Drawing.Size(124, 20)
        Me.TxtSalary.TabIndex = 6
        Me.TxtSalary.Text = "0"
        Me.TxtSalary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSalary.ToolTip = Nothing
        Me.TxtSalary.UseFunctionKeys = False
        Me.TxtSalary.UseUpDownArrowKeys = False
        '
        'TxtMonth
        '
        Me.TxtMonth.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtMonth.Location = New System.Drawing.Point(117, 58)
        Me.TxtMonth.Name = "TxtMonth"
        Me.TxtMonth.Size = New System.Drawing.Size(124, 20)
        Me.TxtMonth.TabIndex = 1
        '
        'TxtDate
        '
        Me.TxtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate.Location = New System.Drawing.Point(117, 32)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(124, 20)
        Me.TxtDate.TabIndex = 0
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(364, 92)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(59, 13)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "Narration"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(364, 68)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(88, 13)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "Salary Amount"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(364, 40)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(87, 13)
        Me.UserLabel6.TabIndex = 0
        Me.UserLabel6.Text = "Payment Type"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(12, 115)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(85, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Salary Ledger"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(11, 87)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(87, 13)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Pay Head A/c"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(11, 58)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(90, 13)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "For The Month"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(364, 11)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(97, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Employee Name"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(12, 8)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(54, 13)
        Me.UserLabel10.TabIndex = 0
        Me.UserLabel10.Text = "Doc No:"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(9, 32)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(101, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Date of Payment"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'SalaryList
        '
        Me.SalaryList.AllowUserToAddRows = False
        Me.SalaryList.AllowUserToDeleteRows = False
        Me.SalaryList.AllowUserToOrderColumns = True
        Me.SalaryList.AllowUserToResizeRows = False
        Me.SalaryList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SalaryList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SalaryList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tsno, Me.tTranscode, Me.tPayDate, Me.tsdate, Me.tempname, Me.tpayby, Me.tnar, Me.tdr, Me.tcr})
        Me.TableLayoutPanel1.SetColumnSpan(Me.SalaryList, 2)
        Me.SalaryList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SalaryList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SalaryList.Location = New System.Drawing.Point(3, 233)
        Me.SalaryList.MultiSelect = False
        Me.SalaryList.Name = "SalaryList"
        Me.SalaryList.RowHeadersVisible = False
        Me.SalaryList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SalaryList.Size = New System.Drawing.Size(962, 210)
        Me.SalaryList.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.FilterEmployeName)
        Me.Panel2.Controls.Add(Me.FilterbyEmp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 176)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(375, 54)
        Me.Panel2.TabIndex = 3
        '
        'FilterEmployeName
        '
        Me.FilterEmployeName.AllowEmpty = True
        Me.FilterEmployeName.AllowOnlyListValues = True
        Me.FilterEmployeName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.FilterEmployeName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.FilterEmployeName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UCASE
        Me.FilterEmployeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterEmployeName.ForeColor = System.Drawing.Color.Blue
        Me.FilterEmployeName.FormattingEnabled = True
        Me.FilterEmployeName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.FilterEmployeName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.FilterEmployeName.IsAllowDigits = True
        Me.FilterEmployeName.IsAllowSpace = True
        Me.FilterEmployeName.IsAllowSplChars = True
        Me.FilterEmployeName.LFocusBackColor = System.Drawing.Color.White
        Me.FilterEmployeName.Location = New System.Drawing.Point(32, 22)
        Me.FilterEmployeName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.FilterEmployeName.Name = "FilterEmployeName"
        Me.FilterEmployeName.Size = New System.Drawing.Size(324, 24)
        Me.FilterEmployeName.Sorted = True
        Me.FilterEmployeName.SpecialCharList = "&-/@"
        Me.FilterEmployeName.TabIndex = 5
        Me.FilterEmployeName.UseFunctionKeys = False
        '
        'FilterbyEmp
        '
        Me.FilterbyEmp.AutoSize = True
        Me.FilterbyEmp.Location = New System.Drawing.Point(15, 3)
        Me.FilterbyEmp.Name = "FilterbyEmp"
        Me.FilterbyEmp.Size = New System.Drawing.Size(162, 17)
        Me.FilterbyEmp.TabIndex = 4
        Me.FilterbyEmp.Text = "Filter By Employee Wise"
        Me.FilterbyEmp.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UserLabel11)
        Me.Panel4.Controls.Add(Me.TxtDebitTotal)
        Me.Panel4.Controls.Add(Me.TxtCreditTotal)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(375, 446)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(593, 53)
        Me.Panel4.TabIndex = 7
        '
        'UserLabel11
        '
        Me.UserLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(215, 6)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(82, 13)
        Me.UserLabel11.TabIndex = 1
        Me.UserLabel11.Text = "Total Amount"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'TxtDebitTotal
        '
        Me.TxtDebitTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDebitTotal.BackColor = System.Drawing.Color.White
        Me.TxtDebitTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UCASE
        Me.TxtDebitTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDebitTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDebitTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDebitTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDebitTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtDebitTotal.IsAllowDigits = True
        Me.TxtDebitTotal.IsAllowSpace = True
        Me.TxtDebitTotal.IsAllowSplChars = True
        Me.TxtDebitTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDebitTotal.Location = New System.Drawing.Point(316, 3)
        Me.TxtDebitTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDebitTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDebitTotal.MaxLength = 75
        Me.TxtDebitTotal.Name = "TxtDebitTotal"
        Me.TxtDebitTotal.ReadOnly = True
        Me.TxtDebitTotal.Size = New System.Drawing.Size(131, 24)
        Me.TxtDebitTotal.SpecialCharList = "&-/@"
        Me.TxtDebitTotal.TabIndex = 0
        Me.TxtDebitTotal.TabStop = False
        Me.TxtDebitTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDebitTotal.UseFunctionKeys = False
        '
        'TxtCreditTotal
        '
        Me.TxtCreditTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCreditTotal.BackColor = System.Drawing.Color.White
        Me.TxtCreditTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UCASE
        Me.TxtCreditTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCreditTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCreditTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtCreditTotal.IsAllowDigits = True
        Me.TxtCreditTotal.IsAllowSpace = True
        Me.TxtCreditTotal.IsAllowSplChars = True
        Me.TxtCreditTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditTotal.Location = New System.Drawing.Point(447, 3)
        Me.TxtCreditTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCreditTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCreditTotal.MaxLength = 75
        Me.TxtCreditTotal.Name = "TxtCreditTotal"
        Me.TxtCreditTotal.ReadOnly = True
        Me.TxtCreditTotal.Size = New System.Drawing.Size(141, 24)
        Me.TxtCreditTotal.SpecialCharList = "&-/@"
        Me.TxtCreditTotal.TabIndex = 0
        Me.TxtCreditTotal.TabStop = False
        Me.TxtCreditTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCreditTotal.UseFunctionKeys = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.BtnClose)
        Me.Panel5.Controls.Add(Me.btnPrint)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 446)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(375, 53)
        Me.Panel5.TabIndex = 8
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(32, 2)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(133, 43)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.btnPrint.Image = My.Resources.Resources.print
        Me.btnPrint.Location = New System.Drawing.Point(221, 3)
        Me.btnPrint.LostFocusFontColor = System.Drawing.Color.Blue
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(135, 43)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseFunctionKeys = False
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'tsno
        '
        Me.tsno.HeaderText = "SNo"
        Me.tsno.Name = "tsno"
        '
        'tTranscode
        '
        Me.tTranscode.HeaderText = "Transcode"
        Me.tTranscode.Name = "ttranscode"
        Me.tTranscode.Visible = False
        '
        'tPayDate
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tPayDate.DefaultCellStyle = DataGridViewCellStyle1
        Me.tPayDate.HeaderText = "Pay Date"
        Me.tPayDate.Name = "Tpaydate"
        '
        'tsdate
        '
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.tsdate.DefaultCellStyle = DataGridViewCellStyle2
        Me.tsdate.HeaderText = "Salary For Month"
        Me.tsdate.Name = "tsdate"
        '
        'tempname
        '
        Me.tempname.HeaderText = "Employee Name"
        Me.tempname.Name = "tempname"
        '
        'tpayby
        '
        Me.tpayby.HeaderText = "Pay By"
        Me.tpayby.Name = "tpayby"
        '
        'tnar
        '
        Me.tnar.HeaderText = "Details"
        Me.tnar.Name = "tnar"
        '
        'tdr
        '
        Me.tdr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tdr.HeaderText = "Debit Amount"
        Me.tdr.Name = "tdr"
        Me.tdr.Width = 135
        '
        'tcr
        '
        Me.tcr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tcr.HeaderText = "Credit Amount"
        Me.tcr.Name = "tcr"
        Me.tcr.Width = 135
        '
        'PaySalary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(968, 499)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "PaySalary"
        Me.Text = "Pay Salary"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SalaryList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtSalary As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnPay As UserButton.UserButton
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents SalaryList As System.Windows.Forms.DataGridView
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents TxtPaymentType As UserComboBox.UserComboBox
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents TxtNarration As UserTextBox.UserTextBox
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents TxtSalaryLedger As UserComboBox.UserComboBox
    Friend WithEvents TxtPayHead As UserComboBox.UserComboBox
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents Txtinvoiceno As UserTextBox.UserTextBox
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FilterEmployeName As UserComboBox.UserComboBox
    Friend WithEvents FilterbyEmp As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FilterByDate As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents TxtDebitTotal As UserTextBox.UserTextBox
    Friend WithEvents TxtCreditTotal As UserTextBox.UserTextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents btnPrint As UserButton.UserButton
    Friend WithEvents tsno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTranscode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tPayDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tempname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpayby As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tnar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tcr As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
