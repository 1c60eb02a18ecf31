''' <summary>
''' Lists .mdb backup files from a folder in a grid and copies the chosen one over the application's
''' database. LoadBackupCmp refills the grid when the form loads and after a folder is picked. A
''' restore closes the shared Conn, saves a timestamped copy of the current database into
''' DefaultBackupPath, overwrites APPDataBasePath with the selected file, and reopens through
''' MainForm.OpenDatabaseMethod.
''' </summary>
Public Class RestoreDb

    Private Sub TxtSelectBackUpFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSelectBackUpFld.Click
        FolderBrowserDialog1.ShowDialog()
        ' An empty path from a cancelled or unset dialog fails this length check, so the previous
        ' folder and grid are kept.
        If FolderBrowserDialog1.SelectedPath.ToString.Length > 2 Then
            TxtBackPath.Text = FolderBrowserDialog1.SelectedPath
            LoadBackupCmp()
        End If
    End Sub

    Sub LoadBackupCmp()
        Try
            Dim d As Integer
            Dim LstDbName As New ListBox
            Dim TestLst As ListBox
            LstDbName.Items.Clear()
            ' A hidden ListBox collects the matching file paths so the grid can be sized and
            ' filled from its item count.
            GetList(LstDbName, Me.TxtBackPath.Text, "*.mdb")

            TestLst = New ListBox
            DbList.Rows.Clear()
            DbList.RowCount = LstDbName.Items.Count

            ' Column 0 gets a 1-based serial, column 1 the full path that the restore copies from,
            ' column 2 the bare name and column 3 the last write time.
            For d = 1 To LstDbName.Items.Count
                DbList.Item(0, d - 1).Value = d
                DbList.Item(1, d - 1).Value = CStr(LstDbName.Items.Item(d - 1))
                DbList.Item(2, d - 1).Value = System.IO.Path.GetFileName(LstDbName.Items.Item(d - 1))
                DbList.Item(3, d - 1).Value = System.IO.Directory.GetLastWriteTime(LstDbName.Items.Item(d - 1))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RestoreDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens 1024 pixels wide or less get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Me.TxtBackPath.Text = DefaultBackupPath
        LoadBackupCmp()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub BtnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRestore.Click

        If DbList.SelectedRows.Count > 0 Then
            ' Answering No to the first prompt ends the restore, and only Yes to the second goes
            ' on.
            If MsgBox("This Operation is Restore the Database from Old Version       ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
            If MsgBox("Do you want to Restore the Database  ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Dim MntFiles As String
                ' The connection is closed first so the database file can be copied and then
                ' overwritten.
                Conn.Close()
                ' For example, day 5 of month 3 at 9:07:03 gives DB5-3-<year>-9-7-3.
                MntFiles = "DB" & Now.Date.Day & "-" & Now.Date.Month & "-" & Now.Date.Year & "-" & Now.TimeOfDay.Hours.ToString & "-" & Now.TimeOfDay.Minutes.ToString & "-" & Now.TimeOfDay.Seconds.ToString
                Try
                    ' If this safety copy fails, a message is shown and the restore is
                    ' cancelled. Names are not zero-padded, so two restores in the same second
                    ' produce the same name and this copy fails.
                    My.Computer.FileSystem.CopyFile(APPDataBasePath, DefaultBackupPath + "\" + MntFiles + ".mdb")
                Catch ex As Exception
                    MsgBox("!!!!Error......" + ex.Message)
                    Try
                        ' Conn was closed above, so it is reopened before leaving, and any error
                        ' is ignored.
                        MainForm.OpenDatabaseMethod()
                    Catch ex2 As Exception
                    End Try
                    Exit Sub
                End Try
                Try
                    ' The source is the path in column 1 of the current row, and True lets it
                    ' overwrite the live database.
                    My.Computer.FileSystem.CopyFile(DbList.Item(1, DbList.CurrentRow.Index).Value, APPDataBasePath, True)
                    MsgBox("Restore is successfully completed..., Please Close the Application and Run again...")
                    Try
                        MainForm.OpenDatabaseMethod()
                    Catch ex As Exception
                    End Try
                    Me.Dispose()
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Try
                End Try
            End If
        End If
    End Sub

End Class
