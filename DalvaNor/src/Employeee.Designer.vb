<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Employeee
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.TxtEmpName = New UserTextBox.UserTextBox
        Me.TxtGroup = New UserComboBox.UserComboBox
        Me.TxtStreet = New UserTextBox.UserTextBox
        Me.TxtCity = New UserTextBox.UserTextBox
        Me.TxtPhone = New UserTextBox.UserTextBox
        Me.TxtAccountNo = New UserTextBox.UserTextBox
        Me.TxtSalary = New UserNumericTextBox.UserNumericTextBox
        Me.TxtAdvance = New UserNumericTextBox.UserNumericTextBox
        Me.TxtAdvDate = New System.Windows.Forms.DateTimePicker
        Me.EmpList = New System.Windows.Forms.DataGridView
        Me.tsno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tgroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tphone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.taccountno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsalary = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tadvance = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnSave = New UserButton.UserButton
        Me.BtnNew = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.EmpList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.EmpList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 135.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(922, 560)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "EMPLOYEES"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserLabel1)
        Me.Panel2.Controls.Add(Me.UserLabel2)
        Me.Panel2.Controls.Add(Me.UserLabel3)
        Me.Panel2.Controls.Add(Me.UserLabel4)
        Me.Panel2.Controls.Add(Me.UserLabel5)
        Me.Panel2.Controls.Add(Me.UserLabel6)
        Me.Panel2.Controls.Add(Me.UserLabel7)
        Me.Panel2.Controls.Add(Me.UserLabel8)
        Me.Panel2.Controls.Add(Me.UserLabel9)
        Me.Panel2.Controls.Add(Me.TxtEmpName)
        Me.Panel2.Controls.Add(Me.TxtGroup)
        Me.Panel2.Controls.Add(Me.TxtStreet)
        Me.Panel2.Controls.Add(Me.TxtCity)
        Me.Panel2.Controls.Add(Me.TxtPhone)
        Me.Panel2.Controls.Add(Me.TxtAccountNo)
        Me.Panel2.Controls.Add(Me.TxtSalary)
        Me.Panel2.Controls.Add(Me.TxtAdvance)
        Me.Panel2.Controls.Add(Me.TxtAdvDate)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 1
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(10, 12)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Employee Name :"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel2.Location = New System.Drawing.Point(420, 12)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Group :"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel3.Location = New System.Drawing.Point(10, 42)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Street :"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel4.Location = New System.Drawing.Point(420, 42)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "City :"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel5.Location = New System.Drawing.Point(10, 72)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.TabIndex = 0
        Me.UserLabel5.Text = "Phone :"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel6.Location = New System.Drawing.Point(420, 72)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.TabIndex = 0
        Me.UserLabel6.Text = "Account No :"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel7.Location = New System.Drawing.Point(10, 102)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "Salary :"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel8.Location = New System.Drawing.Point(240, 102)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Advance :"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel9.Location = New System.Drawing.Point(500, 102)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Advance Date :"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'TxtEmpName
        '
        Me.TxtEmpName.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase
        Me.TxtEmpName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtEmpName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtEmpName.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmpName.IsAllowDigits = True
        Me.TxtEmpName.IsAllowSpace = True
        Me.TxtEmpName.IsAllowSplChars = True
        Me.TxtEmpName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtEmpName.Location = New System.Drawing.Point(130, 9)
        Me.TxtEmpName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtEmpName.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtEmpName.MaxLength = 35
        Me.TxtEmpName.Name = "TxtEmpName"
        Me.TxtEmpName.Size = New System.Drawing.Size(250, 20)
        Me.TxtEmpName.SpecialCharList = "&-/@.,"
        Me.TxtEmpName.TabIndex = 1
        Me.TxtEmpName.UseFunctionKeys = False
        '
        'TxtGroup
        '
        Me.TxtGroup.AllowEmpty = False
        Me.TxtGroup.AllowOnlyListValues = True
        Me.TxtGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ProperCase
        Me.TxtGroup.FormattingEnabled = True
        Me.TxtGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtGroup.IsAllowDigits = True
        Me.TxtGroup.IsAllowSpace = True
        Me.TxtGroup.IsAllowSplChars = True
        Me.TxtGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtGroup.Location = New System.Drawing.Point(530, 9)
        Me.TxtGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.Size = New System.Drawing.Size(250, 21)
        Me.TxtGroup.Sorted = True
        Me.TxtGroup.SpecialCharList = "&-/@"
        Me.TxtGroup.TabIndex = 2
        Me.TxtGroup.UseFunctionKeys = False
        '
        'TxtStreet
        '
        Me.TxtStreet.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase
        Me.TxtStreet.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtStreet.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStreet.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStreet.IsAllowDigits = True
        Me.TxtStreet.IsAllowSpace = True
        Me.TxtStreet.IsAllowSplChars = True
        Me.TxtStreet.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStreet.Location = New System.Drawing.Point(130, 39)
        Me.TxtStreet.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStreet.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtStreet.MaxLength = 75
        Me.TxtStreet.Name = "TxtStreet"
        Me.TxtStreet.Size = New System.Drawing.Size(250, 20)
        Me.TxtStreet.SpecialCharList = "&-/@.,"
        Me.TxtStreet.TabIndex = 3
        Me.TxtStreet.UseFunctionKeys = False
        '
        'TxtCity
        '
        Me.TxtCity.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase
        Me.TxtCity.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCity.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCity.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCity.IsAllowDigits = True
        Me.TxtCity.IsAllowSpace = True
        Me.TxtCity.IsAllowSplChars = True
        Me.TxtCity.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCity.Location = New System.Drawing.Point(530, 39)
        Me.TxtCity.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCity.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtCity.MaxLength = 75
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.Size = New System.Drawing.Size(250, 20)
        Me.TxtCity.SpecialCharList = "&-/@.,"
        Me.TxtCity.TabIndex = 4
        Me.TxtCity.UseFunctionKeys = False
        '
        'TxtPhone
        '
        Me.TxtPhone.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase
        Me.TxtPhone.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPhone.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPhone.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPhone.IsAllowDigits = True
        Me.TxtPhone.IsAllowSpace = True
        Me.TxtPhone.IsAllowSplChars = True
        Me.TxtPhone.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPhone.Location = New System.Drawing.Point(130, 69)
        Me.TxtPhone.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPhone.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtPhone.MaxLength = 15
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(250, 20)
        Me.TxtPhone.SpecialCharList = "&-/@.,"
        Me.TxtPhone.TabIndex = 5
        Me.TxtPhone.UseFunctionKeys = False
        '
        'TxtAccountNo
        '
        Me.TxtAccountNo.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TxtAccountNo.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtAccountNo.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtAccountNo.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccountNo.IsAllowDigits = True
        Me.TxtAccountNo.IsAllowSpace = True
        Me.TxtAccountNo.IsAllowSplChars = True
        Me.TxtAccountNo.LFocusBackColor = System.Drawing.Color.White
        Me.TxtAccountNo.Location = New System.Drawing.Point(530, 69)
        Me.TxtAccountNo.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtAccountNo.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAccountNo.MaxLength = 25
        Me.TxtAccountNo.Name = "TxtAccountNo"
        Me.TxtAccountNo.Size = New System.Drawing.Size(250, 20)
        Me.TxtAccountNo.SpecialCharList = "&-/@.,"
        Me.TxtAccountNo.TabIndex = 6
        Me.TxtAccountNo.UseFunctionKeys = False
        '
        'TxtSalary
        '
        Me.TxtSalary.AllHelpText = True
        Me.TxtSalary.AllowDecimal = True
        Me.TxtSalary.AllowFormulas = False
        Me.TxtSalary.AllowForQty = False
        Me.TxtSalary.AllowNegative = False
        Me.TxtSalary.AllowPerSign = False
        Me.TxtSalary.AllowPlusSign = False
        Me.TxtSalary.AllowToolTip = True
        Me.TxtSalary.DecimalPlaces = CType(2, Short)
        Me.TxtSalary.ExitOnEscKey = True
        Me.TxtSalary.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalary.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalary.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSalary.HelpText = Nothing
        Me.TxtSalary.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalary.Location = New System.Drawing.Point(100, 99)
        Me.TxtSalary.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalary.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSalary.Max = CType(100000000000000, Long)
        Me.TxtSalary.Min = CType(0, Long)
        Me.TxtSalary.Name = "TxtSalary"
        Me.TxtSalary.NextOnEnter = True
        Me.TxtSalary.Size = New System.Drawing.Size(120, 20)
        Me.TxtSalary.TabIndex = 7
        Me.TxtSalary.Text = "0"
        Me.TxtSalary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtSalary.ToolTip = Nothing
        Me.TxtSalary.UseFunctionKeys = False
        Me.TxtSalary.UseUpDownArrowKeys = False
        '
        'TxtAdvance
        '
        Me.TxtAdvance.AllHelpText = True
        Me.TxtAdvance.AllowDecimal = True
        Me.TxtAdvance.AllowFormulas = False
        Me.TxtAdvance.AllowForQty = False
        Me.TxtAdvance.AllowNegative = False
        Me.TxtAdvance.AllowPerSign = False
        Me.TxtAdvance.AllowPlusSign = False
        Me.TxtAdvance.AllowToolTip = True
        Me.TxtAdvance.DecimalPlaces = CType(2, Short)
        Me.TxtAdvance.ExitOnEscKey = True
        Me.TxtAdvance.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtAdvance.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtAdvance.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvance.HelpText = Nothing
        Me.TxtAdvance.LFocusBackColor = System.Drawing.Color.White
        Me.TxtAdvance.Location = New System.Drawing.Point(340, 99)
        Me.TxtAdvance.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtAdvance.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAdvance.Max = CType(100000000000000, Long)
        Me.TxtAdvance.Min = CType(0, Long)
        Me.TxtAdvance.Name = "TxtAdvance"
        Me.TxtAdvance.NextOnEnter = True
        Me.TxtAdvance.Size = New System.Drawing.Size(120, 20)
        Me.TxtAdvance.TabIndex = 8
        Me.TxtAdvance.Text = "0"
        Me.TxtAdvance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAdvance.ToolTip = Nothing
        Me.TxtAdvance.UseFunctionKeys = False
        Me.TxtAdvance.UseUpDownArrowKeys = False
        '
        'TxtAdvDate
        '
        Me.TxtAdvDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtAdvDate.Location = New System.Drawing.Point(620, 99)
        Me.TxtAdvDate.Name = "TxtAdvDate"
        Me.TxtAdvDate.Size = New System.Drawing.Size(110, 20)
        Me.TxtAdvDate.TabIndex = 9
        '
        'EmpList
        '
        Me.EmpList.AllowUserToAddRows = False
        Me.EmpList.AllowUserToDeleteRows = False
        Me.EmpList.AllowUserToResizeRows = False
        Me.EmpList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.EmpList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EmpList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EmpList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tsno, Me.tname, Me.tgroup, Me.tphone, Me.taccountno, Me.tsalary, Me.tadvance})
        Me.EmpList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EmpList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.EmpList.MultiSelect = False
        Me.EmpList.Name = "EmpList"
        Me.EmpList.ReadOnly = True
        Me.EmpList.RowHeadersVisible = False
        Me.EmpList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EmpList.TabIndex = 2
        '
        'tsno
        '
        Me.tsno.FillWeight = 15!
        Me.tsno.HeaderText = "S.No"
        Me.tsno.Name = "tsno"
        Me.tsno.ReadOnly = True
        '
        'tname
        '
        Me.tname.FillWeight = 100!
        Me.tname.HeaderText = "Employee Name"
        Me.tname.Name = "tname"
        Me.tname.ReadOnly = True
        '
        'tgroup
        '
        Me.tgroup.FillWeight = 60!
        Me.tgroup.HeaderText = "Group"
        Me.tgroup.Name = "tgroup"
        Me.tgroup.ReadOnly = True
        '
        'tphone
        '
        Me.tphone.FillWeight = 50!
        Me.tphone.HeaderText = "Phone"
        Me.tphone.Name = "tphone"
        Me.tphone.ReadOnly = True
        '
        'taccountno
        '
        Me.taccountno.FillWeight = 50!
        Me.taccountno.HeaderText = "Account No"
        Me.taccountno.Name = "taccountno"
        Me.taccountno.ReadOnly = True
        '
        'tsalary
        '
        Me.tsalary.FillWeight = 40!
        Me.tsalary.HeaderText = "Salary"
        Me.tsalary.Name = "tsalary"
        Me.tsalary.ReadOnly = True
        '
        'tadvance
        '
        Me.tadvance.FillWeight = 40!
        Me.tadvance.HeaderText = "Advance"
        Me.tadvance.Name = "tadvance"
        Me.tadvance.ReadOnly = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnSave)
        Me.Panel3.Controls.Add(Me.BtnNew)
        Me.Panel3.Controls.Add(Me.BtnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 3
        '
        'BtnSave
        '
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Location = New System.Drawing.Point(130, 8)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(110, 36)
        Me.BtnSave.TabIndex = 10
        Me.BtnSave.Text = "&Save"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Location = New System.Drawing.Point(255, 8)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(110, 36)
        Me.BtnNew.TabIndex = 11
        Me.BtnNew.Text = "&New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Location = New System.Drawing.Point(380, 8)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(110, 36)
        Me.BtnClose.TabIndex = 12
        Me.BtnClose.Text = "&Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Employeee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 560)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "Employeee"
        Me.Text = "Employees"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.EmpList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents TxtEmpName As UserTextBox.UserTextBox
    Friend WithEvents TxtGroup As UserComboBox.UserComboBox
    Friend WithEvents TxtStreet As UserTextBox.UserTextBox
    Friend WithEvents TxtCity As UserTextBox.UserTextBox
    Friend WithEvents TxtPhone As UserTextBox.UserTextBox
    Friend WithEvents TxtAccountNo As UserTextBox.UserTextBox
    Friend WithEvents TxtSalary As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtAdvance As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtAdvDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents EmpList As System.Windows.Forms.DataGridView
    Friend WithEvents tsno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tgroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tphone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taccountno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tadvance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton

End Class
