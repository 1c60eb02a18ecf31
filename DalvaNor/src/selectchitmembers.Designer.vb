<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selectchitmembers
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.MembersList = New System.Windows.Forms.DataGridView
        Me.ColDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDocNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDriverName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UserButton3 = New UserButton.UserButton
        Me.BtnAdd = New UserButton.UserButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TxtEndDate = New System.Windows.Forms.DateTimePicker
        Me.txtstartDate = New System.Windows.Forms.DateTimePicker
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.MembersList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.MembersList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(606, 504)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'MembersList
        '
        Me.MembersList.AllowUserToAddRows = False
        Me.MembersList.AllowUserToDeleteRows = False
        Me.MembersList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MembersList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDate, Me.cDocNo, Me.cDriverName, Me.cAmount})
        Me.MembersList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MembersList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.MembersList.Location = New System.Drawing.Point(3, 63)
        Me.MembersList.Name = "MembersList"
        Me.MembersList.RowHeadersVisible = False
        Me.MembersList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.MembersList.Size = New System.Drawing.Size(592, 381)
        Me.MembersList.TabIndex = 0
        '
        'ColDate
        '
        DataGridViewCellStyle6.Format = "d"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.ColDate.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColDate.HeaderText = "Date"
        Me.ColDate.Name = "ColDate"
        Me.ColDate.Width = 85
        '
        'cDocNo
        '
        Me.cDocNo.HeaderText = "Doc No"
        Me.cDocNo.Name = "cDocNo"
        Me.cDocNo.Width = 80
        '
        'cDriverName
        '
        Me.cDriverName.HeaderText = "Driver Name"
        Me.cDriverName.Name = "cDriverName"
        Me.cDriverName.Width = 300
        '
        'cAmount
        '
        Me.cAmount.HeaderText = "Amount"
        Me.cAmount.Name = "cAmount"
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.Controls.Add(Me.UserButton3)
        Me.Panel2.Controls.Add(Me.BtnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 51)
        Me.Panel2.TabIndex = 2
        '
        'UserButton3
        '
        Me.UserButton3.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton3.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.UserButton3.Location = New System.Drawing.Point(65, 1)
        Me.UserButton3.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton3.Name = "UserButton3"
        Me.UserButton3.Size = New System.Drawing.Size(159, 45)
        Me.UserButton3.TabIndex = 0
        Me.UserButton3.Text = "Cancel"
        Me.UserButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton3.UseFunctionKeys = False
        Me.UserButton3.UseVisualStyleBackColor = True
        '
        'BtnAdd
        '
        Me.BtnAdd.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnAdd.Image = Global.DalvaNor.My.Resources.Resources.fileexplorer32
        Me.BtnAdd.Location = New System.Drawing.Point(340, 3)
        Me.BtnAdd.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(159, 46)
        Me.BtnAdd.TabIndex = 0
        Me.BtnAdd.Text = "Open"
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd.UseFunctionKeys = False
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.TxtEndDate)
        Me.GroupBox1.Controls.Add(Me.txtstartDate)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 54)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter By Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(259, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "To"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Date Between From"
        '
        'Button1
        '
        Me.Button1.Image = Global.DalvaNor.My.Resources.Resources.document_inspector
        Me.Button1.Location = New System.Drawing.Point(432, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 39)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Show"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TxtEndDate
        '
        Me.TxtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtEndDate.Location = New System.Drawing.Point(287, 20)
        Me.TxtEndDate.Name = "TxtEndDate"
        Me.TxtEndDate.Size = New System.Drawing.Size(105, 20)
        Me.TxtEndDate.TabIndex = 0
        '
        'txtstartDate
        '
        Me.txtstartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtstartDate.Location = New System.Drawing.Point(130, 20)
        Me.txtstartDate.Name = "txtstartDate"
        Me.txtstartDate.Size = New System.Drawing.Size(105, 20)
        Me.txtstartDate.TabIndex = 0
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Photo"
        Me.DataGridViewImageColumn1.Image = Global.DalvaNor.My.Resources.Resources.man64
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'selectchitmembers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(606, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "selectchitmembers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Transaction"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.MembersList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MembersList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UserButton3 As UserButton.UserButton
    Friend WithEvents BtnAdd As UserButton.UserButton
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TxtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtstartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDocNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDriverName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAmount As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
