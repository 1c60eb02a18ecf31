<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowLedgerTransactions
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtvoucher = New UserComboBox.UserComboBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.ReportTitle = New UserLabel.UserLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.IsShowNarration = New System.Windows.Forms.CheckBox
        Me.TxtIsVouchers = New System.Windows.Forms.CheckBox
        Me.UserButton3 = New UserButton.UserButton
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtIsPeriod = New System.Windows.Forms.CheckBox
        Me.TxtLedgerName = New UserComboBox.UserComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ListData = New System.Windows.Forms.DataGridView
        Me.ptcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpAcname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpac = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpVhname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpvhno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpdr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpCredit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpvhtype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
        Me.TxtCrTotal = New UserTextBox.UserTextBox
        Me.TxtDrTotal = New UserTextBox.UserTextBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ListData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtvoucher
        '
        Me.txtvoucher.AllowEmpty = True
        Me.txtvoucher.AllowOnlyListValues = True
        Me.txtvoucher.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtvoucher.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtvoucher.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UPPER_CASE
        Me.txtvoucher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtvoucher.Enabled = False
        Me.txtvoucher.FormattingEnabled = True
        Me.txtvoucher.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.txtvoucher.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtvoucher.IsAllowDigits = True
        Me.txtvoucher.IsAllowSpace = True
        Me.txtvoucher.IsAllowSplChars = True
        Me.txtvoucher.LFocusBackColor = System.Drawing.Color.White
        Me.txtvoucher.Location = New System.Drawing.Point(9, 192)
        Me.txtvoucher.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtvoucher.Name = "txtvoucher"
        Me.txtvoucher.Size = New System.Drawing.Size(213, 21)
        Me.txtvoucher.Sorted = True
        Me.txtvoucher.SpecialCharList = "&-/@"
        Me.txtvoucher.TabIndex = 33
        Me.txtvoucher.UseFunctionKeys = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.PeachPuff
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ReportTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Blue
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(887, 480)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'ReportTitle
        '
        Me.ReportTitle.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.SetColumnSpan(Me.ReportTitle, 2)
        Me.ReportTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportTitle.ForeColor = System.Drawing.Color.White
        Me.ReportTitle.Location = New System.Drawing.Point(3, 0)
        Me.ReportTitle.Name = "ReportTitle"
        Me.ReportTitle.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportTitle.Size = New System.Drawing.Size(881, 32)
        Me.ReportTitle.TabIndex = 34
        Me.ReportTitle.Text = "LEDGER TRANSACTIONS"
        Me.ReportTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReportTitle.TextEnglishCode = Nothing
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.IsShowNarration)
        Me.GroupBox2.Controls.Add(Me.txtvoucher)
        Me.GroupBox2.Controls.Add(Me.TxtIsVouchers)
        Me.GroupBox2.Controls.Add(Me.UserButton3)
        Me.GroupBox2.Controls.Add(Me.TxtEndDate)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtStartDate)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TxtIsPeriod)
        Me.GroupBox2.Controls.Add(Me.TxtLedgerName)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(645, 42)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(239, 374)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filer By"
        '
        'IsShowNarration
        '
        Me.IsShowNarration.AutoSize = True
        Me.IsShowNarration.Location = New System.Drawing.Point(9, 250)
        Me.IsShowNarration.Name = "IsShowNarration"
        Me.IsShowNarration.Size = New System.Drawing.Size(141, 17)
        Me.IsShowNarration.TabIndex = 34
        Me.IsShowNarration.Text = "Show Narration Also"
        Me.IsShowNarration.UseVisualStyleBackColor = True
        '
        'TxtIsVouchers
        '
        Me.TxtIsVouchers.AutoSize = True
        Me.TxtIsVouchers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIsVouchers.Location = New System.Drawing.Point(9, 173)
        Me.TxtIsVouchers.Name = "TxtIsVouchers"
        Me.TxtIsVouchers.Size = New System.Drawing.Size(124, 19)
        Me.TxtIsVouchers.TabIndex = 32
        Me.TxtIsVouchers.Text = "Show Vouchers"
        Me.TxtIsVouchers.UseVisualStyleBackColor = True
        '
        'UserButton3
        '
        Me.UserButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.document_inspector
        Me.UserButton3.Location = New System.Drawing.Point(60, 273)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(123, 46)
        Me.UserButton3.TabIndex = 31
        Me.UserButton3.Text = "Show"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(77, 68)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(106, 20)
        Me.TxtEndDate.TabIndex = 28
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Ending"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Starting"
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtStartDate.Location = New System.Drawing.Point(77, 42)
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.Size = New System.Drawing.Size(106, 20)
        Me.TxtStartDate.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 15)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Select Ledger  Name:"
        '
        'TxtIsPeriod
        '
        Me.TxtIsPeriod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIsPeriod.AutoSize = True
        Me.TxtIsPeriod.Checked = True
        Me.TxtIsPeriod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TxtIsPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIsPeriod.Location = New System.Drawing.Point(0, 19)
        Me.TxtIsPeriod.Name = "TxtIsPeriod"
        Me.TxtIsPeriod.Size = New System.Drawing.Size(173, 19)
        Me.TxtIsPeriod.TabIndex = 26
        Me.TxtIsPeriod.Text = "Show By Date Wise ....."
        Me.TxtIsPeriod.UseVisualStyleBackColor = True
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.AllowEmpty = False
        Me.TxtLedgerName.AllowOnlyListValues = True
        Me.TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UPPER_CASE
        Me.TxtLedgerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLedgerName.FormattingEnabled = True
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(9, 130)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(213, 23)
        Me.TxtLedgerName.Sorted = True
        Me.TxtLedgerName.SpecialCharList = "&-/@"
        Me.TxtLedgerName.TabIndex = 30
        Me.TxtLedgerName.UseFunctionKeys = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListData)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(10, 32)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(632, 387)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transactions Details"
        '
        'ListData
        '
        Me.ListData.AllowUserToAddRows = False
        Me.ListData.AllowUserToDeleteRows = False
        Me.ListData.AllowUserToResizeRows = False
        Me.ListData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.ListData.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ListData.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ListData.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.ListData.ColumnHeadersHeight = 40
        Me.ListData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ptcode, Me.tpdate, Me.tpAcname, Me.tpac, Me.tpVhname, Me.tpvhno, Me.tpdr, Me.tpCredit, Me.tpvhtype})
        Me.ListData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListData.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.ListData.Location = New System.Drawing.Point(0, 13)
        Me.ListData.MultiSelect = False
        Me.ListData.Name = "ListData"
        Me.ListData.RowHeadersVisible = False
        Me.ListData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ListData.Size = New System.Drawing.Size(632, 374)
        Me.ListData.TabIndex = 0
        '
        'ptcode
        '
        Me.ptcode.HeaderText = "Column1"
        Me.ptcode.Name = "ptcode"
        Me.ptcode.Visible = False
        '
        'tpdate
        '
        Me.tpdate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tpdate.DefaultCellStyle = DataGridViewCellStyle1
        Me.tpdate.HeaderText = "Date"
        Me.tpdate.Name = "tpdate"
        Me.tpdate.Width = 90
        '
        'tpAcname
        '
        Me.tpAcname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tpAcname.DefaultCellStyle = DataGridViewCellStyle2
        Me.tpAcname.HeaderText = "Ledger Name"
        Me.tpAcname.Name = "tpAcname"
        '
        'tpac
        '
        Me.tpac.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.tpac.DefaultCellStyle = DataGridViewCellStyle3
        Me.tpac.HeaderText = "Pariticulars"
        Me.tpac.Name = "tpac"
        Me.tpac.Width = 200
        '
        'tpVhname
        '
        Me.tpVhname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.tpVhname.DefaultCellStyle = DataGridViewCellStyle4
        Me.tpVhname.HeaderText = "Vh Name"
        Me.tpVhname.Name = "tpVhname"
        Me.tpVhname.Width = 90
        '
        'tpvhno
        '
        Me.tpvhno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.tpvhno.DefaultCellStyle = DataGridViewCellStyle5
        Me.tpvhno.HeaderText = "Vh No"
        Me.tpvhno.Name = "tpvhno"
        Me.tpvhno.Width = 90
        '
        'tpdr
        '
        Me.tpdr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.tpdr.DefaultCellStyle = DataGridViewCellStyle6
        Me.tpdr.HeaderText = "Debit"
        Me.tpdr.Name = "tpdr"
        Me.tpdr.Width = 90
        '
        'tpCredit
        '
        Me.tpCredit.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.tpCredit.DefaultCellStyle = DataGridViewCellStyle7
        Me.tpCredit.HeaderText = "Credit"
        Me.tpCredit.Name = "tpCredit"
        Me.tpCredit.Width = 90
        '
        'tpvhtype
        '
        Me.tpvhtype.HeaderText = "VhTYPE"
        Me.tpvhtype.Name = "tpvhtype"
        Me.tpvhtype.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserLabel1)
        Me.Panel1.Controls.Add(Me.TxtDrTotal)
        Me.Panel1.Controls.Add(Me.TxtCrTotal)
        Me.Panel1.Controls.Add(Me.UserButton2)
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 422)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(636, 55)
        Me.Panel1.TabIndex = 35
        '
        'UserButton2
        '
        Me.UserButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.print
        Me.UserButton2.Location = New System.Drawing.Point(40, 3)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(123, 46)
        Me.UserButton2.TabIndex = 31
        Me.UserButton2.Text = "Print"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.close32
        Me.UserButton1.Location = New System.Drawing.Point(212, 5)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(123, 46)
        Me.UserButton1.TabIndex = 31
        Me.UserButton1.Text = "Close"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtCrTotal
        '
        Me.TxtCrTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCrTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UPPER_CASE
        Me.TxtCrTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCrTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCrTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtCrTotal.IsAllowDigits = True
        Me.TxtCrTotal.IsAllowSpace = True
        Me.TxtCrTotal.IsAllowSplChars = True
        Me.TxtCrTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCrTotal.Location = New System.Drawing.Point(521, 5)
        Me.TxtCrTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCrTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCrTotal.MaxLength = 75
        Me.TxtCrTotal.Name = "TxtCrTotal"
        Me.TxtCrTotal.ReadOnly = True
        Me.TxtCrTotal.Size = New System.Drawing.Size(112, 20)
        Me.TxtCrTotal.SpecialCharList = "&-/@"
        Me.TxtCrTotal.TabIndex = 32
        Me.TxtCrTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCrTotal.UseFunctionKeys = False
        '
        'TxtDrTotal
        '
        Me.TxtDrTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDrTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UPPER_CASE
        Me.TxtDrTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDrTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDrTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtDrTotal.IsAllowDigits = True
        Me.TxtDrTotal.IsAllowSpace = True
        Me.TxtDrTotal.IsAllowSplChars = True
        Me.TxtDrTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDrTotal.Location = New System.Drawing.Point(404, 5)
        Me.TxtDrTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDrTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtDrTotal.MaxLength = 75
        Me.TxtDrTotal.Name = "TxtDrTotal"
        Me.TxtDrTotal.ReadOnly = True
        Me.TxtDrTotal.Size = New System.Drawing.Size(115, 20)
        Me.TxtDrTotal.SpecialCharList = "&-/@"
        Me.TxtDrTotal.TabIndex = 32
        Me.TxtDrTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtDrTotal.UseFunctionKeys = False
        '
        'UserLabel1
        '
        Me.UserLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(357, 7)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(46, 13)
        Me.UserLabel1.TabIndex = 33
        Me.UserLabel1.Text = "Totals:"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'ShowLedgerTransactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 480)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ShowLedgerTransactions"
        Me.Text = "ShowLedgerTransactions"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ListData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtvoucher As UserComboBox.UserComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ReportTitle As UserLabel.UserLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtIsVouchers As System.Windows.Forms.CheckBox
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtIsPeriod As System.Windows.Forms.CheckBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListData As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents IsShowNarration As System.Windows.Forms.CheckBox
    Friend WithEvents ptcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpAcname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpac As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpVhname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpvhno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpdr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpCredit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpvhtype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtDrTotal As UserTextBox.UserTextBox
    Friend WithEvents TxtCrTotal As UserTextBox.UserTextBox
End Class
