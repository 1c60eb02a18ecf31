<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VATAdvanced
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VATAdvanced))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.UserButton4 = New UserButton.UserButton
        Me.UserButton3 = New UserButton.UserButton
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.BtnClose = New UserButton.UserButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnCreate = New UserButton.UserButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New UserNumericTextBox.UserNumericTextBox
        Me.TextBox1 = New UserTextBox.UserTextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.UserTextBox1 = New UserTextBox.UserTextBox
        Me.TxtCreditNote = New UserComboBox.UserComboBox
        Me.TxtSalesVat = New UserComboBox.UserComboBox
        Me.TxtDebitNote = New UserComboBox.UserComboBox
        Me.TxtPurchaseVat = New UserComboBox.UserComboBox
        Me.TxtOutputVat = New UserComboBox.UserComboBox
        Me.TxtInputVat = New UserComboBox.UserComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UserButton4)
        Me.GroupBox1.Controls.Add(Me.UserButton3)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(475, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.TableLayoutPanel1.SetRowSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(479, 470)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Existing VAT Clauses"
        '
        'UserButton4
        '
        Me.UserButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton4.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton4.Image = My.Resources.Resources.configure32
        Me.UserButton4.Location = New System.Drawing.Point(109, 361)
        Me.UserButton4.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton4.Name = "UserButton4"
        Me.UserButton4.Size = New System.Drawing.Size(197, 54)
        Me.UserButton4.TabIndex = 2
        Me.UserButton4.Text = "Settings"
        Me.UserButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton4.UseFunctionKeys = False
        Me.UserButton4.UseVisualStyleBackColor = True
        '
        'UserButton3
        '
        Me.UserButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = My.Resources.Resources.delete32
        Me.UserButton3.Location = New System.Drawing.Point(109, 287)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(197, 52)
        Me.UserButton3.TabIndex = 1
        Me.UserButton3.Text = "Delete"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        Me.UserButton3.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(3, 20)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(473, 258)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(283, 479)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(175, 48)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(9, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "VAT Value %:"
        '
        'BtnCreate
        '
        Me.BtnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnCreate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnCreate.Image = My.Resources.Resources.save1
        Me.BtnCreate.Location = New System.Drawing.Point(475, 479)
        Me.BtnCreate.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(179, 48)
        Me.BtnCreate.TabIndex = 2
        Me.BtnCreate.Text = "Create"
        Me.BtnCreate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCreate.UseFunctionKeys = False
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(133, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "For Ex: 12.5"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(133, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "For Ex: VAT @ 12.5%"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "VAT Clause Name:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(957, 36)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "TAXES/ VAT Clause "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 461.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnClose, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnCreate, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 36)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(957, 530)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(455, 108)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VAT Clauses"
        '
        'TextBox2
        '
        Me.TextBox2.AllHelpText = True
        Me.TextBox2.AllowDecimal = True
        Me.TextBox2.AllowFormulas = False
        Me.TextBox2.AllowForQty = True
        Me.TextBox2.AllowNegative = False
        Me.TextBox2.AllowPerSign = False
        Me.TextBox2.AllowPlusSign = False
        Me.TextBox2.AllowToolTip = True
        Me.TextBox2.DecimalPlaces = CType(2, Short)
        Me.TextBox2.ExitOnEscKey = True
        Me.TextBox2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TextBox2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TextBox2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextBox2.HelpText = Nothing
        Me.TextBox2.LFocusBackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(136, 66)
        Me.TextBox2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TextBox2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TextBox2.Max = CType(100000000000000, Long)
        Me.TextBox2.Min = CType(0, Long)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.NextOnEnter = True
        Me.TextBox2.Size = New System.Drawing.Size(100, 24)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.ToolTip = Nothing
        Me.TextBox2.UseFunctionKeys = False
        Me.TextBox2.UseUpDownArrowKeys = False
        '
        'TextBox1
        '
        Me.TextBox1.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TextBox1.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TextBox1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TextBox1.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TextBox1.IsAllowDigits = True
        Me.TextBox1.IsAllowSpace = True
        Me.TextBox1.IsAllowSplChars = True
        Me.TextBox1.LFocusBackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(136, 23)
        Me.TextBox1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TextBox1.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TextBox1.MaxLength = 75
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 24)
        Me.TextBox1.SpecialCharList = "&-/@%"
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.UseFunctionKeys = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UserTextBox1)
        Me.GroupBox2.Controls.Add(Me.TxtCreditNote)
        Me.GroupBox2.Controls.Add(Me.TxtSalesVat)
        Me.GroupBox2.Controls.Add(Me.TxtDebitNote)
        Me.GroupBox2.Controls.Add(Me.TxtPurchaseVat)
        Me.GroupBox2.Controls.Add(Me.TxtOutputVat)
        Me.GroupBox2.Controls.Add(Me.TxtInputVat)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(3, 117)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(455, 356)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VAT Default Ledgers for Purchase and Sales"
        '
        'UserTextBox1
        '
        Me.UserTextBox1.BackColor = System.Drawing.Color.White
        Me.UserTextBox1.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.SentenceCase
        Me.UserTextBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UserTextBox1.Enabled = False
        Me.UserTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserTextBox1.ForeColor = System.Drawing.Color.Purple
        Me.UserTextBox1.GFocusBackColor = System.Drawing.Color.Yellow
        Me.UserTextBox1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserTextBox1.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.UserTextBox1.IsAllowDigits = True
        Me.UserTextBox1.IsAllowSpace = True
        Me.UserTextBox1.IsAllowSplChars = True
        Me.UserTextBox1.LFocusBackColor = System.Drawing.Color.White
        Me.UserTextBox1.Location = New System.Drawing.Point(3, 263)
        Me.UserTextBox1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserTextBox1.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.UserTextBox1.MaxLength = 75
        Me.UserTextBox1.Multiline = True
        Me.UserTextBox1.Name = "UserTextBox1"
        Me.UserTextBox1.ReadOnly = True
        Me.UserTextBox1.Size = New System.Drawing.Size(449, 90)
        Me.UserTextBox1.SpecialCharList = "&-/@"
        Me.UserTextBox1.TabIndex = 11
        Me.UserTextBox1.TabStop = False
        Me.UserTextBox1.Text = resources.GetString("UserTextBox1.Text")
        Me.UserTextBox1.UseFunctionKeys = False
        '
        'TxtCreditNote
        '
        Me.TxtCreditNote.AllowEmpty = False
        Me.TxtCreditNote.AllowOnlyListValues = True
        Me.TxtCreditNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCreditNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCreditNote.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCreditNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditNote.FormattingEnabled = True
        Me.TxtCreditNote.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCreditNote.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditNote.IsAllowDigits = True
        Me.TxtCreditNote.IsAllowSpace = True
        Me.TxtCreditNote.IsAllowSplChars = True
        Me.TxtCreditNote.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditNote.Location = New System.Drawing.Point(150, 211)
        Me.TxtCreditNote.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCreditNote.Name = "TxtCreditNote"
        Me.TxtCreditNote.Size = New System.Drawing.Size(294, 24)
        Me.TxtCreditNote.Sorted = True
        Me.TxtCreditNote.SpecialCharList = "&-/@"
        Me.TxtCreditNote.TabIndex = 5
        Me.TxtCreditNote.UseFunctionKeys = False
        '
        'TxtSalesVat
        '
        Me.TxtSalesVat.AllowEmpty = False
        Me.TxtSalesVat.AllowOnlyListValues = True
        Me.TxtSalesVat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSalesVat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSalesVat.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtSalesVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSalesVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSalesVat.FormattingEnabled = True
        Me.TxtSalesVat.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSalesVat.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesVat.IsAllowDigits = True
        Me.TxtSalesVat.IsAllowSpace = True
        Me.TxtSalesVat.IsAllowSplChars = True
        Me.TxtSalesVat.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesVat.Location = New System.Drawing.Point(150, 181)
        Me.TxtSalesVat.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesVat.Name = "TxtSalesVat"
        Me.TxtSalesVat.Size = New System.Drawing.Size(294, 24)
        Me.TxtSalesVat.Sorted = True
        Me.TxtSalesVat.SpecialCharList = "&-/@"
        Me.TxtSalesVat.TabIndex = 4
        Me.TxtSalesVat.UseFunctionKeys = False
        '
        'TxtDebitNote
        '
        Me.TxtDebitNote.AllowEmpty = False
        Me.TxtDebitNote.AllowOnlyListValues = True
        Me.TxtDebitNote.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDebitNote.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDebitNote.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDebitNote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDebitNote.FormattingEnabled = True
        Me.TxtDebitNote.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtDebitNote.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDebitNote.IsAllowDigits = True
        Me.TxtDebitNote.IsAllowSpace = True
        Me.TxtDebitNote.IsAllowSplChars = True
        Me.TxtDebitNote.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDebitNote.Location = New System.Drawing.Point(150, 147)
        Me.TxtDebitNote.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDebitNote.Name = "TxtDebitNote"
        Me.TxtDebitNote.Size = New System.Drawing.Size(294, 24)
        Me.TxtDebitNote.Sorted = True
        Me.TxtDebitNote.SpecialCharList = "&-/@"
        Me.TxtDebitNote.TabIndex = 3
        Me.TxtDebitNote.UseFunctionKeys = False
        '
        'TxtPurchaseVat
        '
        Me.TxtPurchaseVat.AllowEmpty = False
        Me.TxtPurchaseVat.AllowOnlyListValues = True
        Me.TxtPurchaseVat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtPurchaseVat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtPurchaseVat.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtPurchaseVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPurchaseVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPurchaseVat.FormattingEnabled = True
        Me.TxtPurchaseVat.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPurchaseVat.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPurchaseVat.IsAllowDigits = True
        Me.TxtPurchaseVat.IsAllowSpace = True
        Me.TxtPurchaseVat.IsAllowSplChars = True
        Me.TxtPurchaseVat.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPurchaseVat.Location = New System.Drawing.Point(150, 117)
        Me.TxtPurchaseVat.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPurchaseVat.Name = "TxtPurchaseVat"
        Me.TxtPurchaseVat.Size = New System.Drawing.Size(294, 24)
        Me.TxtPurchaseVat.Sorted = True
        Me.TxtPurchaseVat.SpecialCharList = "&-/@"
        Me.TxtPurchaseVat.TabIndex = 2
        Me.TxtPurchaseVat.UseFunctionKeys = False
        '
        'TxtOutputVat
        '
        Me.TxtOutputVat.AllowEmpty = False
        Me.TxtOutputVat.AllowOnlyListValues = True
        Me.TxtOutputVat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtOutputVat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtOutputVat.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtOutputVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOutputVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtOutputVat.FormattingEnabled = True
        Me.TxtOutputVat.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtOutputVat.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtOutputVat.IsAllowDigits = True
        Me.TxtOutputVat.IsAllowSpace = True
        Me.TxtOutputVat.IsAllowSplChars = True
        Me.TxtOutputVat.LFocusBackColor = System.Drawing.Color.White
        Me.TxtOutputVat.Location = New System.Drawing.Point(150, 76)
        Me.TxtOutputVat.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtOutputVat.Name = "TxtOutputVat"
        Me.TxtOutputVat.Size = New System.Drawing.Size(294, 24)
        Me.TxtOutputVat.Sorted = True
        Me.TxtOutputVat.SpecialCharList = "&-/@"
        Me.TxtOutputVat.TabIndex = 1
        Me.TxtOutputVat.UseFunctionKeys = False
        '
        'TxtInputVat
        '
        Me.TxtInputVat.AllowEmpty = False
        Me.TxtInputVat.AllowOnlyListValues = True
        Me.TxtInputVat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtInputVat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtInputVat.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtInputVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInputVat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtInputVat.FormattingEnabled = True
        Me.TxtInputVat.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtInputVat.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtInputVat.IsAllowDigits = True
        Me.TxtInputVat.IsAllowSpace = True
        Me.TxtInputVat.IsAllowSplChars = True
        Me.TxtInputVat.LFocusBackColor = System.Drawing.Color.White
        Me.TxtInputVat.Location = New System.Drawing.Point(150, 43)
        Me.TxtInputVat.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtInputVat.Name = "TxtInputVat"
        Me.TxtInputVat.Size = New System.Drawing.Size(294, 24)
        Me.TxtInputVat.Sorted = True
        Me.TxtInputVat.SpecialCharList = "&-/@"
        Me.TxtInputVat.TabIndex = 0
        Me.TxtInputVat.UseFunctionKeys = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(1, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 13)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Credit Note VAT Ledger"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(1, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "INPUT VAT Ledger"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(1, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "SALES VAT Ledger"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(1, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Debit Note VAT Ledger"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(1, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "OUTPUT VAT Ledger"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(1, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "PURCHASE VAT Ledger"
        '
        'Column1
        '
        Me.Column1.HeaderText = "VAT Clause"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 250
        '
        'Column2
        '
        Me.Column2.HeaderText = "VAT %"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "ID"
        Me.Column3.Name = "Column3"
        '
        'VATAdvanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(957, 566)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "VATAdvanced"
        Me.Text = "VAT TAXES AND VAT LEDGERS"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UserButton4 As UserButton.UserButton
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnCreate As UserButton.UserButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSalesVat As UserComboBox.UserComboBox
    Friend WithEvents TxtPurchaseVat As UserComboBox.UserComboBox
    Friend WithEvents TxtOutputVat As UserComboBox.UserComboBox
    Friend WithEvents TxtInputVat As UserComboBox.UserComboBox
    Friend WithEvents UserTextBox1 As UserTextBox.UserTextBox
    Friend WithEvents TextBox1 As UserTextBox.UserTextBox
    Friend WithEvents TextBox2 As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtCreditNote As UserComboBox.UserComboBox
    Friend WithEvents TxtDebitNote As UserComboBox.UserComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
