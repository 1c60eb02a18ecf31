<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockGroups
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
        Me.BtnNew = New UserButton.UserButton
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
        Me.Label1.Text = "STOCK GROUPS MAINTENANCE"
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
        Me.Panel2.Controls.Add(Me.BtnNew)
        Me.Panel2.Controls.Add(Me.BtnAlter)
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 2
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNew.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnNew.Location = New System.Drawing.Point(115, 42)
        Me.BtnNew.LostFocusFontColor = System.Drawing.Color.Navy
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(110, 32)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.Text = "New"
        Me.BtnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnNew.UseFunctionKeys = False
        Me.BtnNew.UseVisualStyleBackColor = True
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
        'StockGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(922, 494)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.Name = "StockGroups"
        Me.Text = "Stock Groups"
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
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents BtnAlter As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton

End Class
