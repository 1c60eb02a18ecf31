<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stockshow0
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UserLabel1 = New UserLabel.UserLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BtnSave = New UserButton.UserButton()
        Me.TxtQty = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtSalesRate = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtRate = New UserNumericTextBox.UserNumericTextBox()
        Me.UserLabel13 = New UserLabel.UserLabel()
        Me.UserLabel12 = New UserLabel.UserLabel()
        Me.UserLabel11 = New UserLabel.UserLabel()
        Me.UserLabel9 = New UserLabel.UserLabel()
        Me.BtnClose = New UserButton.UserButton()
        Me.StockList = New System.Windows.Forms.DataGridView()
        Me.citemname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tgroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.topstock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tsalesRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tvat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.UserLabel2 = New UserLabel.UserLabel()
        Me.TxtFilterGroup = New UserComboBox.UserComboBox()
        Me.UserLabel5 = New UserLabel.UserLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UserButton1 = New UserButton.UserButton()
        Me.TxtFilterQty2 = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtFilterQty1 = New UserNumericTextBox.UserNumericTextBox()
        Me.TxtCondition = New UserComboBox.UserComboBox()
        Me.UserLabel7 = New UserLabel.UserLabel()
        Me.UserLabel6 = New UserLabel.UserLabel()
        Me.UserLabel4 = New UserLabel.UserLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.IsShowSubGroups = New System.Windows.Forms.CheckBox()
        Me.UserLabel3 = New UserLabel.UserLabel()
        Me.TxtFilterName = New UserTextBox.UserTextBox()
        Me.TxtFilterVAT = New UserComboBox.UserComboBox()
        Me.UserLabel8 = New UserLabel.UserLabel()
        Me.UserComboBox1 = New UserComboBox.UserComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 240.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnClose, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.StockList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(981, 490)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.UserLabel1, 2)
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(975, 34)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "STOCK ITEMS"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(741, 105)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 331)
        Me.Panel2.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.BtnSave)
        Me.Panel4.Controls.Add(Me.TxtQty)
        Me.Panel4.Controls.Add(Me.TxtSalesRate)
        Me.Panel4.Controls.Add(Me.TxtRate)
        Me.Panel4.Controls.Add(Me.UserLabel13)
        Me.Panel4.Controls.Add(Me.UserLabel12)
        Me.Panel4.Controls.Add(Me.UserLabel11)
        Me.Panel4.Controls.Add(Me.UserLabel9)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(240, 331)
        Me.Panel4.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave.Image = Global.DalvaNor.My.Resources.Resources.save1
        Me.BtnSave.Location = New System.Drawing.Point(6, 250)
        Me.BtnSave.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(154, 46)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "Show"
        Me.BtnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave.UseFunctionKeys = False
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'TxtQty
        '
        Me.TxtQty.AllHelpText = True
        Me.TxtQty.AllowDecimal = True
        Me.TxtQty.AllowFormulas = True
        Me.TxtQty.AllowForQty = True
        Me.TxtQty.AllowNegative = False
        Me.TxtQty.AllowPerSign = False
        Me.TxtQty.AllowPlusSign = False
        Me.TxtQty.AllowToolTip = True
        Me.TxtQty.DecimalPlaces = CType(2, Short)
        Me.TxtQty.ExitOnEscKey = True
        Me.TxtQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtQty.HelpText = Nothing
        Me.TxtQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtQty.Location = New System.Drawing.Point(30, 207)
        Me.TxtQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtQty.Max = CType(100000000000000, Long)
        Me.TxtQty.Min = CType(-100000000000000, Long)
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.NextOnEnter = True
        Me.TxtQty.Size = New System.Drawing.Size(100, 20)
        Me.TxtQty.TabIndex = 1
        Me.TxtQty.ToolTip = Nothing
        Me.TxtQty.UseFunctionKeys = False
        Me.TxtQty.UseUpDownArrowKeys = False
        '
        'TxtSalesRate
        '
        Me.TxtSalesRate.AllHelpText = True
        Me.TxtSalesRate.AllowDecimal = True
        Me.TxtSalesRate.AllowFormulas = True
        Me.TxtSalesRate.AllowForQty = True
        Me.TxtSalesRate.AllowNegative = False
        Me.TxtSalesRate.AllowPerSign = False
        Me.TxtSalesRate.AllowPlusSign = False
        Me.TxtSalesRate.AllowToolTip = True
        Me.TxtSalesRate.DecimalPlaces = CType(2, Short)
        Me.TxtSalesRate.ExitOnEscKey = True
        Me.TxtSalesRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalesRate.HelpText = Nothing
        Me.TxtSalesRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesRate.Location = New System.Drawing.Point(30, 152)
        Me.TxtSalesRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalesRate.Max = CType(100000000000000, Long)
        Me.TxtSalesRate.Min = CType(0, Long)
        Me.TxtSalesRate.Name = "TxtSalesRate"
        Me.TxtSalesRate.NextOnEnter = True
        Me.TxtSalesRate.Size = New System.Drawing.Size(100, 20)
        Me.TxtSalesRate.TabIndex = 1
        Me.TxtSalesRate.ToolTip = Nothing
        Me.TxtSalesRate.UseFunctionKeys = False
        Me.TxtSalesRate.UseUpDownArrowKeys = False
        '
        'TxtRate
        '
        Me.TxtRate.AllHelpText = True
        Me.TxtRate.AllowDecimal = True
        Me.TxtRate.AllowFormulas = True
        Me.TxtRate.AllowForQty = True
        Me.TxtRate.AllowNegative = False
        Me.TxtRate.AllowPerSign = False
        Me.TxtRate.AllowPlusSign = False
        Me.TxtRate.AllowToolTip = True
        Me.TxtRate.DecimalPlaces = CType(2, Short)
        Me.TxtRate.ExitOnEscKey = True
        Me.TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRate.HelpText = Nothing
        Me.TxtRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRate.Location = New System.Drawing.Point(30, 94)
        Me.TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRate.Max = CType(100000000000000, Long)
        Me.TxtRate.Min = CType(0, Long)
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.NextOnEnter = True
        Me.TxtRate.Size = New System.Drawing.Size(100, 20)
        Me.TxtRate.TabIndex = 1
        Me.TxtRate.ToolTip = Nothing
        Me.TxtRate.UseFunctionKeys = False
        Me.TxtRate.UseUpDownArrowKeys = False
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(3, 191)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(88, 13)
        Me.UserLabel13.TabIndex = 0
        Me.UserLabel13.Text = "Enter Quantity"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(3, 136)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(103, 13)
        Me.UserLabel12.TabIndex = 0
        Me.UserLabel12.Text = "Enter Sales Rate"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'UserLabel11
        '
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(3, 77)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(68, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Enter Rate"
        Me.UserLabel11.TextEnglishCode = Nothing
        '
        'UserLabel9
        '
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel9.ForeColor = System.Drawing.Color.Maroon
        Me.UserLabel9.Location = New System.Drawing.Point(3, 13)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(150, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Alter/Change The Values"
        Me.UserLabel9.TextEnglishCode = Nothing
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(3, 439)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(130, 47)
        Me.BtnClose.TabIndex = 8
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'StockList
        '
        Me.StockList.AllowUserToAddRows = False
        Me.StockList.AllowUserToDeleteRows = False
        Me.StockList.AllowUserToOrderColumns = True
        Me.StockList.AllowUserToResizeRows = False
        Me.StockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StockList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.citemname, Me.tgroup, Me.tmrp, Me.topstock, Me.tqty, Me.tRate, Me.tsalesRate, Me.tvat})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.StockList.DefaultCellStyle = DataGridViewCellStyle2
        Me.StockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StockList.Location = New System.Drawing.Point(3, 108)
        Me.StockList.MultiSelect = False
        Me.StockList.Name = "StockList"
        Me.StockList.RowHeadersVisible = False
        Me.StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StockList.Size = New System.Drawing.Size(735, 325)
        Me.StockList.TabIndex = 2
        '
        'citemname
        '
        Me.citemname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.citemname.HeaderText = "Stock Name"
        Me.citemname.Name = "citemname"
        Me.citemname.Width = 150
        '
        'tgroup
        '
        Me.tgroup.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tgroup.FillWeight = 445.3608!
        Me.tgroup.HeaderText = "Under Group"
        Me.tgroup.Name = "tgroup"
        Me.tgroup.Width = 150
        '
        'tmrp
        '
        Me.tmrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tmrp.HeaderText = "MRP"
        Me.tmrp.Name = "tmrp"
        '
        'topstock
        '
        Me.topstock.FillWeight = 30.92782!
        Me.topstock.HeaderText = "Opening Qty"
        Me.topstock.Name = "topstock"
        '
        'tqty
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.tqty.DefaultCellStyle = DataGridViewCellStyle3
        Me.tqty.FillWeight = 30.92782!
        Me.tqty.HeaderText = "Net Quantity"
        Me.tqty.Name = "tqty"
        '
        'tRate
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.tRate.DefaultCellStyle = DataGridViewCellStyle4
        Me.tRate.FillWeight = 30.92782!
        Me.tRate.HeaderText = "Rate"
        Me.tRate.Name = "tRate"
        '
        'tsalesRate
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.tsalesRate.DefaultCellStyle = DataGridViewCellStyle5
        Me.tsalesRate.FillWeight = 30.92782!
        Me.tsalesRate.HeaderText = "Sales Rate"
        Me.tsalesRate.Name = "tsalesRate"
        '
        'tvat
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.tvat.DefaultCellStyle = DataGridViewCellStyle6
        Me.tvat.FillWeight = 30.92782!
        Me.tvat.HeaderText = "VAT%"
        Me.tvat.Name = "tvat"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 134.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 164.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 302.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 42.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFilterGroup, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFilterName, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtFilterVAT, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UserLabel8, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UserComboBox1, 5, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 37)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 56.92308!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 43.07692!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(975, 65)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel2.Location = New System.Drawing.Point(4, 1)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(102, 30)
        Me.UserLabel2.TabIndex = 5
        Me.UserLabel2.Text = "Filter By Stock Name"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtFilterGroup
        '
        Me.TxtFilterGroup.AllowEmpty = True
        Me.TxtFilterGroup.AllowOnlyListValues = True
        Me.TxtFilterGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtFilterGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtFilterGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
        Me.TxtFilterGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilterGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtFilterGroup.FormattingEnabled = True
        Me.TxtFilterGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtFilterGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterGroup.IsAllowDigits = True
        Me.TxtFilterGroup.IsAllowSpace = True
        Me.TxtFilterGroup.IsAllowSplChars = True
        Me.TxtFilterGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterGroup.Location = New System.Drawing.Point(139, 40)
        Me.TxtFilterGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterGroup.Name = "TxtFilterGroup"
        Me.TxtFilterGroup.Size = New System.Drawing.Size(158, 23)
        Me.TxtFilterGroup.Sorted = True
        Me.TxtFilterGroup.SpecialCharList = "&-/@"
        Me.TxtFilterGroup.TabIndex = 2
        Me.TxtFilterGroup.UseFunctionKeys = False
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel5.Location = New System.Drawing.Point(650, 1)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(88, 15)
        Me.UserLabel5.TabIndex = 5
        Me.UserLabel5.Text = "Filter By TAX"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Controls.Add(Me.TxtFilterQty2)
        Me.Panel1.Controls.Add(Me.TxtFilterQty1)
        Me.Panel1.Controls.Add(Me.TxtCondition)
        Me.Panel1.Controls.Add(Me.UserLabel7)
        Me.Panel1.Controls.Add(Me.UserLabel6)
        Me.Panel1.Controls.Add(Me.UserLabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(304, 4)
        Me.Panel1.Name = "Panel1"
        Me.TableLayoutPanel2.SetRowSpan(Me.Panel1, 2)
        Me.Panel1.Size = New System.Drawing.Size(339, 57)
        Me.Panel1.TabIndex = 6
        '
        'UserButton1
        '
        Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(261, 15)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(73, 38)
        Me.UserButton1.TabIndex = 8
        Me.UserButton1.Text = "Show"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtFilterQty2
        '
        Me.TxtFilterQty2.AllHelpText = True
        Me.TxtFilterQty2.AllowDecimal = False
        Me.TxtFilterQty2.AllowFormulas = False
        Me.TxtFilterQty2.AllowForQty = True
        Me.TxtFilterQty2.AllowNegative = False
        Me.TxtFilterQty2.AllowPerSign = False
        Me.TxtFilterQty2.AllowPlusSign = False
        Me.TxtFilterQty2.AllowToolTip = True
        Me.TxtFilterQty2.DecimalPlaces = CType(2, Short)
        Me.TxtFilterQty2.ExitOnEscKey = True
        Me.TxtFilterQty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilterQty2.ForeColor = System.Drawing.Color.Navy
        Me.TxtFilterQty2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFilterQty2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterQty2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtFilterQty2.HelpText = Nothing
        Me.TxtFilterQty2.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterQty2.Location = New System.Drawing.Point(194, 33)
        Me.TxtFilterQty2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterQty2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFilterQty2.Max = CType(100000000000000, Long)
        Me.TxtFilterQty2.Min = CType(0, Long)
        Me.TxtFilterQty2.Name = "TxtFilterQty2"
        Me.TxtFilterQty2.NextOnEnter = True
        Me.TxtFilterQty2.Size = New System.Drawing.Size(61, 21)
        Me.TxtFilterQty2.TabIndex = 7
        Me.TxtFilterQty2.Text = "0"
        Me.TxtFilterQty2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtFilterQty2.ToolTip = Nothing
        Me.TxtFilterQty2.UseFunctionKeys = False
        Me.TxtFilterQty2.UseUpDownArrowKeys = False
        Me.TxtFilterQty2.Visible = False
        '
        'TxtFilterQty1
        '
        Me.TxtFilterQty1.AllHelpText = True
        Me.TxtFilterQty1.AllowDecimal = False
        Me.TxtFilterQty1.AllowFormulas = False
        Me.TxtFilterQty1.AllowForQty = True
        Me.TxtFilterQty1.AllowNegative = False
        Me.TxtFilterQty1.AllowPerSign = False
        Me.TxtFilterQty1.AllowPlusSign = False
        Me.TxtFilterQty1.AllowToolTip = True
        Me.TxtFilterQty1.DecimalPlaces = CType(2, Short)
        Me.TxtFilterQty1.ExitOnEscKey = True
        Me.TxtFilterQty1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilterQty1.ForeColor = System.Drawing.Color.Navy
        Me.TxtFilterQty1.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFilterQty1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterQty1.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtFilterQty1.HelpText = Nothing
        Me.TxtFilterQty1.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterQty1.Location = New System.Drawing.Point(125, 33)
        Me.TxtFilterQty1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterQty1.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFilterQty1.Max = CType(100000000000000, Long)
        Me.TxtFilterQty1.Min = CType(0, Long)
        Me.TxtFilterQty1.Name = "TxtFilterQty1"
        Me.TxtFilterQty1.NextOnEnter = True
        Me.TxtFilterQty1.Size = New System.Drawing.Size(61, 21)
        Me.TxtFilterQty1.TabIndex = 7
        Me.TxtFilterQty1.Text = "0"
        Me.TxtFilterQty1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtFilterQty1.ToolTip = Nothing
        Me.TxtFilterQty1.UseFunctionKeys = False
        Me.TxtFilterQty1.UseUpDownArrowKeys = False
        '
        'TxtCondition
        '
        Me.TxtCondition.AllowEmpty = True
        Me.TxtCondition.AllowOnlyListValues = False
        Me.TxtCondition.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
        Me.TxtCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtCondition.DropDownWidth = 120
        Me.TxtCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCondition.FormattingEnabled = True
        Me.TxtCondition.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCondition.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCondition.IsAllowDigits = True
        Me.TxtCondition.IsAllowSpace = True
        Me.TxtCondition.IsAllowSplChars = True
        Me.TxtCondition.Items.AddRange(New Object() {"Between", "Equal To", "Greater Than", "Greater Than or Equal To", "Less Than", "Less Than or Equal To"})
        Me.TxtCondition.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCondition.Location = New System.Drawing.Point(6, 33)
        Me.TxtCondition.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCondition.Name = "TxtCondition"
        Me.TxtCondition.Size = New System.Drawing.Size(114, 23)
        Me.TxtCondition.Sorted = True
        Me.TxtCondition.SpecialCharList = "&-/@"
        Me.TxtCondition.TabIndex = 6
        Me.TxtCondition.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel7.ForeColor = System.Drawing.Color.Maroon
        Me.UserLabel7.Location = New System.Drawing.Point(156, 15)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(59, 15)
        Me.UserLabel7.TabIndex = 5
        Me.UserLabel7.Text = "Quantity"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel6.ForeColor = System.Drawing.Color.Maroon
        Me.UserLabel6.Location = New System.Drawing.Point(3, 15)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(68, 15)
        Me.UserLabel6.TabIndex = 5
        Me.UserLabel6.Text = "Condition"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'UserLabel4
        '
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel4.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(154, 15)
        Me.UserLabel4.TabIndex = 5
        Me.UserLabel4.Text = "Filter By Stock Quantity"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.IsShowSubGroups)
        Me.Panel3.Controls.Add(Me.UserLabel3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(136, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 35)
        Me.Panel3.TabIndex = 7
        '
        'IsShowSubGroups
        '
        Me.IsShowSubGroups.AutoSize = True
        Me.IsShowSubGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsShowSubGroups.Location = New System.Drawing.Point(6, 18)
        Me.IsShowSubGroups.Name = "IsShowSubGroups"
        Me.IsShowSubGroups.Size = New System.Drawing.Size(155, 17)
        Me.IsShowSubGroups.TabIndex = 6
        Me.IsShowSubGroups.Text = "Show Sub Groups Also"
        Me.IsShowSubGroups.UseVisualStyleBackColor = True
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel3.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(141, 15)
        Me.UserLabel3.TabIndex = 5
        Me.UserLabel3.Text = "Filter By Stock Group"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'TxtFilterName
        '
        Me.TxtFilterName.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.PropCase
        Me.TxtFilterName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilterName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFilterName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterName.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtFilterName.IsAllowDigits = True
        Me.TxtFilterName.IsAllowSpace = True
        Me.TxtFilterName.IsAllowSplChars = True
        Me.TxtFilterName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterName.Location = New System.Drawing.Point(4, 40)
        Me.TxtFilterName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterName.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFilterName.MaxLength = 75
        Me.TxtFilterName.Name = "TxtFilterName"
        Me.TxtFilterName.Size = New System.Drawing.Size(128, 21)
        Me.TxtFilterName.SpecialCharList = "&-/@"
        Me.TxtFilterName.TabIndex = 8
        Me.TxtFilterName.UseFunctionKeys = False
        '
        'TxtFilterVAT
        '
        Me.TxtFilterVAT.AllowEmpty = False
        Me.TxtFilterVAT.AllowOnlyListValues = False
        Me.TxtFilterVAT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtFilterVAT.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
        Me.TxtFilterVAT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtFilterVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilterVAT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtFilterVAT.FormattingEnabled = True
        Me.TxtFilterVAT.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtFilterVAT.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterVAT.IsAllowDigits = True
        Me.TxtFilterVAT.IsAllowSpace = True
        Me.TxtFilterVAT.IsAllowSplChars = True
        Me.TxtFilterVAT.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterVAT.Location = New System.Drawing.Point(650, 40)
        Me.TxtFilterVAT.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterVAT.Name = "TxtFilterVAT"
        Me.TxtFilterVAT.Size = New System.Drawing.Size(88, 23)
        Me.TxtFilterVAT.Sorted = True
        Me.TxtFilterVAT.SpecialCharList = "&-/@"
        Me.TxtFilterVAT.TabIndex = 2
        Me.TxtFilterVAT.UseFunctionKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel8.Location = New System.Drawing.Point(753, 1)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(119, 15)
        Me.UserLabel8.TabIndex = 5
        Me.UserLabel8.Text = "Filter By Catogory"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'UserComboBox1
        '
        Me.UserComboBox1.AllowEmpty = False
        Me.UserComboBox1.AllowOnlyListValues = True
        Me.UserComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.UserComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserComboBox1.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
        Me.UserComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserComboBox1.FormattingEnabled = True
        Me.UserComboBox1.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.UserComboBox1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserComboBox1.IsAllowDigits = True
        Me.UserComboBox1.IsAllowSpace = True
        Me.UserComboBox1.IsAllowSplChars = True
        Me.UserComboBox1.LFocusBackColor = System.Drawing.Color.White
        Me.UserComboBox1.Location = New System.Drawing.Point(753, 40)
        Me.UserComboBox1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserComboBox1.Name = "UserComboBox1"
        Me.UserComboBox1.Size = New System.Drawing.Size(193, 23)
        Me.UserComboBox1.Sorted = True
        Me.UserComboBox1.SpecialCharList = "&-/@"
        Me.UserComboBox1.TabIndex = 2
        Me.UserComboBox1.UseFunctionKeys = False
        Me.UserComboBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'stockshow0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(981, 490)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "stockshow0"
        Me.Text = "Display Stock"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IsShowSubGroups As System.Windows.Forms.CheckBox
    Friend WithEvents TxtFilterGroup As UserComboBox.UserComboBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents TxtCondition As UserComboBox.UserComboBox
    Friend WithEvents TxtFilterQty2 As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtFilterQty1 As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TxtFilterName As UserTextBox.UserTextBox
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents TxtFilterVAT As UserComboBox.UserComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents UserComboBox1 As UserComboBox.UserComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents TxtQty As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtSalesRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents citemname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tgroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents topstock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsalesRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tvat As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
