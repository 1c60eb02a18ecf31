<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Backup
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
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtBackPath = New UserTextBox.UserTextBox
        Me.TxtSelectBackUpFld = New UserButton.UserButton
        Me.BtnClose = New UserButton.UserButton
        Me.BtnBackup = New UserButton.UserButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.SuspendLayout()
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.Black
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.Red
        Me.UserLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(640, 31)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "BACKUP DATABASE TO FOLDER"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(9, 45)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(90, 13)
        Me.UserLabel2.TabIndex = 1
        Me.UserLabel2.Text = "Backup Folder"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtBackPath
        '
        Me.TxtBackPath.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.NONE
        Me.TxtBackPath.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtBackPath.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtBackPath.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 13.0!)
        Me.TxtBackPath.IsAllowDigits = True
        Me.TxtBackPath.IsAllowSpace = True
        Me.TxtBackPath.IsAllowSplChars = True
        Me.TxtBackPath.LFocusBackColor = System.Drawing.Color.White
        Me.TxtBackPath.Location = New System.Drawing.Point(12, 64)
        Me.TxtBackPath.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtBackPath.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtBackPath.MaxLength = 255
        Me.TxtBackPath.Multiline = True
        Me.TxtBackPath.Name = "TxtBackPath"
        Me.TxtBackPath.ReadOnly = True
        Me.TxtBackPath.Size = New System.Drawing.Size(460, 36)
        Me.TxtBackPath.SpecialCharList = "&-/@"
        Me.TxtBackPath.TabIndex = 2
        Me.TxtBackPath.UseFunctionKeys = False
        '
        'TxtSelectBackUpFld
        '
        Me.TxtSelectBackUpFld.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSelectBackUpFld.Image = My.Resources.Resources.fileexplorer32
        Me.TxtSelectBackUpFld.Location = New System.Drawing.Point(488, 57)
        Me.TxtSelectBackUpFld.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSelectBackUpFld.Name = "TxtSelectBackUpFld"
        Me.TxtSelectBackUpFld.Size = New System.Drawing.Size(135, 49)
        Me.TxtSelectBackUpFld.TabIndex = 3
        Me.TxtSelectBackUpFld.Text = "Select Folder"
        Me.TxtSelectBackUpFld.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TxtSelectBackUpFld.UseFunctionKeys = False
        Me.TxtSelectBackUpFld.UseVisualStyleBackColor = True
        '
        'BtnClose
        '
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(130, 125)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(135, 49)
        Me.BtnClose.TabIndex = 5
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnBackup
        '
        Me.BtnBackup.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnBackup.Image = My.Resources.Resources.save1
        Me.BtnBackup.Location = New System.Drawing.Point(370, 125)
        Me.BtnBackup.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnBackup.Name = "BtnBackup"
        Me.BtnBackup.Size = New System.Drawing.Size(145, 49)
        Me.BtnBackup.TabIndex = 4
        Me.BtnBackup.Text = "Backup Now"
        Me.BtnBackup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnBackup.UseFunctionKeys = False
        Me.BtnBackup.UseVisualStyleBackColor = True
        '
        'Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 190)
        Me.Controls.Add(Me.BtnBackup)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.TxtSelectBackUpFld)
        Me.Controls.Add(Me.TxtBackPath)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.UserLabel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Backup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtBackPath As UserTextBox.UserTextBox
    Friend WithEvents TxtSelectBackUpFld As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents BtnBackup As UserButton.UserButton
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
