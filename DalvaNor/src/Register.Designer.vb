<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtshowbyledger = New System.Windows.Forms.CheckBox
        Me.TxtLedger = New UserComboBox.UserComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UserButton1 = New UserButton.UserButton
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.VhTitle1 = New UserLabel.UserLabel
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.MS = New System.Windows.Forms.DataGridView
        Me.MsTotals = New System.Windows.Forms.DataGridView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.MsVat = New System.Windows.Forms.DataGridView
        Me.MsVatTotals = New System.Windows.Forms.DataGridView
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MsTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.MsVat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MsVatTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.VhTitle1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 63.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(881, 496)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtshowbyledger)
        Me.Panel2.Controls.Add(Me.TxtLedger)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(443, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(435, 57)
        Me.Panel2.TabIndex = 1
        '
        'txtshowbyledger
        '
        Me.txtshowbyledger.AutoSize = True
        Me.txtshowbyledger.Location = New System.Drawing.Point(8, 7)
        Me.txtshowbyledger.Name = "txtshowbyledger"
        Me.txtshowbyledger.Size = New System.Drawing.Size(150, 17)
        Me.txtshowbyledger.TabIndex = 2
        Me.txtshowbyledger.Text = "Show By Ledger Wise"
        Me.txtshowbyledger.UseVisualStyleBackColor = True
        '
        'TxtLedger
        '
        Me.TxtLedger.AllowEmpty = True
        Me.TxtLedger.AllowOnlyListValues = True
        Me.TxtLedger.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.AllWordsinUpper
        Me.TxtLedger.FormattingEnabled = True
        Me.TxtLedger.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtLedger.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedger.IsAllowDigits = True
        Me.TxtLedger.IsAllowSpace = True
        Me.TxtLedger.IsAllowSplChars = True
        Me.TxtLedger.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedger.Location = New System.Drawing.Point(8, 24)
        Me.TxtLedger.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedger.Name = "TxtLedger"
        Me.TxtLedger.Size = New System.Drawing.Size(336, 21)
        Me.TxtLedger.Sorted = True
        Me.TxtLedger.SpecialCharList = "&-/@"
        Me.TxtLedger.TabIndex = 1
        Me.TxtLedger.UseFunctionKeys = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Controls.Add(Me.TxtEndDate)
        Me.Panel1.Controls.Add(Me.TxtStartDate)
        Me.Panel1.Controls.Add(Me.UserLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 57)
        Me.Panel1.TabIndex = 0
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.search
        Me.UserButton1.Location = New System.Drawing.Point(288, 9)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(123, 44)
        Me.UserButton1.TabIndex = 2
        Me.UserButton1.Text = "Show"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(140, 26)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(124, 20)
        Me.TxtEndDate.TabIndex = 1
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtStartDate.Location = New System.Drawing.Point(10, 26)
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.Size = New System.Drawing.Size(124, 20)
        Me.TxtStartDate.TabIndex = 1
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Location = New System.Drawing.Point(63, 7)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(82, 13)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Select Date  "
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'VhTitle1
        '
        Me.VhTitle1.AutoSize = True
        Me.VhTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.VhTitle1, 2)
        Me.VhTitle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VhTitle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VhTitle1.ForeColor = System.Drawing.Color.Maroon
        Me.VhTitle1.Location = New System.Drawing.Point(3, 0)
        Me.VhTitle1.Name = "VhTitle1"
        Me.VhTitle1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.VhTitle1.Size = New System.Drawing.Size(875, 30)
        Me.VhTitle1.TabIndex = 2
        Me.VhTitle1.Text = "SALES REGISTER"
        Me.VhTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.VhTitle1.TextEnglishCode = Nothing
        '
        'TabControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 96)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(875, 397)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(867, 371)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Simple Register"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.MS, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.MsTotals, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(861, 365)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'MS
        '
        Me.MS.AllowUserToAddRows = False
        Me.MS.AllowUserToDeleteRows = False
        Me.MS.AllowUserToResizeRows = False
        Me.MS.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.MS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MS.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MS.Location = New System.Drawing.Point(3, 3)
        Me.MS.Name = "MS"
        Me.MS.RowHeadersVisible = False
        Me.MS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MS.Size = New System.Drawing.Size(855, 287)
        Me.MS.TabIndex = 0
        '
        'MsTotals
        '
        Me.MsTotals.AllowUserToAddRows = False
        Me.MsTotals.AllowUserToDeleteRows = False
        Me.MsTotals.AllowUserToOrderColumns = True
        Me.MsTotals.AllowUserToResizeRows = False
        Me.MsTotals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MsTotals.Dock = System.Windows.Forms.DockStyle.Right
        Me.MsTotals.Location = New System.Drawing.Point(392, 296)
        Me.MsTotals.Name = "MsTotals"
        Me.MsTotals.RowHeadersVisible = False
        Me.MsTotals.Size = New System.Drawing.Size(466, 66)
        Me.MsTotals.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(867, 371)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "VAT TAX Register"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.MsVat, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.MsVatTotals, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(861, 365)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'MsVat
        '
        Me.MsVat.AllowUserToAddRows = False
        Me.MsVat.AllowUserToDeleteRows = False
        Me.MsVat.AllowUserToOrderColumns = True
        Me.MsVat.AllowUserToResizeRows = False
        Me.MsVat.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.MsVat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MsVat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MsVat.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MsVat.Location = New System.Drawing.Point(3, 3)
        Me.MsVat.Name = "MsVat"
        Me.MsVat.RowHeadersVisible = False
        Me.MsVat.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MsVat.Size = New System.Drawing.Size(855, 292)
        Me.MsVat.TabIndex = 1
        '
        'MsVatTotals
        '
        Me.MsVatTotals.AllowUserToAddRows = False
        Me.MsVatTotals.AllowUserToDeleteRows = False
        Me.MsVatTotals.AllowUserToResizeRows = False
        Me.MsVatTotals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MsVatTotals.Dock = System.Windows.Forms.DockStyle.Right
        Me.MsVatTotals.Location = New System.Drawing.Point(3, 301)
        Me.MsVatTotals.Name = "MsVatTotals"
        Me.MsVatTotals.ReadOnly = True
        Me.MsVatTotals.RowHeadersVisible = False
        Me.MsVatTotals.Size = New System.Drawing.Size(855, 61)
        Me.MsVatTotals.TabIndex = 2
        '
        'Register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 496)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Name = "Register"
        Me.Text = "Register"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.MS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MsTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.MsVat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MsVatTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtLedger As UserComboBox.UserComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents MS As System.Windows.Forms.DataGridView
    Friend WithEvents MsVat As System.Windows.Forms.DataGridView
    Friend WithEvents txtshowbyledger As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MsTotals As System.Windows.Forms.DataGridView
    Friend WithEvents MsVatTotals As System.Windows.Forms.DataGridView
End Class
