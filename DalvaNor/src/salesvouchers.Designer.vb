<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class salesvouchers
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
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.PrintGroup = New System.Windows.Forms.Panel
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtBLedgerName = New UserComboBox.UserComboBox
        Me.UserLabel7 = New UserLabel.UserLabel
        Me.UserButton5 = New UserButton.UserButton
        Me.UserLabel5 = New UserLabel.UserLabel
        Me.UserLabel6 = New UserLabel.UserLabel
        Me.TxtBEndDate = New System.Windows.Forms.DateTimePicker
        Me.TxtBStartDate = New System.Windows.Forms.DateTimePicker
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserButton8 = New UserButton.UserButton
        Me.UserButton6 = New UserButton.UserButton
        Me.TxtZoom = New System.Windows.Forms.ComboBox
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserButton7 = New UserButton.UserButton
        Me.TxtTotalPages = New UserLabel.UserLabel
        Me.PrtDoc = New System.Drawing.Printing.PrintDocument
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtGotoPage = New UserNumericTextBox.UserNumericTextBox
        Me.UserButton1 = New UserButton.UserButton
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PrintGroup.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 257.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PrintGroup, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtTotalPages, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.ForeColor = System.Drawing.Color.Blue
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(897, 458)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'PrintGroup
        '
        Me.PrintGroup.Controls.Add(Me.PrintPreviewControl1)
        Me.PrintGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintGroup.Location = New System.Drawing.Point(3, 81)
        Me.PrintGroup.Name = "PrintGroup"
        Me.PrintGroup.Size = New System.Drawing.Size(634, 345)
        Me.PrintGroup.TabIndex = 4
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 0)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(634, 345)
        Me.PrintPreviewControl1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserButton8)
        Me.Panel2.Controls.Add(Me.TxtBLedgerName)
        Me.Panel2.Controls.Add(Me.UserLabel7)
        Me.Panel2.Controls.Add(Me.UserButton5)
        Me.Panel2.Controls.Add(Me.UserLabel5)
        Me.Panel2.Controls.Add(Me.UserLabel6)
        Me.Panel2.Controls.Add(Me.TxtBEndDate)
        Me.Panel2.Controls.Add(Me.TxtBStartDate)
        Me.Panel2.Controls.Add(Me.CheckBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(640, 78)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(257, 351)
        Me.Panel2.TabIndex = 3
        '
        'TxtBLedgerName
        '
        Me.TxtBLedgerName.AllowEmpty = True
        Me.TxtBLedgerName.AllowOnlyListValues = True
        Me.TxtBLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtBLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtBLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.UpperCase
        Me.TxtBLedgerName.FormattingEnabled = True
        Me.TxtBLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtBLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtBLedgerName.IsAllowDigits = True
        Me.TxtBLedgerName.IsAllowSpace = True
        Me.TxtBLedgerName.IsAllowSplChars = True
        Me.TxtBLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtBLedgerName.Location = New System.Drawing.Point(18, 125)
        Me.TxtBLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtBLedgerName.Name = "TxtBLedgerName"
        Me.TxtBLedgerName.Size = New System.Drawing.Size(223, 21)
        Me.TxtBLedgerName.Sorted = True
        Me.TxtBLedgerName.SpecialCharList = "&-/@"
        Me.TxtBLedgerName.TabIndex = 12
        Me.TxtBLedgerName.UseFunctionKeys = False
        '
        'UserLabel7
        '
        Me.UserLabel7.AutoSize = True
        Me.UserLabel7.Location = New System.Drawing.Point(15, 109)
        Me.UserLabel7.Name = "UserLabel7"
        Me.UserLabel7.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel7.Size = New System.Drawing.Size(125, 13)
        Me.UserLabel7.TabIndex = 11
        Me.UserLabel7.Text = "Select The Customer"
        Me.UserLabel7.TextEnglishCode = Nothing
        '
        'UserButton5
        '
        Me.UserButton5.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton5.Image = My.Resources.Resources.document_inspector
        Me.UserButton5.Location = New System.Drawing.Point(42, 166)
        Me.UserButton5.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton5.Name = "UserButton5"
        Me.UserButton5.Size = New System.Drawing.Size(163, 55)
        Me.UserButton5.TabIndex = 10
        Me.UserButton5.Text = "Show"
        Me.UserButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton5.UseFunctionKeys = False
        Me.UserButton5.UseVisualStyleBackColor = True
        '
        'UserLabel5
        '
        Me.UserLabel5.AutoSize = True
        Me.UserLabel5.Location = New System.Drawing.Point(17, 49)
        Me.UserLabel5.Name = "UserLabel5"
        Me.UserLabel5.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel5.Size = New System.Drawing.Size(22, 13)
        Me.UserLabel5.TabIndex = 8
        Me.UserLabel5.Text = "To"
        Me.UserLabel5.TextEnglishCode = Nothing
        '
        'UserLabel6
        '
        Me.UserLabel6.AutoSize = True
        Me.UserLabel6.Location = New System.Drawing.Point(15, 19)
        Me.UserLabel6.Name = "UserLabel6"
        Me.UserLabel6.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel6.Size = New System.Drawing.Size(34, 13)
        Me.UserLabel6.TabIndex = 9
        Me.UserLabel6.Text = "From"
        Me.UserLabel6.TextEnglishCode = Nothing
        '
        'TxtBEndDate
        '
        Me.TxtBEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtBEndDate.Location = New System.Drawing.Point(55, 45)
        Me.TxtBEndDate.Name = "TxtBEndDate"
        Me.TxtBEndDate.Size = New System.Drawing.Size(124, 20)
        Me.TxtBEndDate.TabIndex = 6
        '
        'TxtBStartDate
        '
        Me.TxtBStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtBStartDate.Location = New System.Drawing.Point(55, 19)
        Me.TxtBStartDate.Name = "TxtBStartDate"
        Me.TxtBStartDate.Size = New System.Drawing.Size(124, 20)
        Me.TxtBStartDate.TabIndex = 7
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(20, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "For The Period"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Controls.Add(Me.TxtGotoPage)
        Me.Panel1.Controls.Add(Me.UserButton6)
        Me.Panel1.Controls.Add(Me.TxtZoom)
        Me.Panel1.Controls.Add(Me.UserLabel2)
        Me.Panel1.Controls.Add(Me.UserLabel1)
        Me.Panel1.Controls.Add(Me.UserButton7)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(637, 78)
        Me.Panel1.TabIndex = 3
        '
        'UserButton8
        '
        Me.UserButton8.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton8.Image = My.Resources.Resources.print
        Me.UserButton8.Location = New System.Drawing.Point(42, 246)
        Me.UserButton8.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton8.Name = "UserButton8"
        Me.UserButton8.Size = New System.Drawing.Size(163, 55)
        Me.UserButton8.TabIndex = 17
        Me.UserButton8.Text = "Print"
        Me.UserButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton8.UseFunctionKeys = False
        Me.UserButton8.UseVisualStyleBackColor = True
        '
        'UserButton6
        '
        Me.UserButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton6.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton6.Image = My.Resources.Resources.forward24
        Me.UserButton6.Location = New System.Drawing.Point(506, 36)
        Me.UserButton6.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton6.Name = "UserButton6"
        Me.UserButton6.Size = New System.Drawing.Size(119, 39)
        Me.UserButton6.TabIndex = 16
        Me.UserButton6.Text = "Next"
        Me.UserButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton6.UseFunctionKeys = False
        Me.UserButton6.UseVisualStyleBackColor = False
        '
        'TxtZoom
        '
        Me.TxtZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtZoom.FormattingEnabled = True
        Me.TxtZoom.Items.AddRange(New Object() {"Auto", "25%", "50%", "75%", "100%", "200%"})
        Me.TxtZoom.Location = New System.Drawing.Point(149, 8)
        Me.TxtZoom.Name = "TxtZoom"
        Me.TxtZoom.Size = New System.Drawing.Size(116, 21)
        Me.TxtZoom.TabIndex = 14
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(105, 11)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(38, 13)
        Me.UserLabel1.TabIndex = 8
        Me.UserLabel1.Text = "Zoom"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserButton7
        '
        Me.UserButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UserButton7.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton7.Image = My.Resources.Resources.back24
        Me.UserButton7.Location = New System.Drawing.Point(12, 36)
        Me.UserButton7.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton7.Name = "UserButton7"
        Me.UserButton7.Size = New System.Drawing.Size(119, 39)
        Me.UserButton7.TabIndex = 15
        Me.UserButton7.Text = "Previous"
        Me.UserButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton7.UseFunctionKeys = False
        Me.UserButton7.UseVisualStyleBackColor = False
        '
        'TxtTotalPages
        '
        Me.TxtTotalPages.AutoSize = True
        Me.TxtTotalPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtTotalPages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotalPages.Location = New System.Drawing.Point(3, 429)
        Me.TxtTotalPages.Name = "TxtTotalPages"
        Me.TxtTotalPages.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.TxtTotalPages.Size = New System.Drawing.Size(634, 29)
        Me.TxtTotalPages.TabIndex = 8
        Me.TxtTotalPages.Text = "Total Pages : 0 of 0"
        Me.TxtTotalPages.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TxtTotalPages.TextEnglishCode = Nothing
        '
        'PrtDoc
        '
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(292, 9)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(118, 13)
        Me.UserLabel2.TabIndex = 8
        Me.UserLabel2.Text = "Goto Page Number:"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtGotoPage
        '
        Me.TxtGotoPage.AllHelpText = True
        Me.TxtGotoPage.AllowDecimal = False
        Me.TxtGotoPage.AllowFormulas = False
        Me.TxtGotoPage.AllowForQty = False
        Me.TxtGotoPage.AllowNegative = False
        Me.TxtGotoPage.AllowPerSign = False
        Me.TxtGotoPage.AllowPlusSign = False
        Me.TxtGotoPage.AllowToolTip = True
        Me.TxtGotoPage.DecimalPlaces = CType(2, Short)
        Me.TxtGotoPage.ExitOnEscKey = True
        Me.TxtGotoPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGotoPage.ForeColor = System.Drawing.Color.Blue
        Me.TxtGotoPage.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtGotoPage.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtGotoPage.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtGotoPage.HelpText = Nothing
        Me.TxtGotoPage.LFocusBackColor = System.Drawing.Color.White
        Me.TxtGotoPage.Location = New System.Drawing.Point(416, 8)
        Me.TxtGotoPage.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtGotoPage.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtGotoPage.Max = CType(100000000000000, Long)
        Me.TxtGotoPage.MaxLength = 9
        Me.TxtGotoPage.Min = CType(0, Long)
        Me.TxtGotoPage.Name = "TxtGotoPage"
        Me.TxtGotoPage.NextOnEnter = True
        Me.TxtGotoPage.Size = New System.Drawing.Size(66, 22)
        Me.TxtGotoPage.TabIndex = 17
        Me.TxtGotoPage.Text = "1"
        Me.TxtGotoPage.ToolTip = Nothing
        Me.TxtGotoPage.UseFunctionKeys = False
        Me.TxtGotoPage.UseUpDownArrowKeys = False
        '
        'UserButton1
        '
        Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Location = New System.Drawing.Point(486, 3)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(45, 31)
        Me.UserButton1.TabIndex = 18
        Me.UserButton1.Text = "Go"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'salesvouchers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 458)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "salesvouchers"
        Me.Text = "SALES VOUCHERS"
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PrintGroup.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserButton8 As UserButton.UserButton
    Friend WithEvents UserButton6 As UserButton.UserButton
    Friend WithEvents UserButton7 As UserButton.UserButton
    Friend WithEvents TxtZoom As System.Windows.Forms.ComboBox
    Friend WithEvents TxtBLedgerName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel7 As UserLabel.UserLabel
    Friend WithEvents UserButton5 As UserButton.UserButton
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents TxtBEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtBStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents PrintGroup As System.Windows.Forms.Panel
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtTotalPages As UserLabel.UserLabel
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents TxtGotoPage As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserButton1 As UserButton.UserButton
End Class
