<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TransportReportForm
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
        Dim DateCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim AmountCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.IsDatewiseFilter = New System.Windows.Forms.CheckBox
        Me.TxtStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New UserLabel.UserLabel
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New UserLabel.UserLabel
        Me.TxtFilterName = New UserComboBox.UserComboBox
        Me.BtnShow = New UserButton.UserButton
        Me.dataList = New System.Windows.Forms.DataGridView
        Me.tDocNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tLorryNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tDriver = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tFrom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tParty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tTons = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tFright = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tIncome = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tExpense = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tProfit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BtnClose = New UserButton.UserButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dataList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.ForeColor = System.Drawing.Color.Navy
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(906, 520)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(900, 31)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "TRANSPORT REPORT"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.IsDatewiseFilter)
        Me.Panel1.Controls.Add(Me.TxtStartDate)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TxtEndDate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TxtFilterName)
        Me.Panel1.Controls.Add(Me.BtnShow)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(906, 52)
        Me.Panel1.TabIndex = 1
        '
        'IsDatewiseFilter
        '
        Me.IsDatewiseFilter.AutoSize = True
        Me.IsDatewiseFilter.Checked = True
        Me.IsDatewiseFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IsDatewiseFilter.ForeColor = System.Drawing.Color.Maroon
        Me.IsDatewiseFilter.Location = New System.Drawing.Point(8, 16)
        Me.IsDatewiseFilter.Name = "IsDatewiseFilter"
        Me.IsDatewiseFilter.Size = New System.Drawing.Size(95, 17)
        Me.IsDatewiseFilter.TabIndex = 0
        Me.IsDatewiseFilter.Text = "Dates From:"
        Me.IsDatewiseFilter.UseVisualStyleBackColor = True
        '
        'TxtStartDate
        '
        Me.TxtStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtStartDate.Location = New System.Drawing.Point(108, 14)
        Me.TxtStartDate.Name = "TxtStartDate"
        Me.TxtStartDate.Size = New System.Drawing.Size(110, 20)
        Me.TxtStartDate.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(226, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "To:"
        Me.Label4.TextEnglishCode = Nothing
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(256, 14)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(110, 20)
        Me.TxtEndDate.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(385, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Lorry No:"
        Me.Label2.TextEnglishCode = Nothing
        '
        'TxtFilterName
        '
        Me.TxtFilterName.AllowEmpty = False
        Me.TxtFilterName.AllowOnlyListValues = True
        Me.TxtFilterName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TxtFilterName.FormattingEnabled = True
        Me.TxtFilterName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtFilterName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtFilterName.IsAllowDigits = True
        Me.TxtFilterName.IsAllowSpace = True
        Me.TxtFilterName.IsAllowSplChars = True
        Me.TxtFilterName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtFilterName.Location = New System.Drawing.Point(480, 14)
        Me.TxtFilterName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtFilterName.Name = "TxtFilterName"
        Me.TxtFilterName.Size = New System.Drawing.Size(200, 21)
        Me.TxtFilterName.Sorted = True
        Me.TxtFilterName.SpecialCharList = "&-/@"
        Me.TxtFilterName.TabIndex = 5
        Me.TxtFilterName.UseFunctionKeys = False
        '
        'BtnShow
        '
        Me.BtnShow.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnShow.Image = Global.DalvaNor.My.Resources.Resources.search
        Me.BtnShow.Location = New System.Drawing.Point(700, 4)
        Me.BtnShow.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnShow.Name = "BtnShow"
        Me.BtnShow.Size = New System.Drawing.Size(130, 44)
        Me.BtnShow.TabIndex = 6
        Me.BtnShow.Text = "&Show"
        Me.BtnShow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnShow.UseFunctionKeys = False
        Me.BtnShow.UseVisualStyleBackColor = True
        '
        'DateCellStyle and AmountCellStyle
        '
        DateCellStyle.Format = "d"
        AmountCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        AmountCellStyle.Format = "N2"
        '
        'dataList
        '
        Me.dataList.AllowUserToAddRows = False
        Me.dataList.AllowUserToDeleteRows = False
        Me.dataList.AllowUserToResizeRows = False
        Me.dataList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dataList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dataList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tDocNo, Me.tDate, Me.tLorryNo, Me.tDriver, Me.tFrom, Me.tTo, Me.tParty, Me.tTons, Me.tFright, Me.tIncome, Me.tExpense, Me.tProfit})
        Me.dataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dataList.MultiSelect = False
        Me.dataList.Name = "dataList"
        Me.dataList.ReadOnly = True
        Me.dataList.RowHeadersVisible = False
        Me.dataList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dataList.Size = New System.Drawing.Size(900, 300)
        Me.dataList.TabIndex = 2
        '
        'tDocNo
        '
        Me.tDocNo.HeaderText = "Doc No"
        Me.tDocNo.Name = "tDocNo"
        Me.tDocNo.ReadOnly = True
        '
        'tDate
        '
        Me.tDate.DefaultCellStyle = DateCellStyle
        Me.tDate.HeaderText = "Date"
        Me.tDate.Name = "tDate"
        Me.tDate.ReadOnly = True
        '
        'tLorryNo
        '
        Me.tLorryNo.HeaderText = "Lorry No"
        Me.tLorryNo.Name = "tLorryNo"
        Me.tLorryNo.ReadOnly = True
        '
        'tDriver
        '
        Me.tDriver.HeaderText = "Driver"
        Me.tDriver.Name = "tDriver"
        Me.tDriver.ReadOnly = True
        '
        'tFrom
        '
        Me.tFrom.HeaderText = "From"
        Me.tFrom.Name = "tFrom"
        Me.tFrom.ReadOnly = True
        '
        'tTo
        '
        Me.tTo.HeaderText = "To"
        Me.tTo.Name = "tTo"
        Me.tTo.ReadOnly = True
        '
        'tParty
        '
        Me.tParty.HeaderText = "Party Name"
        Me.tParty.Name = "tParty"
        Me.tParty.ReadOnly = True
        '
        'tTons
        '
        Me.tTons.DefaultCellStyle = AmountCellStyle
        Me.tTons.HeaderText = "Tons"
        Me.tTons.Name = "tTons"
        Me.tTons.ReadOnly = True
        '
        'tFright
        '
        Me.tFright.DefaultCellStyle = AmountCellStyle
        Me.tFright.HeaderText = "Fraight"
        Me.tFright.Name = "tFright"
        Me.tFright.ReadOnly = True
        '
        'tIncome
        '
        Me.tIncome.DefaultCellStyle = AmountCellStyle
        Me.tIncome.HeaderText = "Net Incomes"
        Me.tIncome.Name = "tIncome"
        Me.tIncome.ReadOnly = True
        '
        'tExpense
        '
        Me.tExpense.DefaultCellStyle = AmountCellStyle
        Me.tExpense.HeaderText = "Net Expenses"
        Me.tExpense.Name = "tExpense"
        Me.tExpense.ReadOnly = True
        '
        'tProfit
        '
        Me.tProfit.DefaultCellStyle = AmountCellStyle
        Me.tProfit.HeaderText = "Net Profit"
        Me.tProfit.Name = "tProfit"
        Me.tProfit.ReadOnly = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 48)
        Me.Panel2.TabIndex = 9
        '
        'BtnClose
        '
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(117, 2)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(111, 44)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TransportReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(906, 520)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "TransportReportForm"
        Me.Text = "Transport Report"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IsDatewiseFilter As System.Windows.Forms.CheckBox
    Friend WithEvents TxtStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As UserLabel.UserLabel
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As UserLabel.UserLabel
    Friend WithEvents TxtFilterName As UserComboBox.UserComboBox
    Friend WithEvents BtnShow As UserButton.UserButton
    Friend WithEvents dataList As System.Windows.Forms.DataGridView
    Friend WithEvents tDocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tLorryNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tDriver As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tParty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tFright As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tIncome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tExpense As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tProfit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As UserButton.UserButton
End Class
