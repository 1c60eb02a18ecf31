<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllLedgerReportForm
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
Me.Label2 = New System.Windows.Forms.Label()
Me.TxtEndDate = New System.Windows.Forms.DateTimePicker()
Me.Label5 = New System.Windows.Forms.Label()
Me.Label4 = New System.Windows.Forms.Label()
Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
Me.ledgerwiseviewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
Me.GroupBox1 = New System.Windows.Forms.GroupBox()
Me.Label3 = New System.Windows.Forms.Label()
Me.txtView = New System.Windows.Forms.ComboBox()
Me.UserButton3 = New UserButton.UserButton()
Me.UserButton1 = New UserButton.UserButton()
Me.TxtStartDate = New System.Windows.Forms.DateTimePicker()
Me.Label1 = New System.Windows.Forms.Label()
Me.CheckBox1 = New System.Windows.Forms.CheckBox()
Me.IsDateWiseOn = New System.Windows.Forms.CheckBox()
Me.UserButton2 = New UserButton.UserButton()
Me.txtGroupName = New UserComboBox.UserComboBox()
Me.TxtLedgerName = New UserComboBox.UserComboBox()
Me.CheckBox2 = New System.Windows.Forms.CheckBox()
Me.TableLayoutPanel1.SuspendLayout()
Me.GroupBox1.SuspendLayout()
Me.SuspendLayout()
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label2.Location = New System.Drawing.Point(3, 155)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(154, 17)
Me.Label2.TabIndex = 25
Me.Label2.Text = "Select Group Name:"
'
'TxtEndDate
'
Me.TxtEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.TxtEndDate.Location = New System.Drawing.Point(77, 68)
Me.TxtEndDate.Name = "TxtEndDate"
Me.TxtEndDate.Size = New System.Drawing.Size(106, 20)
Me.TxtEndDate.TabIndex = 28
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label5.Location = New System.Drawing.Point(6, 68)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(58, 17)
Me.Label5.TabIndex = 25
Me.Label5.Text = "Ending"
'
'Label4
'
Me.Label4.AutoSize = True
Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.Location = New System.Drawing.Point(6, 42)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(65, 17)
Me.Label4.TabIndex = 25
Me.Label4.Text = "Starting"
'
'TableLayoutPanel1
'
Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
Me.TableLayoutPanel1.ColumnCount = 3
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 379.0!))
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 248.0!))
Me.TableLayoutPanel1.Controls.Add(Me.ledgerwiseviewer, 0, 1)
Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 2, 1)
Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
Me.TableLayoutPanel1.RowCount = 2
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
Me.TableLayoutPanel1.Size = New System.Drawing.Size(811, 520)
Me.TableLayoutPanel1.TabIndex = 4
'
'ledgerwiseviewer
'
Me.ledgerwiseviewer.ActiveViewIndex = -1
Me.ledgerwiseviewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.TableLayoutPanel1.SetColumnSpan(Me.ledgerwiseviewer, 2)
Me.ledgerwiseviewer.Cursor = System.Windows.Forms.Cursors.Default
Me.ledgerwiseviewer.Dock = System.Windows.Forms.DockStyle.Fill
Me.ledgerwiseviewer.Location = New System.Drawing.Point(3, 24)
Me.ledgerwiseviewer.Name = "ledgerwiseviewer"
Me.ledgerwiseviewer.SelectionFormula = ""
Me.ledgerwiseviewer.Size = New System.Drawing.Size(557, 493)
Me.ledgerwiseviewer.TabIndex = 33
Me.ledgerwiseviewer.ViewTimeSelectionFormula = ""
'
'GroupBox1
'
Me.GroupBox1.Controls.Add(Me.Label3)
Me.GroupBox1.Controls.Add(Me.txtView)
Me.GroupBox1.Controls.Add(Me.UserButton3)
Me.GroupBox1.Controls.Add(Me.UserButton1)
Me.GroupBox1.Controls.Add(Me.TxtEndDate)
Me.GroupBox1.Controls.Add(Me.Label5)
Me.GroupBox1.Controls.Add(Me.Label4)
Me.GroupBox1.Controls.Add(Me.TxtStartDate)
Me.GroupBox1.Controls.Add(Me.Label1)
Me.GroupBox1.Controls.Add(Me.Label2)
Me.GroupBox1.Controls.Add(Me.CheckBox2)
Me.GroupBox1.Controls.Add(Me.CheckBox1)
Me.GroupBox1.Controls.Add(Me.IsDateWiseOn)
Me.GroupBox1.Controls.Add(Me.UserButton2)
Me.GroupBox1.Controls.Add(Me.txtGroupName)
Me.GroupBox1.Controls.Add(Me.TxtLedgerName)
Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
Me.GroupBox1.Location = New System.Drawing.Point(566, 24)
Me.GroupBox1.Name = "GroupBox1"
Me.GroupBox1.Size = New System.Drawing.Size(242, 493)
Me.GroupBox1.TabIndex = 32
Me.GroupBox1.TabStop = False
Me.GroupBox1.Text = "Filer By"
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.ForeColor = System.Drawing.Color.Navy
Me.Label3.Location = New System.Drawing.Point(0, 364)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(139, 17)
Me.Label3.TabIndex = 32
Me.Label3.Text = "Select The View   "
Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'txtView
'
Me.txtView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.txtView.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
Me.txtView.FormattingEnabled = True
Me.txtView.Items.AddRange(New Object() {"For Each Day", "For Each Week", "For Each Two Week", "For Each Half Month", "For Each Month", "For Each Quarter", "For Each Half Year", "For Each  Year"})
Me.txtView.Location = New System.Drawing.Point(3, 384)
Me.txtView.Name = "txtView"
Me.txtView.Size = New System.Drawing.Size(213, 26)
Me.txtView.TabIndex = 33
'
'UserButton3
'
Me.UserButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
Me.UserButton3.Image = My.Resources.Resources.document_inspector
Me.UserButton3.Location = New System.Drawing.Point(86, 307)
Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
Me.UserButton3.Name = "UserButton3"
Me.UserButton3.Size = New System.Drawing.Size(123, 43)
Me.UserButton3.TabIndex = 31
Me.UserButton3.Text = "Show"
Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.UserButton3.UseFunctionKeys = False
Me.UserButton3.UseVisualStyleBackColor = True
'
'UserButton1
'
Me.UserButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
Me.UserButton1.Image = My.Resources.Resources.document_inspector
Me.UserButton1.Location = New System.Drawing.Point(96, 94)
Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
Me.UserButton1.Name = "UserButton1"
Me.UserButton1.Size = New System.Drawing.Size(123, 43)
Me.UserButton1.TabIndex = 31
Me.UserButton1.Text = "Show"
Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.UserButton1.UseFunctionKeys = False
Me.UserButton1.UseVisualStyleBackColor = True
'
'TxtStartDate
'
Me.TxtStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.TxtStartDate.Location = New System.Drawing.Point(77, 42)
Me.TxtStartDate.Name = "TxtStartDate"
Me.TxtStartDate.Size = New System.Drawing.Size(106, 20)
Me.TxtStartDate.TabIndex = 27
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.Location = New System.Drawing.Point(3, 261)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(165, 17)
Me.Label1.TabIndex = 24
Me.Label1.Text = "Select Ledger  Name:"
'
'CheckBox1
'
Me.CheckBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.CheckBox1.AutoSize = True
Me.CheckBox1.Checked = True
Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CheckBox1.Location = New System.Drawing.Point(6, 428)
Me.CheckBox1.Name = "CheckBox1"
Me.CheckBox1.Size = New System.Drawing.Size(186, 20)
Me.CheckBox1.TabIndex = 26
Me.CheckBox1.Text = "Show Current Balances"
Me.CheckBox1.UseVisualStyleBackColor = True
'
'IsDateWiseOn
'
Me.IsDateWiseOn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.IsDateWiseOn.AutoSize = True
Me.IsDateWiseOn.Checked = True
Me.IsDateWiseOn.CheckState = System.Windows.Forms.CheckState.Checked
Me.IsDateWiseOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.IsDateWiseOn.Location = New System.Drawing.Point(0, 19)
Me.IsDateWiseOn.Name = "IsDateWiseOn"
Me.IsDateWiseOn.Size = New System.Drawing.Size(186, 20)
Me.IsDateWiseOn.TabIndex = 26
Me.IsDateWiseOn.Text = "Show By Date Wise ....."
Me.IsDateWiseOn.UseVisualStyleBackColor = True
'
'UserButton2
'
Me.UserButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
Me.UserButton2.Image = My.Resources.Resources.document_inspector
Me.UserButton2.Location = New System.Drawing.Point(96, 197)
Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
Me.UserButton2.Name = "UserButton2"
Me.UserButton2.Size = New System.Drawing.Size(123, 43)
Me.UserButton2.TabIndex = 31
Me.UserButton2.Text = "Show"
Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
Me.UserButton2.UseFunctionKeys = False
Me.UserButton2.UseVisualStyleBackColor = True
'
'txtGroupName
'
Me.txtGroupName.AllowEmpty = False
Me.txtGroupName.AllowOnlyListValues = True
Me.txtGroupName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
Me.txtGroupName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
Me.txtGroupName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
Me.txtGroupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.txtGroupName.FormattingEnabled = True
Me.txtGroupName.GFocusBackColor = System.Drawing.Color.LightYellow
Me.txtGroupName.GotFocusFontColor = System.Drawing.Color.Maroon
Me.txtGroupName.IsAllowDigits = True
Me.txtGroupName.IsAllowSpace = True
Me.txtGroupName.IsAllowSplChars = True
Me.txtGroupName.LFocusBackColor = System.Drawing.Color.White
Me.txtGroupName.Location = New System.Drawing.Point(6, 175)
Me.txtGroupName.LostFocusFontColor = System.Drawing.Color.Blue
Me.txtGroupName.Name = "txtGroupName"
Me.txtGroupName.Size = New System.Drawing.Size(213, 23)
Me.txtGroupName.Sorted = True
Me.txtGroupName.SpecialCharList = "&-/@"
Me.txtGroupName.TabIndex = 30
Me.txtGroupName.UseFunctionKeys = False
'
'TxtLedgerName
'
Me.TxtLedgerName.AllowEmpty = False
Me.TxtLedgerName.AllowOnlyListValues = True
Me.TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
Me.TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.PropCase
Me.TxtLedgerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TxtLedgerName.FormattingEnabled = True
Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
Me.TxtLedgerName.IsAllowDigits = True
Me.TxtLedgerName.IsAllowSpace = True
Me.TxtLedgerName.IsAllowSplChars = True
Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
Me.TxtLedgerName.Location = New System.Drawing.Point(6, 281)
Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
Me.TxtLedgerName.Name = "TxtLedgerName"
Me.TxtLedgerName.Size = New System.Drawing.Size(213, 23)
Me.TxtLedgerName.Sorted = True
Me.TxtLedgerName.SpecialCharList = "&-/@"
Me.TxtLedgerName.TabIndex = 30
Me.TxtLedgerName.UseFunctionKeys = False
'
'CheckBox2
'
Me.CheckBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.CheckBox2.AutoSize = True
Me.CheckBox2.Checked = True
Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.CheckBox2.Location = New System.Drawing.Point(6, 454)
Me.CheckBox2.Name = "CheckBox2"
Me.CheckBox2.Size = New System.Drawing.Size(210, 19)
Me.CheckBox2.TabIndex = 26
Me.CheckBox2.Text = "Page Break For Each Ledger"
Me.CheckBox2.UseVisualStyleBackColor = True
'
'AllLedgerReportForm
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(811, 520)
Me.Controls.Add(Me.TableLayoutPanel1)
Me.Name = "AllLedgerReportForm"
Me.Text = "LedgerReportForm"
Me.TableLayoutPanel1.ResumeLayout(False)
Me.GroupBox1.ResumeLayout(False)
Me.GroupBox1.PerformLayout()
Me.ResumeLayout(False)

End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IsDateWiseOn As System.Windows.Forms.CheckBox
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents txtGroupName As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents ledgerwiseviewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtView As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
