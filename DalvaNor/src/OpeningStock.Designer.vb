<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpeningStock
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnAdd = New UserButton.UserButton
        Me.VhTittle3 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.UserButton1 = New UserButton.UserButton
        Me.BtnopCancel = New UserButton.UserButton
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.TxtAmount = New UserNumericTextBox.UserNumericTextBox
        Me.TxtNetRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.TxtTax = New UserComboBox.UserComboBox
        Me.UserLabel11 = New UserLabel.UserLabel
        Me.TxtRate = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel9 = New UserLabel.UserLabel
        Me.TxtQty = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel8 = New UserLabel.UserLabel
        Me.TxtMRP = New UserComboBox.UserComboBox
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.TxtColor = New UserComboBox.UserComboBox
        Me.UserLabel26 = New UserLabel.UserLabel
        Me.TxtSize = New UserComboBox.UserComboBox
        Me.UserLabel25 = New UserLabel.UserLabel
        Me.TxtStockCode = New UserComboBox.UserComboBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.TxtGroup = New UserComboBox.UserComboBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.StockList = New System.Windows.Forms.DataGridView
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtSalesMargin = New UserNumericTextBox.UserNumericTextBox
        Me.UserLabel4 = New UserLabel.UserLabel
        Me.IsLoadStockItems = New System.Windows.Forms.CheckBox
        Me.tSno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.titemcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tsize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcolor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tmrp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.topqty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.trate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tnetrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ttaxamt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tamount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel4.SuspendLayout()
        Me.VhTittle3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.BtnAdd, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(736, 38)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 73.77049!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 26.22951!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(131, 68)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'BtnAdd
        '
        Me.BtnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnAdd.Image = My.Resources.Resources.add124
        Me.BtnAdd.Location = New System.Drawing.Point(0, 0)
        Me.BtnAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(131, 50)
        Me.BtnAdd.TabIndex = 13
        Me.BtnAdd.Text = "Add"
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd.UseFunctionKeys = False
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'VhTittle3
        '
        Me.VhTittle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VhTittle3.ColumnCount = 8
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.66848!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.487459!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.10469!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.66848!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.86805!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.95856!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.37623!))
        Me.VhTittle3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.VhTittle3.Controls.Add(Me.UserLabel7, 0, 0)
        Me.VhTittle3.Location = New System.Drawing.Point(0, 0)
        Me.VhTittle3.Name = "VhTittle3"
        Me.VhTittle3.RowCount = 1
        Me.VhTittle3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.VhTittle3.Size = New System.Drawing.Size(200, 100)
        Me.VhTittle3.TabIndex = 0
        '
        'UserLabel7
        '
        Me.UserLabel7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(3, 9)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(15, 91)
        Me.UserLabel7.TabIndex = 0
        Me.UserLabel7.Text = "Item Code"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 70)
        Me.Panel1.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UserButton1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnopCancel, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(912, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.57143!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 41.42857!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(104, 70)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'UserButton1
        '
        Me.UserButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.add124
        Me.UserButton1.Location = New System.Drawing.Point(0, 0)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(104, 41)
        Me.UserButton1.TabIndex = 0
        Me.UserButton1.Text = "Add"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'BtnopCancel
        '
        Me.BtnopCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnopCancel.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnopCancel.Location = New System.Drawing.Point(3, 44)
        Me.BtnopCancel.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnopCancel.Name = "BtnopCancel"
        Me.BtnopCancel.Size = New System.Drawing.Size(98, 23)
        Me.BtnopCancel.TabIndex = 1
        Me.BtnopCancel.Text = "Cancel"
        Me.BtnopCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnopCancel.UseFunctionKeys = False
        Me.BtnopCancel.UseVisualStyleBackColor = True
        Me.BtnopCancel.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel3.ColumnCount = 11
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.19235!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.27472!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.21978!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.32967!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.263736!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.131868!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.032967!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.78022!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.764045!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 138.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel14, 9, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtAmount, 9, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtNetRate, 8, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel12, 8, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtTax, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel11, 7, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtRate, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel9, 6, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtQty, 5, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel8, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtMRP, 4, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel13, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtColor, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel26, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtSize, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel25, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtStockCode, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.UserLabel3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtGroup, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1016, 70)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'UserLabel14
        '
        Me.UserLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(799, 16)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(49, 13)
        Me.UserLabel14.TabIndex = 0
        Me.UserLabel14.Text = "Amount"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'TxtAmount
        '
        Me.TxtAmount.AllHelpText = True
        Me.TxtAmount.AllowDecimal = True
        Me.TxtAmount.AllowFormulas = True
        Me.TxtAmount.AllowForQty = True
        Me.TxtAmount.AllowNegative = False
        Me.TxtAmount.AllowPerSign = False
        Me.TxtAmount.AllowPlusSign = False
        Me.TxtAmount.AllowToolTip = True
        Me.TxtAmount.DecimalPlaces = CType(2, Short)
        Me.TxtAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAmount.ExitOnEscKey = True
        Me.TxtAmount.ForeColor = System.Drawing.Color.Navy
        Me.TxtAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtAmount.HelpText = Nothing
        Me.TxtAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtAmount.Location = New System.Drawing.Point(799, 32)
        Me.TxtAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtAmount.Max = 100000000000000
        Me.TxtAmount.MaxLength = 16
        Me.TxtAmount.Min = 0
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.NextOnEnter = True
        Me.TxtAmount.Size = New System.Drawing.Size(70, 20)
        Me.TxtAmount.TabIndex = 9
        Me.TxtAmount.Text = "0"
        Me.TxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAmount.ToolTip = Nothing
        Me.TxtAmount.UseFunctionKeys = False
        Me.TxtAmount.UseUpDownArrowKeys = False
        '
        'TxtNetRate
        '
        Me.TxtNetRate.AllHelpText = True
        Me.TxtNetRate.AllowDecimal = True
        Me.TxtNetRate.AllowFormulas = True
        Me.TxtNetRate.AllowForQty = True
        Me.TxtNetRate.AllowNegative = False
        Me.TxtNetRate.AllowPerSign = False
        Me.TxtNetRate.AllowPlusSign = False
        Me.TxtNetRate.AllowToolTip = True
        Me.TxtNetRate.DecimalPlaces = CType(2, Short)
        Me.TxtNetRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNetRate.ExitOnEscKey = True
        Me.TxtNetRate.ForeColor = System.Drawing.Color.Navy
        Me.TxtNetRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNetRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNetRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtNetRate.HelpText = Nothing
        Me.TxtNetRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNetRate.Location = New System.Drawing.Point(714, 32)
        Me.TxtNetRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNetRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNetRate.Max = 100000000000000
        Me.TxtNetRate.MaxLength = 16
        Me.TxtNetRate.Min = 0
        Me.TxtNetRate.Name = "TxtNetRate"
        Me.TxtNetRate.NextOnEnter = True
        Me.TxtNetRate.Size = New System.Drawing.Size(79, 20)
        Me.TxtNetRate.TabIndex = 8
        Me.TxtNetRate.Text = "0"
        Me.TxtNetRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtNetRate.ToolTip = Nothing
        Me.TxtNetRate.UseFunctionKeys = False
        Me.TxtNetRate.UseUpDownArrowKeys = False
        '
        'UserLabel12
        '
        Me.UserLabel12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(714, 16)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(58, 13)
        Me.UserLabel12.TabIndex = 0
        Me.UserLabel12.Text = "Net Rate"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TxtTax
        '
        Me.TxtTax.AllowEmpty = False
        Me.TxtTax.AllowOnlyListValues = False
        Me.TxtTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtTax.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtTax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtTax.ForeColor = System.Drawing.Color.Navy
        Me.TxtTax.FormattingEnabled = True
        Me.TxtTax.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtTax.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtTax.IsAllowDigits = True
        Me.TxtTax.IsAllowSpace = True
        Me.TxtTax.IsAllowSplChars = True
        Me.TxtTax.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtTax.LFocusBackColor = System.Drawing.Color.White
        Me.TxtTax.Location = New System.Drawing.Point(653, 32)
        Me.TxtTax.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtTax.Name = "TxtTax"
        Me.TxtTax.Size = New System.Drawing.Size(55, 21)
        Me.TxtTax.Sorted = True
        Me.TxtTax.SpecialCharList = "&-/@"
        Me.TxtTax.TabIndex = 7
        Me.TxtTax.UseFunctionKeys = False
        '
        'UserLabel11
        '
        Me.UserLabel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel11.AutoSize = True
        Me.UserLabel11.Location = New System.Drawing.Point(653, 16)
        Me.UserLabel11.Name = "UserLabel11"
        Me.UserLabel11.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel11.Size = New System.Drawing.Size(28, 13)
        Me.UserLabel11.TabIndex = 0
        Me.UserLabel11.Text = "Tax"
        Me.UserLabel11.TextEnglishCode = Nothing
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
        Me.TxtRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtRate.ExitOnEscKey = True
        Me.TxtRate.ForeColor = System.Drawing.Color.Navy
        Me.TxtRate.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtRate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtRate.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtRate.HelpText = Nothing
        Me.TxtRate.LFocusBackColor = System.Drawing.Color.White
        Me.TxtRate.Location = New System.Drawing.Point(582, 32)
        Me.TxtRate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtRate.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtRate.Max = 100000000000000
        Me.TxtRate.MaxLength = 12
        Me.TxtRate.Min = 0
        Me.TxtRate.Name = "TxtRate"
        Me.TxtRate.NextOnEnter = True
        Me.TxtRate.Size = New System.Drawing.Size(65, 20)
        Me.TxtRate.TabIndex = 6
        Me.TxtRate.Text = "0"
        Me.TxtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtRate.ToolTip = Nothing
        Me.TxtRate.UseFunctionKeys = False
        Me.TxtRate.UseUpDownArrowKeys = False
        '
        'UserLabel9
        '
        Me.UserLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel9.AutoSize = True
        Me.UserLabel9.Location = New System.Drawing.Point(582, 16)
        Me.UserLabel9.Name = "UserLabel9"
        Me.UserLabel9.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel9.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel9.TabIndex = 0
        Me.UserLabel9.Text = "Rate"
        Me.UserLabel9.TextEnglishCode = Nothing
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
        Me.TxtQty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtQty.ExitOnEscKey = True
        Me.TxtQty.ForeColor = System.Drawing.Color.Navy
        Me.TxtQty.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtQty.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtQty.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtQty.HelpText = Nothing
        Me.TxtQty.LFocusBackColor = System.Drawing.Color.White
        Me.TxtQty.Location = New System.Drawing.Point(527, 32)
        Me.TxtQty.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtQty.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtQty.Max = 100000000000000
        Me.TxtQty.MaxLength = 12
        Me.TxtQty.Min = 0
        Me.TxtQty.Name = "TxtQty"
        Me.TxtQty.NextOnEnter = True
        Me.TxtQty.Size = New System.Drawing.Size(49, 20)
        Me.TxtQty.TabIndex = 5
        Me.TxtQty.Text = "1"
        Me.TxtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtQty.ToolTip = Nothing
        Me.TxtQty.UseFunctionKeys = False
        Me.TxtQty.UseUpDownArrowKeys = False
        '
        'UserLabel8
        '
        Me.UserLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel8.AutoSize = True
        Me.UserLabel8.Location = New System.Drawing.Point(527, 16)
        Me.UserLabel8.Name = "UserLabel8"
        Me.UserLabel8.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel8.Size = New System.Drawing.Size(26, 13)
        Me.UserLabel8.TabIndex = 0
        Me.UserLabel8.Text = "Qty"
        Me.UserLabel8.TextEnglishCode = Nothing
        '
        'TxtMRP
        '
        Me.TxtMRP.AllowEmpty = True
        Me.TxtMRP.AllowOnlyListValues = False
        Me.TxtMRP.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtMRP.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtMRP.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtMRP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMRP.ForeColor = System.Drawing.Color.Navy
        Me.TxtMRP.FormattingEnabled = True
        Me.TxtMRP.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtMRP.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtMRP.IsAllowDigits = True
        Me.TxtMRP.IsAllowSpace = True
        Me.TxtMRP.IsAllowSplChars = True
        Me.TxtMRP.Items.AddRange(New Object() {"0"})
        Me.TxtMRP.LFocusBackColor = System.Drawing.Color.White
        Me.TxtMRP.Location = New System.Drawing.Point(437, 32)
        Me.TxtMRP.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtMRP.MaxLength = 15
        Me.TxtMRP.Name = "TxtMRP"
        Me.TxtMRP.Size = New System.Drawing.Size(84, 21)
        Me.TxtMRP.Sorted = True
        Me.TxtMRP.SpecialCharList = "&-/@"
        Me.TxtMRP.TabIndex = 4
        Me.TxtMRP.UseFunctionKeys = False
        '
        'UserLabel13
        '
        Me.UserLabel13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(437, 16)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel13.TabIndex = 0
        Me.UserLabel13.Text = "MRP"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'TxtColor
        '
        Me.TxtColor.AllowEmpty = True
        Me.TxtColor.AllowOnlyListValues = False
        Me.TxtColor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtColor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtColor.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtColor.DropDownHeight = 130
        Me.TxtColor.ForeColor = System.Drawing.Color.Navy
        Me.TxtColor.FormattingEnabled = True
        Me.TxtColor.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtColor.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtColor.IntegralHeight = False
        Me.TxtColor.IsAllowDigits = True
        Me.TxtColor.IsAllowSpace = True
        Me.TxtColor.IsAllowSplChars = True
        Me.TxtColor.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtColor.LFocusBackColor = System.Drawing.Color.White
        Me.TxtColor.Location = New System.Drawing.Point(341, 32)
        Me.TxtColor.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtColor.Name = "TxtColor"
        Me.TxtColor.Size = New System.Drawing.Size(90, 21)
        Me.TxtColor.Sorted = True
        Me.TxtColor.SpecialCharList = "&-/@"
        Me.TxtColor.TabIndex = 3
        Me.TxtColor.UseFunctionKeys = False
        '
        'UserLabel26
        '
        Me.UserLabel26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel26.AutoSize = True
        Me.UserLabel26.Location = New System.Drawing.Point(341, 16)
        Me.UserLabel26.Name = "UserLabel26"
        Me.UserLabel26.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel26.Size = New System.Drawing.Size(36, 13)
        Me.UserLabel26.TabIndex = 0
        Me.UserLabel26.Text = "Color"
        Me.UserLabel26.TextEnglishCode = Nothing
        '
        'TxtSize
        '
        Me.TxtSize.AllowEmpty = True
        Me.TxtSize.AllowOnlyListValues = False
        Me.TxtSize.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSize.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSize.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSize.DropDownHeight = 130
        Me.TxtSize.ForeColor = System.Drawing.Color.Navy
        Me.TxtSize.FormattingEnabled = True
        Me.TxtSize.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSize.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSize.IntegralHeight = False
        Me.TxtSize.IsAllowDigits = True
        Me.TxtSize.IsAllowSpace = True
        Me.TxtSize.IsAllowSplChars = True
        Me.TxtSize.Items.AddRange(New Object() {"0", "12.5", "4", "5"})
        Me.TxtSize.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSize.Location = New System.Drawing.Point(252, 32)
        Me.TxtSize.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSize.Name = "TxtSize"
        Me.TxtSize.Size = New System.Drawing.Size(83, 21)
        Me.TxtSize.Sorted = True
        Me.TxtSize.SpecialCharList = "&-/@"
        Me.TxtSize.TabIndex = 2
        Me.TxtSize.UseFunctionKeys = False
        '
        'UserLabel25
        '
        Me.UserLabel25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel25.AutoSize = True
        Me.UserLabel25.Location = New System.Drawing.Point(252, 16)
        Me.UserLabel25.Name = "UserLabel25"
        Me.UserLabel25.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel25.Size = New System.Drawing.Size(31, 13)
        Me.UserLabel25.TabIndex = 0
        Me.UserLabel25.Text = "Size"
        Me.UserLabel25.TextEnglishCode = Nothing
        '
        'TxtStockCode
        '
        Me.TxtStockCode.AllowEmpty = True
        Me.TxtStockCode.AllowOnlyListValues = False
        Me.TxtStockCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtStockCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtStockCode.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtStockCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtStockCode.DropDownHeight = 130
        Me.TxtStockCode.ForeColor = System.Drawing.Color.Navy
        Me.TxtStockCode.FormattingEnabled = True
        Me.TxtStockCode.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtStockCode.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtStockCode.IntegralHeight = False
        Me.TxtStockCode.IsAllowDigits = True
        Me.TxtStockCode.IsAllowSpace = True
        Me.TxtStockCode.IsAllowSplChars = True
        Me.TxtStockCode.LFocusBackColor = System.Drawing.Color.White
        Me.TxtStockCode.Location = New System.Drawing.Point(118, 32)
        Me.TxtStockCode.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtStockCode.MaxLength = 50
        Me.TxtStockCode.Name = "TxtStockCode"
        Me.TxtStockCode.Size = New System.Drawing.Size(128, 21)
        Me.TxtStockCode.Sorted = True
        Me.TxtStockCode.SpecialCharList = "&-/@"
        Me.TxtStockCode.TabIndex = 1
        Me.TxtStockCode.UseFunctionKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(118, 16)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(64, 13)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Item Code"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(3, 16)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(78, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Stock Group"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'TxtGroup
        '
        Me.TxtGroup.AllowEmpty = False
        Me.TxtGroup.AllowOnlyListValues = True
        Me.TxtGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.InitCap
        Me.TxtGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtGroup.DropDownHeight = 130
        Me.TxtGroup.ForeColor = System.Drawing.Color.Navy
        Me.TxtGroup.FormattingEnabled = True
        Me.TxtGroup.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtGroup.IntegralHeight = False
        Me.TxtGroup.IsAllowDigits = True
        Me.TxtGroup.IsAllowSpace = True
        Me.TxtGroup.IsAllowSplChars = True
        Me.TxtGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtGroup.Location = New System.Drawing.Point(3, 32)
        Me.TxtGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtGroup.MaxLength = 50
        Me.TxtGroup.Name = "TxtGroup"
        Me.TxtGroup.Size = New System.Drawing.Size(109, 21)
        Me.TxtGroup.Sorted = True
        Me.TxtGroup.SpecialCharList = "&-/@"
        Me.TxtGroup.TabIndex = 0
        Me.TxtGroup.UseFunctionKeys = False
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.Blue
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(1010, 35)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "CREATE STOCK / OPENING STOCK ENTRY"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'StockList
        '
        Me.StockList.AllowUserToAddRows = False
        Me.StockList.AllowUserToDeleteRows = False
        Me.StockList.AllowUserToOrderColumns = True
        Me.StockList.AllowUserToResizeRows = False
        Me.StockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tSno, Me.titemcode, Me.tsize, Me.tcolor, Me.tmrp, Me.tQty, Me.topqty, Me.trate, Me.tTax, Me.tnetrate, Me.ttaxamt, Me.tamount, Me.tID})
        Me.StockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StockList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.StockList.Location = New System.Drawing.Point(3, 108)
        Me.StockList.MultiSelect = False
        Me.StockList.Name = "StockList"
        Me.StockList.RowHeadersWidth = 30
        Me.StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.StockList.Size = New System.Drawing.Size(1010, 312)
        Me.StockList.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.StockList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1016, 473)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.IsLoadStockItems)
        Me.Panel2.Controls.Add(Me.TxtSalesMargin)
        Me.Panel2.Controls.Add(Me.UserLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 426)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1010, 44)
        Me.Panel2.TabIndex = 2
        '
        'TxtSalesMargin
        '
        Me.TxtSalesMargin.AllHelpText = True
        Me.TxtSalesMargin.AllowDecimal = False
        Me.TxtSalesMargin.AllowFormulas = False
        Me.TxtSalesMargin.AllowForQty = True
        Me.TxtSalesMargin.AllowNegative = False
        Me.TxtSalesMargin.AllowPerSign = False
        Me.TxtSalesMargin.AllowPlusSign = False
        Me.TxtSalesMargin.AllowToolTip = True
        Me.TxtSalesMargin.DecimalPlaces = CType(2, Short)
        Me.TxtSalesMargin.ExitOnEscKey = True
        Me.TxtSalesMargin.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesMargin.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesMargin.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSalesMargin.HelpText = Nothing
        Me.TxtSalesMargin.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesMargin.Location = New System.Drawing.Point(255, 11)
        Me.TxtSalesMargin.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesMargin.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSalesMargin.Max = 100000000000000
        Me.TxtSalesMargin.Min = 0
        Me.TxtSalesMargin.Name = "TxtSalesMargin"
        Me.TxtSalesMargin.NextOnEnter = True
        Me.TxtSalesMargin.Size = New System.Drawing.Size(55, 20)
        Me.TxtSalesMargin.TabIndex = 1
        Me.TxtSalesMargin.Text = "0"
        Me.TxtSalesMargin.ToolTip = Nothing
        Me.TxtSalesMargin.UseFunctionKeys = False
        Me.TxtSalesMargin.UseUpDownArrowKeys = False
        '
        'UserLabel4
        '
        Me.UserLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UserLabel4.AutoSize = True
        Me.UserLabel4.Location = New System.Drawing.Point(9, 14)
        Me.UserLabel4.Name = "UserLabel4"
        Me.UserLabel4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel4.Size = New System.Drawing.Size(240, 13)
        Me.UserLabel4.TabIndex = 0
        Me.UserLabel4.Text = "Set Sales Margin  to Present Stock Items"
        Me.UserLabel4.TextEnglishCode = Nothing
        '
        'IsLoadStockItems
        '
        Me.IsLoadStockItems.AutoSize = True
        Me.IsLoadStockItems.Checked = True
        Me.IsLoadStockItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IsLoadStockItems.Location = New System.Drawing.Point(460, 13)
        Me.IsLoadStockItems.Name = "IsLoadStockItems"
        Me.IsLoadStockItems.Size = New System.Drawing.Size(259, 17)
        Me.IsLoadStockItems.TabIndex = 2
        Me.IsLoadStockItems.Text = "Show Already Existing Stock items in List"
        Me.IsLoadStockItems.UseVisualStyleBackColor = True
        '
        'tSno
        '
        Me.tSno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tSno.FillWeight = 54.70953!
        Me.tSno.HeaderText = "SNo"
        Me.tSno.Name = "tsno"
        Me.tSno.Width = 40
        '
        'titemcode
        '
        Me.titemcode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.titemcode.FillWeight = 54.70953!
        Me.titemcode.HeaderText = "Item Name or Code"
        Me.titemcode.Name = "titemcode"
        '
        'tsize
        '
        Me.tsize.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tsize.HeaderText = "Size"
        Me.tsize.Name = "tsize"
        Me.tsize.Width = 95
        '
        'tcolor
        '
        Me.tcolor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tcolor.HeaderText = "Color"
        Me.tcolor.Name = "tcolor"
        Me.tcolor.Width = 95
        '
        'tmrp
        '
        Me.tmrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.tmrp.DefaultCellStyle = DataGridViewCellStyle1
        Me.tmrp.FillWeight = 54.70953!
        Me.tmrp.HeaderText = "MRP"
        Me.tmrp.Name = "tmrp"
        Me.tmrp.Width = 70
        '
        'tQty
        '
        Me.tQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.tQty.DefaultCellStyle = DataGridViewCellStyle2
        Me.tQty.FillWeight = 54.70953!
        Me.tQty.HeaderText = "Qty"
        Me.tQty.Name = "tqty"
        Me.tQty.Width = 50
        '
        'topqty
        '
        Me.topqty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.topqty.DefaultCellStyle = DataGridViewCellStyle3
        Me.topqty.HeaderText = "Op Qty"
        Me.topqty.Name = "topqty"
        Me.topqty.Width = 50
        '
        'trate
        '
        Me.trate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.trate.DefaultCellStyle = DataGridViewCellStyle4
        Me.trate.FillWeight = 54.70953!
        Me.trate.HeaderText = "Rate"
        Me.trate.Name = "trate"
        Me.trate.Width = 75
        '
        'tTax
        '
        Me.tTax.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.tTax.DefaultCellStyle = DataGridViewCellStyle5
        Me.tTax.FillWeight = 54.70953!
        Me.tTax.HeaderText = "TAX"
        Me.tTax.Name = "ttax"
        Me.tTax.Width = 50
        '
        'tnetrate
        '
        Me.tnetrate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.tnetrate.DefaultCellStyle = DataGridViewCellStyle6
        Me.tnetrate.FillWeight = 54.70953!
        Me.tnetrate.HeaderText = "Net Rate"
        Me.tnetrate.Name = "tnetrate"
        Me.tnetrate.Width = 85
        '
        'ttaxamt
        '
        Me.ttaxamt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ttaxamt.DefaultCellStyle = DataGridViewCellStyle7
        Me.ttaxamt.FillWeight = 54.70953!
        Me.ttaxamt.HeaderText = "Tax Amount"
        Me.ttaxamt.Name = "ttaxamt"
        '
        'tamount
        '
        Me.tamount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.tamount.DefaultCellStyle = DataGridViewCellStyle8
        Me.tamount.FillWeight = 507.6142!
        Me.tamount.HeaderText = "Amount"
        Me.tamount.Name = "tamount"
        Me.tamount.Width = 75
        '
        'tID
        '
        Me.tID.HeaderText = "ID"
        Me.tID.Name = "tid"
        Me.tID.Visible = False
        '
        'OpeningStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 473)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "OpeningStock"
        Me.Text = "Opening Stock/ Create New Stock"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.VhTittle3.ResumeLayout(False)
        Me.VhTittle3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnAdd As UserButton.UserButton
    Friend WithEvents VhTittle3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtStockCode As UserComboBox.UserComboBox
    Friend WithEvents TxtSize As UserComboBox.UserComboBox
    Friend WithEvents UserLabel25 As UserLabel.UserLabel
    Friend WithEvents TxtColor As UserComboBox.UserComboBox
    Friend WithEvents UserLabel26 As UserLabel.UserLabel
    Friend WithEvents TxtMRP As UserComboBox.UserComboBox
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents UserLabel8 As UserLabel.UserLabel
    Friend WithEvents TxtQty As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel9 As UserLabel.UserLabel
    Friend WithEvents UserLabel11 As UserLabel.UserLabel
    Friend WithEvents TxtTax As UserComboBox.UserComboBox
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents TxtNetRate As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel14 As UserLabel.UserLabel
    Friend WithEvents TxtAmount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents TxtGroup As UserComboBox.UserComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtSalesMargin As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents BtnopCancel As UserButton.UserButton
    Friend WithEvents IsLoadStockItems As System.Windows.Forms.CheckBox
    Friend WithEvents tSno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents titemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tcolor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents topqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tnetrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ttaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
