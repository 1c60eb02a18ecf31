<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sidebarwindow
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
        Me.SideBarList = New System.Windows.Forms.DataGridView()
        Me.tStockName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.twrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tdrp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.UserLabel1 = New UserLabel.UserLabel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.UserButton1 = New UserButton.UserButton()
        CType(Me.SideBarList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SideBarList
        '
        Me.SideBarList.AllowUserToAddRows = False
        Me.SideBarList.AllowUserToDeleteRows = False
        Me.SideBarList.AllowUserToOrderColumns = True
        Me.SideBarList.AllowUserToResizeRows = False
        Me.SideBarList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.SideBarList.BackgroundColor = System.Drawing.Color.White
        Me.SideBarList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SideBarList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tStockName, Me.tRate, Me.twrp, Me.tdrp, Me.tQty})
        Me.SideBarList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SideBarList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.SideBarList.Location = New System.Drawing.Point(3, 60)
        Me.SideBarList.MultiSelect = False
        Me.SideBarList.Name = "SideBarList"
        Me.SideBarList.RowHeadersVisible = False
        Me.SideBarList.Size = New System.Drawing.Size(398, 424)
        Me.SideBarList.TabIndex = 7
        Me.SideBarList.TabStop = False
        '
        'tStockName
        '
        Me.tStockName.FillWeight = 63.91151!
        Me.tStockName.HeaderText = "Stock Name"
        Me.tStockName.Name = "tStockName"
        '
        'tRate
        '
        Me.tRate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tRate.FillWeight = 107.8104!
        Me.tRate.HeaderText = "Rate"
        Me.tRate.Name = "tRate"
        Me.tRate.Width = 60
        '
        'twrp
        '
        Me.twrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.twrp.FillWeight = 238.9685!
        Me.twrp.HeaderText = "WRP"
        Me.twrp.Name = "twrp"
        Me.twrp.Width = 60
        '
        'tdrp
        '
        Me.tdrp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tdrp.FillWeight = 43.62432!
        Me.tdrp.HeaderText = "DRP"
        Me.tdrp.Name = "tdrp"
        Me.tdrp.Width = 60
        '
        'tQty
        '
        Me.tQty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tQty.FillWeight = 45.68528!
        Me.tQty.HeaderText = "Qty"
        Me.tQty.Name = "tQty"
        Me.tQty.Width = 50
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.SideBarList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(404, 487)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.UserLabel1)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.UserButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(404, 57)
        Me.Panel1.TabIndex = 8
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(13, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(289, 21)
        Me.TextBox1.TabIndex = 3
        '
        'UserLabel1
        '
        Me.UserLabel1.AutoSize = True
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.Location = New System.Drawing.Point(11, 17)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(84, 13)
        Me.UserLabel1.TabIndex = 2
        Me.UserLabel1.Text = "Search Stock"
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(153, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(149, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Show WRP and DRP "
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'UserButton1
        '
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = Global.DalvaNor.My.Resources.Resources.bubble
        Me.UserButton1.Location = New System.Drawing.Point(320, 3)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(81, 51)
        Me.UserButton1.TabIndex = 0
        Me.UserButton1.TabStop = False
        Me.UserButton1.Text = "Refresh"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = True
        '
        'Sidebarwindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 487)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Blue
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Sidebarwindow"
        Me.Text = "STOCK PRICE LIST"
        Me.TopMost = True
        CType(Me.SideBarList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SideBarList As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents tStockName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents twrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
End Class
