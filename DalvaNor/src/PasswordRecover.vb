''' <summary>
''' Loads a recovery question and its stored answer from the first company record, then opens
''' UserSettings only when the typed answer matches exactly; otherwise it shows an error message.
''' </summary>
Public Class PasswordRecover
    Dim PA As String
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        ' PA is filled in the Load handler, and the comparison is an exact, case-sensitive match.
        If TxtPassA.Text = PA Then
            My.Application.DoEvents()
            UserSettings.ShowDialog()
        Else
            MsgBox("Incorrect Answer, Please Try Again,............")
        End If
    End Sub

    Private Sub PasswordRecover_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Font = New Font(Font.Name, 8, FontStyle.Regular)

        End If
        Dim RS As New ADODB.Recordset
        RS.Open("Select * from company ", Conn, 3, 3)
        Try
            TxtPassQ.Text = RS.Fields("PasswordQ").Value.ToString
            PA = RS.Fields("PasswordA").Value.ToString
        Finally
            ' The Finally block closes the recordset even when reading a field throws.
            RS.Close()
        End Try
        TxtPassA.Focus()
    End Sub
End Class
