<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ledgers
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.LedgerList = New System.Windows.Forms.DataGridView
        Me.Tsno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tgroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.topBal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tcurbal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Taddress = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tCity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TPhone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnClose = New UserButton.UserButton
        Me.BtnNew = New UserButton.UserButton
        Me.btnEdit = New UserButton.UserButton
        Me.UserButton2 = New UserButton.UserButton
        Me.btnPrint = New UserButton.UserButton
        Me.btnReport = New UserButton.UserButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtSearchLedger = New UserTextBox.UserTextBox
        Me.FilterGroup = New UserComboBox.UserComboBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LedgerList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(922, 494)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(916, 34)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(916, 34)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "LEDGERS MAINTENANCE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LedgerList
        '
        Me.LedgerList.AllowUserToAddRows = False
        Me.LedgerList.AllowUserToDeleteRows = False
        Me.LedgerList.AllowUserToResizeRows = False
        Me.LedgerList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.LedgerList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LedgerList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.LedgerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LedgerList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tsno, Me.TName, Me.Tgroup, Me.topBal, Me.tcurbal, Me.Taddress, Me.tCity, Me.TPhone})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LedgerList.DefaultCellStyle = DataGridViewCellStyle2
        Me.LedgerList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LedgerList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.LedgerList.Location = New System.Drawing.Point(3, 82)
        Me.LedgerList.MultiSelect = False
        Me.LedgerList.Name = "LedgerList"
        Me.LedgerList.ReadOnly = True
        Me.LedgerList.RowHeadersVisible = False
        Me.LedgerList.RowHeadersWidth = 30
        Me.LedgerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LedgerList.Size = New System.Drawing.Size(916, 341)
        Me.LedgerList.TabIndex = 1
        '
        'Tsno
        '
        Me.Tsno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Tsno.HeaderText = "S.No"
        Me.Tsno.Name = "tsno"
        Me.Tsno.ReadOnly = True
        Me.Tsno.Width = 50
        '
        'TName
        '
        Me.TName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.TName.HeaderText = "Ledger Name"
        Me.TName.Name = "tname"
        Me.TName.ReadOnly = True
        Me.TName.Width = 200
        '
        'Tgroup
        '
        Me.Tgroup.HeaderText = "Group"
        Me.Tgroup.Name = "tgroup"
        Me.Tgroup.ReadOnly = True
        '
        'topBal
        '
        Me.topBal.HeaderText = "Opening"
        Me.topBal.Name = "topbal"
        Me.topBal.ReadOnly = True
        '
        'tcurbal
        '
        Me.tcurbal.HeaderText = "Balance"
        Me.tcurbal.Name = "tcurbal"
        Me.tcurbal.ReadOnly = True
        '
        'Taddress
        '
        Me.Taddress.HeaderText = "Address"
        Me.Taddress.Name = "taddress"
        Me.Taddress.ReadOnly = True
        '
        'tCity
        '
        Me.tCity.HeaderText = "City"
        Me.tCity.Name = "tcity"
        Me.tCity.ReadOnly = True
        '
        'TPhone
        '
        Me.TPhone.HeaderText = "Phone Number"
        Me.TPhone.Name = "tphone"
        Me.TPhone.ReadOnly = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 8
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnClose, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.BtnNew, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnEdit, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UserButton2, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnPrint, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReport, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 429)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(916, 53)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(751, 3)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(133, 43)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Image = My.Resources.Resources.add
        Me.BtnNew.Location = New System.Drawing.Point(606, 3)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(133, 43)
        Me.BtnNew.TabIndex = 0
        Me.BtnNew.Text = "New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.btnEdit.Image = My.Resources.Resources.edit32
        Me.btnEdit.Location = New System.Drawing.Point(461, 3)
        Me.btnEdit.LostFocusFontColor = System.Drawing.Color.Blue
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(133, 43)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEdit.UseFunctionKeys = False
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'UserButton2
        '
        Me.UserButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.delete32
        Me.UserButton2.Location = New System.Drawing.Point(316, 3)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(133, 43)
        Me.UserButton2.TabIndex = 0
        Me.UserButton2.Text = "Delete"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.btnPrint.Image = My.Resources.Resources.print
        Me.btnPrint.Location = New System.Drawing.Point(171, 3)
        Me.btnPrint.LostFocusFontColor = System.Drawing.Color.Blue
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(135, 43)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseFunctionKeys = False
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnReport
        '
        Me.btnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReport.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.btnReport.Image = My.Resources.Resources.table_tab
        Me.btnReport.Location = New System.Drawing.Point(26, 3)
        Me.btnReport.LostFocusFontColor = System.Drawing.Color.Blue
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(135, 43)
        Me.btnReport.TabIndex = 0
        Me.btnReport.Text = "Reports"
        Me.btnReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnReport.UseFunctionKeys = False
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtSearchLedger)
        Me.Panel2.Controls.Add(Me.FilterGroup)
        Me.Panel2.Controls.Add(Me.UserLabel2)
        Me.Panel2.Controls.Add(Me.UserLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 40)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(922, 39)
        Me.Panel2.TabIndex = 3
        '
        'TxtSearchLedger
        '
        Me.TxtSearchLedger.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.Propercase
        Me.TxtSearchLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSearchLedger.ForeColor = System.Drawing.Color.Navy
        Me.TxtSearchLedger.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSearchLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSearchLedger.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtSearchLedger.IsAllowDigits = True
        Me.TxtSearchLedger.IsAllowSpace = True
        Me.TxtSearchLedger.IsAllowSplChars = True
        Me.TxtSearchLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSearchLedger.Location = New System.Drawing.Point(552, 11)
        Me.TxtSearchLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSearchLedger.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtSearchLedger.MaxLength = 75
        Me.TxtSearchLedger.Name = "TxtSearchLedger"
        Me.TxtSearchLedger.Size = New System.Drawing.Size(248, 21)
        Me.TxtSearchLedger.SpecialCharList = "&-/@*%"
        Me.TxtSearchLedger.TabIndex = 2
        Me.TxtSearchLedger.UseFunctionKeys = False
        '
        'FilterGroup
        '
        Me.FilterGroup.AllowEmpty = True
        Me.FilterGroup.AllowOnlyListValues = True
        Me.FilterGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.Propercase
        Me.FilterGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FilterGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterGroup.ForeColor = System.Drawing.Color.Navy
        Me.FilterGroup.FormattingEnabled = True
        Me.FilterGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.FilterGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.FilterGroup.IsAllowDigits = True
        Me.FilterGroup.IsAllowSpace = True
        Me.FilterGroup.IsAllowSplChars = True
        Me.FilterGroup.LFocusBackColor = System.Drawing.Color.White
        Me.FilterGroup.Location = New System.Drawing.Point(137, 10)
        Me.FilterGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(239, 23)
        Me.FilterGroup.Sorted = True
        Me.FilterGroup.SpecialCharList = "&-/@"
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.UseFunctionKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel2.Location = New System.Drawing.Point(423, 12)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(113, 15)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Search By Name"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(26, 11)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(105, 15)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Filter by Group:"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'ledgers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 494)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "ledgers"
        Me.Text = "Ledger Accounts"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LedgerList As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPrint As UserButton.UserButton
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents btnEdit As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents FilterGroup As UserComboBox.UserComboBox
    Friend WithEvents btnReport As UserButton.UserButton
    Friend WithEvents TxtSearchLedger As UserTextBox.UserTextBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents Tsno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tgroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents topBal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tcurbal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Taddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPhone As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
