''' <summary>
''' One Dr/Cr ledger line of VoucherEntryControl.
''' </summary>
Public Class VoucherRow
    Public LedgerSQLStr As String = ""

    Public Event AmountLostFocus(ByVal Amount As Double, ByRef mainobj As Object, ByRef amtobj As Object)
    Public Event ItemAddedEvent(ByVal e As Object)

    Public Sub New(ByVal VhTypeValue As Byte, ByVal RowNo As Integer)
        InitializeComponent()
    End Sub

    Public Sub LoadLedgersList(ByVal WhereStr As String)
        Dim OldName As String = TxtLedgerName.Text
        LoadVouchersLedgers(TxtLedgerName, WhereStr)
        TxtLedgerName.Text = OldName
    End Sub

    Private Sub TxtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        If Val(TxtAmount.Text) = 0 Then TxtAmount.Text = "0"
        RaiseEvent AmountLostFocus(CDbl(TxtAmount.Text), Me, TxtAmount)
    End Sub

    ''' <summary>The amount sits under the Debit or the Credit heading of its side.</summary>
    Private Sub TxtDrCr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDrCr.TextChanged
        TxtAmount.Left = IIf(TxtDrCr.Text = "Cr", 538, 452)
    End Sub

    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim FM1 As New LedgerCreate("")
            FM1.ShowDialog()
            FM1 = Nothing
            RaiseEvent ItemAddedEvent(Me)
            TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub

End Class
