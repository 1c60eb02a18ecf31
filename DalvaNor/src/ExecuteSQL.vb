''' <summary>
''' Turns the TxtQ box into a small SQL console. On each button click, the text typed since the last
''' prompt is shown for confirmation and then run through an ADODB recordset on Conn. A green
''' success line or a red error line is appended, followed by a new "SQL&gt; " prompt. StartPos then
''' marks the end of the text, so the next run sees only newly typed input.
''' </summary>
Public Class ExecuteSQL
    Dim StartPos = 0
    Private Sub UserButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Dim Ors As New ADODB.Recordset
        Dim RC As Integer = 0
        Dim Qr As String = ""
        ' StartPos is clamped to the text length so Substring never gets an index past the end.
        ' For example, StartPos 40 on 30 characters of text gives an empty query.
        Qr = TxtQ.Text.Substring(If(StartPos > TxtQ.Text.Length, TxtQ.Text.Length, StartPos))
        If MsgBox("The Enter SQL : " & Qr & vbCr & " Do You want to Execute ", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Try
            Ors.Open(Qr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The length is saved before appending so that the selection, and so the colour,
            ' covers only the message.
            RC = TxtQ.Text.Length
            TxtQ.AppendText(vbCr & vbCr & "Successfully....." & vbCr)
            TxtQ.SelectionStart = RC
            TxtQ.SelectionLength = TxtQ.Text.Length - RC
            TxtQ.SelectionColor = Color.Green
            TxtQ.AppendText("SQL> ")
        Catch ex As Exception
            RC = TxtQ.Text.Length
            TxtQ.AppendText(vbCr & vbCr & "!!!!Error in SQL Query...., Please Try Again..." & vbCr)
            TxtQ.SelectionStart = RC
            TxtQ.SelectionLength = TxtQ.Text.Length - RC
            TxtQ.SelectionColor = Color.Red
            TxtQ.AppendText("SQL> ")
            MsgBox(ex.Message)
        End Try
        Try
            ' Closing sits in its own Try so that a failed close, as after a failed Open, is
            ' ignored.
            Ors.Close()
        Catch ex As Exception
        End Try
        StartPos = TxtQ.Text.Length
    End Sub

    Private Sub TxtQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtQ.TextChanged
        ' Clearing the box moves the query start back to the beginning.
        If TxtQ.TextLength = 0 Then StartPos = 0
    End Sub
End Class
