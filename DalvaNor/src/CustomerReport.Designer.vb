<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerReport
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtNarrationAslo = New System.Windows.Forms.CheckBox
        Me.TxtDetailedView = New System.Windows.Forms.CheckBox
        Me.UserButton4 = New UserButton.UserButton
        Me.UserButton3 = New UserButton.UserButton
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
        Me.TxtOtherReports = New UserComboBox.UserComboBox
        Me.TxtReportOptions = New UserComboBox.UserComboBox
        Me.txtvoucher = New UserComboBox.UserComboBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.lbl2 = New UserLabel.UserLabel
        Me.txtEndDate = New System.Windows.Forms.DateTimePicker
        Me.txtStartDate = New System.Windows.Forms.DateTimePicker
        Me.TxtIsVouchers = New System.Windows.Forms.CheckBox
        Me.TxtIsPeriod = New System.Windows.Forms.CheckBox
        Me.ledgerwiseviewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtInvoiceList = New System.Windows.Forms.DataGridView
        Me.tTranscode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tBillNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TDATE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tAmt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ttype = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tref = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UserButton8 = New UserButton.UserButton
        Me.UserButton6 = New UserButton.UserButton
        Me.UserButton7 = New UserButton.UserButton
        Me.Label99 = New System.Windows.Forms.Label
        Me.TxtZoom = New System.Windows.Forms.ComboBox
        Me.TxtBLedgerName = New UserComboBox.UserComboBox
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.UserButton5 = New UserButton.UserButton
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.TxtBEndDate = New System.Windows.Forms.DateTimePicker
        Me.TxtBStartDate = New System.Windows.Forms.DateTimePicker
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.PrintGroup = New System.Windows.Forms.Panel
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.IsGroupwise = New System.Windows.Forms.CheckBox
        Me.TxtIDLedgerName = New UserComboBox.UserComboBox
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.UserButton16 = New UserButton.UserButton
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.TxtIDEndDate = New System.Windows.Forms.DateTimePicker
        Me.TxtIDStartDate = New System.Windows.Forms.DateTimePicker
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrtDoc = New System.Drawing.Printing.PrintDocument
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UserButton9 = New UserButton.UserButton
        Me.UserButton10 = New UserButton.UserButton
        Me.UserButton11 = New UserButton.UserButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.UserComboBox1 = New UserComboBox.UserComboBox
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.UserButton12 = New UserButton.UserButton
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PrintPreviewControl2 = New System.Windows.Forms.PrintPreviewControl
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.TxtInvoiceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PrintGroup.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(986, 538)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(980, 471)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(972, 445)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Sales Register"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 259.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ledgerwiseviewer, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(966, 439)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TxtNarrationAslo)
        Me.GroupBox1.Controls.Add(Me.TxtDetailedView)
        Me.GroupBox1.Controls.Add(Me.UserButton4)
        Me.GroupBox1.Controls.Add(Me.UserButton3)
        Me.GroupBox1.Controls.Add(Me.UserButton2)
        Me.GroupBox1.Controls.Add(Me.UserButton1)
        Me.GroupBox1.Controls.Add(Me.TxtOtherReports)
        Me.GroupBox1.Controls.Add(Me.TxtReportOptions)
        Me.GroupBox1.Controls.Add(Me.txtvoucher)
        Me.GroupBox1.Controls.Add(Me.UserLabel2)
        Me.GroupBox1.Controls.Add(Me.UserLabel4)
        Me.GroupBox1.Controls.Add(Me.UserLabel3)
        Me.GroupBox1.Controls.Add(Me.lbl2)
        Me.GroupBox1.Controls.Add(Me.txtEndDate)
        Me.GroupBox1.Controls.Add(Me.txtStartDate)
        Me.GroupBox1.Controls.Add(Me.TxtIsVouchers)
        Me.GroupBox1.Controls.Add(Me.TxtIsPeriod)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(710, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(253, 433)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'TxtNarrationAslo
        '
        Me.TxtNarrationAslo.AutoSize = True
        Me.TxtNarrationAslo.Location = New System.Drawing.Point(8, 230)
        Me.TxtNarrationAslo.Name = "TxtNarrationAslo"
        Me.TxtNarrationAslo.Size = New System.Drawing.Size(147, 17)
        Me.TxtNarrationAslo.TabIndex = 5
        Me.TxtNarrationAslo.Text = "Show Narrations Also"
        Me.TxtNarrationAslo.UseVisualStyleBackColor = True
        '
        'TxtDetailedView
        '
        Me.TxtDetailedView.AutoSize = True
        Me.TxtDetailedView.Location = New System.Drawing.Point(8, 210)
        Me.TxtDetailedView.Name = "TxtDetailedView"
        Me.TxtDetailedView.Size = New System.Drawing.Size(139, 17)
        Me.TxtDetailedView.TabIndex = 5
        Me.TxtDetailedView.Text = "Show Detailed View"
        Me.TxtDetailedView.UseVisualStyleBackColor = True
        '
        'UserButton4
        '
        Me.UserButton4.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton4.Image = My.Resources.Resources.document_inspector
        Me.UserButton4.Location = New System.Drawing.Point(127, 377)
        Me.UserButton4.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton4.Name = "UserButton4"
        Me.UserButton4.Size = New System.Drawing.Size(101, 38)
        Me.UserButton4.TabIndex = 4
        Me.UserButton4.Text = "Show"
        Me.UserButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton4.UseFunctionKeys = False
        Me.UserButton4.UseVisualStyleBackColor = True
        '
        'UserButton3
        '
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.document_inspector
        Me.UserButton3.Location = New System.Drawing.Point(127, 291)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(101, 38)
        Me.UserButton3.TabIndex = 4
        Me.UserButton3.Text = "Show"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.document_inspector
        Me.UserButton2.Location = New System.Drawing.Point(127, 71)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(101, 38)
        Me.UserButton2.TabIndex = 4
        Me.UserButton2.Text = "Show"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.document_inspector
        Me.UserButton1.Location = New System.Drawing.Point(127, 149)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(101, 38)
        Me.UserButton1.TabIndex = 4
        Me.UserButton1.Text = "Show"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtOtherReports
        '
        Me.TxtOtherReports.AllowEmpty = True
        Me.TxtOtherReports.AllowOnlyListValues = True
        Me.TxtOtherReports.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtOtherReports.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOtherReports.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.TxtOtherReports.FormattingEnabled = True
        Me.TxtOtherReports.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtOtherReports.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtOtherReports.IsAllowDigits = True
        Me.TxtOtherReports.IsAllowSpace = True
        Me.TxtOtherReports.IsAllowSplChars = True
        Me.TxtOtherReports.LFocusBackColor = System.Drawing.Color.White
        Me.TxtOtherReports.Location = New System.Drawing.Point(16, 122)
        Me.TxtOtherReports.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtOtherReports.Name = "TxtOtherReports"
        Me.TxtOtherReports.Size = New System.Drawing.Size(212, 21)
        Me.TxtOtherReports.Sorted = True
        Me.TxtOtherReports.SpecialCharList = "&-/@"
        Me.TxtOtherReports.TabIndex = 3
        Me.TxtOtherReports.UseFunctionKeys = False
        '
        'TxtReportOptions
        '
        Me.TxtReportOptions.AllowEmpty = True
        Me.TxtReportOptions.AllowOnlyListValues = True
        Me.TxtReportOptions.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtReportOptions.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtReportOptions.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.TxtReportOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtReportOptions.FormattingEnabled = True
        Me.TxtReportOptions.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtReportOptions.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtReportOptions.IsAllowDigits = True
        Me.TxtReportOptions.IsAllowSpace = True
        Me.TxtReportOptions.IsAllowSplChars = True
        Me.TxtReportOptions.Items.AddRange(New Object() {"Alphabetical (Decreasing)", "Alphabetical (Increasing)", "Amount-Wise (Decreasing)", "Amount-Wise (Increasing)", "Date-Wise (Decreasing)", "Date-Wise (Increasing)", "Default", "Voucher-Number (Decreasing)", "Voucher-Number (Increasing)", "Voucher-Wise (Decreasing)", "Voucher-Wise (Increasing)"})
        Me.TxtReportOptions.LFocusBackColor = System.Drawing.Color.White
        Me.TxtReportOptions.Location = New System.Drawing.Point(25, 352)
        Me.TxtReportOptions.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtReportOptions.Name = "TxtReportOptions"
        Me.TxtReportOptions.Size = New System.Drawing.Size(180, 21)
        Me.TxtReportOptions.Sorted = True
        Me.TxtReportOptions.SpecialCharList = "&-/@"
        Me.TxtReportOptions.TabIndex = 3
        Me.TxtReportOptions.UseFunctionKeys = False
        '
        'txtvoucher
        '
        Me.txtvoucher.AllowEmpty = True
        Me.txtvoucher.AllowOnlyListValues = True
        Me.txtvoucher.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtvoucher.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtvoucher.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.txtvoucher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtvoucher.Enabled = False
        Me.txtvoucher.FormattingEnabled = True
        Me.txtvoucher.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.txtvoucher.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtvoucher.IsAllowDigits = True
        Me.txtvoucher.IsAllowSpace = True
        Me.txtvoucher.IsAllowSplChars = True
        Me.txtvoucher.LFocusBackColor = System.Drawing.Color.White
        Me.txtvoucher.Location = New System.Drawing.Point(25, 268)
        Me.txtvoucher.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtvoucher.Name = "txtvoucher"
        Me.txtvoucher.Size = New System.Drawing.Size(180, 21)
        Me.txtvoucher.Sorted = True
        Me.txtvoucher.SpecialCharList = "&-/@"
        Me.txtvoucher.TabIndex = 3
        Me.txtvoucher.UseFunctionKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(124, 34)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel2.TabIndex = 2
        Me.UserLabel2.Text = "To"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(-3, 106)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(125, 13)
        Me.UserLabel4.TabIndex = 2
        Me.UserLabel4.Text = "Select The Customer"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(14, 336)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(98, 13)
        Me.UserLabel3.TabIndex = 2
        Me.UserLabel3.Text = "Sort/Arrange By"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(22, 34)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.lbl2.Size = New System.Drawing.Size(34, 13)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "From"
        Me.lbl2.TextEnglishCode = Nothing
        '
        'txtEndDate
        '
        Me.txtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtEndDate.Location = New System.Drawing.Point(127, 49)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(107, 20)
        Me.txtEndDate.TabIndex = 1
        '
        'txtStartDate
        '
        Me.txtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtStartDate.Location = New System.Drawing.Point(17, 49)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(98, 20)
        Me.txtStartDate.TabIndex = 1
        '
        'TxtIsVouchers
        '
        Me.TxtIsVouchers.AutoSize = True
        Me.TxtIsVouchers.Location = New System.Drawing.Point(8, 253)
        Me.TxtIsVouchers.Name = "TxtIsVouchers"
        Me.TxtIsVouchers.Size = New System.Drawing.Size(114, 17)
        Me.TxtIsVouchers.TabIndex = 0
        Me.TxtIsVouchers.Text = "Show Vouchers"
        Me.TxtIsVouchers.UseVisualStyleBackColor = True
        '
        'TxtIsPeriod
        '
        Me.TxtIsPeriod.AutoSize = True
        Me.TxtIsPeriod.Checked = True
        Me.TxtIsPeriod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TxtIsPeriod.Location = New System.Drawing.Point(8, 19)
        Me.TxtIsPeriod.Name = "TxtIsPeriod"
        Me.TxtIsPeriod.Size = New System.Drawing.Size(110, 17)
        Me.TxtIsPeriod.TabIndex = 0
        Me.TxtIsPeriod.Text = "For The Period"
        Me.TxtIsPeriod.UseVisualStyleBackColor = True
        '
        'ledgerwiseviewer
        '
        Me.ledgerwiseviewer.ActiveViewIndex = -1
        Me.ledgerwiseviewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledgerwiseviewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ledgerwiseviewer.Location = New System.Drawing.Point(10, 3)
        Me.ledgerwiseviewer.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.ledgerwiseviewer.Name = "ledgerwiseviewer"
        Me.ledgerwiseviewer.SelectionFormula = ""
        Me.ledgerwiseviewer.Size = New System.Drawing.Size(694, 433)
        Me.ledgerwiseviewer.TabIndex = 2
        Me.ledgerwiseviewer.ViewTimeSelectionFormula = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(972, 445)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Bill Wise Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 376.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TxtInvoiceList, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.PrintGroup, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Blue
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(966, 439)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TxtInvoiceList
        '
        Me.TxtInvoiceList.AllowUserToAddRows = False
        Me.TxtInvoiceList.AllowUserToDeleteRows = False
        Me.TxtInvoiceList.AllowUserToResizeRows = False
        Me.TxtInvoiceList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TxtInvoiceList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tTranscode, Me.tBillNo, Me.TDATE, Me.tAmt, Me.ttype, Me.tref})
        Me.TxtInvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtInvoiceList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.TxtInvoiceList.Location = New System.Drawing.Point(3, 90)
        Me.TxtInvoiceList.MultiSelect = False
        Me.TxtInvoiceList.Name = "TxtInvoiceList"
        Me.TxtInvoiceList.ReadOnly = True
        Me.TxtInvoiceList.RowHeadersVisible = False
        Me.TxtInvoiceList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TxtInvoiceList.Size = New System.Drawing.Size(370, 346)
        Me.TxtInvoiceList.TabIndex = 0
        '
        'tTranscode
        '
        Me.tTranscode.HeaderText = "Transcode"
        Me.tTranscode.Name = "ttranscode"
        Me.tTranscode.ReadOnly = True
        Me.tTranscode.Visible = False
        '
        'tBillNo
        '
        Me.tBillNo.HeaderText = "Invoice No"
        Me.tBillNo.Name = "tbillno"
        Me.tBillNo.ReadOnly = True
        Me.tBillNo.Width = 80
        '
        'TDATE
        '
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.TDATE.DefaultCellStyle = DataGridViewCellStyle5
        Me.TDATE.HeaderText = "Date"
        Me.TDATE.Name = "tdate"
        Me.TDATE.ReadOnly = True
        '
        'tAmt
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.tAmt.DefaultCellStyle = DataGridViewCellStyle6
        Me.tAmt.HeaderText = "Amount"
        Me.tAmt.Name = "tamt"
        Me.tAmt.ReadOnly = True
        '
        'ttype
        '
        Me.ttype.HeaderText = "Type"
        Me.ttype.Name = "ttype"
        Me.ttype.ReadOnly = True
        Me.ttype.Visible = False
        '
        'tref
        '
        Me.tref.HeaderText = "Ref No"
        Me.tref.Name = "tref"
        Me.tref.ReadOnly = True
        Me.tref.Width = 80
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserButton8)
        Me.Panel2.Controls.Add(Me.UserButton6)
        Me.Panel2.Controls.Add(Me.UserButton7)
        Me.Panel2.Controls.Add(Me.Label99)
        Me.Panel2.Controls.Add(Me.TxtZoom)
        Me.Panel2.Controls.Add(Me.TxtBLedgerName)
        Me.Panel2.Controls.Add(Me.UserLabel7)
        Me.Panel2.Controls.Add(Me.UserButton5)
        Me.Panel2.Controls.Add(Me.UserLabel5)
        Me.Panel2.Controls.Add(Me.UserLabel6)
        Me.Panel2.Controls.Add(Me.TxtBEndDate)
        Me.Panel2.Controls.Add(Me.TxtBStartDate)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(376, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 87)
        Me.Panel2.TabIndex = 3
        '
        'UserButton8
        '
        Me.UserButton8.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton8.Location = New System.Drawing.Point(463, 59)
        Me.UserButton8.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton8.Name = "UserButton8"
        Me.UserButton8.Size = New System.Drawing.Size(102, 25)
        Me.UserButton8.TabIndex = 17
        Me.UserButton8.Text = "Print"
        Me.UserButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton8.UseFunctionKeys = False
        Me.UserButton8.UseVisualStyleBackColor = True
        '
        'UserButton6
        '
        Me.UserButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton6.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton6.Location = New System.Drawing.Point(368, 60)
        Me.UserButton6.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton6.Name = "UserButton6"
        Me.UserButton6.Size = New System.Drawing.Size(75, 23)
        Me.UserButton6.TabIndex = 16
        Me.UserButton6.Text = "Next"
        Me.UserButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton6.UseFunctionKeys = False
        Me.UserButton6.UseVisualStyleBackColor = False
        '
        'UserButton7
        '
        Me.UserButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton7.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton7.Location = New System.Drawing.Point(287, 60)
        Me.UserButton7.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton7.Name = "UserButton7"
        Me.UserButton7.Size = New System.Drawing.Size(75, 23)
        Me.UserButton7.TabIndex = 15
        Me.UserButton7.Text = "Previous"
        Me.UserButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton7.UseFunctionKeys = False
        Me.UserButton7.UseVisualStyleBackColor = False
        '
        'Label99
        '
        Me.Label99.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(121, 65)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(43, 15)
        Me.Label99.TabIndex = 13
        Me.Label99.Text = "Zoom"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtZoom
        '
        Me.TxtZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtZoom.FormattingEnabled = True
        Me.TxtZoom.Items.AddRange(New Object() {"Auto", "25%", "50%", "75%", "100%", "200%"})
        Me.TxtZoom.Location = New System.Drawing.Point(175, 63)
        Me.TxtZoom.Name = "TxtZoom"
        Me.TxtZoom.Size = New System.Drawing.Size(100, 21)
        Me.TxtZoom.TabIndex = 14
        '
        'TxtBLedgerName
        '
        Me.TxtBLedgerName.AllowEmpty = True
        Me.TxtBLedgerName.AllowOnlyListValues = True
        Me.TxtBLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtBLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtBLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.TxtBLedgerName.FormattingEnabled = True
        Me.TxtBLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtBLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtBLedgerName.IsAllowDigits = True
        Me.TxtBLedgerName.IsAllowSpace = True
        Me.TxtBLedgerName.IsAllowSplChars = True
        Me.TxtBLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtBLedgerName.Location = New System.Drawing.Point(241, 34)
        Me.TxtBLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtBLedgerName.Name = "TxtBLedgerName"
        Me.TxtBLedgerName.Size = New System.Drawing.Size(267, 21)
        Me.TxtBLedgerName.Sorted = True
        Me.TxtBLedgerName.SpecialCharList = "&-/@"
        Me.TxtBLedgerName.TabIndex = 12
        Me.TxtBLedgerName.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(238, 19)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(125, 13)
        Me.UserLabel7.TabIndex = 11
        Me.UserLabel7.Text = "Select The Customer"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserButton5
        '
        Me.UserButton5.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton5.Image = My.Resources.Resources.document_inspector
        Me.UserButton5.Location = New System.Drawing.Point(514, 7)
        Me.UserButton5.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton5.Name = "UserButton5"
        Me.UserButton5.Size = New System.Drawing.Size(129, 48)
        Me.UserButton5.TabIndex = 10
        Me.UserButton5.Text = "Show"
        Me.UserButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton5.UseFunctionKeys = False
        Me.UserButton5.UseVisualStyleBackColor = True
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(115, 19)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel5.TabIndex = 8
        Me.UserLabel5.Text = "To"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(13, 19)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel6.TabIndex = 9
        Me.UserLabel6.Text = "From"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'TxtBEndDate
        '
        Me.TxtBEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtBEndDate.Location = New System.Drawing.Point(118, 33)
        Me.TxtBEndDate.Name = "TxtBEndDate"
        Me.TxtBEndDate.Size = New System.Drawing.Size(107, 20)
        Me.TxtBEndDate.TabIndex = 6
        '
        'TxtBStartDate
        '
        Me.TxtBStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtBStartDate.Location = New System.Drawing.Point(8, 33)
        Me.TxtBStartDate.Name = "TxtBStartDate"
        Me.TxtBStartDate.Size = New System.Drawing.Size(98, 20)
        Me.TxtBStartDate.TabIndex = 7
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(17, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "For The Period"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(109, 13)
        Me.UserLabel1.TabIndex = 1
        Me.UserLabel1.Text = "Select Invoice No"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'PrintGroup
        '
        Me.PrintGroup.Controls.Add(Me.PrintPreviewControl1)
        Me.PrintGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintGroup.Location = New System.Drawing.Point(379, 90)
        Me.PrintGroup.Name = "PrintGroup"
        Me.PrintGroup.Size = New System.Drawing.Size(584, 346)
        Me.PrintGroup.TabIndex = 4
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(584, 346)
        Me.PrintPreviewControl1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(972, 445)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Item Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.DataGridView2, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.ForeColor = System.Drawing.Color.Blue
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(972, 445)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.IsGroupwise)
        Me.Panel5.Controls.Add(Me.TxtIDLedgerName)
        Me.Panel5.Controls.Add(Me.UserLabel12)
        Me.Panel5.Controls.Add(Me.UserButton16)
        Me.Panel5.Controls.Add(Me.UserLabel13)
        Me.Panel5.Controls.Add(Me.UserLabel14)
        Me.Panel5.Controls.Add(Me.TxtIDEndDate)
        Me.Panel5.Controls.Add(Me.TxtIDStartDate)
        Me.Panel5.Controls.Add(Me.CheckBox3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(972, 63)
        Me.Panel5.TabIndex = 3
        '
        'IsGroupwise
        '
        Me.IsGroupwise.AutoSize = True
        Me.IsGroupwise.Location = New System.Drawing.Point(796, 30)
        Me.IsGroupwise.Name = "IsGroupwise"
        Me.IsGroupwise.Size = New System.Drawing.Size(120, 17)
        Me.IsGroupwise.TabIndex = 13
        Me.IsGroupwise.Text = "Show Groupwise"
        Me.IsGroupwise.UseVisualStyleBackColor = True
        Me.IsGroupwise.Visible = False
        '
        'TxtIDLedgerName
        '
        Me.TxtIDLedgerName.AllowEmpty = True
        Me.TxtIDLedgerName.AllowOnlyListValues = True
        Me.TxtIDLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtIDLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtIDLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.TxtIDLedgerName.FormattingEnabled = True
        Me.TxtIDLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtIDLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtIDLedgerName.IsAllowDigits = True
        Me.TxtIDLedgerName.IsAllowSpace = True
        Me.TxtIDLedgerName.IsAllowSplChars = True
        Me.TxtIDLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtIDLedgerName.Location = New System.Drawing.Point(305, 33)
        Me.TxtIDLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtIDLedgerName.Name = "TxtIDLedgerName"
        Me.TxtIDLedgerName.Size = New System.Drawing.Size(267, 21)
        Me.TxtIDLedgerName.Sorted = True
        Me.TxtIDLedgerName.SpecialCharList = "&-/@"
        Me.TxtIDLedgerName.TabIndex = 12
        Me.TxtIDLedgerName.UseFunctionKeys = False
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(302, 18)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(125, 13)
        Me.UserLabel12.TabIndex = 11
        Me.UserLabel12.Text = "Select The Customer"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'UserButton16
        '
        Me.UserButton16.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton16.Image = My.Resources.Resources.document_inspector
        Me.UserButton16.Location = New System.Drawing.Point(624, 11)
        Me.UserButton16.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton16.Name = "UserButton16"
        Me.UserButton16.Size = New System.Drawing.Size(129, 48)
        Me.UserButton16.TabIndex = 10
        Me.UserButton16.Text = "Show"
        Me.UserButton16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton16.UseFunctionKeys = False
        Me.UserButton16.UseVisualStyleBackColor = True
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(115, 19)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel13.TabIndex = 8
        Me.UserLabel13.Text = "To"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel14
        '
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(13, 19)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel14.TabIndex = 9
        Me.UserLabel14.Text = "From"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'TxtIDEndDate
        '
        Me.TxtIDEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtIDEndDate.Location = New System.Drawing.Point(118, 33)
        Me.TxtIDEndDate.Name = "TxtIDEndDate"
        Me.TxtIDEndDate.Size = New System.Drawing.Size(107, 20)
        Me.TxtIDEndDate.TabIndex = 6
        '
        'TxtIDStartDate
        '
        Me.TxtIDStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtIDStartDate.Location = New System.Drawing.Point(8, 33)
        Me.TxtIDStartDate.Name = "TxtIDStartDate"
        Me.TxtIDStartDate.Size = New System.Drawing.Size(98, 20)
        Me.TxtIDStartDate.TabIndex = 7
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Location = New System.Drawing.Point(17, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Text = "For The Period"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView2.Location = New System.Drawing.Point(3, 66)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(966, 376)
        Me.DataGridView2.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.Color.Maroon
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(986, 30)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(986, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "CUSTOMER REPORTS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(3, 90)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(370, 346)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Transcode"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Invoice No"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn3.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn4.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ref No"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UserButton9)
        Me.Panel3.Controls.Add(Me.UserButton10)
        Me.Panel3.Controls.Add(Me.UserButton11)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.UserComboBox1)
        Me.Panel3.Controls.Add(Me.UserLabel8)
        Me.Panel3.Controls.Add(Me.UserButton12)
        Me.Panel3.Controls.Add(Me.UserLabel9)
        Me.Panel3.Controls.Add(Me.UserLabel10)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.DateTimePicker2)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(376, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(590, 87)
        Me.Panel3.TabIndex = 3
        '
        'UserButton9
        '
        Me.UserButton9.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton9.Location = New System.Drawing.Point(463, 59)
        Me.UserButton9.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton9.Name = "UserButton9"
        Me.UserButton9.Size = New System.Drawing.Size(102, 25)
        Me.UserButton9.TabIndex = 17
        Me.UserButton9.Text = "Print"
        Me.UserButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton9.UseFunctionKeys = False
        Me.UserButton9.UseVisualStyleBackColor = True
        '
        'UserButton10
        '
        Me.UserButton10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton10.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton10.Location = New System.Drawing.Point(368, 60)
        Me.UserButton10.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton10.Name = "UserButton10"
        Me.UserButton10.Size = New System.Drawing.Size(75, 23)
        Me.UserButton10.TabIndex = 16
        Me.UserButton10.Text = "Next"
        Me.UserButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton10.UseFunctionKeys = False
        Me.UserButton10.UseVisualStyleBackColor = False
        '
        'UserButton11
        '
        Me.UserButton11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton11.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton11.Location = New System.Drawing.Point(287, 60)
        Me.UserButton11.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton11.Name = "UserButton11"
        Me.UserButton11.Size = New System.Drawing.Size(75, 23)
        Me.UserButton11.TabIndex = 15
        Me.UserButton11.Text = "Previous"
        Me.UserButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton11.UseFunctionKeys = False
        Me.UserButton11.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(121, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Zoom"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Auto", "25%", "50%", "75%", "100%", "200%"})
        Me.ComboBox1.Location = New System.Drawing.Point(175, 63)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 14
        '
        'UserComboBox1
        '
        Me.UserComboBox1.AllowEmpty = True
        Me.UserComboBox1.AllowOnlyListValues = True
        Me.UserComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.UserComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserComboBox1.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ToProperLetter
        Me.UserComboBox1.FormattingEnabled = True
        Me.UserComboBox1.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.UserComboBox1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserComboBox1.IsAllowDigits = True
        Me.UserComboBox1.IsAllowSpace = True
        Me.UserComboBox1.IsAllowSplChars = True
        Me.UserComboBox1.LFocusBackColor = System.Drawing.Color.White
        Me.UserComboBox1.Location = New System.Drawing.Point(241, 34)
        Me.UserComboBox1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserComboBox1.Name = "UserComboBox1"
        Me.UserComboBox1.Size = New System.Drawing.Size(267, 21)
        Me.UserComboBox1.Sorted = True
        Me.UserComboBox1.SpecialCharList = "&-/@"
        Me.UserComboBox1.TabIndex = 12
        Me.UserComboBox1.UseFunctionKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(238, 19)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(125, 13)
        Me.UserLabel8.TabIndex = 11
        Me.UserLabel8.Text = "Select The Customer"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'UserButton12
        '
        Me.UserButton12.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton12.Image = My.Resources.Resources.document_inspector
        Me.UserButton12.Location = New System.Drawing.Point(514, 7)
        Me.UserButton12.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton12.Name = "UserButton12"
        Me.UserButton12.Size = New System.Drawing.Size(129, 48)
        Me.UserButton12.TabIndex = 10
        Me.UserButton12.Text = "Show"
        Me.UserButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton12.UseFunctionKeys = False
        Me.UserButton12.UseVisualStyleBackColor = True
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(115, 19)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel9.TabIndex = 8
        Me.UserLabel9.Text = "To"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(13, 19)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel10.TabIndex = 9
        Me.UserLabel10.Text = "From"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(118, 33)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(107, 20)
        Me.DateTimePicker1.TabIndex = 6
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(8, 33)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(98, 20)
        Me.DateTimePicker2.TabIndex = 7
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(17, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox2.TabIndex = 5
        Me.CheckBox2.Text = "For The Period"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel11.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(109, 13)
        Me.UserLabel11.TabIndex = 1
        Me.UserLabel11.Text = "Select Invoice No"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PrintPreviewControl2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(379, 90)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(584, 346)
        Me.Panel4.TabIndex = 4
        '
        'PrintPreviewControl2
        '
        Me.PrintPreviewControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl2.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewControl2.Name = "PrintPreviewControl2"
        Me.PrintPreviewControl2.Size = New System.Drawing.Size(584, 346)
        Me.PrintPreviewControl2.TabIndex = 0
        '
        'CustomerReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 538)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "CustomerReport"
        Me.Text = "Customer Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.TxtInvoiceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PrintGroup.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtNarrationAslo As System.Windows.Forms.CheckBox
    Friend WithEvents TxtDetailedView As System.Windows.Forms.CheckBox
    Friend WithEvents UserButton4 As UserButton.UserButton
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents TxtOtherReports As UserComboBox.UserComboBox
    Friend WithEvents TxtReportOptions As UserComboBox.UserComboBox
    Friend WithEvents txtvoucher As UserComboBox.UserComboBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents lbl2 As UserLabel.UserLabel
    Friend WithEvents txtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtIsVouchers As System.Windows.Forms.CheckBox
    Friend WithEvents TxtIsPeriod As System.Windows.Forms.CheckBox
    Friend WithEvents ledgerwiseviewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtInvoiceList As System.Windows.Forms.DataGridView
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserButton5 As UserButton.UserButton
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents TxtBEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtBStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtBLedgerName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents PrintGroup As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents UserButton6 As UserButton.UserButton
    Friend WithEvents UserButton7 As UserButton.UserButton
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents TxtZoom As System.Windows.Forms.ComboBox
    Friend WithEvents UserButton8 As UserButton.UserButton
    Friend WithEvents tTranscode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tBillNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDATE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tAmt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ttype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tref As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TxtIDLedgerName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents UserButton16 As UserButton.UserButton
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents UserLabel14 As UserLabel.UserLabel
    Friend WithEvents TxtIDEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtIDStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UserButton9 As UserButton.UserButton
    Friend WithEvents UserButton10 As UserButton.UserButton
    Friend WithEvents UserButton11 As UserButton.UserButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents UserComboBox1 As UserComboBox.UserComboBox
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents UserButton12 As UserButton.UserButton
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewControl2 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents IsGroupwise As System.Windows.Forms.CheckBox
End Class
