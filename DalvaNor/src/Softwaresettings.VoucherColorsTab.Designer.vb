Partial Class Softwaresettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        InitializeComponentPart1()
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart1()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.UserButton8 = New UserButton.UserButton
        Me.UserButton9 = New UserButton.UserButton
        Me.UserButton10 = New UserButton.UserButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.ColorBox1 = New ColorBox.ColorBox
        Me.ColorBox2 = New ColorBox.ColorBox
        Me.ColorBox3 = New ColorBox.ColorBox
        Me.ColorBox4 = New ColorBox.ColorBox
        Me.ColorBox5 = New ColorBox.ColorBox
        Me.ColorBox6 = New ColorBox.ColorBox
        Me.ColorBox7 = New ColorBox.ColorBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.ColorBox8 = New ColorBox.ColorBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtPurchaseLedger = New UserComboBox.UserComboBox
        Me.TxtDebitNoteLedger = New UserComboBox.UserComboBox
        Me.TxtCDCr = New UserComboBox.UserComboBox
        Me.TxtSalesLedger = New UserComboBox.UserComboBox
        Me.TxtCreditNoteledger = New UserComboBox.UserComboBox
        Me.TxtCDDr = New UserComboBox.UserComboBox
        Me.BtnSaveDefLedger = New UserButton.UserButton
        Me.Label18 = New System.Windows.Forms.Label
        Me.TxtserviceIncome = New UserComboBox.UserComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxtCashLedger = New UserComboBox.UserComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSalaryLedger = New UserComboBox.UserComboBox
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel
        Me.TxtCmpName = New System.Windows.Forms.TextBox
        Me.TxtCmpTitle = New System.Windows.Forms.TextBox
        Me.TxtCmpStreet = New System.Windows.Forms.TextBox
        Me.TxtCmpCity = New System.Windows.Forms.TextBox
        Me.TxtCmpState = New System.Windows.Forms.TextBox
        Me.TxtCmpZip = New System.Windows.Forms.TextBox
        Me.TxtCmpCountry = New System.Windows.Forms.TextBox
        Me.TxtCmpBphone = New System.Windows.Forms.TextBox
        Me.TxtCmpMphone = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TxtCmpFphone = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.TxtCmpEmail = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TxtCmpTinNo = New System.Windows.Forms.TextBox
        Me.TxtCmpSalesTaxNo = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.UserButton1 = New UserButton.UserButton
        Me.txtCompanyType = New System.Windows.Forms.ComboBox
        Me.TxtledgerPhoto = New System.Windows.Forms.PictureBox
        Me.UserButton2 = New UserButton.UserButton
        Me.BtnGetPhoto = New UserButton.UserButton
        Me.TxtBackArrageType = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtPayMethod = New System.Windows.Forms.CheckBox
        Me.TxtPayMethod1 = New System.Windows.Forms.CheckBox
        Me.TxtAllowFreeQty = New System.Windows.Forms.CheckBox
        Me.TxtAutoBackUp = New System.Windows.Forms.CheckBox
        Me.TxtAutoCreateLedger = New System.Windows.Forms.CheckBox
        Me.TxtallowCustPriceList = New System.Windows.Forms.CheckBox
        Me.TxtIsCreateStock = New System.Windows.Forms.CheckBox
        Me.UserButton3 = New UserButton.UserButton
        Me.BtnNew = New UserButton.UserButton
        Me.txtISshipping = New System.Windows.Forms.CheckBox
        Me.txtIsLastPrice = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.TxtledgerPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(785, 566)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 35)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(779, 528)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(771, 487)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Voucher Colors"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(765, 481)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(757, 453)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Inventory and Accounts Vouchers"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox4, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox5, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox6, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox7, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.ColorBox8, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 5)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(751, 447)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label10, 3)
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Purchase / Payments"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label13, 3)
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(376, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Sales / Receipts"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Purchase"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Purchase Return"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Payment"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Journal"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(376, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Sales"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(376, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Sales Return"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(376, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 15)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Receipt"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.UserButton8)
        Me.Panel1.Controls.Add(Me.UserButton9)
        Me.Panel1.Controls.Add(Me.UserButton10)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Panel1, 7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 183)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(745, 64)
        Me.Panel1.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(380, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "The colors are used as the background of the voucher screens."
        '
        'UserButton8
        '
        Me.UserButton8.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton8.Location = New System.Drawing.Point(139, 22)
        Me.UserButton8.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton8.Name = "UserButton8"
        Me.UserButton8.Size = New System.Drawing.Size(150, 40)
        Me.UserButton8.TabIndex = 2
        Me.UserButton8.Text = "Help"
        Me.UserButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton8.UseFunctionKeys = False
        Me.UserButton8.UseVisualStyleBackColor = True
        '
        'UserButton9
        '
        Me.UserButton9.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton9.Image = My.Resources.Resources.close32
        Me.UserButton9.Location = New System.Drawing.Point(295, 22)
        Me.UserButton9.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton9.Name = "UserButton9"
        Me.UserButton9.Size = New System.Drawing.Size(150, 40)
        Me.UserButton9.TabIndex = 1
        Me.UserButton9.Text = "Close"
        Me.UserButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton9.UseFunctionKeys = False
        Me.UserButton9.UseVisualStyleBackColor = True
        '
        'UserButton10
        '
        Me.UserButton10.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton10.Image = My.Resources.Resources.save1
        Me.UserButton10.Location = New System.Drawing.Point(451, 22)
        Me.UserButton10.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton10.Name = "UserButton10"
        Me.UserButton10.Size = New System.Drawing.Size(150, 40)
        Me.UserButton10.TabIndex = 0
        Me.UserButton10.Text = "Save"
        Me.UserButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton10.UseFunctionKeys = False
        Me.UserButton10.UseVisualStyleBackColor = True
        '
        'ColorBox1
        '
        Me.ColorBox1.ColorName = "White"
        Me.TableLayoutPanel2.SetColumnSpan(Me.ColorBox1, 2)
        Me.ColorBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ColorBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorBox1.FormattingEnabled = True
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'ColorBox1
        '
        Me.ColorBox1.Location = New System.Drawing.Point(146, 23)
        Me.ColorBox1.Name = "ColorBox1"
        Me.ColorBox1.Size = New System.Drawing.Size(206, 25)
        Me.ColorBox1.TabIndex = 4
        '
        'ColorBox2
        '
        Me.ColorBox2.ColorName = "White"
        Me.TableLayoutPanel2.SetColumnSpan(Me.ColorBox2, 2)
        Me.ColorBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorBox2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ColorBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorBox2.FormattingEnabled = True
        Me.ColorBox2.Items.AddRange(New Object() {"Transparent", "AliceBlue", "AntiqueWhite", "Aqua", "Aquamarine", "Azure", "Beige", "Bisque", "Black", "BlanchedAlmond", "Blue", "BlueViolet", "Brown", "BurlyWood", "CadetBlue", "Chartreuse", "Chocolate", "Coral", "CornflowerBlue", "Cornsilk", "Crimson", "Cyan", "DarkBlue", "DarkCyan", "DarkGoldenrod", "DarkGray", "DarkGreen", "DarkKhaki", "DarkMagenta", "DarkOliveGreen", "DarkOrange", "DarkOrchid", "DarkRed", "DarkSalmon", "DarkSeaGreen", "DarkSlateBlue", "DarkSlateGray", "DarkTurquoise", "DarkViolet", "DeepPink", "DeepSkyBlue", "DimGray", "DodgerBlue", "Firebrick", "FloralWhite", "ForestGreen", "Fuchsia", "Gainsboro", "GhostWhite", "Gold", "Goldenrod", "Gray", "Green", "GreenYellow", "Honeydew", "HotPink", "IndianRed", "Indigo", "Ivory", "Khaki", "Lavender", "LavenderBlush", "LawnGreen", "LemonChiffon", "LightBlue", "LightCoral", "LightCyan", "LightGoldenrodYellow", "LightGreen", "LightGray", "LightPink", "LightSalmon", "LightSeaGreen", "LightSkyBlue", "LightSlateGray", "LightSteelBlue", "LightYellow", "Lime", "LimeGreen", "Linen", "Magenta", "Maroon", "MediumAquamarine", "MediumBlue", "MediumOrchid", "MediumPurple", "MediumSeaGreen", "MediumSlateBlue", "MediumSpringGreen", "MediumTurquoise", "MediumVioletRed", "MidnightBlue", "MintCream", "MistyRose", "Moccasin", "NavajoWhite", "Navy", "OldLace", "Olive", "OliveDrab", "Orange", "OrangeRed", "Orchid", "PaleGoldenrod", "PaleGreen", "PaleTurquoise", "PaleVioletRed", "PapayaWhip", "PeachPuff", "Peru", "Pink", "Plum", "PowderBlue", "Purple", "Red", "RosyBrown", "RoyalBlue", "SaddleBrown", "Salmon", "SandyBrown", "SeaGreen", "SeaShell", "Sienna", "Silver", "SkyBlue", "SlateBlue", "SlateGray", "Snow", "SpringGreen", "SteelBlue", "Tan", "Teal", "Thistle", "Tomato", "Turquoise", "Violet", "Wheat", "White", "WhiteSmoke", "Yellow", "YellowGreen"})
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'ColorBox3
        '
        Me.ColorBox3.Location = New System.Drawing.Point(146, 103)
        Me.ColorBox3.Name = "ColorBox3"
        Me.ColorBox3.Size = New System.Drawing.Size(206, 25)
        Me.ColorBox3.TabIndex = 4
        '
        'ColorBox4
        '
        Me.ColorBox4.ColorName = "White"
        Me.TableLayoutPanel2.SetColumnSpan(Me.ColorBox4, 2)
        Me.ColorBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ColorBox4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ColorBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ColorBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorBox4.FormattingEnabled = True
        Me.ColorBox4.Items.AddRange(New Object() {"Transparent", "AliceBlue", "AntiqueWhite", "Aqua", "Aquamarine", "Azure", "Beige", "Bisque", "Black", "BlanchedAlmond", "Blue", "BlueViolet", "Brown", "BurlyWood", "CadetBlue", "Chartreuse", "Chocolate", "Coral", "CornflowerBlue", "Cornsilk", "Crimson", "Cyan", "DarkBlue", "DarkCyan", "DarkGoldenrod", "DarkGray", "DarkGreen", "DarkKhaki", "DarkMagenta", "DarkOliveGreen", "DarkOrange", "DarkOrchid", "DarkRed", "DarkSalmon", "DarkSeaGreen", "DarkSlateBlue", "DarkSlateGray", "DarkTurquoise", "DarkViolet", "DeepPink", "DeepSkyBlue", "DimGray", "DodgerBlue", "Firebrick", "FloralWhite", "ForestGreen", "Fuchsia", "Gainsboro", "GhostWhite", "Gold", "Goldenrod", "Gray", "Green", "GreenYellow", "Honeydew", "HotPink", "IndianRed", "Indigo", "Ivory", "Khaki", "Lavender", "LavenderBlush", "LawnGreen", "LemonChiffon", "LightBlue", "LightCoral", "LightCyan", "LightGoldenrodYellow", "LightGreen", "LightGray", "LightPink", "LightSalmon", "LightSeaGreen", "LightSkyBlue", "LightSlateGray", "LightSteelBlue", "LightYellow", "Lime", "LimeGreen", "Linen", "Magenta", "Maroon", "MediumAquamarine", "MediumBlue", "MediumOrchid", "MediumPurple", "MediumSeaGreen", "MediumSlateBlue", "MediumSpringGreen", "MediumTurquoise", "MediumVioletRed", "MidnightBlue", "MintCream", "MistyRose", "Moccasin", "NavajoWhite", "Navy", "OldLace", "Olive", "OliveDrab", "Orange", "OrangeRed", "Orchid", "PaleGoldenrod", "PaleGreen", "PaleTurquoise", "PaleVioletRed", "PapayaWhip", "PeachPuff", "Peru", "Pink", "Plum", "PowderBlue", "Purple", "Red", "RosyBrown", "RoyalBlue", "SaddleBrown", "Salmon", "SandyBrown", "SeaGreen", "SeaShell", "Sienna", "Silver", "SkyBlue", "SlateBlue", "SlateGray", "Snow", "SpringGreen", "SteelBlue", "Tan", "Teal", "Thistle", "Tomato", "Turquoise", "Violet", "Wheat", "White", "WhiteSmoke", "Yellow", "YellowGreen"})
    End Sub

End Class
