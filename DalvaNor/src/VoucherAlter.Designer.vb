<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherAlter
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
        Me.UserLabel12 = New UserLabel.UserLabel
        Me.TxtDate2 = New System.Windows.Forms.DateTimePicker
        Me.TxtNarration2 = New UserTextBox.UserTextBox
        Me.VhTitle4 = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.VhTitle6 = New System.Windows.Forms.TabPage
        Me.UserButton1 = New UserButton.UserButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserLabel14 = New UserLabel.UserLabel
        Me.UserLabel13 = New UserLabel.UserLabel
        Me.TxtVoucherNo2 = New UserTextBox.UserTextBox
        Me.UserLabel15 = New UserLabel.UserLabel
        Me.UserLabel10 = New UserLabel.UserLabel
        Me.UserLabel16 = New UserLabel.UserLabel
        Me.VhTitle3 = New UserLabel.UserLabel
        Me.UserLabel17 = New UserLabel.UserLabel
        Me.txtDebitTotal = New UserNumericTextBox.UserNumericTextBox
        Me.TxtCreditTotal = New UserNumericTextBox.UserNumericTextBox
        Me.BtnSave2 = New UserButton.UserButton
        Me.BtnClose2 = New UserButton.UserButton
        Me.BtnHelp2 = New UserButton.UserButton
        Me.VhTitle1 = New UserLabel.UserLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PayList = New VoucherEntryControl
        Me.VhTitle4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.VhTitle6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserLabel12
        '
        Me.UserLabel12.AutoSize = True
        Me.UserLabel12.Location = New System.Drawing.Point(81, 4)
        Me.UserLabel12.Name = "UserLabel12"
        Me.UserLabel12.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel12.Size = New System.Drawing.Size(103, 13)
        Me.UserLabel12.TabIndex = 11
        Me.UserLabel12.Text = "Ledger Accounts"
        Me.UserLabel12.TextEnglishCode = Nothing
        '
        'TxtDate2
        '
        Me.TxtDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDate2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtDate2.Location = New System.Drawing.Point(344, 37)
        Me.TxtDate2.Name = "TxtDate2"
        Me.TxtDate2.Size = New System.Drawing.Size(121, 21)
        Me.TxtDate2.TabIndex = 1
        '
        'TxtNarration2
        '
        Me.TxtNarration2.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.FirstCapital
        Me.TxtNarration2.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtNarration2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtNarration2.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtNarration2.IsAllowDigits = True
        Me.TxtNarration2.IsAllowSpace = True
        Me.TxtNarration2.IsAllowSplChars = True
        Me.TxtNarration2.LFocusBackColor = System.Drawing.Color.White
        Me.TxtNarration2.Location = New System.Drawing.Point(9, 382)
        Me.TxtNarration2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtNarration2.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtNarration2.MaxLength = 75
        Me.TxtNarration2.Multiline = True
        Me.TxtNarration2.Name = "TxtNarration2"
        Me.TxtNarration2.Size = New System.Drawing.Size(253, 67)
        Me.TxtNarration2.SpecialCharList = "&-/@.+*,()_#%?<>"
        Me.TxtNarration2.TabIndex = 9
        Me.TxtNarration2.UseFunctionKeys = False
        '
        'VhTitle4
        '
        Me.VhTitle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VhTitle4.Controls.Add(Me.TabControl1)
        Me.VhTitle4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTitle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VhTitle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VhTitle4.Location = New System.Drawing.Point(0, 33)
        Me.VhTitle4.Margin = New System.Windows.Forms.Padding(0)
        Me.VhTitle4.Name = "VhTitle4"
        Me.VhTitle4.Size = New System.Drawing.Size(771, 513)
        Me.VhTitle4.TabIndex = 1
        Me.VhTitle4.TabStop = False
        Me.VhTitle4.Text = "Purchase Entry"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.VhTitle6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(765, 494)
        Me.TabControl1.TabIndex = 0
        '
        'VhTitle6
        '
        Me.VhTitle6.BackColor = System.Drawing.Color.NavajoWhite
        Me.VhTitle6.Controls.Add(Me.PayList)
        Me.VhTitle6.Controls.Add(Me.UserButton1)
        Me.VhTitle6.Controls.Add(Me.Panel1)
        Me.VhTitle6.Controls.Add(Me.TxtDate2)
        Me.VhTitle6.Controls.Add(Me.TxtNarration2)
        Me.VhTitle6.Controls.Add(Me.TxtVoucherNo2)
        Me.VhTitle6.Controls.Add(Me.UserLabel15)
        Me.VhTitle6.Controls.Add(Me.UserLabel10)
        Me.VhTitle6.Controls.Add(Me.UserLabel16)
        Me.VhTitle6.Controls.Add(Me.VhTitle3)
        Me.VhTitle6.Controls.Add(Me.UserLabel17)
        Me.VhTitle6.Controls.Add(Me.txtDebitTotal)
        Me.VhTitle6.Controls.Add(Me.TxtCreditTotal)
        Me.VhTitle6.Controls.Add(Me.BtnSave2)
        Me.VhTitle6.Controls.Add(Me.BtnClose2)
        Me.VhTitle6.Controls.Add(Me.BtnHelp2)
        Me.VhTitle6.Location = New System.Drawing.Point(4, 22)
        Me.VhTitle6.Name = "VhTitle6"
        Me.VhTitle6.Padding = New System.Windows.Forms.Padding(3)
        Me.VhTitle6.Size = New System.Drawing.Size(757, 468)
        Me.VhTitle6.TabIndex = 1
        Me.VhTitle6.Text = "Voucher Entry Details"
        Me.VhTitle6.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(99, 348)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(91, 28)
        Me.UserButton1.TabIndex = 8
        Me.UserButton1.Text = "Clear List"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.UserLabel12)
        Me.Panel1.Controls.Add(Me.UserLabel14)
        Me.Panel1.Controls.Add(Me.UserLabel13)
        Me.Panel1.Location = New System.Drawing.Point(6, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 23)
        Me.Panel1.TabIndex = 21
        '
        'UserLabel14
        '
        Me.UserLabel14.AutoSize = True
        Me.UserLabel14.Location = New System.Drawing.Point(480, 4)
        Me.UserLabel14.Name = "UserLabel14"
        Me.UserLabel14.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel14.Size = New System.Drawing.Size(37, 13)
        Me.UserLabel14.TabIndex = 11
        Me.UserLabel14.Text = "Debit"
        Me.UserLabel14.TextEnglishCode = Nothing
        '
        'UserLabel13
        '
        Me.UserLabel13.AutoSize = True
        Me.UserLabel13.Location = New System.Drawing.Point(593, 4)
        Me.UserLabel13.Name = "UserLabel13"
        Me.UserLabel13.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel13.Size = New System.Drawing.Size(40, 13)
        Me.UserLabel13.TabIndex = 11
        Me.UserLabel13.Text = "Credit"
        Me.UserLabel13.TextEnglishCode = Nothing
        '
        'TxtVoucherNo2
        '
        Me.TxtVoucherNo2.BackColor = System.Drawing.Color.White
        Me.TxtVoucherNo2.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.FirstCapital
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
        'UserLabel15
        '
        Me.UserLabel15.AutoSize = True
        Me.UserLabel15.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel15.Location = New System.Drawing.Point(359, 351)
        Me.UserLabel15.Name = "UserLabel15"
        Me.UserLabel15.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel15.Size = New System.Drawing.Size(42, 13)
        Me.UserLabel15.TabIndex = 14
        Me.UserLabel15.Text = "Totals"
        Me.UserLabel15.TextEnglishCode = Nothing
        '
        'UserLabel10
        '
        Me.UserLabel10.AutoSize = True
        Me.UserLabel10.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel10.Location = New System.Drawing.Point(6, 366)
        Me.UserLabel10.Name = "UserLabel10"
        Me.UserLabel10.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel10.Size = New System.Drawing.Size(59, 13)
        Me.UserLabel10.TabIndex = 14
        Me.UserLabel10.Text = "Narration"
        Me.UserLabel10.TextEnglishCode = Nothing
        '
        'UserLabel16
        '
        Me.UserLabel16.AutoSize = True
        Me.UserLabel16.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel16.Location = New System.Drawing.Point(253, 41)
        Me.UserLabel16.Name = "UserLabel16"
        Me.UserLabel16.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel16.Size = New System.Drawing.Size(85, 13)
        Me.UserLabel16.TabIndex = 12
        Me.UserLabel16.Text = "Voucher Date"
        Me.UserLabel16.TextEnglishCode = Nothing
        '
        'VhTitle3
        '
        Me.VhTitle3.BackColor = System.Drawing.Color.Gold
        Me.VhTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.VhTitle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VhTitle3.Location = New System.Drawing.Point(3, 3)
        Me.VhTitle3.Name = "VhTitle3"
        Me.VhTitle3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.VhTitle3.Size = New System.Drawing.Size(751, 24)
        Me.VhTitle3.TabIndex = 11
        Me.VhTitle3.Text = "P U R C H A S E   V O U C H E R    E N T R Y"
        Me.VhTitle3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VhTitle3.TextEnglishCode = Nothing
        '
        'UserLabel17
        '
        Me.UserLabel17.AutoSize = True
        Me.UserLabel17.BackColor = System.Drawing.Color.Transparent
        Me.UserLabel17.Location = New System.Drawing.Point(6, 41)
        Me.UserLabel17.Name = "UserLabel17"
        Me.UserLabel17.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel17.Size = New System.Drawing.Size(74, 13)
        Me.UserLabel17.TabIndex = 11
        Me.UserLabel17.Text = "Voucher No"
        Me.UserLabel17.TextEnglishCode = Nothing
        '
        'txtDebitTotal
        '
        Me.txtDebitTotal.AllHelpText = True
        Me.txtDebitTotal.AllowDecimal = False
        Me.txtDebitTotal.AllowFormulas = False
        Me.txtDebitTotal.AllowForQty = True
        Me.txtDebitTotal.AllowNegative = False
        Me.txtDebitTotal.AllowPerSign = False
        Me.txtDebitTotal.AllowPlusSign = False
        Me.txtDebitTotal.AllowToolTip = True
        Me.txtDebitTotal.DecimalPlaces = CType(2, Short)
        Me.txtDebitTotal.ExitOnEscKey = True
        Me.txtDebitTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.txtDebitTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.txtDebitTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtDebitTotal.HelpText = Nothing
        Me.txtDebitTotal.LFocusBackColor = System.Drawing.Color.White
        Me.txtDebitTotal.Location = New System.Drawing.Point(421, 346)
        Me.txtDebitTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.txtDebitTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.txtDebitTotal.Max = CType(100000000000000, Long)
        Me.txtDebitTotal.Min = CType(0, Long)
        Me.txtDebitTotal.Name = "txtDebitTotal"
        Me.txtDebitTotal.NextOnEnter = True
        Me.txtDebitTotal.ReadOnly = True
        Me.txtDebitTotal.Size = New System.Drawing.Size(108, 20)
        Me.txtDebitTotal.TabIndex = 16
        Me.txtDebitTotal.TabStop = False
        Me.txtDebitTotal.Text = "0"
        Me.txtDebitTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDebitTotal.ToolTip = Nothing
        Me.txtDebitTotal.UseFunctionKeys = False
        Me.txtDebitTotal.UseUpDownArrowKeys = False
        '
        'TxtCreditTotal
        '
        Me.TxtCreditTotal.AllHelpText = True
        Me.TxtCreditTotal.AllowDecimal = False
        Me.TxtCreditTotal.AllowFormulas = False
        Me.TxtCreditTotal.AllowForQty = True
        Me.TxtCreditTotal.AllowNegative = False
        Me.TxtCreditTotal.AllowPerSign = False
        Me.TxtCreditTotal.AllowPlusSign = False
        Me.TxtCreditTotal.AllowToolTip = True
        Me.TxtCreditTotal.DecimalPlaces = CType(2, Short)
        Me.TxtCreditTotal.ExitOnEscKey = True
        Me.TxtCreditTotal.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCreditTotal.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCreditTotal.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtCreditTotal.HelpText = Nothing
        Me.TxtCreditTotal.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCreditTotal.Location = New System.Drawing.Point(538, 346)
        Me.TxtCreditTotal.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCreditTotal.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCreditTotal.Max = CType(100000000000000, Long)
        Me.TxtCreditTotal.Min = CType(0, Long)
        Me.TxtCreditTotal.Name = "TxtCreditTotal"
        Me.TxtCreditTotal.NextOnEnter = True
        Me.TxtCreditTotal.ReadOnly = True
        Me.TxtCreditTotal.Size = New System.Drawing.Size(116, 20)
        Me.TxtCreditTotal.TabIndex = 16
        Me.TxtCreditTotal.TabStop = False
        Me.TxtCreditTotal.Text = "0"
        Me.TxtCreditTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCreditTotal.ToolTip = Nothing
        Me.TxtCreditTotal.UseFunctionKeys = False
        Me.TxtCreditTotal.UseUpDownArrowKeys = False
        '
        'BtnSave2
        '
        Me.BtnSave2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnSave2.Image = My.Resources.Resources.save1
        Me.BtnSave2.Location = New System.Drawing.Point(602, 393)
        Me.BtnSave2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Size = New System.Drawing.Size(144, 45)
        Me.BtnSave2.TabIndex = 4
        Me.BtnSave2.Text = "Save"
        Me.BtnSave2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSave2.UseFunctionKeys = False
        Me.BtnSave2.UseVisualStyleBackColor = True
        '
        'BtnClose2
        '
        Me.BtnClose2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose2.Image = My.Resources.Resources.close32
        Me.BtnClose2.Location = New System.Drawing.Point(432, 393)
        Me.BtnClose2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose2.Name = "BtnClose2"
        Me.BtnClose2.Size = New System.Drawing.Size(144, 45)
        Me.BtnClose2.TabIndex = 5
        Me.BtnClose2.Text = "Close"
        Me.BtnClose2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose2.UseFunctionKeys = False
        Me.BtnClose2.UseVisualStyleBackColor = True
        '
        'BtnHelp2
        '
        Me.BtnHelp2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnHelp2.Image = My.Resources.Resources.info32
        Me.BtnHelp2.Location = New System.Drawing.Point(267, 393)
        Me.BtnHelp2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnHelp2.Name = "BtnHelp2"
        Me.BtnHelp2.Size = New System.Drawing.Size(144, 45)
        Me.BtnHelp2.TabIndex = 6
        Me.BtnHelp2.Text = "Help"
        Me.BtnHelp2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnHelp2.UseFunctionKeys = False
        Me.BtnHelp2.UseVisualStyleBackColor = True
        '
        'VhTitle1
        '
        Me.VhTitle1.BackColor = System.Drawing.Color.DarkKhaki
        Me.VhTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTitle1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VhTitle1.Location = New System.Drawing.Point(3, 0)
        Me.VhTitle1.Name = "VhTitle1"
        Me.VhTitle1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.VhTitle1.Size = New System.Drawing.Size(765, 33)
        Me.VhTitle1.TabIndex = 0
        Me.VhTitle1.Text = "P U R C H A S E   V O U C H E R    E N T R Y"
        Me.VhTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VhTitle1.TextEnglishCode = Nothing
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 567.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.VhTitle1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.VhTitle4, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(771, 546)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'PayList
        '
        Me.PayList.BackColor = System.Drawing.Color.Transparent
        Me.PayList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PayList.Location = New System.Drawing.Point(9, 86)
        Me.PayList.Name = "PayList"
        Me.PayList.Size = New System.Drawing.Size(645, 256)
        Me.PayList.TabIndex = 22
        '
        'VoucherAlter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 546)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "VoucherAlter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VoucherAlter"
        Me.VhTitle4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.VhTitle6.ResumeLayout(False)
        Me.VhTitle6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLabel12 As UserLabel.UserLabel
    Friend WithEvents TxtDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtNarration2 As UserTextBox.UserTextBox
    Friend WithEvents VhTitle4 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents VhTitle6 As System.Windows.Forms.TabPage
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel14 As UserLabel.UserLabel
    Friend WithEvents UserLabel13 As UserLabel.UserLabel
    Friend WithEvents TxtVoucherNo2 As UserTextBox.UserTextBox
    Friend WithEvents UserLabel15 As UserLabel.UserLabel
    Friend WithEvents UserLabel10 As UserLabel.UserLabel
    Friend WithEvents UserLabel16 As UserLabel.UserLabel
    Friend WithEvents VhTitle3 As UserLabel.UserLabel
    Friend WithEvents UserLabel17 As UserLabel.UserLabel
    Friend WithEvents txtDebitTotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtCreditTotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents BtnSave2 As UserButton.UserButton
    Friend WithEvents BtnClose2 As UserButton.UserButton
    Friend WithEvents BtnHelp2 As UserButton.UserButton
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PayList As DalvaNor.VoucherEntryControl
End Class
