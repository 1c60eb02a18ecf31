<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DayBookDet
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
        Me.TxtOtherReports = New UserComboBox.UserComboBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtIsDetailed = New System.Windows.Forms.CheckBox
        Me.UserButton4 = New UserButton.UserButton
        Me.UserButton3 = New UserButton.UserButton
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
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
        Me.ReportTitle = New UserLabel.UserLabel
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtOtherReports
        '
        Me.TxtOtherReports.AllowEmpty = True
        Me.TxtOtherReports.AllowOnlyListValues = True
        Me.TxtOtherReports.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtOtherReports.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOtherReports.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.StringMixedCase
        Me.TxtOtherReports.FormattingEnabled = True
        Me.TxtOtherReports.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtOtherReports.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtOtherReports.IsAllowDigits = True
        Me.TxtOtherReports.IsAllowSpace = True
        Me.TxtOtherReports.IsAllowSplChars = True
        Me.TxtOtherReports.LFocusBackColor = System.Drawing.Color.White
        Me.TxtOtherReports.Location = New System.Drawing.Point(25, 339)
        Me.TxtOtherReports.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtOtherReports.Name = "TxtOtherReports"
        Me.TxtOtherReports.Size = New System.Drawing.Size(180, 21)
        Me.TxtOtherReports.Sorted = True
        Me.TxtOtherReports.SpecialCharList = "&-/@"
        Me.TxtOtherReports.TabIndex = 3
        Me.TxtOtherReports.UseFunctionKeys = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 247.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ReportTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PrintPreviewControl1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.349666!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.65034!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(828, 521)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TxtIsDetailed)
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
        Me.GroupBox1.Location = New System.Drawing.Point(584, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 449)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'TxtIsDetailed
        '
        Me.TxtIsDetailed.AutoSize = True
        Me.TxtIsDetailed.Location = New System.Drawing.Point(9, 426)
        Me.TxtIsDetailed.Name = "TxtIsDetailed"
        Me.TxtIsDetailed.Size = New System.Drawing.Size(153, 17)
        Me.TxtIsDetailed.TabIndex = 5
        Me.TxtIsDetailed.Text = "Show in Detailed View"
        Me.TxtIsDetailed.UseVisualStyleBackColor = True
        '
        'UserButton4
        '
        Me.UserButton4.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton4.Image = My.Resources.Resources.document_inspector
        Me.UserButton4.Location = New System.Drawing.Point(127, 268)
        Me.UserButton4.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton4.Name = "UserButton4"
        Me.UserButton4.Size = New System.Drawing.Size(101, 38)
        Me.UserButton4.TabIndex = 4
        Me.UserButton4.Text = "Show"
        Me.UserButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton4.UseFunctionKeys = False
        Me.UserButton4.UseVisualStyleBackColor = True
        Me.UserButton4.Visible = False
        '
        'UserButton3
        '
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.document_inspector
        Me.UserButton3.Location = New System.Drawing.Point(127, 177)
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
        Me.UserButton2.Location = New System.Drawing.Point(127, 75)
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
        Me.UserButton1.Location = New System.Drawing.Point(127, 366)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(101, 38)
        Me.UserButton1.TabIndex = 4
        Me.UserButton1.Text = "Show"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtReportOptions
        '
        Me.TxtReportOptions.AllowEmpty = True
        Me.TxtReportOptions.AllowOnlyListValues = True
        Me.TxtReportOptions.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtReportOptions.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtReportOptions.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.StringMixedCase
        Me.TxtReportOptions.FormattingEnabled = True
        Me.TxtReportOptions.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtReportOptions.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtReportOptions.IsAllowDigits = True
        Me.TxtReportOptions.IsAllowSpace = True
        Me.TxtReportOptions.IsAllowSplChars = True
        Me.TxtReportOptions.LFocusBackColor = System.Drawing.Color.White
        Me.TxtReportOptions.Location = New System.Drawing.Point(25, 241)
        Me.TxtReportOptions.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtReportOptions.Name = "TxtReportOptions"
        Me.TxtReportOptions.Size = New System.Drawing.Size(180, 21)
        Me.TxtReportOptions.Sorted = True
        Me.TxtReportOptions.SpecialCharList = "&-/@"
        Me.TxtReportOptions.TabIndex = 3
        Me.TxtReportOptions.UseFunctionKeys = False
        Me.TxtReportOptions.Visible = False
        '
        'txtvoucher
        '
        Me.txtvoucher.AllowEmpty = True
        Me.txtvoucher.AllowOnlyListValues = True
        Me.txtvoucher.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtvoucher.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtvoucher.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.StringMixedCase
        Me.txtvoucher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtvoucher.Enabled = False
        Me.txtvoucher.FormattingEnabled = True
        Me.txtvoucher.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.txtvoucher.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtvoucher.IsAllowDigits = True
        Me.txtvoucher.IsAllowSpace = True
        Me.txtvoucher.IsAllowSplChars = True
        Me.txtvoucher.LFocusBackColor = System.Drawing.Color.White
        Me.txtvoucher.Location = New System.Drawing.Point(25, 150)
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
        Me.UserLabel4.Location = New System.Drawing.Point(6, 323)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(48, 13)
        Me.UserLabel4.TabIndex = 2
        Me.UserLabel4.Text = "Sort By"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(5, 225)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(92, 13)
        Me.UserLabel3.TabIndex = 2
        Me.UserLabel3.Text = "Report Options"
        Me.UserLabel3.TextEnglishCode = Nothing
        Me.UserLabel3.Visible = False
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
        Me.TxtIsVouchers.Location = New System.Drawing.Point(8, 127)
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
        Me.ReportTitle.Size = New System.Drawing.Size(822, 36)
        Me.ReportTitle.TabIndex = 2
        Me.ReportTitle.Text = "DAY BOOK"
        Me.ReportTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ReportTitle.TextEnglishCode = Nothing
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.PrintDocument1
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(3, 39)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(575, 449)
        Me.PrintPreviewControl1.TabIndex = 3
        Me.PrintPreviewControl1.Zoom = 1
        '
        'PrintDocument1
        '
        '
        'DayBookDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 521)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DayBookDet"
        Me.Text = "DayBookDet"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserButton4 As UserButton.UserButton
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents TxtOtherReports As UserComboBox.UserComboBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UserButton1 As UserButton.UserButton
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
    Friend WithEvents ReportTitle As UserLabel.UserLabel
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TxtIsDetailed As System.Windows.Forms.CheckBox
End Class
