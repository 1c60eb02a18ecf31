' Repairs the application's Jet database from a dialog. The OK handler renames the live file to a
' free temp name, compacts that temp file back into the original path, runs a password statement
' on both files, then deletes the temp files. While the compact blocks, a timer advances the
' progress bar, capped at 180, and the handler jumps the bar to 199 before closing. The mouse
' handlers resize the hovered button's font, and Load shrinks the form font on narrow screens and
' resets the bar and timer.
Partial Public Class DatabaseRepairst

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ProgressBar1.Value = 0
        ProgressBar1.PerformStep()
        Dim j As Long
        Dim jeEngine As New JRO.JetEngine
        Dim I As Long = 11
        Dim TempName As String = CStr(0)
        Dim Found As Boolean = False

        ProgressBar1.PerformStep()
        For j = I To I + 15
            TempName = "temp" & j.ToString() & ".mdb"
            If Not My.Computer.FileSystem.FileExists(mainModule.APPApplicationPath & "\" & TempName) Then
                Found = True
                Exit For
            End If
            ' Within 11..26, only j = 20 satisfies this, so the loop steps the bar at most once.
            If j Mod 10 = 0 Then
                ProgressBar1.PerformStep()
            End If
        Next
        ' If all sixteen names exist, the handler stops before anything is renamed.
        If Not Found Then
            MsgBox("Error is occure while repairing Database                       ")
            Exit Sub
        End If
        ProgressBar1.PerformStep()
        ' Each delete failure is swallowed so that one locked or missing file does not abort the
        ' rest of the range.
        For j = I To I + 15
            Try
                My.Computer.FileSystem.DeleteFile(mainModule.APPApplicationPath & "\temp" & j.ToString() & ".mdb")
            Catch ex As Exception
            End Try
        Next
        Timer1.Enabled = True
        ' Renaming frees the original path so CompactDatabase can write the compacted copy there
        ' as engine type 5, reading the temp file with the database password.
        My.Computer.FileSystem.RenameFile(APPDataBasePath, TempName)
        Try
            jeEngine.CompactDatabase((((("Provider=microsoft.jet.oledb.4.0;data source=" & mainModule.APPApplicationPath & "\") + TempName + ";Jet OLEDB:Database Password=DB_PASSWORD"))), "Provider=microsoft.jet.oledb.4.0;data source=" & mainModule.APPDataBasePath & "; jet OLEDB:Engine type=5")
        Catch
            ' On failure, any partial output at the original path is removed and the temp file is
            ' renamed back before rethrowing, which restores the pre-repair file.
            Timer1.Enabled = False
            If My.Computer.FileSystem.FileExists(APPDataBasePath) Then
                My.Computer.FileSystem.DeleteFile(APPDataBasePath)
            End If
            My.Computer.FileSystem.RenameFile(mainModule.APPApplicationPath & "\" & TempName, System.IO.Path.GetFileName(APPDataBasePath))
            Throw
        End Try
        ProgressBar1.PerformStep()
        Timer1.Enabled = False
        Dim cn As New ADODB.Connection
        Dim cn1 As New ADODB.Connection
        ProgressBar1.PerformStep()
        ' The share-deny mode opens the compacted file exclusively so the password change cannot
        ' race another user.
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & APPDataBasePath & ";Jet OLEDB:Database Password=DB_PASSWORD;" + "mode=share deny read|share deny write"
        cn.Open()
        ProgressBar1.PerformStep()
        ' The first attempt assumes the current password is set. If it fails, NULL is tried as the
        ' old password, and a second failure is ignored.
        Try
            cn.Execute("Alter database password DB_PASSWORD DB_PASSWORD")
        Catch
            Try
                cn.Execute("Alter database password DB_PASSWORD NULL")
            Catch
            End Try
        End Try
        cn.Close()
        ProgressBar1.PerformStep()
        cn = Nothing
        ProgressBar1.PerformStep()
        ' Applies the same password step to the temp copy before it is deleted.
        cn1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & mainModule.APPApplicationPath & "\" & TempName & ";Jet OLEDB:Database Password=DB_PASSWORD;user Id=admin;" + "mode=share deny read|share deny write"
        cn1.Open()
        ProgressBar1.PerformStep()
        Try
            cn1.Execute("Alter database password DB_PASSWORD DB_PASSWORD")
        Catch
            Try
                cn1.Execute("Alter database password DB_PASSWORD NULL")
            Catch
            End Try
        End Try
        cn1.Close()
        ProgressBar1.PerformStep()
        ' This pass also removes the temp copy that was just closed.
        For j = I To I + 15
            Try
                My.Computer.FileSystem.DeleteFile(mainModule.APPApplicationPath + "\temp" + j.ToString + ".mdb")

            Catch
            End Try
        Next
        cn1 = Nothing
        ProgressBar1.PerformStep()
        ' Moves the bar past the timer's 180 cap to show completion.
        ProgressBar1.Value = 199
        MsgBox("The Database is Repaired Successfully , Close And Try Again                        ")
        ProgressBar1.PerformStep()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Cancel_Button_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseEnter, OK_Button.MouseEnter
        ' Shared by both buttons, so the sender is whichever one is hovered; the leave handler
        ' restores the 9.75-point size.
        sender.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
    End Sub

    Private Sub Cancel_Button_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.MouseLeave, OK_Button.MouseLeave
        sender.Font = New Font("Microsoft Sans Serif", 9.75, FontStyle.Bold)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.PerformStep()
        ' Capping at 180 keeps timer-driven progress below the final value set by the OK handler.
        If ProgressBar1.Value > 180 Then
            ProgressBar1.Value = 180
        End If

    End Sub

    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens 1024 pixels wide or less get an 8-point regular form font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Font = New Font(Font.Name, 8, FontStyle.Regular)
        End If
        ProgressBar1.Value = 0
        Timer1.Enabled = False
    End Sub
End Class
