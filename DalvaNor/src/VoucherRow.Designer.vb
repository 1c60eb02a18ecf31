<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherRow
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TxtDrCr = New UserComboBox.UserComboBox
        Me.TxtLedgerName = New UserComboBox.UserComboBox
        Me.TxtAmount = New UserNumericTextBox.UserNumericTextBox
        Me.SuspendLayout()
        '
        'TxtDrCr
        '
        Me.TxtDrCr.AllowEmpty = False
        Me.TxtDrCr.AllowOnlyListValues = True
        Me.TxtDrCr.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ProperCase
        Me.TxtDrCr.FormattingEnabled = True
        Me.TxtDrCr.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtDrCr.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtDrCr.IsAllowDigits = False
        Me.TxtDrCr.IsAllowSpace = False
        Me.TxtDrCr.IsAllowSplChars = False
        Me.TxtDrCr.Items.AddRange(New Object() {"Dr", "Cr"})
        Me.TxtDrCr.LFocusBackColor = System.Drawing.Color.White
        Me.TxtDrCr.Location = New System.Drawing.Point(3, 3)
        Me.TxtDrCr.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtDrCr.Name = "TxtDrCr"
        Me.TxtDrCr.Size = New System.Drawing.Size(50, 21)
        Me.TxtDrCr.Sorted = False
        Me.TxtDrCr.SpecialCharList = ""
        Me.TxtDrCr.TabIndex = 0
        Me.TxtDrCr.Text = "Dr"
        Me.TxtDrCr.UseFunctionKeys = False
        '
        'TxtLedgerName
        '
        Me.TxtLedgerName.AllowEmpty = True
        Me.TxtLedgerName.AllowOnlyListValues = True
        Me.TxtLedgerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TxtLedgerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TxtLedgerName.CharcterCase = UserComboBox.UserComboBox.ChangCaseValues.ProperCase
        Me.TxtLedgerName.FormattingEnabled = True
        Me.TxtLedgerName.GFocusBackColor = System.Drawing.Color.LightYellow
        Me.TxtLedgerName.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtLedgerName.IsAllowDigits = True
        Me.TxtLedgerName.IsAllowSpace = True
        Me.TxtLedgerName.IsAllowSplChars = True
        Me.TxtLedgerName.LFocusBackColor = System.Drawing.Color.White
        Me.TxtLedgerName.Location = New System.Drawing.Point(59, 3)
        Me.TxtLedgerName.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtLedgerName.Name = "TxtLedgerName"
        Me.TxtLedgerName.Size = New System.Drawing.Size(380, 21)
        Me.TxtLedgerName.Sorted = True
        Me.TxtLedgerName.SpecialCharList = "&-/@"
        Me.TxtLedgerName.TabIndex = 1
        Me.TxtLedgerName.UseFunctionKeys = False
        '
        'TxtAmount
        '
        Me.TxtAmount.AllHelpText = True
        Me.TxtAmount.AllowDecimal = True
        Me.TxtAmount.AllowFormulas = False
        Me.TxtAmount.AllowForQty = False
        Me.TxtAmount.AllowNegative = False
        Me.TxtAmount.AllowPerSign = False
        Me.TxtAmount.AllowPlusSign = False
        Me.TxtAmount.AllowToolTip = True
        Me.TxtAmount.DecimalPlaces = CType(2, Short)
        Me.TxtAmount.ExitOnEscKey = True
        Me.TxtAmount.GFocusBackColor = System.Drawing.Color.Yellow
        Me.TxtAmount.GotFocusFontColor = System.Drawing.Color.Maroon
        Me.TxtAmount.GotFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmount.HelpText = Nothing
        Me.TxtAmount.LFocusBackColor = System.Drawing.Color.White
        Me.TxtAmount.Location = New System.Drawing.Point(452, 3)
        Me.TxtAmount.LostFocusFontColor = System.Drawing.Color.Blue
        Me.TxtAmount.LostFocusFontSize = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.TxtAmount.Max = CType(100000000000000, Long)
        Me.TxtAmount.Min = CType(0, Long)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.NextOnEnter = True
        Me.TxtAmount.Size = New System.Drawing.Size(85, 20)
        Me.TxtAmount.TabIndex = 2
        Me.TxtAmount.Text = "0"
        Me.TxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtAmount.ToolTip = Nothing
        Me.TxtAmount.UseFunctionKeys = False
        Me.TxtAmount.UseUpDownArrowKeys = False
        '
        'VoucherRow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.TxtDrCr)
        Me.Controls.Add(Me.TxtLedgerName)
        Me.Controls.Add(Me.TxtAmount)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "VoucherRow"
        Me.Size = New System.Drawing.Size(625, 27)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtDrCr As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents TxtAmount As UserNumericTextBox.UserNumericTextBox

End Class
