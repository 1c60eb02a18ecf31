<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestoreDb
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
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxtSelectBackUpFld = New UserButton.UserButton
        Me.TxtBackPath = New UserTextBox.UserTextBox
        Me.DbList = New System.Windows.Forms.DataGridView
        Me.tsno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdbfull = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tdbname = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tDT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BtnClose = New UserButton.UserButton
        Me.BtnRestore = New UserButton.UserButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DbList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UserLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DbList, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(792, 480)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.Black
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.Red
        Me.UserLabel1.Location = New System.Drawing.Point(3, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(786, 31)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "RESTORE DATABASE FROM BACKUP FOLDER"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtSelectBackUpFld)
        Me.Panel1.Controls.Add(Me.TxtBackPath)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 31)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 70)
        Me.Panel1.TabIndex = 1
        '
        'TxtSelectBackUpFld
        '
        Me.TxtSelectBackUpFld.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSelectBackUpFld.Image = My.Resources.Resources.fileexplorer32
        Me.TxtSelectBackUpFld.Location = New System.Drawing.Point(608, 8)
        Me.TxtSelectBackUpFld.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSelectBackUpFld.Name = "TxtSelectBackUpFld"
        Me.TxtSelectBackUpFld.Size = New System.Drawing.Size(135, 49)
        Me.TxtSelectBackUpFld.TabIndex = 1
        Me.TxtSelectBackUpFld.Text = "Select Folder"
        Me.TxtSelectBackUpFld.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TxtSelectBackUpFld.UseFunctionKeys = False
        Me.TxtSelectBackUpFld.UseVisualStyleBackColor = True
        '
        'TxtBackPath
        '
        Me.TxtBackPath.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Me.TxtBackPath.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtBackPath.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtBackPath.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtBackPath.IsAllowDigits = True
        Me.TxtBackPath.IsAllowSpace = True
        Me.TxtBackPath.IsAllowSplChars = True
        Me.TxtBackPath.LFocusBackColor = System.Drawing.Color.White
        Me.TxtBackPath.Location = New System.Drawing.Point(7, 18)
        Me.TxtBackPath.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtBackPath.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtBackPath.MaxLength = 75
        Me.TxtBackPath.Multiline = True
        Me.TxtBackPath.Name = "TxtBackPath"
        Me.TxtBackPath.ReadOnly = True
        Me.TxtBackPath.Size = New System.Drawing.Size(574, 36)
        Me.TxtBackPath.SpecialCharList = "&-/@"
        Me.TxtBackPath.TabIndex = 0
        Me.TxtBackPath.UseFunctionKeys = False
        '
        'DbList
        '
        Me.DbList.AllowUserToAddRows = False
        Me.DbList.AllowUserToDeleteRows = False
        Me.DbList.AllowUserToOrderColumns = True
        Me.DbList.AllowUserToResizeRows = False
        Me.DbList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DbList.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DbList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DbList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DbList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tsno, Me.tdbfull, Me.tdbname, Me.tDT})
        Me.DbList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbList.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DbList.Location = New System.Drawing.Point(3, 104)
        Me.DbList.MultiSelect = False
        Me.DbList.Name = "DbList"
        Me.DbList.RowHeadersVisible = False
        Me.DbList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbList.Size = New System.Drawing.Size(786, 297)
        Me.DbList.TabIndex = 2
        '
        'tsno
        '
        Me.tsno.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tsno.HeaderText = "SNo"
        Me.tsno.Name = "tsno"
        Me.tsno.Width = 65
        '
        'tdbfull
        '
        Me.tdbfull.HeaderText = "FullPath"
        Me.tdbfull.Name = "tdbfull"
        Me.tdbfull.Visible = False
        '
        'tdbname
        '
        Me.tdbname.HeaderText = "DataBase Name"
        Me.tdbname.Name = "tdbname"
        '
        'tDT
        '
        Me.tDT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.tDT.HeaderText = "Backup Date && Time"
        Me.tDT.Name = "tDT"
        Me.tDT.Width = 200
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnClose)
        Me.Panel2.Controls.Add(Me.BtnRestore)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 407)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(786, 70)
        Me.Panel2.TabIndex = 3
        '
        'BtnClose
        '
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(149, 11)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(135, 49)
        Me.BtnClose.TabIndex = 2
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnRestore
        '
        Me.BtnRestore.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnRestore.Image = My.Resources.Resources.import24
        Me.BtnRestore.Location = New System.Drawing.Point(451, 11)
        Me.BtnRestore.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnRestore.Name = "BtnRestore"
        Me.BtnRestore.Size = New System.Drawing.Size(145, 49)
        Me.BtnRestore.TabIndex = 2
        Me.BtnRestore.Text = "Restore Now"
        Me.BtnRestore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnRestore.UseFunctionKeys = False
        Me.BtnRestore.UseVisualStyleBackColor = True
        '
        'RestoreDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 480)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "RestoreDb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Restore Database"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DbList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtSelectBackUpFld As UserButton.UserButton
    Friend WithEvents TxtBackPath As UserTextBox.UserTextBox
    Friend WithEvents DbList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents BtnRestore As UserButton.UserButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdbfull As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdbname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tDT As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
