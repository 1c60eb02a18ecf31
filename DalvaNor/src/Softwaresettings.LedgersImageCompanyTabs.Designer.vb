Partial Class Softwaresettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.ColorBox8.Location = New System.Drawing.Point(497, 143)
        Me.ColorBox8.Name = "ColorBox8"
        Me.ColorBox8.Size = New System.Drawing.Size(251, 25)
        Me.ColorBox8.TabIndex = 4
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(771, 487)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Default Ledgers"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.83516!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.74176!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.318681!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.82967!))
        Me.TableLayoutPanel3.Controls.Add(Me.BtnSaveDefLedger, 1, 10)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtserviceIncome, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label18, 0, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.Label17, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCDDr, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.Label15, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCreditNoteledger, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtSalesLedger, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCDCr, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtDebitNoteLedger, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtPurchaseLedger, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label19, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TxtCashLedger, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 0, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.txtSalaryLedger, 1, 8)
        Me.TableLayoutPanel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 11
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(728, 389)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'BtnSaveDefLedger
        '
        Me.BtnSaveDefLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSaveDefLedger.Image = My.Resources.Resources.save1
        Me.BtnSaveDefLedger.Location = New System.Drawing.Point(293, 335)
        Me.BtnSaveDefLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSaveDefLedger.Name = "BtnSaveDefLedger"
        Me.BtnSaveDefLedger.Size = New System.Drawing.Size(181, 48)
        Me.BtnSaveDefLedger.TabIndex = 5
        Me.BtnSaveDefLedger.Text = "Save"
        Me.BtnSaveDefLedger.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSaveDefLedger.UseFunctionKeys = False
        Me.BtnSaveDefLedger.UseVisualStyleBackColor = True
        '
        'TxtserviceIncome
        '
        Me.TxtserviceIncome.AllowEmpty = True
        Me.TxtserviceIncome.AllowOnlyListValues = True
        Me.TxtserviceIncome.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtserviceIncome.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtserviceIncome.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtserviceIncome.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtserviceIncome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtserviceIncome.FormattingEnabled = True
        Me.TxtserviceIncome.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtserviceIncome.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtserviceIncome.IsAllowDigits = True
        Me.TxtserviceIncome.IsAllowSpace = True
        Me.TxtserviceIncome.IsAllowSplChars = True
        Me.TxtserviceIncome.LFocusBackColor = System.Drawing.Color.White
        Me.TxtserviceIncome.Location = New System.Drawing.Point(293, 258)
        Me.TxtserviceIncome.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtserviceIncome.Name = "TxtserviceIncome"
        Me.TxtserviceIncome.Size = New System.Drawing.Size(327, 23)
        Me.TxtserviceIncome.Sorted = True
        Me.TxtserviceIncome.SpecialCharList = "&-/@"
        Me.TxtserviceIncome.TabIndex = 4
        Me.TxtserviceIncome.UseFunctionKeys = False
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 252)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 36)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Service Incomes"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(257, 36)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Cash Discount Paid Ledger (Expenses)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCDDr
        '
        Me.TxtCDDr.AllowEmpty = True
        Me.TxtCDDr.AllowOnlyListValues = True
        Me.TxtCDDr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtCDDr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCDDr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCDDr.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtCDDr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCDDr.FormattingEnabled = True
        Me.TxtCDDr.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCDDr.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCDDr.IsAllowDigits = True
        Me.TxtCDDr.IsAllowSpace = True
        Me.TxtCDDr.IsAllowSplChars = True
        Me.TxtCDDr.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCDDr.Location = New System.Drawing.Point(293, 222)
        Me.TxtCDDr.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCDDr.Name = "TxtCDDr"
        Me.TxtCDDr.Size = New System.Drawing.Size(327, 23)
        Me.TxtCDDr.Sorted = True
        Me.TxtCDDr.SpecialCharList = "&-/@"
        Me.TxtCDDr.TabIndex = 4
        Me.TxtCDDr.UseFunctionKeys = False
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 36)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Credit Note Ledger"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCreditNoteledger
        '
        Me.TxtCreditNoteledger.AllowEmpty = True
        Me.TxtCreditNoteledger.AllowOnlyListValues = True
        Me.TxtCreditNoteledger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtCreditNoteledger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCreditNoteledger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCreditNoteledger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtCreditNoteledger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditNoteledger.FormattingEnabled = True
        Me.TxtCreditNoteledger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCreditNoteledger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditNoteledger.IsAllowDigits = True
        Me.TxtCreditNoteledger.IsAllowSpace = True
        Me.TxtCreditNoteledger.IsAllowSplChars = True
        Me.TxtCreditNoteledger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditNoteledger.Location = New System.Drawing.Point(293, 186)
        Me.TxtCreditNoteledger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCreditNoteledger.Name = "TxtCreditNoteledger"
        Me.TxtCreditNoteledger.Size = New System.Drawing.Size(327, 23)
        Me.TxtCreditNoteledger.Sorted = True
        Me.TxtCreditNoteledger.SpecialCharList = "&-/@"
        Me.TxtCreditNoteledger.TabIndex = 4
        Me.TxtCreditNoteledger.UseFunctionKeys = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 36)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Sales Ledger"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSalesLedger
        '
        Me.TxtSalesLedger.AllowEmpty = True
        Me.TxtSalesLedger.AllowOnlyListValues = True
        Me.TxtSalesLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtSalesLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtSalesLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtSalesLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtSalesLedger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSalesLedger.FormattingEnabled = True
        Me.TxtSalesLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSalesLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSalesLedger.IsAllowDigits = True
        Me.TxtSalesLedger.IsAllowSpace = True
        Me.TxtSalesLedger.IsAllowSplChars = True
        Me.TxtSalesLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSalesLedger.Location = New System.Drawing.Point(293, 150)
        Me.TxtSalesLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSalesLedger.Name = "TxtSalesLedger"
        Me.TxtSalesLedger.Size = New System.Drawing.Size(327, 23)
        Me.TxtSalesLedger.Sorted = True
        Me.TxtSalesLedger.SpecialCharList = "&-/@"
        Me.TxtSalesLedger.TabIndex = 4
        Me.TxtSalesLedger.UseFunctionKeys = False
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(272, 36)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Cash Discount Received Ledger (Income)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCDCr
        '
        Me.TxtCDCr.AllowEmpty = True
        Me.TxtCDCr.AllowOnlyListValues = True
        Me.TxtCDCr.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtCDCr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCDCr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCDCr.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtCDCr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCDCr.FormattingEnabled = True
        Me.TxtCDCr.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCDCr.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCDCr.IsAllowDigits = True
        Me.TxtCDCr.IsAllowSpace = True
        Me.TxtCDCr.IsAllowSplChars = True
        Me.TxtCDCr.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCDCr.Location = New System.Drawing.Point(293, 114)
        Me.TxtCDCr.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCDCr.Name = "TxtCDCr"
        Me.TxtCDCr.Size = New System.Drawing.Size(327, 23)
        Me.TxtCDCr.Sorted = True
        Me.TxtCDCr.SpecialCharList = "&-/@"
        Me.TxtCDCr.TabIndex = 4
        Me.TxtCDCr.UseFunctionKeys = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 36)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Debit Note Ledger"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDebitNoteLedger
        '
        Me.TxtDebitNoteLedger.AllowEmpty = True
        Me.TxtDebitNoteLedger.AllowOnlyListValues = True
        Me.TxtDebitNoteLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtDebitNoteLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtDebitNoteLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtDebitNoteLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtDebitNoteLedger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDebitNoteLedger.FormattingEnabled = True
        Me.TxtDebitNoteLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtDebitNoteLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDebitNoteLedger.IsAllowDigits = True
        Me.TxtDebitNoteLedger.IsAllowSpace = True
        Me.TxtDebitNoteLedger.IsAllowSplChars = True
        Me.TxtDebitNoteLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDebitNoteLedger.Location = New System.Drawing.Point(293, 78)
        Me.TxtDebitNoteLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDebitNoteLedger.Name = "TxtDebitNoteLedger"
        Me.TxtDebitNoteLedger.Size = New System.Drawing.Size(327, 23)
        Me.TxtDebitNoteLedger.Sorted = True
        Me.TxtDebitNoteLedger.SpecialCharList = "&-/@"
        Me.TxtDebitNoteLedger.TabIndex = 4
        Me.TxtDebitNoteLedger.UseFunctionKeys = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 36)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Purchase Ledger"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPurchaseLedger
        '
        Me.TxtPurchaseLedger.AllowEmpty = True
        Me.TxtPurchaseLedger.AllowOnlyListValues = True
        Me.TxtPurchaseLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtPurchaseLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtPurchaseLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtPurchaseLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtPurchaseLedger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPurchaseLedger.FormattingEnabled = True
        Me.TxtPurchaseLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtPurchaseLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPurchaseLedger.IsAllowDigits = True
        Me.TxtPurchaseLedger.IsAllowSpace = True
        Me.TxtPurchaseLedger.IsAllowSplChars = True
        Me.TxtPurchaseLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPurchaseLedger.Location = New System.Drawing.Point(293, 42)
        Me.TxtPurchaseLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPurchaseLedger.Name = "TxtPurchaseLedger"
        Me.TxtPurchaseLedger.Size = New System.Drawing.Size(327, 23)
        Me.TxtPurchaseLedger.Sorted = True
        Me.TxtPurchaseLedger.SpecialCharList = "&-/@"
        Me.TxtPurchaseLedger.TabIndex = 4
        Me.TxtPurchaseLedger.UseFunctionKeys = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(138, 36)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Default Cash Ledger"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCashLedger
        '
        Me.TxtCashLedger.AllowEmpty = True
        Me.TxtCashLedger.AllowOnlyListValues = True
        Me.TxtCashLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TxtCashLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtCashLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtCashLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.TxtCashLedger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCashLedger.FormattingEnabled = True
        Me.TxtCashLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtCashLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCashLedger.IsAllowDigits = True
        Me.TxtCashLedger.IsAllowSpace = True
        Me.TxtCashLedger.IsAllowSplChars = True
        Me.TxtCashLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCashLedger.Location = New System.Drawing.Point(293, 7)
        Me.TxtCashLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCashLedger.Name = "TxtCashLedger"
        Me.TxtCashLedger.Size = New System.Drawing.Size(327, 23)
        Me.TxtCashLedger.Sorted = True
        Me.TxtCashLedger.SpecialCharList = "&-/@"
        Me.TxtCashLedger.TabIndex = 4
        Me.TxtCashLedger.UseFunctionKeys = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 288)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 36)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Salary Ledger A/c"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalaryLedger
        '
        Me.txtSalaryLedger.AllowEmpty = True
        Me.txtSalaryLedger.AllowOnlyListValues = True
        Me.txtSalaryLedger.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSalaryLedger.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSalaryLedger.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtSalaryLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.F_Only
        Me.txtSalaryLedger.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSalaryLedger.FormattingEnabled = True
        Me.txtSalaryLedger.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.txtSalaryLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtSalaryLedger.IsAllowDigits = True
        Me.txtSalaryLedger.IsAllowSpace = True
        Me.txtSalaryLedger.IsAllowSplChars = True
        Me.txtSalaryLedger.LFocusBackColor = System.Drawing.Color.White
        Me.txtSalaryLedger.Location = New System.Drawing.Point(293, 295)
        Me.txtSalaryLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtSalaryLedger.Name = "txtSalaryLedger"
        Me.txtSalaryLedger.Size = New System.Drawing.Size(327, 23)
        Me.txtSalaryLedger.Sorted = True
        Me.txtSalaryLedger.SpecialCharList = "&-/@"
        Me.txtSalaryLedger.TabIndex = 4
        Me.txtSalaryLedger.UseFunctionKeys = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TxtBackArrageType)
        Me.TabPage2.Controls.Add(Me.UserButton2)
        Me.TabPage2.Controls.Add(Me.BtnGetPhoto)
        Me.TabPage2.Controls.Add(Me.TxtledgerPhoto)
        Me.TabPage2.ForeColor = System.Drawing.Color.Blue
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(771, 487)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Background Image"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TxtBackArrageType
        '
        Me.TxtBackArrageType.FormattingEnabled = True
        Me.TxtBackArrageType.Items.AddRange(New Object() {"None", "Tile", "Center", "Stretch"})
        Me.TxtBackArrageType.Location = New System.Drawing.Point(399, 127)
        Me.TxtBackArrageType.Name = "TxtBackArrageType"
        Me.TxtBackArrageType.Size = New System.Drawing.Size(239, 23)
        Me.TxtBackArrageType.TabIndex = 15
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.save1
        Me.UserButton2.Location = New System.Drawing.Point(441, 222)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(166, 44)
        Me.UserButton2.TabIndex = 14
        Me.UserButton2.Text = "Save"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'BtnGetPhoto
        '
        Me.BtnGetPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BtnGetPhoto.ForeColor = System.Drawing.Color.Blue
        Me.BtnGetPhoto.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnGetPhoto.Image = My.Resources.Resources.photo_add
        Me.BtnGetPhoto.Location = New System.Drawing.Point(399, 40)
        Me.BtnGetPhoto.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnGetPhoto.Name = "BtnGetPhoto"
        Me.BtnGetPhoto.Size = New System.Drawing.Size(239, 49)
        Me.BtnGetPhoto.TabIndex = 13
        Me.BtnGetPhoto.Text = "Select Backgound Image"
        Me.BtnGetPhoto.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnGetPhoto.UseFunctionKeys = False
        Me.BtnGetPhoto.UseVisualStyleBackColor = True
        '
        'TxtledgerPhoto
        '
        Me.TxtledgerPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TxtledgerPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtledgerPhoto.Image = My.Resources.Resources.man64
        Me.TxtledgerPhoto.InitialImage = My.Resources.Resources.man64
        Me.TxtledgerPhoto.Location = New System.Drawing.Point(15, 28)
        Me.TxtledgerPhoto.Name = "TxtledgerPhoto"
        Me.TxtledgerPhoto.Size = New System.Drawing.Size(315, 325)
        Me.TxtledgerPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TxtledgerPhoto.TabIndex = 12
        Me.TxtledgerPhoto.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(771, 487)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Company Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpName, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpTitle, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpStreet, 1, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpCity, 1, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpState, 1, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpZip, 1, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpCountry, 1, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpBphone, 1, 10)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpMphone, 1, 11)
        Me.TableLayoutPanel13.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label34, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label35, 0, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.Label36, 0, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label37, 0, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.Label38, 0, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.Label39, 0, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.Label40, 0, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.Label41, 0, 9)
        Me.TableLayoutPanel13.Controls.Add(Me.Label42, 0, 10)
        Me.TableLayoutPanel13.Controls.Add(Me.Label43, 0, 11)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpFphone, 1, 12)
        Me.TableLayoutPanel13.Controls.Add(Me.Label44, 0, 12)
        Me.TableLayoutPanel13.Controls.Add(Me.Label45, 0, 13)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpEmail, 1, 13)
        Me.TableLayoutPanel13.Controls.Add(Me.Label46, 0, 14)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpTinNo, 1, 14)
        Me.TableLayoutPanel13.Controls.Add(Me.TxtCmpSalesTaxNo, 1, 15)
        Me.TableLayoutPanel13.Controls.Add(Me.Label47, 0, 15)
        Me.TableLayoutPanel13.Controls.Add(Me.Label21, 0, 16)
        Me.TableLayoutPanel13.Controls.Add(Me.UserButton1, 1, 17)
        Me.TableLayoutPanel13.Controls.Add(Me.txtCompanyType, 1, 16)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 18
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(765, 481)
        Me.TableLayoutPanel13.TabIndex = 2
        '
        'TxtCmpName
        '
        Me.TxtCmpName.AcceptsReturn = True
        Me.TxtCmpName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpName.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpName.Location = New System.Drawing.Point(126, 3)
        Me.TxtCmpName.MaxLength = 49
        Me.TxtCmpName.Name = "TxtCmpName"
        Me.TxtCmpName.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpName.TabIndex = 0
        '
        'TxtCmpTitle
        '
        Me.TxtCmpTitle.AcceptsReturn = True
        Me.TxtCmpTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpTitle.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpTitle.Location = New System.Drawing.Point(126, 27)
        Me.TxtCmpTitle.MaxLength = 49
        Me.TxtCmpTitle.Name = "TxtCmpTitle"
        Me.TxtCmpTitle.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpTitle.TabIndex = 1
        '
        'TxtCmpStreet
        '
        Me.TxtCmpStreet.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpStreet.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpStreet.Location = New System.Drawing.Point(126, 90)
        Me.TxtCmpStreet.MaxLength = 49
        Me.TxtCmpStreet.Name = "TxtCmpStreet"
        Me.TxtCmpStreet.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpStreet.TabIndex = 2
        '
        'TxtCmpCity
        '
        Me.TxtCmpCity.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpCity.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpCity.Location = New System.Drawing.Point(126, 120)
        Me.TxtCmpCity.MaxLength = 49
        Me.TxtCmpCity.Name = "TxtCmpCity"
        Me.TxtCmpCity.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpCity.TabIndex = 3
        '
        'TxtCmpState
        '
        Me.TxtCmpState.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpState.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpState.Location = New System.Drawing.Point(126, 146)
        Me.TxtCmpState.MaxLength = 49
        Me.TxtCmpState.Name = "TxtCmpState"
        Me.TxtCmpState.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpState.TabIndex = 4
        Me.TxtCmpState.Text = "Andhra Pradesh"
        '
        'TxtCmpZip
        '
        Me.TxtCmpZip.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpZip.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpZip.Location = New System.Drawing.Point(126, 171)
        Me.TxtCmpZip.MaxLength = 49
        Me.TxtCmpZip.Name = "TxtCmpZip"
        Me.TxtCmpZip.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpZip.TabIndex = 5
        '
        'TxtCmpCountry
        '
        Me.TxtCmpCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpCountry.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpCountry.Location = New System.Drawing.Point(126, 195)
        Me.TxtCmpCountry.MaxLength = 49
        Me.TxtCmpCountry.Name = "TxtCmpCountry"
        Me.TxtCmpCountry.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpCountry.TabIndex = 6
        Me.TxtCmpCountry.Text = "INDIA"
        '
        'TxtCmpBphone
        '
        Me.TxtCmpBphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpBphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpBphone.Location = New System.Drawing.Point(126, 243)
        Me.TxtCmpBphone.MaxLength = 34
        Me.TxtCmpBphone.Name = "TxtCmpBphone"
        Me.TxtCmpBphone.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpBphone.TabIndex = 7
        '
        'TxtCmpMphone
        '
        Me.TxtCmpMphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpMphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpMphone.Location = New System.Drawing.Point(126, 267)
        Me.TxtCmpMphone.MaxLength = 34
        Me.TxtCmpMphone.Name = "TxtCmpMphone"
        Me.TxtCmpMphone.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpMphone.TabIndex = 8
        '
        'Label33
        '
        Me.Label33.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(3, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 15)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Company Name:"
        '
        'Label34
        '
        Me.Label34.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(117, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Title:"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(3, 67)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(117, 15)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Address Details:"
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(117, 15)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "D.No/Street :"
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 122)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(117, 15)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "City:"
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 148)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(117, 15)
        Me.Label38.TabIndex = 21
        Me.Label38.Text = "State/Province:"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 172)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 15)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "Zip/Postal Code"
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 196)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 15)
        Me.Label40.TabIndex = 25
        Me.Label40.Text = "Country:"
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(3, 216)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(117, 24)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "Contact Numbers :"
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 244)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 15)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "Bussiness:"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 268)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(117, 15)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Mobile:"
        '
        'TxtCmpFphone
        '
        Me.TxtCmpFphone.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpFphone.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpFphone.Location = New System.Drawing.Point(126, 291)
        Me.TxtCmpFphone.MaxLength = 34
        Me.TxtCmpFphone.Name = "TxtCmpFphone"
        Me.TxtCmpFphone.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpFphone.TabIndex = 9
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 292)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(117, 15)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "Fax No:"
        '
        'Label45
        '
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(3, 316)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(117, 15)
        Me.Label45.TabIndex = 34
        Me.Label45.Text = "E-Mail ID:"
        '
        'TxtCmpEmail
        '
        Me.TxtCmpEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpEmail.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpEmail.Location = New System.Drawing.Point(126, 315)
        Me.TxtCmpEmail.MaxLength = 49
        Me.TxtCmpEmail.Name = "TxtCmpEmail"
        Me.TxtCmpEmail.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpEmail.TabIndex = 10
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(3, 340)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(117, 15)
        Me.Label46.TabIndex = 36
        Me.Label46.Text = "TIN No:"
        '
        'TxtCmpTinNo
        '
        Me.TxtCmpTinNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpTinNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpTinNo.Location = New System.Drawing.Point(126, 339)
        Me.TxtCmpTinNo.MaxLength = 49
        Me.TxtCmpTinNo.Name = "TxtCmpTinNo"
        Me.TxtCmpTinNo.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpTinNo.TabIndex = 11
        '
        'TxtCmpSalesTaxNo
        '
        Me.TxtCmpSalesTaxNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCmpSalesTaxNo.ForeColor = System.Drawing.Color.Blue
        Me.TxtCmpSalesTaxNo.Location = New System.Drawing.Point(126, 363)
        Me.TxtCmpSalesTaxNo.MaxLength = 49
        Me.TxtCmpSalesTaxNo.Name = "TxtCmpSalesTaxNo"
        Me.TxtCmpSalesTaxNo.Size = New System.Drawing.Size(636, 21)
        Me.TxtCmpSalesTaxNo.TabIndex = 12
        '
        'Label47
        '
        Me.Label47.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(3, 364)
    End Sub


End Class
