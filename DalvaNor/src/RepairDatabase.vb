' Repairs the application's Jet database by compacting it into a new file, keeping the original as
' a numbered tempN.mdb backup. The OK handler closes the shared connection Conn and picks a free
' backup name, starting from the number GetTempCodeBackup returns. It then renames the live file
' to that name and compacts the backup back into the live path. On failure it puts the backup back
' under the live name; on success it passes the used number to GetandSetTempCodeBackup. Either way
' Conn is reopened with its saved connection string, and Timer1 steps the progress bar around the
' compaction.
Imports ADODB
Imports System.Windows.Forms
Imports JRO
Public Class RepairDatabase

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ProgressBar1.Value = 0
        ProgressBar1.PerformStep()
        Dim j As JetEngine = New JetEngineClass
        Dim k As Long
        Dim s As Long
        Dim n As Long
        Dim db1 As Connection
        Dim db2 As Connection
        Dim Str1 As String
        Dim Str2 As String
        ' The connection string is saved so every exit path can reopen Conn as it was. Conn is
        ' then closed so the database file is free to be renamed and compacted.
        Str2 = Conn.ConnectionString
        k = GetTempCodeBackup()
        Conn.Close()
        Str1 = 0
        Dim FileExts As Boolean = False
        ProgressBar1.PerformStep()
        ' Probes six candidates, tempk.mdb through temp(k+5).mdb, and stops at the first that does
        ' not exist. For example, with k = 7 and temp7 and temp8 present, Str1 becomes temp9.mdb
        ' and s stays 9 for the later GetandSetTempCodeBackup call.
        For s = k To k + 5
            Str1 = "temp" & s.ToString() & ".mdb"
            If My.Computer.FileSystem.FileExists((APPApplicationPath) & "\" & Str1) = False Then
                FileExts = True
                Exit For
            End If
            If (s Mod 10) = 0 Then
                ProgressBar1.PerformStep()
            End If
        Next
        ' When all six names are taken, nothing has been renamed yet, so reopening Conn is all
        ' that is needed.
        If FileExts = False Then
            MsgBox("Error is occure while repairing Database                       ", , )
            Conn.ConnectionString = Str2
            Conn.Open()
            Exit Sub
        Else
            ProgressBar1.PerformStep()
            ' When k is a multiple of 11, older backups are pruned. For k = 22 it tries temp11
            ' through temp20, and a failed delete is ignored.
            If k Mod 11 = 0 Then
                For n = k - 11 To k - 2
                    Try
                        My.Computer.FileSystem.DeleteFile(APPApplicationPath + "\temp" + n.ToString() + ".mdb")
                    Catch ex As Exception
                    End Try
                Next
            End If
            ' Timer1 runs only around the compaction; its ticks step the bar and cap it at 180.
            Timer1.Enabled = True
            ' The live file takes the backup name, which frees APPDataBasePath for the compacted
            ' output.
            My.Computer.FileSystem.RenameFile(APPDataBasePath, Str1)
            Try
            ' Compacts the renamed copy into a new file at the live path; Engine type 5 selects
            ' the Jet 4.0 format.
            j.CompactDatabase("Provider=microsoft.jet.oledb.4.0;data source=" + APPApplicationPath + "\" + Str1 + ";Jet OLEDB:Database Password=DB_PASSWORD", "Provider=microsoft.jet.oledb.4.0;data source=" + APPDataBasePath + "; jet OLEDB:Engine type=5")
            ProgressBar1.PerformStep()

            Timer1.Enabled = False
            db1 = New ConnectionClass
            db2 = New ConnectionClass
            ProgressBar1.PerformStep()
            ' Opening the new file inside the Try means a file that compacted but cannot be opened
            ' is also rolled back.
            db1.ConnectionString = ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + (APPDataBasePath) + ";Jet OLEDB:Database Password=DB_PASSWORD;mode=share deny read|share deny write")
            db1.Open()
            Catch ex As Exception
                Timer1.Enabled = False
                ' Puts the original file back under the live path and reopens the application's connection.
                If My.Computer.FileSystem.FileExists(APPDataBasePath) Then
                    My.Computer.FileSystem.DeleteFile(APPDataBasePath)
                End If
                My.Computer.FileSystem.RenameFile(APPApplicationPath & "\" & Str1, System.IO.Path.GetFileName(APPDataBasePath))
                MsgBox("Error is occure while repairing Database                       ", , )
                Conn.ConnectionString = Str2
                Conn.Open()
                Exit Sub
            End Try
            ProgressBar1.PerformStep()
            Try
                ' Each file first tries to set the password to the same value, then tries setting
                ' it from NULL. A second failure is ignored, so password handling does not stop
                ' the repair.
                db1.Execute("Alter database password DB_PASSWORD DB_PASSWORD")
            Catch ex As Exception
                Try
                    db1.Execute("Alter database password DB_PASSWORD NULL")
                Catch ex1 As Exception
                End Try
            End Try
            db1.Close()
            ProgressBar1.PerformStep()
            db1 = Nothing
            ProgressBar1.PerformStep()

            db2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + APPApplicationPath + "\" + Str1 + ";Jet OLEDB:Database Password=DB_PASSWORD;user Id=admin;mode=share deny read|share deny write"
            db2.Open()
            ProgressBar1.PerformStep()
            Try
                db2.Execute("Alter database password DB_PASSWORD DB_PASSWORD")
            Catch ex2 As Exception
                Try
                    db2.Execute("Alter database password DB_PASSWORD NULL")
                Catch ex3 As Exception
                End Try
            End Try
            db2.Close()
            ProgressBar1.PerformStep()
            db2 = Nothing
            ProgressBar1.PerformStep()
            ProgressBar1.Value = 199
            MsgBox("The Database is Repaired Successfully                         ", MsgBoxStyle.OkOnly)
            ProgressBar1.PerformStep()
            Conn.ConnectionString = Str2
            Conn.Open()
            ' s still holds the number of the backup just written.
            GetandSetTempCodeBackup(s)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shared by both buttons through sender: hovering enlarges the font to 11 pt, and MouseLeave
    ''' restores 9.75 pt.
    ''' </summary>
    Private Sub Cancel_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseEnter, Cancel_Button.MouseEnter
        sender.Font = New Font("Microsoft Sans Serif", 11, FontStyle.Bold)
    End Sub

    Private Sub Cancel_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.MouseLeave, Cancel_Button.MouseLeave
        sender.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Bold)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.PerformStep()
        ' Caps timer-driven progress at 180, so only the explicit steps after compaction move the
        ' bar past it.
        If ProgressBar1.Value > 180 Then
            ProgressBar1.Value = 180
        End If
    End Sub
    Private Sub Dialog2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens 1024 pixels wide or narrower get an 8 pt regular font. The bar then starts at
        ' zero with the timer stopped.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If

        ProgressBar1.Value = 0
        Timer1.Enabled = False
    End Sub

End Class
