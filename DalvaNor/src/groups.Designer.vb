<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class groups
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupList = New System.Windows.Forms.DataGridView
        Me.tsno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.troot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tlevel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.TxtSubGroup = New UserTextBox.UserTextBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtUnderGroup = New UserComboBox.UserComboBox
        Me.BtnCreate = New UserButton.UserButton
        Me.BtnAlter = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GroupList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(922, 494)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "LEDGER GROUPS MAINTENANCE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupList
        '
        Me.GroupList.AllowUserToAddRows = False
        Me.GroupList.AllowUserToDeleteRows = False
        Me.GroupList.AllowUserToResizeRows = False
        Me.GroupList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GroupList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GroupList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tsno, Me.tname, Me.troot, Me.tlevel})
        Me.GroupList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GroupList.MultiSelect = False
        Me.GroupList.Name = "GroupList"
        Me.GroupList.ReadOnly = True
        Me.GroupList.RowHeadersVisible = False
        Me.GroupList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GroupList.TabIndex = 1
        '
        'tsno
        '
        Me.tsno.HeaderText = "S.No"
        Me.tsno.Name = "tsno"
        Me.tsno.ReadOnly = True
        Me.tsno.FillWeight = 20!
        '
        'tname
        '
        Me.tname.HeaderText = "Group Name"
        Me.tname.Name = "tname"
        Me.tname.ReadOnly = True
        Me.tname.FillWeight = 100!
        '
        'troot
        '
        Me.troot.HeaderText = "Under Group"
        Me.troot.Name = "troot"
        Me.troot.ReadOnly = True
        Me.troot.FillWeight = 100!
        '
        'tlevel
        '
        Me.tlevel.HeaderText = "Level"
        Me.tlevel.Name = "tlevel"
        Me.tlevel.ReadOnly = True
        Me.tlevel.FillWeight = 20!
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserLabel1)
        Me.Panel2.Controls.Add(Me.TxtSubGroup)
        Me.Panel2.Controls.Add(Me.UserLabel2)
        Me.Panel2.Controls.Add(Me.TxtUnderGroup)
        Me.Panel2.Controls.Add(Me.BtnCreate)
        Me.Panel2.Controls.Add(Me.BtnAlter)
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 2
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(10, 12)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Group Name :"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtSubGroup
        '
        Me.TxtSubGroup.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase
        Me.TxtSubGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtSubGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSubGroup.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubGroup.IsAllowDigits = True
        Me.TxtSubGroup.IsAllowSpace = True
        Me.TxtSubGroup.IsAllowSplChars = True
        Me.TxtSubGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSubGroup.Location = New System.Drawing.Point(115, 9)
        Me.TxtSubGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSubGroup.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtSubGroup.MaxLength = 75
        Me.TxtSubGroup.Name = "TxtSubGroup"
        Me.TxtSubGroup.Size = New System.Drawing.Size(260, 20)
        Me.TxtSubGroup.SpecialCharList = "&-/@"
        Me.TxtSubGroup.TabIndex = 1
        Me.TxtSubGroup.UseFunctionKeys = False
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel2.Location = New System.Drawing.Point(390, 12)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.TabIndex = 0
        Me.UserLabel2.Text = "Under Group :"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtUnderGroup
        '
        Me.TxtUnderGroup.AllowEmpty = False
        Me.TxtUnderGroup.AllowOnlyListValues = True
        Me.TxtUnderGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtUnderGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtUnderGroup.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ProperCase
        Me.TxtUnderGroup.FormattingEnabled = True
        Me.TxtUnderGroup.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtUnderGroup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtUnderGroup.IsAllowDigits = True
        Me.TxtUnderGroup.IsAllowSpace = True
        Me.TxtUnderGroup.IsAllowSplChars = True
        Me.TxtUnderGroup.LFocusBackColor = System.Drawing.Color.White
        Me.TxtUnderGroup.Location = New System.Drawing.Point(500, 9)
        Me.TxtUnderGroup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtUnderGroup.Name = "TxtUnderGroup"
        Me.TxtUnderGroup.Size = New System.Drawing.Size(260, 21)
        Me.TxtUnderGroup.Sorted = True
        Me.TxtUnderGroup.SpecialCharList = "&-/@"
        Me.TxtUnderGroup.TabIndex = 2
        Me.TxtUnderGroup.UseFunctionKeys = False
        '
        'BtnCreate
        '
        Me.BtnCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCreate.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnCreate.Location = New System.Drawing.Point(115, 42)
        Me.BtnCreate.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(110, 32)
        Me.BtnCreate.TabIndex = 3
        Me.BtnCreate.Text = "Create"
        Me.BtnCreate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnCreate.UseFunctionKeys = False
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'BtnAlter
        '
        Me.BtnAlter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlter.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnAlter.Location = New System.Drawing.Point(240, 42)
        Me.BtnAlter.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnAlter.Name = "BtnAlter"
        Me.BtnAlter.Size = New System.Drawing.Size(110, 32)
        Me.BtnAlter.TabIndex = 4
        Me.BtnAlter.Text = "Alter"
        Me.BtnAlter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAlter.UseFunctionKeys = False
        Me.BtnAlter.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Location = New System.Drawing.Point(365, 42)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(110, 32)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'groups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 494)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "groups"
        Me.Text = "Ledger Groups"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.GroupList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupList As System.Windows.Forms.DataGridView
    Friend WithEvents tsno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents troot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tlevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtSubGroup As UserTextBox.UserTextBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtUnderGroup As UserComboBox.UserComboBox
    Friend WithEvents BtnCreate As UserButton.UserButton
    Friend WithEvents BtnAlter As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton

End Class
