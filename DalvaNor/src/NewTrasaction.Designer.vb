<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewTrasaction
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IncomeList = New System.Windows.Forms.DataGridView()
        Me.csno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.camount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ExpenseList = New System.Windows.Forms.DataGridView()
        Me.cesno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ceDetails = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ceamount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UserLabel15 = New UserLabel.UserLabel()
        Me.TxtIncometotal = New UserTextBox.UserTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UserLabel16 = New UserLabel.UserLabel()
        Me.TxtExpenseTotal = New UserTextBox.UserTextBox()
        Me.pannnl = New System.Windows.Forms.Panel()
        Me.UserLabel19 = New UserLabel.UserLabel()
        Me.UserLabel18 = New UserLabel.UserLabel()
        Me.UserLabel21 = New UserLabel.UserLabel()
        Me.UserLabel17 = New UserLabel.UserLabel()
        Me.TxtNetProfit = New UserTextBox.UserTextBox()
        Me.TxtNetexpense = New UserTextBox.UserTextBox()
        Me.TxtFrightAmount = New UserTextBox.UserTextBox()
        Me.TxtNetIncome = New UserTextBox.UserTextBox()
        Me.TxtTotalAdvance = New UserTextBox.UserTextBox()
        Me.UserLabel22 = New UserLabel.UserLabel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnClose = New UserButton.UserButton()
        Me.BtnDelete = New UserButton.UserButton()
        Me.BtnSave = New UserButton.UserButton()
        Me.BtnOpen = New UserButton.UserButton()
        Me.BtnNew = New UserButton.UserButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TxtFraight = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtRate = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel1 = New UserLabel.UserLabel()
        Me.TxtTon = New UserNumericTextBox.UserNumericTextBox()
        Me.txtDocNo = New UserTextBox.UserTextBox()
        Me.UserLabel13 = New UserLabel.UserLabel()
        Me.UserLabel12 = New UserLabel.UserLabel()
        Me.TxtOthers = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel2 = New UserLabel.UserLabel()
        Me.TxtDate = New System.Windows.Forms.DateTimePicker()
        Me.UserLabel3 = New UserLabel.UserLabel()
        Me.UserLabel4 = New UserLabel.UserLabel()
        Me.TxtDriverName = New UserComboBox.UserComboBox()
        Me.UserLabel5 = New UserLabel.UserLabel()
        Me.TxtCleaner = New UserComboBox.UserComboBox()
        Me.UserLabel6 = New UserLabel.UserLabel()
        Me.TxtFrom = New UserComboBox.UserComboBox()
        Me.UserLabel7 = New UserLabel.UserLabel()
        Me.TxtTo = New UserComboBox.UserComboBox()
        Me.UserLabel20 = New UserLabel.UserLabel()
        Me.TxtPartyName = New UserComboBox.UserComboBox()
        Me.UserLabel8 = New UserLabel.UserLabel()
        Me.TxtDAdavance = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel9 = New UserLabel.UserLabel()
        Me.TxtPAdvance = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel14 = New UserLabel.UserLabel()
        Me.UserLabel11 = New UserLabel.UserLabel()
        Me.TxtTotal = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel10 = New UserLabel.UserLabel()
        Me.TxtLorryNo = New UserComboBox.UserComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.IncomeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ExpenseList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pannnl.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.23622!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.76378!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.26009!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.73991!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(924, 550)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Panel3, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.pannnl, 0, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(328, 24)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 44.44444!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.55556!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(593, 471)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IncomeList)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(587, 154)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Income Details"
        '
        'IncomeList
        '
        Me.IncomeList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.IncomeList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.csno, Me.cDetails, Me.camount})
        Me.IncomeList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IncomeList.Location = New System.Drawing.Point(3, 16)
        Me.IncomeList.Name = "IncomeList"
        Me.IncomeList.RowHeadersVisible = False
        Me.IncomeList.Size = New System.Drawing.Size(581, 135)
        Me.IncomeList.TabIndex = 0
        '
        'csno
        '
        Me.csno.HeaderText = "SNo"
        Me.csno.Name = "csno"
        Me.csno.ReadOnly = True
        '
        'cDetails
        '
        Me.cDetails.HeaderText = "Details"
        Me.cDetails.Name = "cDetails"
        Me.cDetails.Width = 300
        '
        'camount
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.camount.DefaultCellStyle = DataGridViewCellStyle1
        Me.camount.HeaderText = "Amount"
        Me.camount.Name = "camount"
        Me.camount.Width = 120
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ExpenseList)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 194)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(587, 195)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Expenses Details"
        '
        'ExpenseList
        '
        Me.ExpenseList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ExpenseList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cesno, Me.ceDetails, Me.ceamount})
        Me.ExpenseList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExpenseList.Location = New System.Drawing.Point(3, 16)
        Me.ExpenseList.Name = "ExpenseList"
        Me.ExpenseList.RowHeadersVisible = False
        Me.ExpenseList.Size = New System.Drawing.Size(581, 176)
        Me.ExpenseList.TabIndex = 0
        '
        'cesno
        '
        Me.cesno.HeaderText = "SNo"
        Me.cesno.Name = "cesno"
        Me.cesno.ReadOnly = True
        '
        'ceDetails
        '
        Me.ceDetails.HeaderText = "Details"
        Me.ceDetails.Name = "ceDetails"
        Me.ceDetails.Width = 300
        '
        'ceamount
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = "0"
        Me.ceamount.DefaultCellStyle = DataGridViewCellStyle3
        Me.ceamount.HeaderText = "Amount"
        Me.ceamount.Name = "ceamount"
        Me.ceamount.Width = 120
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserLabel15)
        Me.Panel2.Controls.Add(Me.TxtIncometotal)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 160)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(593, 31)
        Me.Panel2.TabIndex = 2
        '
        'UserLabel15
        '
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.Location = New System.Drawing.Point(348, 9)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(40, 13)
        Me.UserLabel15.TabIndex = 0
        Me.UserLabel15.Text = "Total:"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'TxtIncometotal
        '
        Me.TxtIncometotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtIncometotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtIncometotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtIncometotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtIncometotal.IsAllowDigits = True
        Me.TxtIncometotal.IsAllowSpace = True
        Me.TxtIncometotal.IsAllowSplChars = True
        Me.TxtIncometotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtIncometotal.Location = New System.Drawing.Point(388, 6)
        Me.TxtIncometotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtIncometotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtIncometotal.MaxLength = 75
        Me.TxtIncometotal.Name = "TxtIncometotal"
        Me.TxtIncometotal.ReadOnly = True
        Me.TxtIncometotal.Size = New System.Drawing.Size(150, 20)
        Me.TxtIncometotal.SpecialCharList = "&-/@"
        Me.TxtIncometotal.TabIndex = 0
        Me.TxtIncometotal.UseFunctionKeys = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UserLabel16)
        Me.Panel3.Controls.Add(Me.TxtExpenseTotal)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 392)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(593, 33)
        Me.Panel3.TabIndex = 2
        '
        'UserLabel16
        '
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.Location = New System.Drawing.Point(348, 9)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(40, 13)
        Me.UserLabel16.TabIndex = 0
        Me.UserLabel16.Text = "Total:"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'TxtExpenseTotal
        '
        Me.TxtExpenseTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtExpenseTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtExpenseTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtExpenseTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtExpenseTotal.IsAllowDigits = True
        Me.TxtExpenseTotal.IsAllowSpace = True
        Me.TxtExpenseTotal.IsAllowSplChars = True
        Me.TxtExpenseTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtExpenseTotal.Location = New System.Drawing.Point(388, 3)
        Me.TxtExpenseTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtExpenseTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtExpenseTotal.MaxLength = 75
        Me.TxtExpenseTotal.Name = "TxtExpenseTotal"
        Me.TxtExpenseTotal.ReadOnly = True
        Me.TxtExpenseTotal.Size = New System.Drawing.Size(150, 20)
        Me.TxtExpenseTotal.SpecialCharList = "&-/@"
        Me.TxtExpenseTotal.TabIndex = 0
        Me.TxtExpenseTotal.UseFunctionKeys = False
        '
        'pannnl
        '
        Me.pannnl.Controls.Add(Me.UserLabel19)
        Me.pannnl.Controls.Add(Me.UserLabel18)
        Me.pannnl.Controls.Add(Me.UserLabel21)
        Me.pannnl.Controls.Add(Me.UserLabel17)
        Me.pannnl.Controls.Add(Me.TxtNetProfit)
        Me.pannnl.Controls.Add(Me.TxtNetexpense)
        Me.pannnl.Controls.Add(Me.TxtFrightAmount)
        Me.pannnl.Controls.Add(Me.TxtNetIncome)
        Me.pannnl.Controls.Add(Me.TxtTotalAdvance)
        Me.pannnl.Controls.Add(Me.UserLabel22)
        Me.pannnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pannnl.Location = New System.Drawing.Point(0, 425)
        Me.pannnl.Margin = New System.Windows.Forms.Padding(0)
        Me.pannnl.Name = "pannnl"
        Me.pannnl.Size = New System.Drawing.Size(593, 46)
        Me.pannnl.TabIndex = 3
        '
        'UserLabel19
        '
        Me.UserLabel19.AutoSize = True
        Me.UserLabel19.Location = New System.Drawing.Point(513, 2)
        Me.UserLabel19.Name = "UserLabel19"
        Me.UserLabel19.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel19.Size = New System.Drawing.Size(57, 13)
        Me.UserLabel19.TabIndex = 0
        Me.UserLabel19.Text = "NetProfit"
        Me.UserLabel19.TextEnglishCode = Nothing
        '
        'UserLabel18
        '
        Me.UserLabel18.AutoSize = True
        Me.UserLabel18.Location = New System.Drawing.Point(392, 2)
        Me.UserLabel18.Name = "UserLabel18"
        Me.UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel18.Size = New System.Drawing.Size(88, 13)
        Me.UserLabel18.TabIndex = 0
        Me.UserLabel18.Text = "Total Expense"
        Me.UserLabel18.TextEnglishCode = Nothing
        '
        'UserLabel21
        '
        Me.UserLabel21.AutoSize = True
        Me.UserLabel21.Location = New System.Drawing.Point(126, 2)
        Me.UserLabel21.Name = "UserLabel21"
        Me.UserLabel21.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel21.Size = New System.Drawing.Size(46, 13)
        Me.UserLabel21.TabIndex = 0
        Me.UserLabel21.Text = "Fraight"
        Me.UserLabel21.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.Location = New System.Drawing.Point(266, 2)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(81, 13)
        Me.UserLabel17.TabIndex = 0
        Me.UserLabel17.Text = "Total Income"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'TxtNetProfit
        '
        Me.TxtNetProfit.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtNetProfit.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetProfit.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetProfit.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNetProfit.IsAllowDigits = True
        Me.TxtNetProfit.IsAllowSpace = True
        Me.TxtNetProfit.IsAllowSplChars = True
        Me.TxtNetProfit.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetProfit.Location = New System.Drawing.Point(513, 18)
        Me.TxtNetProfit.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetProfit.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetProfit.MaxLength = 75
        Me.TxtNetProfit.Name = "TxtNetProfit"
        Me.TxtNetProfit.ReadOnly = True
        Me.TxtNetProfit.Size = New System.Drawing.Size(123, 20)
        Me.TxtNetProfit.SpecialCharList = "&-/@"
        Me.TxtNetProfit.TabIndex = 4
        Me.TxtNetProfit.UseFunctionKeys = False
        '
        'TxtNetexpense
        '
        Me.TxtNetexpense.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtNetexpense.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetexpense.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetexpense.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNetexpense.IsAllowDigits = True
        Me.TxtNetexpense.IsAllowSpace = True
        Me.TxtNetexpense.IsAllowSplChars = True
        Me.TxtNetexpense.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetexpense.Location = New System.Drawing.Point(395, 18)
        Me.TxtNetexpense.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetexpense.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetexpense.MaxLength = 75
        Me.TxtNetexpense.Name = "TxtNetexpense"
        Me.TxtNetexpense.ReadOnly = True
        Me.TxtNetexpense.Size = New System.Drawing.Size(112, 20)
        Me.TxtNetexpense.SpecialCharList = "&-/@"
        Me.TxtNetexpense.TabIndex = 3
        Me.TxtNetexpense.UseFunctionKeys = False
        '
        'TxtFrightAmount
        '
        Me.TxtFrightAmount.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtFrightAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFrightAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFrightAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtFrightAmount.IsAllowDigits = True
        Me.TxtFrightAmount.IsAllowSpace = True
        Me.TxtFrightAmount.IsAllowSplChars = True
        Me.TxtFrightAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFrightAmount.Location = New System.Drawing.Point(129, 18)
        Me.TxtFrightAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFrightAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFrightAmount.MaxLength = 75
        Me.TxtFrightAmount.Name = "TxtFrightAmount"
        Me.TxtFrightAmount.ReadOnly = True
        Me.TxtFrightAmount.Size = New System.Drawing.Size(134, 20)
        Me.TxtFrightAmount.SpecialCharList = "&-/@"
        Me.TxtFrightAmount.TabIndex = 1
        Me.TxtFrightAmount.UseFunctionKeys = False
        '
        'TxtNetIncome
        '
        Me.TxtNetIncome.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtNetIncome.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetIncome.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetIncome.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNetIncome.IsAllowDigits = True
        Me.TxtNetIncome.IsAllowSpace = True
        Me.TxtNetIncome.IsAllowSplChars = True
        Me.TxtNetIncome.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetIncome.Location = New System.Drawing.Point(269, 18)
        Me.TxtNetIncome.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetIncome.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetIncome.MaxLength = 75
        Me.TxtNetIncome.Name = "TxtNetIncome"
        Me.TxtNetIncome.ReadOnly = True
        Me.TxtNetIncome.Size = New System.Drawing.Size(120, 20)
        Me.TxtNetIncome.SpecialCharList = "&-/@"
        Me.TxtNetIncome.TabIndex = 2
        Me.TxtNetIncome.UseFunctionKeys = False
        '
        'TxtTotalAdvance
        '
        Me.TxtTotalAdvance.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtTotalAdvance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTotalAdvance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTotalAdvance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtTotalAdvance.IsAllowDigits = True
        Me.TxtTotalAdvance.IsAllowSpace = True
        Me.TxtTotalAdvance.IsAllowSplChars = True
        Me.TxtTotalAdvance.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTotalAdvance.Location = New System.Drawing.Point(6, 18)
        Me.TxtTotalAdvance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTotalAdvance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTotalAdvance.MaxLength = 75
        Me.TxtTotalAdvance.Name = "TxtTotalAdvance"
        Me.TxtTotalAdvance.ReadOnly = True
        Me.TxtTotalAdvance.Size = New System.Drawing.Size(101, 20)
        Me.TxtTotalAdvance.SpecialCharList = "&-/@"
        Me.TxtTotalAdvance.TabIndex = 0
        Me.TxtTotalAdvance.UseFunctionKeys = False
        '
        'UserLabel22
        '
        Me.UserLabel22.AutoSize = True
        Me.UserLabel22.Location = New System.Drawing.Point(4, 2)
        Me.UserLabel22.Name = "UserLabel22"
        Me.UserLabel22.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel22.Size = New System.Drawing.Size(90, 13)
        Me.UserLabel22.TabIndex = 0
        Me.UserLabel22.Text = "Total Advance"
        Me.UserLabel22.TextEnglishCode = Nothing
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 7
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel4, 2)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.BtnClose, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnDelete, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnSave, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnOpen, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.BtnNew, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 501)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(918, 46)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(23, 3)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(169, 40)
        Me.BtnClose.TabIndex = 4
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnDelete.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnDelete.Image = My.Resources.Resources.delete16
        Me.BtnDelete.Location = New System.Drawing.Point(198, 3)
        Me.BtnDelete.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(169, 40)
        Me.BtnDelete.TabIndex = 3
        Me.BtnDelete.Text = "Delete"
        Me.BtnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDelete.UseFunctionKeys = False
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(723, 3)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(169, 40)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Text = "Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        Me.BtnOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnOpen.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnOpen.Image = My.Resources.Resources.fileexplorer32
        Me.BtnOpen.Location = New System.Drawing.Point(548, 3)
        Me.BtnOpen.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(169, 40)
        Me.BtnOpen.TabIndex = 1
        Me.BtnOpen.Text = "Open"
        Me.BtnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOpen.UseFunctionKeys = False
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Image = My.Resources.Resources.document
        Me.BtnNew.Location = New System.Drawing.Point(373, 3)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(169, 40)
        Me.BtnNew.TabIndex = 2
        Me.BtnNew.Text = "New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(319, 471)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Details"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.69231!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.38462!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.48598!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFraight, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtRate, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTon, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.txtDocNo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel13, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel12, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtOthers, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel2, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDate, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel4, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDriverName, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel5, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtCleaner, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel6, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFrom, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel7, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTo, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel20, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPartyName, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel8, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtDAdavance, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel9, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtPAdvance, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel14, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel11, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTotal, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel10, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtLorryNo, 1, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(3)
        Me.TableLayoutPanel2.RowCount = 16
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(313, 452)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TxtFraight
        '
        Me.TxtFraight.AllHelpText = True
        Me.TxtFraight.AllowDecimal = True
        Me.TxtFraight.AllowFormulas = False
        Me.TxtFraight.AllowForQty = False
        Me.TxtFraight.AllowNegative = True
        Me.TxtFraight.AllowPerSign = False
        Me.TxtFraight.AllowPlusSign = False
        Me.TxtFraight.AllowToolTip = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtFraight, 2)
        Me.TxtFraight.DecimalPlaces = CType(2, Short)
        Me.TxtFraight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFraight.ExitOnEscKey = True
        Me.TxtFraight.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFraight.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFraight.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtFraight.HelpText = Nothing
        Me.TxtFraight.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFraight.Location = New System.Drawing.Point(103, 346)
        Me.TxtFraight.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFraight.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFraight.Max = CType(100000000000000, Long)
        Me.TxtFraight.MaxLength = 18
        Me.TxtFraight.Min = CType(-100000000000000, Long)
        Me.TxtFraight.Name = "TxtFraight"
        Me.TxtFraight.NextOnEnter = True
        Me.TxtFraight.Size = New System.Drawing.Size(204, 20)
        Me.TxtFraight.TabIndex = 12
        Me.TxtFraight.ToolTip = Nothing
        Me.TxtFraight.UseFunctionKeys = False
        Me.TxtFraight.UseUpDownArrowKeys = False
        '
        'TxtRate
        '
        Me.TxtRate.AllHelpText = True
        Me.TxtRate.AllowDecimal = True
        Me.TxtRate.AllowFormulas = False
        Me.TxtRate.AllowForQty = True
        Me.TxtRate.AllowNegative = False
        Me.TxtRate.AllowPerSign = False
        Me.TxtRate.AllowPlusSign = False
        Me.TxtRate.AllowToolTip = True
        Me.TxtRate.DecimalPlaces = CType(2, Short)
        Me.TxtRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRate.ExitOnEscKey = True
        Me.TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRate.HelpText = Nothing
        Me.TxtRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRate.Location = New System.Drawing.Point(236, 323)
        Me.TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRate.Max = CType(100000000000000, Long)
        Me.TxtRate.MaxLength = 18
        Me.TxtRate.Min = CType(-100000000000000, Long)
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.NextOnEnter = True
        Me.TxtRate.Size = New System.Drawing.Size(71, 20)
        Me.TxtRate.TabIndex = 11
        Me.TxtRate.ToolTip = Nothing
        Me.TxtRate.UseFunctionKeys = False
        Me.TxtRate.UseUpDownArrowKeys = False
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(6, 3)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(54, 13)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Doc No:"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtTon
        '
        Me.TxtTon.AllHelpText = True
        Me.TxtTon.AllowDecimal = True
        Me.TxtTon.AllowFormulas = False
        Me.TxtTon.AllowForQty = True
        Me.TxtTon.AllowNegative = False
        Me.TxtTon.AllowPerSign = False
        Me.TxtTon.AllowPlusSign = False
        Me.TxtTon.AllowToolTip = True
        Me.TxtTon.DecimalPlaces = CType(2, Short)
        Me.TxtTon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTon.ExitOnEscKey = True
        Me.TxtTon.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTon.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTon.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtTon.HelpText = Nothing
        Me.TxtTon.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTon.Location = New System.Drawing.Point(103, 323)
        Me.TxtTon.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTon.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTon.Max = CType(100000000000000, Long)
        Me.TxtTon.MaxLength = 18
        Me.TxtTon.Min = CType(-100000000000000, Long)
        Me.TxtTon.Name = "TxtTon"
        Me.TxtTon.NextOnEnter = True
        Me.TxtTon.Size = New System.Drawing.Size(127, 20)
        Me.TxtTon.TabIndex = 10
        Me.TxtTon.ToolTip = Nothing
        Me.TxtTon.UseFunctionKeys = False
        Me.TxtTon.UseUpDownArrowKeys = False
        '
        'txtDocNo
        '
        Me.txtDocNo.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtDocNo, 2)
        Me.txtDocNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDocNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.txtDocNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtDocNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.txtDocNo.IsAllowDigits = True
        Me.txtDocNo.IsAllowSpace = True
        Me.txtDocNo.IsAllowSplChars = True
        Me.txtDocNo.LFocusBackColor = System.Drawing.Color.White
        Me.txtDocNo.Location = New System.Drawing.Point(103, 6)
        Me.txtDocNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtDocNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.txtDocNo.MaxLength = 50
        Me.txtDocNo.Name = "txtDocNo"
        Me.txtDocNo.ReadOnly = True
        Me.txtDocNo.Size = New System.Drawing.Size(204, 20)
        Me.txtDocNo.SpecialCharList = "&-/@"
        Me.txtDocNo.TabIndex = 0
        Me.txtDocNo.UseFunctionKeys = False
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(236, 302)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel13.TabIndex = 0
        Me.UserLabel13.Text = "Rate"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(103, 302)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(35, 13)
        Me.UserLabel12.TabIndex = 0
        Me.UserLabel12.Text = "Tons"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TxtOthers
        '
        Me.TxtOthers.AllHelpText = True
        Me.TxtOthers.AllowDecimal = True
        Me.TxtOthers.AllowFormulas = False
        Me.TxtOthers.AllowForQty = False
        Me.TxtOthers.AllowNegative = True
        Me.TxtOthers.AllowPerSign = False
        Me.TxtOthers.AllowPlusSign = False
        Me.TxtOthers.AllowToolTip = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtOthers, 2)
        Me.TxtOthers.DecimalPlaces = CType(2, Short)
        Me.TxtOthers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtOthers.ExitOnEscKey = True
        Me.TxtOthers.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtOthers.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtOthers.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtOthers.HelpText = Nothing
        Me.TxtOthers.LFocusBackColor = System.Drawing.Color.White
        Me.TxtOthers.Location = New System.Drawing.Point(103, 379)
        Me.TxtOthers.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtOthers.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtOthers.Max = CType(100000000000000, Long)
        Me.TxtOthers.MaxLength = 18
        Me.TxtOthers.Min = CType(-100000000000000, Long)
        Me.TxtOthers.Name = "TxtOthers"
        Me.TxtOthers.NextOnEnter = True
        Me.TxtOthers.Size = New System.Drawing.Size(204, 20)
        Me.TxtOthers.TabIndex = 13
        Me.TxtOthers.ToolTip = Nothing
        Me.TxtOthers.UseFunctionKeys = False
        Me.TxtOthers.UseUpDownArrowKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(6, 33)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(38, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Date:"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtDate
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtDate, 2)
        Me.TxtDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate.Location = New System.Drawing.Point(103, 36)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(204, 20)
        Me.TxtDate.TabIndex = 1
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(6, 63)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(59, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Lorrry No"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(6, 93)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(77, 13)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "Driver Name"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'TxtDriverName
        '
        Me.TxtDriverName.AllowEmpty = True
        Me.TxtDriverName.AllowOnlyListValues = True
        Me.TxtDriverName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtDriverName, 2)
        Me.TxtDriverName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDriverName.FormattingEnabled = True
        Me.TxtDriverName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtDriverName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDriverName.IsAllowDigits = True
        Me.TxtDriverName.IsAllowSpace = True
        Me.TxtDriverName.IsAllowSplChars = True
        Me.TxtDriverName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDriverName.Location = New System.Drawing.Point(103, 96)
        Me.TxtDriverName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDriverName.MaxLength = 45
        Me.TxtDriverName.Name = "TxtDriverName"
        Me.TxtDriverName.Size = New System.Drawing.Size(204, 21)
        Me.TxtDriverName.Sorted = True
        Me.TxtDriverName.SpecialCharList = "&-/@"
        Me.TxtDriverName.TabIndex = 3
        Me.TxtDriverName.UseFunctionKeys = False
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(6, 123)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(86, 13)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "Cleaner Name"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'TxtCleaner
        '
        Me.TxtCleaner.AllowEmpty = True
        Me.TxtCleaner.AllowOnlyListValues = True
        Me.TxtCleaner.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtCleaner, 2)
        Me.TxtCleaner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCleaner.FormattingEnabled = True
        Me.TxtCleaner.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCleaner.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCleaner.IsAllowDigits = True
        Me.TxtCleaner.IsAllowSpace = True
        Me.TxtCleaner.IsAllowSplChars = True
        Me.TxtCleaner.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCleaner.Location = New System.Drawing.Point(103, 126)
        Me.TxtCleaner.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCleaner.MaxLength = 45
        Me.TxtCleaner.Name = "TxtCleaner"
        Me.TxtCleaner.Size = New System.Drawing.Size(204, 21)
        Me.TxtCleaner.Sorted = True
        Me.TxtCleaner.SpecialCharList = "&-/@"
        Me.TxtCleaner.TabIndex = 4
        Me.TxtCleaner.UseFunctionKeys = False
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(6, 153)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel6.TabIndex = 0
        Me.UserLabel6.Text = "From"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'TxtFrom
        '
        Me.TxtFrom.AllowEmpty = True
        Me.TxtFrom.AllowOnlyListValues = False
        Me.TxtFrom.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtFrom, 2)
        Me.TxtFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFrom.FormattingEnabled = True
        Me.TxtFrom.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtFrom.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFrom.IsAllowDigits = True
        Me.TxtFrom.IsAllowSpace = True
        Me.TxtFrom.IsAllowSplChars = True
        Me.TxtFrom.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFrom.Location = New System.Drawing.Point(103, 156)
        Me.TxtFrom.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFrom.MaxLength = 45
        Me.TxtFrom.Name = "TxtFrom"
        Me.TxtFrom.Size = New System.Drawing.Size(204, 21)
        Me.TxtFrom.Sorted = True
        Me.TxtFrom.SpecialCharList = "&-/@"
        Me.TxtFrom.TabIndex = 5
        Me.TxtFrom.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(6, 183)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "To"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'TxtTo
        '
        Me.TxtTo.AllowEmpty = True
        Me.TxtTo.AllowOnlyListValues = False
        Me.TxtTo.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtTo, 2)
        Me.TxtTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTo.FormattingEnabled = True
        Me.TxtTo.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtTo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTo.IsAllowDigits = True
        Me.TxtTo.IsAllowSpace = True
        Me.TxtTo.IsAllowSplChars = True
        Me.TxtTo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTo.Location = New System.Drawing.Point(103, 186)
        Me.TxtTo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTo.MaxLength = 45
        Me.TxtTo.Name = "TxtTo"
        Me.TxtTo.Size = New System.Drawing.Size(204, 21)
        Me.TxtTo.Sorted = True
        Me.TxtTo.SpecialCharList = "&-/@"
        Me.TxtTo.TabIndex = 6
        Me.TxtTo.UseFunctionKeys = False
        '
        'UserLabel20
        '
        Me.UserLabel20.AutoSize = True
        Me.UserLabel20.Location = New System.Drawing.Point(6, 213)
        Me.UserLabel20.Name = "UserLabel20"
        Me.UserLabel20.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel20.Size = New System.Drawing.Size(76, 13)
        Me.UserLabel20.TabIndex = 0
        Me.UserLabel20.Text = "Party Name:"
        Me.UserLabel20.TextEnglishCode = Nothing
        '
        'TxtPartyName
        '
        Me.TxtPartyName.AllowEmpty = True
        Me.TxtPartyName.AllowOnlyListValues = False
        Me.TxtPartyName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtPartyName, 2)
        Me.TxtPartyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPartyName.FormattingEnabled = True
        Me.TxtPartyName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPartyName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPartyName.IsAllowDigits = True
        Me.TxtPartyName.IsAllowSpace = True
        Me.TxtPartyName.IsAllowSplChars = True
        Me.TxtPartyName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPartyName.Location = New System.Drawing.Point(103, 216)
        Me.TxtPartyName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPartyName.Name = "TxtPartyName"
        Me.TxtPartyName.Size = New System.Drawing.Size(204, 21)
        Me.TxtPartyName.Sorted = True
        Me.TxtPartyName.SpecialCharList = "&-/@"
        Me.TxtPartyName.TabIndex = 7
        Me.TxtPartyName.UseFunctionKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(6, 242)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(57, 26)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Driver Advance"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'TxtDAdavance
        '
        Me.TxtDAdavance.AllHelpText = True
        Me.TxtDAdavance.AllowDecimal = True
        Me.TxtDAdavance.AllowFormulas = False
        Me.TxtDAdavance.AllowForQty = False
        Me.TxtDAdavance.AllowNegative = True
        Me.TxtDAdavance.AllowPerSign = False
        Me.TxtDAdavance.AllowPlusSign = False
        Me.TxtDAdavance.AllowToolTip = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtDAdavance, 2)
        Me.TxtDAdavance.DecimalPlaces = CType(2, Short)
        Me.TxtDAdavance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDAdavance.ExitOnEscKey = True
        Me.TxtDAdavance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDAdavance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDAdavance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtDAdavance.HelpText = Nothing
        Me.TxtDAdavance.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDAdavance.Location = New System.Drawing.Point(103, 245)
        Me.TxtDAdavance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDAdavance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDAdavance.Max = CType(100000000000000, Long)
        Me.TxtDAdavance.MaxLength = 18
        Me.TxtDAdavance.Min = CType(-100000000000000, Long)
        Me.TxtDAdavance.Name = "TxtDAdavance"
        Me.TxtDAdavance.NextOnEnter = True
        Me.TxtDAdavance.Size = New System.Drawing.Size(204, 20)
        Me.TxtDAdavance.TabIndex = 8
        Me.TxtDAdavance.ToolTip = Nothing
        Me.TxtDAdavance.UseFunctionKeys = False
        Me.TxtDAdavance.UseUpDownArrowKeys = False
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(6, 273)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(90, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Party Advance"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'TxtPAdvance
        '
        Me.TxtPAdvance.AllHelpText = True
        Me.TxtPAdvance.AllowDecimal = True
        Me.TxtPAdvance.AllowFormulas = False
        Me.TxtPAdvance.AllowForQty = False
        Me.TxtPAdvance.AllowNegative = True
        Me.TxtPAdvance.AllowPerSign = False
        Me.TxtPAdvance.AllowPlusSign = False
        Me.TxtPAdvance.AllowToolTip = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtPAdvance, 2)
        Me.TxtPAdvance.DecimalPlaces = CType(2, Short)
        Me.TxtPAdvance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPAdvance.ExitOnEscKey = True
        Me.TxtPAdvance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPAdvance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPAdvance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtPAdvance.HelpText = Nothing
        Me.TxtPAdvance.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPAdvance.Location = New System.Drawing.Point(103, 276)
        Me.TxtPAdvance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPAdvance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtPAdvance.Max = CType(100000000000000, Long)
        Me.TxtPAdvance.MaxLength = 18
        Me.TxtPAdvance.Min = CType(-100000000000000, Long)
        Me.TxtPAdvance.Name = "TxtPAdvance"
        Me.TxtPAdvance.NextOnEnter = True
        Me.TxtPAdvance.Size = New System.Drawing.Size(204, 20)
        Me.TxtPAdvance.TabIndex = 9
        Me.TxtPAdvance.ToolTip = Nothing
        Me.TxtPAdvance.UseFunctionKeys = False
        Me.TxtPAdvance.UseUpDownArrowKeys = False
        '
        'UserLabel14
        '
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(6, 376)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(44, 13)
        Me.UserLabel14.TabIndex = 0
        Me.UserLabel14.Text = "Others"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(6, 408)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(82, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Total Amount"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'TxtTotal
        '
        Me.TxtTotal.AllHelpText = True
        Me.TxtTotal.AllowDecimal = True
        Me.TxtTotal.AllowFormulas = False
        Me.TxtTotal.AllowForQty = False
        Me.TxtTotal.AllowNegative = True
        Me.TxtTotal.AllowPerSign = False
        Me.TxtTotal.AllowPlusSign = False
        Me.TxtTotal.AllowToolTip = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtTotal, 2)
        Me.TxtTotal.DecimalPlaces = CType(2, Short)
        Me.TxtTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotal.ExitOnEscKey = True
        Me.TxtTotal.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtTotal.HelpText = Nothing
        Me.TxtTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTotal.Location = New System.Drawing.Point(103, 411)
        Me.TxtTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTotal.Max = CType(100000000000000, Long)
        Me.TxtTotal.MaxLength = 18
        Me.TxtTotal.Min = CType(-100000000000000, Long)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.NextOnEnter = True
        Me.TxtTotal.ReadOnly = True
        Me.TxtTotal.Size = New System.Drawing.Size(204, 20)
        Me.TxtTotal.TabIndex = 14
        Me.TxtTotal.ToolTip = Nothing
        Me.TxtTotal.UseFunctionKeys = False
        Me.TxtTotal.UseUpDownArrowKeys = False
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(6, 320)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(79, 13)
        Me.UserLabel10.TabIndex = 0
        Me.UserLabel10.Text = "Total Fraight"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'TxtLorryNo
        '
        Me.TxtLorryNo.AllowEmpty = True
        Me.TxtLorryNo.AllowOnlyListValues = False
        Me.TxtLorryNo.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtLorryNo, 2)
        Me.TxtLorryNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtLorryNo.FormattingEnabled = True
        Me.TxtLorryNo.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLorryNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLorryNo.IsAllowDigits = True
        Me.TxtLorryNo.IsAllowSpace = True
        Me.TxtLorryNo.IsAllowSplChars = True
        Me.TxtLorryNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLorryNo.Location = New System.Drawing.Point(103, 66)
        Me.TxtLorryNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLorryNo.Name = "TxtLorryNo"
        Me.TxtLorryNo.Size = New System.Drawing.Size(204, 21)
        Me.TxtLorryNo.Sorted = True
        Me.TxtLorryNo.SpecialCharList = "&-/@"
        Me.TxtLorryNo.TabIndex = 2
        Me.TxtLorryNo.UseFunctionKeys = False
        '
        'NewTrasaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(924, 550)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Name = "NewTrasaction"
        Me.Text = "NewTrasaction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.IncomeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ExpenseList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pannnl.ResumeLayout(False)
        Me.pannnl.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
    Friend WithEvents txtDocNo As UserTextBox.UserTextBox
    Friend WithEvents TxtDAdavance As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtPAdvance As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtTotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents TxtOthers As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtDriverName As UserComboBox.UserComboBox
    Friend WithEvents TxtCleaner As UserComboBox.UserComboBox
    Friend WithEvents TxtRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtTon As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtFraight As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents BtnDelete As UserButton.UserButton
    Friend WithEvents BtnOpen As UserButton.UserButton
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents TxtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents UserLabel14 As UserLabel.UserLabel
    Friend WithEvents IncomeList As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ExpenseList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel15 As UserLabel.UserLabel
    Friend WithEvents TxtIncometotal As UserTextBox.UserTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel16 As UserLabel.UserLabel
    Friend WithEvents TxtExpenseTotal As UserTextBox.UserTextBox
    Friend WithEvents pannnl As System.Windows.Forms.Panel
    Friend WithEvents UserLabel19 As UserLabel.UserLabel
    Friend WithEvents UserLabel18 As UserLabel.UserLabel
    Friend WithEvents UserLabel17 As UserLabel.UserLabel
    Friend WithEvents TxtNetProfit As UserTextBox.UserTextBox
    Friend WithEvents TxtNetexpense As UserTextBox.UserTextBox
    Friend WithEvents TxtNetIncome As UserTextBox.UserTextBox
    Friend WithEvents csno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents camount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cesno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ceDetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ceamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLabel20 As UserLabel.UserLabel
    Friend WithEvents UserLabel21 As UserLabel.UserLabel
    Friend WithEvents TxtFrightAmount As UserTextBox.UserTextBox
    Friend WithEvents TxtFrom As UserComboBox.UserComboBox
    Friend WithEvents TxtTo As UserComboBox.UserComboBox
    Friend WithEvents TxtPartyName As UserComboBox.UserComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents UserLabel22 As UserLabel.UserLabel
    Friend WithEvents TxtTotalAdvance As UserTextBox.UserTextBox
    Friend WithEvents TxtLorryNo As UserComboBox.UserComboBox
End Class
