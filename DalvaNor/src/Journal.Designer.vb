<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Journal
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.PayStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.PayEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TransList = New System.Windows.Forms.DataGridView
        Me.Ttranscode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tdetails = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tvhno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tpdebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UserLabel21 = New UserLabel.UserLabel
        Me.btnShow = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.BtnHelp2 = New UserButton.UserButton
        Me.BtnClose2 = New UserButton.UserButton
        Me.BtnSave2 = New UserButton.UserButton
        Me.TxtTotalAmt = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel17 = New UserLabel.UserLabel
        Me.UserLabel18 = New UserLabel.UserLabel
        Me.UserLabel16 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.UserLabel15 = New UserLabel.UserLabel
        Me.TxtVoucherNo2 = New UserTextBox.UserTextBox
        Me.TxtNarration2 = New UserTextBox.UserTextBox
        Me.payList = New System.Windows.Forms.DataGridView
        Me.tDebit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tledger = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.tType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.TxtDate2 = New System.Windows.Forms.DateTimePicker
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.UserButton1 = New UserButton.UserButton
        Me.UserButton2 = New UserButton.UserButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.TransList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        CType(Me.payList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 623.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel21, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(922, 530)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(916, 33)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "JOURNAL   V O U C H E R    E N T R Y"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 466)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Journal Entry"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TransList, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(626, 36)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.67505!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 85.32495!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(293, 466)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Size = New System.Drawing.Size(293, 68)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 13)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(293, 55)
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 5
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.22807!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.14913!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.93859!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.80702!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.87719!))
        Me.TableLayoutPanel8.Controls.Add(Me.PayStartDate, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label4, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.PayEndDate, 3, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.btnShow, 4, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(283, 100)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'PayStartDate
        '
        Me.PayStartDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PayStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PayStartDate.Location = New System.Drawing.Point(48, 20)
        Me.PayStartDate.Name = "PayStartDate"
        Me.PayStartDate.Size = New System.Drawing.Size(56, 20)
        Me.PayStartDate.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(110, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 52)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "End Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PayEndDate
        '
        Me.PayEndDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PayEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PayEndDate.Location = New System.Drawing.Point(146, 20)
        Me.PayEndDate.Name = "PayEndDate"
        Me.PayEndDate.Size = New System.Drawing.Size(58, 20)
        Me.PayEndDate.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel8.SetColumnSpan(Me.Label5, 4)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(201, 17)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Select Dates To Show Transaction"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 26)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Start Date:"
        '
        'TransList
        '
        Me.TransList.AllowUserToAddRows = False
        Me.TransList.AllowUserToDeleteRows = False
        Me.TransList.AllowUserToResizeRows = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Maroon
        Me.TransList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.TransList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.TransList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TransList.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TransList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.TransList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TransList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ttranscode, Me.Tdate, Me.Tdetails, Me.Tvhno, Me.tpdebit})
        Me.TableLayoutPanel2.SetColumnSpan(Me.TransList, 2)
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TransList.DefaultCellStyle = DataGridViewCellStyle14
        Me.TransList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TransList.Location = New System.Drawing.Point(3, 71)
        Me.TransList.MultiSelect = False
        Me.TransList.Name = "TransList"
        Me.TransList.ReadOnly = True
        Me.TransList.RowHeadersVisible = False
        Me.TransList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TransList.Size = New System.Drawing.Size(287, 392)
        Me.TransList.TabIndex = 1
        '
        'Ttranscode
        '
        Me.Ttranscode.HeaderText = "TCode"
        Me.Ttranscode.Name = "Ttranscode"
        Me.Ttranscode.ReadOnly = True
        Me.Ttranscode.Visible = False
        '
        'Tdate
        '
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Tdate.DefaultCellStyle = DataGridViewCellStyle15
        Me.Tdate.HeaderText = "Date"
        Me.Tdate.Name = "Tdate"
        Me.Tdate.ReadOnly = True
        '
        'Tdetails
        '
        Me.Tdetails.HeaderText = "Particulars"
        Me.Tdetails.Name = "Tdetails"
        Me.Tdetails.ReadOnly = True
        '
        'Tvhno
        '
        Me.Tvhno.HeaderText = "Vh No"
        Me.Tvhno.Name = "Tvhno"
        Me.Tvhno.ReadOnly = True
        '
        'tpdebit
        '
        DataGridViewCellStyle17.Format = "N2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.tpdebit.DefaultCellStyle = DataGridViewCellStyle17
        Me.tpdebit.HeaderText = "Amount"
        Me.tpdebit.Name = "tpdebit"
        Me.tpdebit.ReadOnly = True
        '
        'UserLabel21
        '
        Me.UserLabel21.AutoSize = True
        Me.UserLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel21.Location = New System.Drawing.Point(626, 505)
        Me.UserLabel21.Name = "UserLabel21"
        Me.UserLabel21.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel21.Size = New System.Drawing.Size(282, 25)
        Me.UserLabel21.TabIndex = 3
        Me.UserLabel21.Text = " To Delete--> Ctrl+D   and To Modify --> Ctrl+M "
        Me.UserLabel21.TextEnglishCode = Nothing
        '
        'btnShow
        '
        Me.btnShow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnShow.Image = My.Resources.Resources.computer24
        Me.btnShow.Location = New System.Drawing.Point(210, 20)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(70, 32)
        Me.btnShow.TabIndex = 0
        Me.btnShow.Text = "&Show"
        Me.btnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(611, 447)
        Me.TabControl1.TabIndex = 0
        '
        'BtnHelp2
        '
        Me.BtnHelp2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnHelp2.Image = My.Resources.Resources.info32
        Me.BtnHelp2.Location = New System.Drawing.Point(9, 392)
        Me.BtnHelp2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnHelp2.Name = "BtnHelp2"
        Me.BtnHelp2.Size = New System.Drawing.Size(144, 45)
        Me.BtnHelp2.TabIndex = 6
        Me.BtnHelp2.Text = "Help"
        Me.BtnHelp2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnHelp2.UseFunctionKeys = False
        Me.BtnHelp2.UseVisualStyleBackColor = True
        '
        'BtnClose2
        '
        Me.BtnClose2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose2.Image = My.Resources.Resources.close32
        Me.BtnClose2.Location = New System.Drawing.Point(174, 392)
        Me.BtnClose2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose2.Name = "BtnClose2"
        Me.BtnClose2.Size = New System.Drawing.Size(144, 45)
        Me.BtnClose2.TabIndex = 5
        Me.BtnClose2.Text = "Close"
        Me.BtnClose2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose2.UseFunctionKeys = False
        Me.BtnClose2.UseVisualStyleBackColor = True
        '
        'BtnSave2
        '
        Me.BtnSave2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave2.Image = My.Resources.Resources.save1
        Me.BtnSave2.Location = New System.Drawing.Point(344, 392)
        Me.BtnSave2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Size = New System.Drawing.Size(144, 45)
        Me.BtnSave2.TabIndex = 4
        Me.BtnSave2.Text = "Save"
        Me.BtnSave2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave2.UseFunctionKeys = False
        Me.BtnSave2.UseVisualStyleBackColor = True
        '
        'TxtTotalAmt
        '
        Me.TxtTotalAmt.AllHelpText = True
        Me.TxtTotalAmt.AllowDecimal = False
        Me.TxtTotalAmt.AllowFormulas = False
        Me.TxtTotalAmt.AllowForQty = True
        Me.TxtTotalAmt.AllowNegative = False
        Me.TxtTotalAmt.AllowPlusSign = False
        Me.TxtTotalAmt.AllowToolTip = True
        Me.TxtTotalAmt.DecimalPlaces = CType(2, Short)
        Me.TxtTotalAmt.ExitOnEscKey = True
        Me.TxtTotalAmt.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtTotalAmt.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTotalAmt.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtTotalAmt.HelpText = Nothing
        Me.TxtTotalAmt.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTotalAmt.Location = New System.Drawing.Point(340, 300)
        Me.TxtTotalAmt.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTotalAmt.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtTotalAmt.Max = CType(100000000000000, Long)
        Me.TxtTotalAmt.Min = CType(0, Long)
        Me.TxtTotalAmt.Name = "TxtTotalAmt"
        Me.TxtTotalAmt.NextOnEnter = True
        Me.TxtTotalAmt.ReadOnly = True
        Me.TxtTotalAmt.Size = New System.Drawing.Size(115, 20)
        Me.TxtTotalAmt.TabIndex = 16
        Me.TxtTotalAmt.TabStop = False
        Me.TxtTotalAmt.Text = "0"
        Me.TxtTotalAmt.ToolTip = Nothing
        Me.TxtTotalAmt.UseFunctionKeys = False
        Me.TxtTotalAmt.UseUpDownArrowKeys = False
        '
        'UserLabel17
        '
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.Location = New System.Drawing.Point(6, 41)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(74, 13)
        Me.UserLabel17.TabIndex = 11
        Me.UserLabel17.Text = "Voucher No"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'UserLabel18
        '
        Me.UserLabel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserLabel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel18.Location = New System.Drawing.Point(3, 3)
        Me.UserLabel18.Name = "UserLabel18"
        Me.UserLabel18.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel18.Size = New System.Drawing.Size(597, 24)
        Me.UserLabel18.TabIndex = 11
        Me.UserLabel18.Text = "P U R C H A S E   V O U C H E R    E N T R Y"
        Me.UserLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel18.TextEnglishCode = Nothing
        '
        'UserLabel16
        '
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.Location = New System.Drawing.Point(253, 41)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(85, 13)
        Me.UserLabel16.TabIndex = 12
        Me.UserLabel16.Text = "Voucher Date"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.Location = New System.Drawing.Point(6, 303)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(59, 13)
        Me.UserLabel10.TabIndex = 14
        Me.UserLabel10.Text = "Narration"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel15
        '
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.Location = New System.Drawing.Point(296, 303)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(42, 13)
        Me.UserLabel15.TabIndex = 14
        Me.UserLabel15.Text = "Totals"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'TxtVoucherNo2
        '
        Me.TxtVoucherNo2.BackColor = System.Drawing.Color.White
        Me.TxtVoucherNo2.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UPPER_CASE
        Me.TxtVoucherNo2.ForeColor = System.Drawing.Color.Blue
        Me.TxtVoucherNo2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtVoucherNo2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtVoucherNo2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtVoucherNo2.IsAllowDigits = True
        Me.TxtVoucherNo2.IsAllowSpace = True
        Me.TxtVoucherNo2.IsAllowSplChars = True
        Me.TxtVoucherNo2.LFocusBackColor = System.Drawing.Color.White
        Me.TxtVoucherNo2.Location = New System.Drawing.Point(84, 37)
        Me.TxtVoucherNo2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtVoucherNo2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtVoucherNo2.MaxLength = 75
        Me.TxtVoucherNo2.Name = "TxtVoucherNo2"
        Me.TxtVoucherNo2.Size = New System.Drawing.Size(100, 20)
        Me.TxtVoucherNo2.SpecialCharList = "&-/@"
        Me.TxtVoucherNo2.TabIndex = 0
        Me.TxtVoucherNo2.UseFunctionKeys = False
        '
        'TxtNarration2
        '
        Me.TxtNarration2.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UPPER_CASE
        Me.TxtNarration2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNarration2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNarration2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNarration2.IsAllowDigits = True
        Me.TxtNarration2.IsAllowSpace = True
        Me.TxtNarration2.IsAllowSplChars = True
        Me.TxtNarration2.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNarration2.Location = New System.Drawing.Point(9, 319)
        Me.TxtNarration2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNarration2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNarration2.MaxLength = 75
        Me.TxtNarration2.Multiline = True
        Me.TxtNarration2.Name = "TxtNarration2"
        Me.TxtNarration2.Size = New System.Drawing.Size(265, 67)
        Me.TxtNarration2.SpecialCharList = "&-/@"
        Me.TxtNarration2.TabIndex = 3
        Me.TxtNarration2.UseFunctionKeys = False
        '
        'payList
        '
        Me.payList.AllowUserToResizeColumns = False
        Me.payList.BackgroundColor = System.Drawing.Color.White
        Me.payList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.payList.ColumnHeadersVisible = False
        Me.payList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tType, Me.tledger, Me.tDebit})
        Me.payList.EnableHeadersVisualStyles = False
        Me.payList.GridColor = System.Drawing.Color.DarkRed
        Me.payList.Location = New System.Drawing.Point(6, 115)
        Me.payList.Name = "payList"
        Me.payList.RowHeadersWidth = 30
        Me.payList.Size = New System.Drawing.Size(514, 181)
        Me.payList.TabIndex = 2
        '
        'tDebit
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "N2"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.tDebit.DefaultCellStyle = DataGridViewCellStyle16
        Me.tDebit.HeaderText = "Debit(Dr)"
        Me.tDebit.Name = "tDebit"
        Me.tDebit.Width = 120
        '
        'tledger
        '
        Me.tledger.HeaderText = "Account Ledger"
        Me.tledger.Name = "tledger"
        Me.tledger.Sorted = True
        Me.tledger.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.tledger.Width = 250
        '
        'tType
        '
        Me.tType.HeaderText = "Type"
        Me.tType.Items.AddRange(New Object() {"Cr"})
        Me.tType.Name = "tType"
        Me.tType.Width = 50
        '
        'TxtDate2
        '
        Me.TxtDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDate2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate2.Location = New System.Drawing.Point(344, 37)
        Me.TxtDate2.Name = "TxtDate2"
        Me.TxtDate2.Size = New System.Drawing.Size(121, 21)
        Me.TxtDate2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.UserLabel12)
        Me.Panel1.Controls.Add(Me.UserLabel2)
        Me.Panel1.Controls.Add(Me.UserLabel13)
        Me.Panel1.Location = New System.Drawing.Point(6, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(514, 23)
        Me.Panel1.TabIndex = 21
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(461, 5)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(40, 13)
        Me.UserLabel13.TabIndex = 11
        Me.UserLabel13.Text = "Credit"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(25, 5)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(103, 13)
        Me.UserLabel12.TabIndex = 11
        Me.UserLabel12.Text = "Ledger Accounts"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(526, 144)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(75, 36)
        Me.UserButton1.TabIndex = 8
        Me.UserButton1.Text = "Clear List"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Location = New System.Drawing.Point(526, 206)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(74, 36)
        Me.UserButton2.TabIndex = 7
        Me.UserButton2.Text = "Arrange"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.UserButton2)
        Me.TabPage2.Controls.Add(Me.UserButton1)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.TxtDate2)
        Me.TabPage2.Controls.Add(Me.payList)
        Me.TabPage2.Controls.Add(Me.TxtNarration2)
        Me.TabPage2.Controls.Add(Me.TxtVoucherNo2)
        Me.TabPage2.Controls.Add(Me.UserLabel15)
        Me.TabPage2.Controls.Add(Me.UserLabel10)
        Me.TabPage2.Controls.Add(Me.UserLabel16)
        Me.TabPage2.Controls.Add(Me.UserLabel18)
        Me.TabPage2.Controls.Add(Me.UserLabel17)
        Me.TabPage2.Controls.Add(Me.TxtTotalAmt)
        Me.TabPage2.Controls.Add(Me.BtnSave2)
        Me.TabPage2.Controls.Add(Me.BtnClose2)
        Me.TabPage2.Controls.Add(Me.BtnHelp2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(603, 421)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Advanced  Method  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(331, 5)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(37, 13)
        Me.UserLabel2.TabIndex = 11
        Me.UserLabel2.Text = "Debit"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'Journal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 530)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "Journal"
        Me.Text = "Journal"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.TransList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.payList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PayStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PayEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TransList As System.Windows.Forms.DataGridView
    Friend WithEvents Ttranscode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tdetails As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tvhno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpdebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLabel21 As UserLabel.UserLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents TxtDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents payList As System.Windows.Forms.DataGridView
    Friend WithEvents tType As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tledger As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tDebit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtNarration2 As UserTextBox.UserTextBox
    Friend WithEvents TxtVoucherNo2 As UserTextBox.UserTextBox
    Friend WithEvents UserLabel15 As UserLabel.UserLabel
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
    Friend WithEvents UserLabel16 As UserLabel.UserLabel
    Friend WithEvents UserLabel18 As UserLabel.UserLabel
    Friend WithEvents UserLabel17 As UserLabel.UserLabel
    Friend WithEvents TxtTotalAmt As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents BtnSave2 As UserButton.UserButton
    Friend WithEvents BtnClose2 As UserButton.UserButton
    Friend WithEvents BtnHelp2 As UserButton.UserButton
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
End Class
