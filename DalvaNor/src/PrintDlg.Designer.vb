<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintDlg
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
        Me.OK_Button = New UserButton.UserButton
        Me.Cancel_Button = New UserButton.UserButton
        Me.UserLabel1 = New UserLabel.UserLabel
        Me.UserLabel2 = New UserLabel.UserLabel
        Me.TxtSchemeName = New UserComboBox.UserComboBox
        Me.UserLabel3 = New UserLabel.UserLabel
        Me.TxtCopies = New UserNumericTextBox.UserNumericTextBox
        Me.OptPrint = New System.Windows.Forms.RadioButton
        Me.OptPreview = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(34, 170)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(390, 54)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.OK_Button.Image = Global.DalvaNor.My.Resources.Resources.print
        Me.OK_Button.Location = New System.Drawing.Point(213, 6)
        Me.OK_Button.LostFocusFontColor = System.Drawing.Color.Blue
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(158, 41)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseFunctionKeys = False
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.Cancel_Button.Image = Global.DalvaNor.My.Resources.Resources.close32
        Me.Cancel_Button.Location = New System.Drawing.Point(18, 6)
        Me.Cancel_Button.LostFocusFontColor = System.Drawing.Color.Blue
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(158, 41)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Cancel_Button.UseFunctionKeys = False
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'UserLabel1
        '
        Me.UserLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel1.ForeColor = System.Drawing.Color.White
        Me.UserLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UserLabel1.Name = "UserLabel1"
        Me.UserLabel1.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel1.Size = New System.Drawing.Size(450, 28)
        Me.UserLabel1.TabIndex = 6
        Me.UserLabel1.Text = "PRINT"
        Me.UserLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.UserLabel1.TextEnglishCode = Nothing
        '
        'UserLabel2
        '
        Me.UserLabel2.AutoSize = True
        Me.UserLabel2.Location = New System.Drawing.Point(30, 50)
        Me.UserLabel2.Name = "UserLabel2"
        Me.UserLabel2.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel2.Size = New System.Drawing.Size(100, 16)
        Me.UserLabel2.TabIndex = 7
        Me.UserLabel2.Text = "Print Scheme"
        Me.UserLabel2.TextEnglishCode = Nothing
        '
        'TxtSchemeName
        '
        Me.TxtSchemeName.AllowEmpty = False
        Me.TxtSchemeName.AllowOnlyListValues = True
        Me.TxtSchemeName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.NONE
        Me.TxtSchemeName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TxtSchemeName.FormattingEnabled = True
        Me.TxtSchemeName.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtSchemeName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtSchemeName.IsAllowDigits = True
        Me.TxtSchemeName.IsAllowSpace = True
        Me.TxtSchemeName.IsAllowSplChars = True
        Me.TxtSchemeName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtSchemeName.Location = New System.Drawing.Point(160, 47)
        Me.TxtSchemeName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtSchemeName.Name = "TxtSchemeName"
        Me.TxtSchemeName.Size = New System.Drawing.Size(240, 24)
        Me.TxtSchemeName.Sorted = True
        Me.TxtSchemeName.SpecialCharList = "&-/@"
        Me.TxtSchemeName.TabIndex = 0
        Me.TxtSchemeName.UseFunctionKeys = False
        '
        'UserLabel3
        '
        Me.UserLabel3.AutoSize = True
        Me.UserLabel3.Location = New System.Drawing.Point(30, 88)
        Me.UserLabel3.Name = "UserLabel3"
        Me.UserLabel3.SetEnglishFont = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.UserLabel3.Size = New System.Drawing.Size(100, 16)
        Me.UserLabel3.TabIndex = 8
        Me.UserLabel3.Text = "No of Copies"
        Me.UserLabel3.TextEnglishCode = Nothing
        '
        'TxtCopies
        '
        Me.TxtCopies.AllHelpText = True
        Me.TxtCopies.AllowDecimal = False
        Me.TxtCopies.AllowFormulas = False
        Me.TxtCopies.AllowForQty = True
        Me.TxtCopies.AllowNegative = False
        Me.TxtCopies.AllowPerSign = False
        Me.TxtCopies.AllowPlusSign = False
        Me.TxtCopies.AllowToolTip = True
        Me.TxtCopies.DecimalPlaces = CType(0, Short)
        Me.TxtCopies.ExitOnEscKey = True
        Me.TxtCopies.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtCopies.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtCopies.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtCopies.HelpText = Nothing
        Me.TxtCopies.LFocusBackColor = System.Drawing.Color.White
        Me.TxtCopies.Location = New System.Drawing.Point(160, 85)
        Me.TxtCopies.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtCopies.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 11.2!)
        Me.TxtCopies.Max = CType(99, Long)
        Me.TxtCopies.MaxLength = 2
        Me.TxtCopies.Min = CType(1, Long)
        Me.TxtCopies.Name = "TxtCopies"
        Me.TxtCopies.NextOnEnter = True
        Me.TxtCopies.Size = New System.Drawing.Size(60, 22)
        Me.TxtCopies.TabIndex = 1
        Me.TxtCopies.Text = "1"
        Me.TxtCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtCopies.ToolTip = Nothing
        Me.TxtCopies.UseFunctionKeys = False
        Me.TxtCopies.UseUpDownArrowKeys = False
        '
        'OptPrint
        '
        Me.OptPrint.AutoSize = True
        Me.OptPrint.Location = New System.Drawing.Point(160, 125)
        Me.OptPrint.Name = "OptPrint"
        Me.OptPrint.Size = New System.Drawing.Size(60, 20)
        Me.OptPrint.TabIndex = 2
        Me.OptPrint.Text = "Print"
        Me.OptPrint.UseVisualStyleBackColor = True
        '
        'OptPreview
        '
        Me.OptPreview.AutoSize = True
        Me.OptPreview.Checked = True
        Me.OptPreview.Location = New System.Drawing.Point(260, 125)
        Me.OptPreview.Name = "OptPreview"
        Me.OptPreview.Size = New System.Drawing.Size(110, 20)
        Me.OptPreview.TabIndex = 3
        Me.OptPreview.TabStop = True
        Me.OptPreview.Text = "Print Preview"
        Me.OptPreview.UseVisualStyleBackColor = True
        '
        'PrintDlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Linen
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(450, 240)
        Me.Controls.Add(Me.OptPreview)
        Me.Controls.Add(Me.OptPrint)
        Me.Controls.Add(Me.TxtCopies)
        Me.Controls.Add(Me.UserLabel3)
        Me.Controls.Add(Me.TxtSchemeName)
        Me.Controls.Add(Me.UserLabel2)
        Me.Controls.Add(Me.UserLabel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As UserButton.UserButton
    Friend WithEvents Cancel_Button As UserButton.UserButton
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents TxtSchemeName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents TxtCopies As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents OptPrint As System.Windows.Forms.RadioButton
    Friend WithEvents OptPreview As System.Windows.Forms.RadioButton
End Class
