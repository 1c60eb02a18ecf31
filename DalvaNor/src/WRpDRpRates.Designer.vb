<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WrpDRpRates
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
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.StockList = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserButton2 = New UserButton.UserButton
        Me.UserButton1 = New UserButton.UserButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtFilter = New UserTextBox.UserTextBox
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TxtPriceName = New UserComboBox.UserComboBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserButton6 = New UserButton.UserButton
        Me.UserButton5 = New UserButton.UserButton
        Me.UserButton4 = New UserButton.UserButton
        Me.UserButton3 = New UserButton.UserButton
        Me.LedgerList = New System.Windows.Forms.DataGridView
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(857, 449)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(851, 26)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "CREATE PRICE LIST"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(851, 417)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(843, 391)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Alter Price List"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.StockList, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 53.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(837, 385)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'StockList
        '
        Me.StockList.AllowUserToAddRows = False
        Me.StockList.AllowUserToDeleteRows = False
        Me.StockList.AllowUserToResizeRows = False
        Me.StockList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.StockList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StockList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.StockList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StockList.Location = New System.Drawing.Point(3, 40)
        Me.StockList.MultiSelect = False
        Me.StockList.Name = "StockList"
        Me.StockList.RowHeadersVisible = False
        Me.StockList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.StockList.Size = New System.Drawing.Size(831, 289)
        Me.StockList.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.HeaderText = "S.No"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Stock Name"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Stock Size"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Stock Color"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Stock MRP"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Rate"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column7.HeaderText = "WRP"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column8.HeaderText = "DRP"
        Me.Column8.Name = "Column8"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.UserButton2)
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 332)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(837, 53)
        Me.Panel1.TabIndex = 2
        '
        'UserButton2
        '
        Me.UserButton2.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton2.Image = My.Resources.Resources.close32
        Me.UserButton2.Location = New System.Drawing.Point(183, 4)
        Me.UserButton2.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton2.Name = "UserButton2"
        Me.UserButton2.Size = New System.Drawing.Size(163, 47)
        Me.UserButton2.TabIndex = 0
        Me.UserButton2.Text = "Close"
        Me.UserButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton2.UseFunctionKeys = False
        Me.UserButton2.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.save1
        Me.UserButton1.Location = New System.Drawing.Point(524, 4)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(163, 47)
        Me.UserButton1.TabIndex = 0
        Me.UserButton1.Text = "Save"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.Controls.Add(Me.TxtFilter)
        Me.Panel2.Controls.Add(Me.UserLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(837, 37)
        Me.Panel2.TabIndex = 3
        '
        'TxtFilter
        '
        Me.TxtFilter.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.FirstCharWordUpper
        Me.TxtFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilter.ForeColor = System.Drawing.Color.Blue
        Me.TxtFilter.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFilter.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilter.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtFilter.IsAllowDigits = True
        Me.TxtFilter.IsAllowSpace = True
        Me.TxtFilter.IsAllowSplChars = True
        Me.TxtFilter.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilter.Location = New System.Drawing.Point(215, 9)
        Me.TxtFilter.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilter.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtFilter.MaxLength = 75
        Me.TxtFilter.Name = "TxtFilter"
        Me.TxtFilter.Size = New System.Drawing.Size(212, 22)
        Me.TxtFilter.SpecialCharList = "&-/@"
        Me.TxtFilter.TabIndex = 1
        Me.TxtFilter.UseFunctionKeys = False
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(82, 13)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(126, 13)
        Me.UserLabel3.TabIndex = 0
        Me.UserLabel3.Text = "Filter By Stock Name"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TxtPriceName)
        Me.TabPage2.Controls.Add(Me.UserLabel2)
        Me.TabPage2.Controls.Add(Me.UserButton6)
        Me.TabPage2.Controls.Add(Me.UserButton5)
        Me.TabPage2.Controls.Add(Me.UserButton4)
        Me.TabPage2.Controls.Add(Me.UserButton3)
        Me.TabPage2.Controls.Add(Me.LedgerList)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(843, 391)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Create Customer Price List"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TxtPriceName
        '
        Me.TxtPriceName.AllowEmpty = True
        Me.TxtPriceName.AllowOnlyListValues = False
        Me.TxtPriceName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.FirstCharWordUpper
        Me.TxtPriceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtPriceName.ForeColor = System.Drawing.Color.Navy
        Me.TxtPriceName.FormattingEnabled = True
        Me.TxtPriceName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtPriceName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtPriceName.IsAllowDigits = True
        Me.TxtPriceName.IsAllowSpace = True
        Me.TxtPriceName.IsAllowSplChars = True
        Me.TxtPriceName.Items.AddRange(New Object() {"Custom", "DRP", "WRP"})
        Me.TxtPriceName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtPriceName.Location = New System.Drawing.Point(567, 172)
        Me.TxtPriceName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtPriceName.Name = "TxtPriceName"
        Me.TxtPriceName.Size = New System.Drawing.Size(137, 21)
        Me.TxtPriceName.Sorted = True
        Me.TxtPriceName.SpecialCharList = "&-/@"
        Me.TxtPriceName.TabIndex = 3
        Me.TxtPriceName.UseFunctionKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(564, 156)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(220, 13)
        Me.UserLabel2.TabIndex = 2
        Me.UserLabel2.Text = "Apply Price List For Selected Ledgers"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserButton6
        '
        Me.UserButton6.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton6.Image = My.Resources.Resources.save1
        Me.UserButton6.Location = New System.Drawing.Point(568, 209)
        Me.UserButton6.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton6.Name = "UserButton6"
        Me.UserButton6.Size = New System.Drawing.Size(165, 51)
        Me.UserButton6.TabIndex = 1
        Me.UserButton6.Text = "Save"
        Me.UserButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton6.UseFunctionKeys = False
        Me.UserButton6.UseVisualStyleBackColor = True
        '
        'UserButton5
        '
        Me.UserButton5.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton5.Location = New System.Drawing.Point(465, 64)
        Me.UserButton5.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton5.Name = "UserButton5"
        Me.UserButton5.Size = New System.Drawing.Size(112, 29)
        Me.UserButton5.TabIndex = 1
        Me.UserButton5.Text = "Revert Select"
        Me.UserButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton5.UseFunctionKeys = False
        Me.UserButton5.UseVisualStyleBackColor = True
        '
        'UserButton4
        '
        Me.UserButton4.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton4.Location = New System.Drawing.Point(465, 35)
        Me.UserButton4.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton4.Name = "UserButton4"
        Me.UserButton4.Size = New System.Drawing.Size(112, 29)
        Me.UserButton4.TabIndex = 1
        Me.UserButton4.Text = "Unselect All"
        Me.UserButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton4.UseFunctionKeys = False
        Me.UserButton4.UseVisualStyleBackColor = True
        '
        'UserButton3
        '
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Location = New System.Drawing.Point(465, 6)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(112, 29)
        Me.UserButton3.TabIndex = 1
        Me.UserButton3.Text = "Select All"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'LedgerList
        '
        Me.LedgerList.AllowUserToAddRows = False
        Me.LedgerList.AllowUserToDeleteRows = False
        Me.LedgerList.AllowUserToOrderColumns = True
        Me.LedgerList.AllowUserToResizeRows = False
        Me.LedgerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LedgerList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11})
        Me.LedgerList.Dock = System.Windows.Forms.DockStyle.Left
        Me.LedgerList.Location = New System.Drawing.Point(3, 3)
        Me.LedgerList.MultiSelect = False
        Me.LedgerList.Name = "LedgerList"
        Me.LedgerList.RowHeadersVisible = False
        Me.LedgerList.Size = New System.Drawing.Size(456, 385)
        Me.LedgerList.TabIndex = 0
        '
        'Column9
        '
        Me.Column9.HeaderText = "Select"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 70
        '
        'Column10
        '
        Me.Column10.HeaderText = "Ledger Name"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column10.Width = 280
        '
        'Column11
        '
        Me.Column11.HeaderText = "PriceList "
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'WrpDRpRates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(857, 449)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Blue
        Me.Name = "WrpDRpRates"
        Me.Text = "Price List"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.StockList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.LedgerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserButton2 As UserButton.UserButton
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents LedgerList As System.Windows.Forms.DataGridView
    Friend WithEvents TxtPriceName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserButton6 As UserButton.UserButton
    Friend WithEvents UserButton5 As UserButton.UserButton
    Friend WithEvents UserButton4 As UserButton.UserButton
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtFilter As UserTextBox.UserTextBox
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
End Class
