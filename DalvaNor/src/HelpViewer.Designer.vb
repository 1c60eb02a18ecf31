<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpViewer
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
        Me.TxtHelp = New System.Windows.Forms.RichTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnClose = New UserButton.UserButton
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(600, 31)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "HELP"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'TxtHelp
        '
        Me.TxtHelp.BackColor = System.Drawing.Color.White
        Me.TxtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHelp.ForeColor = System.Drawing.Color.Navy
        Me.TxtHelp.Location = New System.Drawing.Point(0, 31)
        Me.TxtHelp.Name = "TxtHelp"
        Me.TxtHelp.ReadOnly = True
        Me.TxtHelp.Size = New System.Drawing.Size(600, 315)
        Me.TxtHelp.TabIndex = 1
        Me.TxtHelp.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 346)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 54)
        Me.Panel1.TabIndex = 2
        '
        'BtnClose
        '
        Me.BtnClose.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.BtnClose.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.BtnClose.Location = New System.Drawing.Point(232, 4)
        Me.BtnClose.LostFocusFontColor = System.Drawing.Color.Blue
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(135, 46)
        Me.BtnClose.TabIndex = 0
        Me.BtnClose.Text = "Close"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseFunctionKeys = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'HelpViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.TxtHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UserLabel1)
        Me.Name = "HelpViewer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As UserButton.UserButton
End Class
