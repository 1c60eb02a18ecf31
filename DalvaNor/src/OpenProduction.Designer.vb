<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpenProduction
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtsearchBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtSearchByName = New System.Windows.Forms.TextBox
        Me.InvoiceList = New System.Windows.Forms.DataGridView
        Me.tno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tPartyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tInvAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTranscode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TxtLedgerName = New UserComboBox.UserComboBox
        Me.BtnCancel = New UserButton.UserButton
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.BtnOpen = New UserButton.UserButton
        Me.BtnSearch = New UserButton.UserButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtVhNo1 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.InvoiceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.TxtsearchBox, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtSearchByName, 0, 2)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(668, 37)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 49.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 151.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(168, 465)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'TxtsearchBox
        '
        Me.TxtsearchBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtsearchBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtsearchBox.Location = New System.Drawing.Point(3, 213)
        Me.TxtsearchBox.Name = "TxtsearchBox"
        Me.TxtsearchBox.Size = New System.Drawing.Size(160, 21)
        Me.TxtsearchBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Search By Invoice No"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search By Name"
        Me.Label1.Visible = False
        '
        'TxtSearchByName
        '
        Me.TxtSearchByName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearchByName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSearchByName.Location = New System.Drawing.Point(3, 123)
        Me.TxtSearchByName.Name = "TxtSearchByName"
        Me.TxtSearchByName.Size = New System.Drawing.Size(160, 21)
        Me.TxtSearchByName.TabIndex = 1
        Me.TxtSearchByName.Visible = False
        '
        'InvoiceList
        '
        Me.InvoiceList.AllowUserToAddRows = False
        Me.InvoiceList.AllowUserToDeleteRows = False
        Me.InvoiceList.AllowUserToResizeRows = False
        Me.InvoiceList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InvoiceList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InvoiceList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InvoiceList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tno, Me.tdate, Me.tPartyName, Me.tInvAmount, Me.tTranscode})
        Me.TableLayoutPanel2.SetColumnSpan(Me.InvoiceList, 4)
        Me.InvoiceList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InvoiceList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.InvoiceList.Location = New System.Drawing.Point(3, 60)
        Me.InvoiceList.MultiSelect = False
        Me.InvoiceList.Name = "InvoiceList"
        Me.InvoiceList.RowHeadersVisible = False
        Me.TableLayoutPanel2.SetRowSpan(Me.InvoiceList, 2)
        Me.InvoiceList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InvoiceList.Size = New System.Drawing.Size(653, 348)
        Me.InvoiceList.TabIndex = 5
        '
        'tno
        '
        Me.tno.HeaderText = "Invoice No"
        Me.tno.Name = "tno"
        '
        'tdate
        '
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tdate.DefaultCellStyle = DataGridViewCellStyle1
        Me.tdate.HeaderText = "Data"
        Me.tdate.Name = "tdate"
        '
        'tPartyName
        '
        Me.tPartyName.HeaderText = "Employee Name"
        Me.tPartyName.Name = "tPartyName"
        Me.tPartyName.Width = 220
        '
        'tInvAmount
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.tInvAmount.DefaultCellStyle = DataGridViewCellStyle2
        Me.tInvAmount.HeaderText = "Amount"
        Me.tInvAmount.Name = "tInvAmount"
        Me.tInvAmount.Width = 120
        '
        'tTranscode
        '
        Me.tTranscode.HeaderText = "Trans ID"
        Me.tTranscode.Name = "tTranscode"
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.AllowEmpty = False
        Me.TxtLedgerName.AllowOnlyListValues = True
        Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TableLayoutPanel2.SetColumnSpan(Me.TxtLedgerName, 2)
        Me.TxtLedgerName.FormattingEnabled = True
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(201, 34)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(265, 21)
        Me.TxtLedgerName.Sorted = True
        Me.TxtLedgerName.SpecialCharList = "&-/@"
        Me.TxtLedgerName.TabIndex = 6
        Me.TxtLedgerName.UseFunctionKeys = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCancel.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnCancel.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.BtnCancel.Location = New System.Drawing.Point(201, 414)
        Me.BtnCancel.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(135, 48)
        Me.BtnCancel.TabIndex = 7
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCancel.UseFunctionKeys = False
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.79798!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.93157!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtEndDate, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtStartDate, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.InvoiceList, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.CheckBox1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtLedgerName, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnCancel, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnOpen, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnSearch, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Maroon
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 37)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(659, 465)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 31)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Show Invoices B/W Dates:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TxtEndDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtEndDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(366, 5)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(127, 21)
        Me.TxtEndDate.TabIndex = 2
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TxtStartDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtStartDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtStartDate.Location = New System.Drawing.Point(217, 5)
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.Size = New System.Drawing.Size(127, 21)
        Me.TxtStartDate.TabIndex = 2
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(3, 34)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(147, 20)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = " Show Party Wise"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BtnOpen
        '
        Me.BtnOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOpen.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnOpen.Image = Global.DalvaNor.My.Resources.Resources.fileexplorer32
        Me.BtnOpen.Location = New System.Drawing.Point(366, 414)
        Me.BtnOpen.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnOpen.Name = "BtnOpen"
        Me.BtnOpen.Size = New System.Drawing.Size(127, 48)
        Me.BtnOpen.TabIndex = 7
        Me.BtnOpen.Text = "Open"
        Me.BtnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnOpen.UseFunctionKeys = False
        Me.BtnOpen.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        Me.BtnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSearch.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSearch.Image = Global.DalvaNor.My.Resources.Resources.search
        Me.BtnSearch.Location = New System.Drawing.Point(500, 3)
        Me.BtnSearch.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSearch.Name = "BtnSearch"
        Me.TableLayoutPanel2.SetRowSpan(Me.BtnSearch, 2)
        Me.BtnSearch.Size = New System.Drawing.Size(131, 51)
        Me.BtnSearch.TabIndex = 8
        Me.BtnSearch.Text = "Search"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseFunctionKeys = False
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.27711!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.72289!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TxtVhNo1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(839, 505)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'TxtVhNo1
        '
        Me.TxtVhNo1.AutoSize = True
        Me.TxtVhNo1.BackColor = System.Drawing.Color.White
        Me.TxtVhNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TableLayoutPanel1.SetColumnSpan(Me.TxtVhNo1, 2)
        Me.TxtVhNo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtVhNo1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtVhNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVhNo1.ForeColor = System.Drawing.Color.Green
        Me.TxtVhNo1.Location = New System.Drawing.Point(3, 0)
        Me.TxtVhNo1.Name = "TxtVhNo1"
        Me.TxtVhNo1.Size = New System.Drawing.Size(833, 34)
        Me.TxtVhNo1.TabIndex = 2
        Me.TxtVhNo1.Text = "SELECT PRODUCTION INVOICE NUMBER"
        Me.TxtVhNo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'OpenProduction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(839, 505)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "OpenProduction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OpenProduction"
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.InvoiceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtsearchBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtSearchByName As System.Windows.Forms.TextBox
    Friend WithEvents InvoiceList As System.Windows.Forms.DataGridView
    Friend WithEvents tno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tPartyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tInvAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTranscode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents BtnCancel As UserButton.UserButton
    Friend WithEvents BtnOpen As UserButton.UserButton
    Friend WithEvents BtnSearch As UserButton.UserButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TxtVhNo1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
