''' <summary>
''' Copies the database file into the chosen folder (DefaultBackupPath unless another is picked)
''' as DBd-m-yyyy-h-m-s.mdb, the name ManageBackupFiles and RestoreDb give their safety copies,
''' so ManageBackupFiles lists it. Conn is closed for the copy and reopened after, as in
''' RepairDatabase.
''' </summary>
Public Class Backup

    Private Sub Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Me.TxtBackPath.Text = DefaultBackupPath
    End Sub

    Private Sub TxtSelectBackUpFld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSelectBackUpFld.Click
        FolderBrowserDialog1.SelectedPath = TxtBackPath.Text
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtBackPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        Dim newFname As String
        newFname = "DB" & Now.Date.Day & "-" & Now.Date.Month & "-" & Now.Date.Year & "-" & Now.TimeOfDay.Hours.ToString & "-" & Now.TimeOfDay.Minutes.ToString & "-" & Now.TimeOfDay.Seconds.ToString
        Dim Str2 As String = Conn.ConnectionString
        Conn.Close()
        Try
            My.Computer.FileSystem.CopyFile(APPDataBasePath, TxtBackPath.Text + "\" + newFname + ".mdb")
            MsgBox("Backup is successfully completed...  " & TxtBackPath.Text + "\" + newFname + ".mdb", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("!!!!Error......" & ex.Message)
        End Try
        Conn.ConnectionString = Str2
        Conn.Open()
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
