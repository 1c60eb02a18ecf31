<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerCreate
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtCreditLimit = New UserNumericTextBox.UserNumericTextBox
        Me.TxtSalesTax = New UserTextBox.UserTextBox
        Me.TxtTinNo = New UserTextBox.UserTextBox
        Me.TxtNotes = New UserTextBox.UserTextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BankLable = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtLedgerName = New UserTextBox.UserTextBox
        Me.TxtaccountNo = New UserTextBox.UserTextBox
        Me.TxtLedgerType = New UserComboBox.UserComboBox
        Me.TxtDrCr = New UserComboBox.UserComboBox
        Me.txtbalance = New UserNumericTextBox.UserNumericTextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCity = New UserComboBox.UserComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtemail = New UserTextBox.UserTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtMobileNo = New UserTextBox.UserTextBox
        Me.TxtStreet = New UserTextBox.UserTextBox
        Me.TxtPhoneno = New UserTextBox.UserTextBox
        Me.TxtState = New UserTextBox.UserTextBox
        Me.TxtPinNo = New UserTextBox.UserTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ScanOptionFile = New System.Windows.Forms.RadioButton
        Me.ScanOptionScanner = New System.Windows.Forms.RadioButton
        Me.ScanOptionWebCam = New System.Windows.Forms.RadioButton
        Me.BtnGetPhoto = New UserButton.UserButton
        Me.BtnClear = New UserButton.UserButton
        Me.TxtledgerPhoto = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.SsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BtnClose = New UserButton.UserButton
        Me.BtnSave = New UserButton.UserButton
        Me.TxtOpText = New System.Windows.Forms.Label
        Me.TxtOpDate = New System.Windows.Forms.DateTimePicker
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TxtledgerPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(759, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CREATE A LEDGER ACCOUNT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.BtnGetPhoto)
        Me.Panel1.Controls.Add(Me.BtnClear)
        Me.Panel1.Controls.Add(Me.TxtledgerPhoto)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(12, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(735, 419)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.TxtCreditLimit)
        Me.Panel4.Controls.Add(Me.TxtSalesTax)
        Me.Panel4.Controls.Add(Me.TxtTinNo)
        Me.Panel4.Controls.Add(Me.TxtNotes)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(383, 210)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(345, 214)
        Me.Panel4.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(5, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 16)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Credit Limit"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Sales Tax No"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 16)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "TIN No"
        '
        'TxtCreditLimit
        '
        Me.TxtCreditLimit.AllHelpText = True
        Me.TxtCreditLimit.AllowDecimal = False
        Me.TxtCreditLimit.AllowFormulas = False
        Me.TxtCreditLimit.AllowForQty = False
        Me.TxtCreditLimit.AllowNegative = True
        Me.TxtCreditLimit.AllowPerSign = False
        Me.TxtCreditLimit.AllowPlusSign = False
        Me.TxtCreditLimit.AllowToolTip = True
        Me.TxtCreditLimit.DecimalPlaces = CType(2, Short)
        Me.TxtCreditLimit.ExitOnEscKey = CType(True, Object)
        Me.TxtCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCreditLimit.ForeColor = System.Drawing.Color.Blue
        Me.TxtCreditLimit.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCreditLimit.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditLimit.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtCreditLimit.HelpText = Nothing
        Me.TxtCreditLimit.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditLimit.Location = New System.Drawing.Point(108, 61)
        Me.TxtCreditLimit.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCreditLimit.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCreditLimit.Max = CType(100000000000000, Long)
        Me.TxtCreditLimit.MaxLength = 16
        Me.TxtCreditLimit.Min = CType(0, Long)
        Me.TxtCreditLimit.Name = "TxtCreditLimit"
        Me.TxtCreditLimit.NextOnEnter = True
        Me.TxtCreditLimit.Size = New System.Drawing.Size(217, 21)
        Me.TxtCreditLimit.TabIndex = 2
        Me.TxtCreditLimit.Text = "0"
        Me.TxtCreditLimit.ToolTip = Nothing
        Me.TxtCreditLimit.UseFunctionKeys = False
        Me.TxtCreditLimit.UseUpDownArrowKeys = False
        '
        'TxtSalesTax
        '
        Me.TxtSalesTax.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtSalesTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSalesTax.ForeColor = System.Drawing.Color.Blue
        Me.TxtSalesTax.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesTax.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesTax.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalesTax.IsAllowDigits = True
        Me.TxtSalesTax.IsAllowSpace = True
        Me.TxtSalesTax.IsAllowSplChars = True
        Me.TxtSalesTax.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesTax.Location = New System.Drawing.Point(108, 31)
        Me.TxtSalesTax.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesTax.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalesTax.MaxLength = 25
        Me.TxtSalesTax.Name = "TxtSalesTax"
        Me.TxtSalesTax.Size = New System.Drawing.Size(217, 21)
        Me.TxtSalesTax.SpecialCharList = "&-/@"
        Me.TxtSalesTax.TabIndex = 1
        Me.TxtSalesTax.UseFunctionKeys = False
        '
        'TxtTinNo
        '
        Me.TxtTinNo.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtTinNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTinNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtTinNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTinNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTinNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtTinNo.IsAllowDigits = True
        Me.TxtTinNo.IsAllowSpace = True
        Me.TxtTinNo.IsAllowSplChars = True
        Me.TxtTinNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTinNo.Location = New System.Drawing.Point(108, 3)
        Me.TxtTinNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTinNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTinNo.MaxLength = 25
        Me.TxtTinNo.Name = "TxtTinNo"
        Me.TxtTinNo.Size = New System.Drawing.Size(217, 21)
        Me.TxtTinNo.SpecialCharList = "&-/@"
        Me.TxtTinNo.TabIndex = 0
        Me.TxtTinNo.UseFunctionKeys = False
        '
        'TxtNotes
        '
        Me.TxtNotes.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNotes.ForeColor = System.Drawing.Color.Blue
        Me.TxtNotes.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNotes.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNotes.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtNotes.IsAllowDigits = True
        Me.TxtNotes.IsAllowSpace = True
        Me.TxtNotes.IsAllowSplChars = True
        Me.TxtNotes.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNotes.Location = New System.Drawing.Point(8, 118)
        Me.TxtNotes.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNotes.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNotes.MaxLength = 200
        Me.TxtNotes.Multiline = True
        Me.TxtNotes.Name = "TxtNotes"
        Me.TxtNotes.Size = New System.Drawing.Size(317, 71)
        Me.TxtNotes.SpecialCharList = "&-/@"
        Me.TxtNotes.TabIndex = 3
        Me.TxtNotes.UseFunctionKeys = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Note:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TxtOpDate)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.TxtOpText)
        Me.Panel3.Controls.Add(Me.BankLable)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.TxtLedgerName)
        Me.Panel3.Controls.Add(Me.TxtaccountNo)
        Me.Panel3.Controls.Add(Me.TxtLedgerType)
        Me.Panel3.Controls.Add(Me.TxtDrCr)
        Me.Panel3.Controls.Add(Me.txtbalance)
        Me.Panel3.Location = New System.Drawing.Point(24, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(432, 158)
        Me.Panel3.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Ledger Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Ledger Type"
        '
        'BankLable
        '
        Me.BankLable.AutoSize = True
        Me.BankLable.Location = New System.Drawing.Point(6, 121)
        Me.BankLable.Name = "BankLable"
        Me.BankLable.Size = New System.Drawing.Size(121, 16)
        Me.BankLable.TabIndex = 2
        Me.BankLable.Text = "Account Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Opening Balance"
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtLedgerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.ForeColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(136, 8)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtLedgerName.MaxLength = 74
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(284, 21)
        Me.TxtLedgerName.SpecialCharList = "&-/@%"
        Me.TxtLedgerName.TabIndex = 0
        Me.TxtLedgerName.UseFunctionKeys = False
        '
        'TxtaccountNo
        '
        Me.TxtaccountNo.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtaccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtaccountNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtaccountNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtaccountNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtaccountNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtaccountNo.IsAllowDigits = True
        Me.TxtaccountNo.IsAllowSpace = True
        Me.TxtaccountNo.IsAllowSplChars = True
        Me.TxtaccountNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtaccountNo.Location = New System.Drawing.Point(136, 121)
        Me.TxtaccountNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtaccountNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtaccountNo.MaxLength = 25
        Me.TxtaccountNo.Name = "TxtaccountNo"
        Me.TxtaccountNo.Size = New System.Drawing.Size(284, 21)
        Me.TxtaccountNo.SpecialCharList = "&-/@"
        Me.TxtaccountNo.TabIndex = 0
        Me.TxtaccountNo.UseFunctionKeys = False
        '
        'TxtLedgerType
        '
        Me.TxtLedgerType.AllowEmpty = True
        Me.TxtLedgerType.AllowOnlyListValues = True
        Me.TxtLedgerType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtLedgerType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtLedgerType.CharcterCase = CType(3, UserComboBox.UserComboBox.ChangCaseValues)
        Me.TxtLedgerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerType.ForeColor = System.Drawing.Color.Blue
        Me.TxtLedgerType.FormattingEnabled = True
        Me.TxtLedgerType.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtLedgerType.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerType.IsAllowDigits = True
        Me.TxtLedgerType.IsAllowSpace = True
        Me.TxtLedgerType.IsAllowSplChars = True
        Me.TxtLedgerType.Items.AddRange(New Object() {"Customers", "Expenses", "Incomes"})
        Me.TxtLedgerType.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerType.Location = New System.Drawing.Point(136, 34)
        Me.TxtLedgerType.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerType.Name = "TxtLedgerType"
        Me.TxtLedgerType.Size = New System.Drawing.Size(284, 23)
        Me.TxtLedgerType.Sorted = True
        Me.TxtLedgerType.SpecialCharList = "&-/@"
        Me.TxtLedgerType.TabIndex = 1
        Me.TxtLedgerType.UseFunctionKeys = False
        '
        'TxtDrCr
        '
        Me.TxtDrCr.AllowEmpty = True
        Me.TxtDrCr.AllowOnlyListValues = True
        Me.TxtDrCr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDrCr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDrCr.CharcterCase = CType(3, UserComboBox.UserComboBox.ChangCaseValues)
        Me.TxtDrCr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtDrCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDrCr.ForeColor = System.Drawing.Color.Blue
        Me.TxtDrCr.FormattingEnabled = True
        Me.TxtDrCr.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtDrCr.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDrCr.IsAllowDigits = True
        Me.TxtDrCr.IsAllowSpace = True
        Me.TxtDrCr.IsAllowSplChars = True
        Me.TxtDrCr.Items.AddRange(New Object() {"Cr", "Dr"})
        Me.TxtDrCr.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDrCr.Location = New System.Drawing.Point(359, 64)
        Me.TxtDrCr.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDrCr.Name = "TxtDrCr"
        Me.TxtDrCr.Size = New System.Drawing.Size(61, 23)
        Me.TxtDrCr.Sorted = True
        Me.TxtDrCr.SpecialCharList = "&-/@"
        Me.TxtDrCr.TabIndex = 3
        Me.TxtDrCr.UseFunctionKeys = False
        '
        'txtbalance
        '
        Me.txtbalance.AllHelpText = True
        Me.txtbalance.AllowDecimal = True
        Me.txtbalance.AllowFormulas = False
        Me.txtbalance.AllowForQty = True
        Me.txtbalance.AllowNegative = False
        Me.txtbalance.AllowPerSign = False
        Me.txtbalance.AllowPlusSign = False
        Me.txtbalance.AllowToolTip = True
        Me.txtbalance.DecimalPlaces = CType(2, Short)
        Me.txtbalance.ExitOnEscKey = CType(True, Object)
        Me.txtbalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbalance.ForeColor = System.Drawing.Color.Blue
        Me.txtbalance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.txtbalance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtbalance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtbalance.HelpText = Nothing
        Me.txtbalance.LFocusBackColor = System.Drawing.Color.White
        Me.txtbalance.Location = New System.Drawing.Point(136, 64)
        Me.txtbalance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtbalance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.txtbalance.Max = CType(100000000000000, Long)
        Me.txtbalance.MaxLength = 16
        Me.txtbalance.Min = CType(0, Long)
        Me.txtbalance.Name = "txtbalance"
        Me.txtbalance.NextOnEnter = True
        Me.txtbalance.Size = New System.Drawing.Size(217, 21)
        Me.txtbalance.TabIndex = 2
        Me.txtbalance.Text = "0"
        Me.txtbalance.ToolTip = Nothing
        Me.txtbalance.UseFunctionKeys = False
        Me.txtbalance.UseUpDownArrowKeys = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtCity)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtemail)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.TxtMobileNo)
        Me.Panel2.Controls.Add(Me.TxtStreet)
        Me.Panel2.Controls.Add(Me.TxtPhoneno)
        Me.Panel2.Controls.Add(Me.TxtState)
        Me.Panel2.Controls.Add(Me.TxtPinNo)
        Me.Panel2.Location = New System.Drawing.Point(24, 210)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(353, 214)
        Me.Panel2.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Street"
        '
        'txtCity
        '
        Me.txtCity.AllowEmpty = True
        Me.txtCity.AllowOnlyListValues = False
        Me.txtCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtCity.CharcterCase = CType(3, UserComboBox.UserComboBox.ChangCaseValues)
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.Color.Blue
        Me.txtCity.FormattingEnabled = True
        Me.txtCity.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.txtCity.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtCity.IsAllowDigits = True
        Me.txtCity.IsAllowSpace = True
        Me.txtCity.IsAllowSplChars = True
        Me.txtCity.LFocusBackColor = System.Drawing.Color.White
        Me.txtCity.Location = New System.Drawing.Point(83, 31)
        Me.txtCity.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(263, 23)
        Me.txtCity.Sorted = True
        Me.txtCity.SpecialCharList = "&-/@"
        Me.txtCity.TabIndex = 1
        Me.txtCity.UseFunctionKeys = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "City"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "State"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Pin No:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Phone No"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 16)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Mobile No"
        '
        'txtemail
        '
        Me.txtemail.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.txtemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemail.ForeColor = System.Drawing.Color.Blue
        Me.txtemail.GFocusBackColor = System.Drawing.Color.Yellow
        Me.txtemail.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtemail.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtemail.IsAllowDigits = True
        Me.txtemail.IsAllowSpace = True
        Me.txtemail.IsAllowSplChars = True
        Me.txtemail.LFocusBackColor = System.Drawing.Color.White
        Me.txtemail.Location = New System.Drawing.Point(83, 168)
        Me.txtemail.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtemail.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.txtemail.MaxLength = 34
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(264, 21)
        Me.txtemail.SpecialCharList = "&-/@"
        Me.txtemail.TabIndex = 6
        Me.txtemail.UseFunctionKeys = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 16)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Email ID"
        '
        'TxtMobileNo
        '
        Me.TxtMobileNo.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMobileNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtMobileNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtMobileNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtMobileNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtMobileNo.IsAllowDigits = True
        Me.TxtMobileNo.IsAllowSpace = True
        Me.TxtMobileNo.IsAllowSplChars = True
        Me.TxtMobileNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtMobileNo.Location = New System.Drawing.Point(83, 141)
        Me.TxtMobileNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtMobileNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtMobileNo.MaxLength = 14
        Me.TxtMobileNo.Name = "TxtMobileNo"
        Me.TxtMobileNo.Size = New System.Drawing.Size(264, 21)
        Me.TxtMobileNo.SpecialCharList = "&-/@"
        Me.TxtMobileNo.TabIndex = 5
        Me.TxtMobileNo.UseFunctionKeys = False
        '
        'TxtStreet
        '
        Me.TxtStreet.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStreet.ForeColor = System.Drawing.Color.Blue
        Me.TxtStreet.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtStreet.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStreet.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtStreet.IsAllowDigits = True
        Me.TxtStreet.IsAllowSpace = True
        Me.TxtStreet.IsAllowSplChars = True
        Me.TxtStreet.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStreet.Location = New System.Drawing.Point(83, 6)
        Me.TxtStreet.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStreet.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtStreet.MaxLength = 75
        Me.TxtStreet.Name = "TxtStreet"
        Me.TxtStreet.Size = New System.Drawing.Size(264, 21)
        Me.TxtStreet.SpecialCharList = "&-/@,#+"
        Me.TxtStreet.TabIndex = 0
        Me.TxtStreet.UseFunctionKeys = False
        '
        'TxtPhoneno
        '
        Me.TxtPhoneno.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtPhoneno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPhoneno.ForeColor = System.Drawing.Color.Blue
        Me.TxtPhoneno.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPhoneno.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPhoneno.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPhoneno.IsAllowDigits = True
        Me.TxtPhoneno.IsAllowSpace = True
        Me.TxtPhoneno.IsAllowSplChars = True
        Me.TxtPhoneno.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPhoneno.Location = New System.Drawing.Point(83, 114)
        Me.TxtPhoneno.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPhoneno.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPhoneno.MaxLength = 14
        Me.TxtPhoneno.Name = "TxtPhoneno"
        Me.TxtPhoneno.Size = New System.Drawing.Size(264, 21)
        Me.TxtPhoneno.SpecialCharList = "&-/@"
        Me.TxtPhoneno.TabIndex = 4
        Me.TxtPhoneno.UseFunctionKeys = False
        '
        'TxtState
        '
        Me.TxtState.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtState.ForeColor = System.Drawing.Color.Blue
        Me.TxtState.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtState.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtState.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtState.IsAllowDigits = True
        Me.TxtState.IsAllowSpace = True
        Me.TxtState.IsAllowSplChars = True
        Me.TxtState.LFocusBackColor = System.Drawing.Color.White
        Me.TxtState.Location = New System.Drawing.Point(83, 60)
        Me.TxtState.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtState.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtState.MaxLength = 75
        Me.TxtState.Name = "TxtState"
        Me.TxtState.Size = New System.Drawing.Size(264, 21)
        Me.TxtState.SpecialCharList = "&-/@"
        Me.TxtState.TabIndex = 2
        Me.TxtState.UseFunctionKeys = False
        '
        'TxtPinNo
        '
        Me.TxtPinNo.CharcterCase = CType(3, UserTextBox.UserTextBox.ChangCaseValues)
        Me.TxtPinNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPinNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtPinNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPinNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPinNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPinNo.IsAllowDigits = True
        Me.TxtPinNo.IsAllowSpace = True
        Me.TxtPinNo.IsAllowSplChars = True
        Me.TxtPinNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPinNo.Location = New System.Drawing.Point(83, 87)
        Me.TxtPinNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPinNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPinNo.MaxLength = 10
        Me.TxtPinNo.Name = "TxtPinNo"
        Me.TxtPinNo.Size = New System.Drawing.Size(264, 21)
        Me.TxtPinNo.SpecialCharList = "&-/@"
        Me.TxtPinNo.TabIndex = 3
        Me.TxtPinNo.UseFunctionKeys = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ScanOptionFile)
        Me.GroupBox1.Controls.Add(Me.ScanOptionScanner)
        Me.GroupBox1.Controls.Add(Me.ScanOptionWebCam)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(652, 348)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(78, 10)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'ScanOptionFile
        '
        Me.ScanOptionFile.AutoSize = True
        Me.ScanOptionFile.Checked = True
        Me.ScanOptionFile.Location = New System.Drawing.Point(54, 69)
        Me.ScanOptionFile.Name = "ScanOptionFile"
        Me.ScanOptionFile.Size = New System.Drawing.Size(91, 20)
        Me.ScanOptionFile.TabIndex = 13
        Me.ScanOptionFile.TabStop = True
        Me.ScanOptionFile.Text = "From File"
        Me.ScanOptionFile.UseVisualStyleBackColor = True
        '
        'ScanOptionScanner
        '
        Me.ScanOptionScanner.AutoSize = True
        Me.ScanOptionScanner.Location = New System.Drawing.Point(54, 47)
        Me.ScanOptionScanner.Name = "ScanOptionScanner"
        Me.ScanOptionScanner.Size = New System.Drawing.Size(122, 20)
        Me.ScanOptionScanner.TabIndex = 13
        Me.ScanOptionScanner.Text = "From Scanner"
        Me.ScanOptionScanner.UseVisualStyleBackColor = True
        '
        'ScanOptionWebCam
        '
        Me.ScanOptionWebCam.AutoSize = True
        Me.ScanOptionWebCam.Location = New System.Drawing.Point(54, 21)
        Me.ScanOptionWebCam.Name = "ScanOptionWebCam"
        Me.ScanOptionWebCam.Size = New System.Drawing.Size(93, 20)
        Me.ScanOptionWebCam.TabIndex = 13
        Me.ScanOptionWebCam.Text = "Web Cam"
        Me.ScanOptionWebCam.UseVisualStyleBackColor = True
        '
        'BtnGetPhoto
        '
        Me.BtnGetPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.BtnGetPhoto.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnGetPhoto.Image = My.Resources.Resources.photo_add
        Me.BtnGetPhoto.Location = New System.Drawing.Point(605, 33)
        Me.BtnGetPhoto.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnGetPhoto.Name = "BtnGetPhoto"
        Me.BtnGetPhoto.Size = New System.Drawing.Size(123, 40)
        Me.BtnGetPhoto.TabIndex = 1
        Me.BtnGetPhoto.Text = "Get"
        Me.BtnGetPhoto.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGetPhoto.UseFunctionKeys = False
        Me.BtnGetPhoto.UseVisualStyleBackColor = True
        '
        'BtnClear
        '
        Me.BtnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.BtnClear.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClear.Location = New System.Drawing.Point(605, 85)
        Me.BtnClear.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(123, 40)
        Me.BtnClear.TabIndex = 0
        Me.BtnClear.Text = "Clear"
        Me.BtnClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClear.UseFunctionKeys = False
        Me.BtnClear.UseVisualStyleBackColor = True
        '
        'TxtledgerPhoto
        '
        Me.TxtledgerPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TxtledgerPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtledgerPhoto.Image = My.Resources.Resources.man64
        Me.TxtledgerPhoto.InitialImage = My.Resources.Resources.man64
        Me.TxtledgerPhoto.Location = New System.Drawing.Point(462, 3)
        Me.TxtledgerPhoto.Name = "TxtledgerPhoto"
        Me.TxtledgerPhoto.Size = New System.Drawing.Size(137, 140)
        Me.TxtledgerPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TxtledgerPhoto.TabIndex = 11
        Me.TxtledgerPhoto.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(375, 20)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Ledger Details"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(394, 186)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(336, 21)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Account Details"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 186)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(375, 21)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Address Details"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(759, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'SsToolStripMenuItem
        '
        Me.SsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem})
        Me.SsToolStripMenuItem.Name = "SsToolStripMenuItem"
        Me.SsToolStripMenuItem.Size = New System.Drawing.Size(29, 20)
        Me.SsToolStripMenuItem.Text = "ss"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SaveToolStripMenuItem.Text = "save"
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(164, 453)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(142, 45)
        Me.BtnClose.TabIndex = 1
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(422, 453)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(142, 45)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'TxtOpText
        '
        Me.TxtOpText.AutoSize = True
        Me.TxtOpText.Location = New System.Drawing.Point(133, 90)
        Me.TxtOpText.Name = "TxtOpText"
        Me.TxtOpText.Size = New System.Drawing.Size(99, 16)
        Me.TxtOpText.TabIndex = 2
        Me.TxtOpText.Text = "For The Date"
        Me.TxtOpText.Visible = False
        '
        'TxtOpDate
        '
        Me.TxtOpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtOpDate.Location = New System.Drawing.Point(238, 88)
        Me.TxtOpDate.Name = "TxtOpDate"
        Me.TxtOpDate.Size = New System.Drawing.Size(115, 22)
        Me.TxtOpDate.TabIndex = 6
        Me.TxtOpDate.Visible = False
        '
        'LedgerCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(759, 507)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LedgerCreate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LedgerCreate"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TxtledgerPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxtLedgerName As UserTextBox.UserTextBox
    Friend WithEvents TxtLedgerType As UserComboBox.UserComboBox
    Friend WithEvents txtbalance As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtDrCr As UserComboBox.UserComboBox
    Friend WithEvents TxtStreet As UserTextBox.UserTextBox
    Friend WithEvents TxtState As UserTextBox.UserTextBox
    Friend WithEvents TxtPinNo As UserTextBox.UserTextBox
    Friend WithEvents TxtPhoneno As UserTextBox.UserTextBox
    Friend WithEvents TxtMobileNo As UserTextBox.UserTextBox
    Friend WithEvents TxtNotes As UserTextBox.UserTextBox
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents TxtledgerPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents BtnClear As UserButton.UserButton
    Friend WithEvents BtnGetPhoto As UserButton.UserButton
    Friend WithEvents ScanOptionWebCam As System.Windows.Forms.RadioButton
    Friend WithEvents ScanOptionScanner As System.Windows.Forms.RadioButton
    Friend WithEvents ScanOptionFile As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtemail As UserTextBox.UserTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCity As UserComboBox.UserComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtCreditLimit As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtSalesTax As UserTextBox.UserTextBox
    Friend WithEvents TxtTinNo As UserTextBox.UserTextBox
    Friend WithEvents BankLable As System.Windows.Forms.Label
    Friend WithEvents TxtaccountNo As UserTextBox.UserTextBox
    Friend WithEvents TxtOpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtOpText As System.Windows.Forms.Label
End Class
