<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeeReport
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
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.FilterEmployeName = New UserComboBox.UserComboBox
        Me.FilterbyEmp = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnShow = New System.Windows.Forms.Button
        Me.FilterByDate = New System.Windows.Forms.CheckBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.SalaryList = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnPrint = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.TxtCreditTotal = New UserTextBox.UserTextBox
        Me.TxtDebitTotal = New UserTextBox.UserTextBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.tsno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTranscode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tPayDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tempname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpayby = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tnar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SalaryList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.FilterEmployeName)
        Me.Panel2.Controls.Add(Me.FilterbyEmp)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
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
        Me.FilterEmployeName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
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
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TxtStartDate)
        Me.Panel3.Controls.Add(Me.TxtEndDate)
        Me.Panel3.Controls.Add(Me.btnShow)
        Me.Panel3.Controls.Add(Me.FilterByDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(375, 23)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(519, 54)
        Me.Panel3.TabIndex = 4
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
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(888, 23)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "EMPLOYEE SALARY REPORTS"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 375.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SalaryList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(894, 487)
        Me.TableLayoutPanel1.TabIndex = 1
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
        Me.SalaryList.Location = New System.Drawing.Point(3, 80)
        Me.SalaryList.MultiSelect = False
        Me.SalaryList.Name = "SalaryList"
        Me.SalaryList.RowHeadersVisible = False
        Me.SalaryList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.SalaryList.Size = New System.Drawing.Size(888, 351)
        Me.SalaryList.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 434)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 53)
        Me.Panel1.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UserLabel2)
        Me.Panel4.Controls.Add(Me.TxtDebitTotal)
        Me.Panel4.Controls.Add(Me.TxtCreditTotal)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(375, 434)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(519, 53)
        Me.Panel4.TabIndex = 6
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
        'TxtCreditTotal
        '
        Me.TxtCreditTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCreditTotal.BackColor = System.Drawing.Color.White
        Me.TxtCreditTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TxtCreditTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCreditTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCreditTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtCreditTotal.IsAllowDigits = True
        Me.TxtCreditTotal.IsAllowSpace = True
        Me.TxtCreditTotal.IsAllowSplChars = True
        Me.TxtCreditTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditTotal.Location = New System.Drawing.Point(373, 3)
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
        'TxtDebitTotal
        '
        Me.TxtDebitTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDebitTotal.BackColor = System.Drawing.Color.White
        Me.TxtDebitTotal.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TxtDebitTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDebitTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDebitTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDebitTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDebitTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtDebitTotal.IsAllowDigits = True
        Me.TxtDebitTotal.IsAllowSpace = True
        Me.TxtDebitTotal.IsAllowSplChars = True
        Me.TxtDebitTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDebitTotal.Location = New System.Drawing.Point(242, 3)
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
        'UserLabel2
        '
        Me.UserLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(141, 6)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(82, 13)
        Me.UserLabel2.TabIndex = 1
        Me.UserLabel2.Text = "Total Amount"
        Me.UserLabel2.TextEnglishCode = Nothing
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
        Me.tempname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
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
        'EmployeeReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(894, 487)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "EmployeeReport"
        Me.Text = "Employee Reports"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SalaryList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FilterEmployeName As UserComboBox.UserComboBox
    Friend WithEvents FilterbyEmp As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents FilterByDate As System.Windows.Forms.CheckBox
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SalaryList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtDebitTotal As UserTextBox.UserTextBox
    Friend WithEvents TxtCreditTotal As UserTextBox.UserTextBox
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
