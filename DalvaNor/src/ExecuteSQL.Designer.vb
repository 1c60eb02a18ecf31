<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExecuteSQL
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
        Me.TxtQ = New System.Windows.Forms.RichTextBox
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.UserButton1 = New UserButton.UserButton
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.SuspendLayout()
        '
        'TxtQ
        '
        Me.TxtQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtQ.Location = New System.Drawing.Point(47, 91)
        Me.TxtQ.MaxLength = 5000
        Me.TxtQ.Name = "TxtQ"
        Me.TxtQ.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TxtQ.Size = New System.Drawing.Size(577, 150)
        Me.TxtQ.TabIndex = 1
        Me.TxtQ.Text = ""
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(47, 73)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(256, 13)
        Me.UserLabel2.TabIndex = 2
        Me.UserLabel2.Text = "Enter The SQL Commond without Entry Key "
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'UserButton1
        '
        Me.UserButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.UserButton1.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.UserButton1.Image = My.Resources.Resources.alarm32
        Me.UserButton1.Location = New System.Drawing.Point(229, 258)
        Me.UserButton1.LostFocusFontColor = System.Drawing.Color.Blue
        Me.UserButton1.Name = "UserButton1"
        Me.UserButton1.Size = New System.Drawing.Size(224, 60)
        Me.UserButton1.TabIndex = 3
        Me.UserButton1.Text = "EXECUTE"
        Me.UserButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UserButton1.UseFunctionKeys = False
        Me.UserButton1.UseVisualStyleBackColor = False
        '
        'UserLabel1
        '
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Image = My.Resources.Resources.warning
        Me.UserLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UserLabel1.Location = New System.Drawing.Point(12, 9)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(651, 40)
        Me.UserLabel1.TabIndex = 0
        Me.UserLabel1.Text = "Don't Use This Method, unless you know the SQL commond Queries"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel3.Location = New System.Drawing.Point(309, 73)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(240, 13)
        Me.UserLabel3.TabIndex = 2
        Me.UserLabel3.Text = " (Note: New SQL Command Enter at End)"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'ExecuteSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(675, 370)
        Me.Controls.Add(Me.UserButton1)
        Me.Controls.Add(Me.UserLabel3)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.TxtQ)
        Me.Controls.Add(Me.UserLabel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExecuteSQL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Execute SQL Query (Advance Mode)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtQ As System.Windows.Forms.RichTextBox
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserButton1 As UserButton.UserButton
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
End Class
