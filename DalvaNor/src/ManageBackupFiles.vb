''' <summary>
''' Lists the .mdb backup files in a chosen folder in the DbList grid, and lets the user delete
''' selected backups or restore one over the live database. LoadDbList fills the grid and runs on
''' form load, after browsing, and after a delete. Grid columns are shared by all handlers: 0 serial
''' number, 1 file name, 2 last write time, 3 full path. Restore closes Conn, saves a timestamped
''' copy of the current database, overwrites it with the chosen backup, then reopens the connection.
''' </summary>
Public Class ManageBackupFiles

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        If dg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtPath.Text = dg.SelectedPath
            LoadDbList()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the .mdb files that GetList returns for the folder in TxtPath, sorted
    ''' oldest first.
    ''' </summary>
    Sub LoadDbList()
        ' A path of two characters or fewer, such as "C:", is treated as not set, and the grid is
        ' left as it is.
        If TxtPath.Text.Length <= 2 Then Exit Sub
        Dim Fname As String
        Try
            Dim TempLst As New ListBox
            TempLst.Items.Clear()
            GetList(TempLst, TxtPath.Text, "*.mdb")
            Dim FList As New ListBox
            Dim FileInfo As System.IO.FileInfo
            DbList.Rows.Clear()
            ' Rows are sized to the file count up front so that each cell can be written by index
            ' in the loop.
            DbList.RowCount = TempLst.Items.Count
            Dim i As Integer
            For i = 0 To TempLst.Items.Count - 1
                Fname = TempLst.Items.Item(i)
                DbList.Item(0, i).Value = i + 1
                FileInfo = My.Computer.FileSystem.GetFileInfo(Fname)
                DbList.Item(1, i).Value = FileInfo.Name
                DbList.Item(2, i).Value = System.IO.Directory.GetLastWriteTime(Fname)
                DbList.Item(3, i).Value = Fname
            Next
            For i = 0 To FList.Items.Count - 1
                TempLst.Items.RemoveAt(TempLst.FindString(FList.Items(i).ToString))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        DbList.Sort(DbList.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        If DbList.RowCount > 0 Then
            DbList.CurrentCell = DbList.Item(0, 0)
        End If
        ' Serials are rewritten after sorting so that they run 1, 2, 3 down the grid in date order
        ' rather than in the order GetList returned.
        For i As Integer = 1 To DbList.RowCount
            DbList.Item(0, i - 1).Value = i
        Next

    End Sub

    Private Sub ManageBackupFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtPath.Text = DefaultBackupPath
        LoadDbList()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If DbList.SelectedRows.Count > 0 Then
            If MsgBox("Are u sure Do you want to Delete Backup Database Files    (Y/N)            ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim j As Integer
                Dim Fname As String
                For j = 0 To DbList.SelectedRows.Count - 1
                    ' The row whose name matches AppDatabaseName, ignoring case, is never deleted,
                    ' so the live database file survives even if it is selected.
                    If UCase(AppDatabaseName) <> UCase(DbList.Item(1, DbList.SelectedRows(j).Index).Value) Then
                        Fname = DbList.Item(3, DbList.SelectedRows(j).Index).Value
                        ' A file that fails to delete is skipped silently, and the rest are still
                        ' attempted.
                        Try
                            My.Computer.FileSystem.DeleteFile(Fname)
                        Catch ex As Exception

                        End Try
                    End If
                Next
                ' The grid is reloaded so deleted files disappear, and the message then appears
                ' even if some deletes failed.
                LoadDbList()
                MsgBox("Backup Database File Deleted .................. ")
            End If
        End If
    End Sub

    Private Sub BtnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRestore.Click
        ' Restore needs exactly one selected row. Selecting more than one does nothing.
        If DbList.SelectedRows.Count = 0 Then
            MsgBox("Please Select The Database Name from the list to Restore to Earlear Data .....")
        ElseIf DbList.SelectedRows.Count = 1 Then
            If MsgBox("Are u Sure Do want to Restore the Previouse Data from the Selected Database ....", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If MsgBox("The Data  not avaible from the Backup Date, Are you sure Do you want to Restore (Y/N) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    ' The connection is closed first so the live database file can be copied and
                    ' then overwritten.
                    Conn.Close()
                    Dim newFname As String
                    ' The name has no zero padding. Day 5, month 3 at 14:07:09 gives
                    ' DB5-3-<year>-14-7-9.
                    newFname = "DB" & DateAndTime.Now.Date.Day & "-" & DateAndTime.Now.Date.Month & "-" & DateAndTime.Now.Date.Year & "-" & DateAndTime.Now.TimeOfDay.Hours.ToString & "-" & DateAndTime.Now.TimeOfDay.Minutes.ToString & "-" & DateAndTime.Now.TimeOfDay.Seconds.ToString

                    Try
                        My.Computer.FileSystem.CopyFile(APPDataBasePath, DefaultBackupPath + "\" + newFname + ".mdb")
                    Catch ex As Exception
                        MsgBox("!!!!Error......" & ex.Message)
                        Try
                            Call OpenDatabaseOnDemand()
                        Catch ex2 As Exception
                        End Try
                        Exit Sub
                    End Try

                    Try
                        ' The third argument allows the live database file to be replaced.
                        My.Computer.FileSystem.CopyFile(DbList.Item(3, DbList.SelectedRows(0).Index).Value, APPDataBasePath, True)
                        MsgBox("Restore is successfully completed..., Please Close the Application and Run again...")
                    Catch ex As Exception
                        MsgBox("!!!!Error......" & ex.Message & "Please Close and Open Your Application  ")
                    End Try
                    ' The connection is reopened whether or not the copy succeeded, and any error
                    ' from reopening is ignored.
                    Try
                        Call OpenDatabaseOnDemand()
                    Catch ex As Exception

                    End Try
                End If
            End If
        Else
        End If

    End Sub
End Class
