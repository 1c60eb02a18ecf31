' Handles two menu commands: one shows the VAT reports form as a maximized child of this form
' under a wait cursor, the other opens the backup-file manager modally only when no form besides
' this one is open.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub VATReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VATReportsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        ' Lets the wait cursor paint before the form loads.
        My.Application.DoEvents()
        VatReports.SuspendLayout()
        VatReports.MdiParent = Me
        VatReports.Dock = DockStyle.Fill
        VatReports.Show()
        VatReports.WindowState = FormWindowState.Maximized
        VatReports.BringToFront()
        VatReports.ResumeLayout()
        Me.Cursor = Cursors.Arrow


    End Sub
    Private Sub ManageBackupDatabasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageBackupDatabasesToolStripMenuItem.Click
        ' The count includes this form itself.
        If My.Application.OpenForms.Count > 1 Then
            MsgBox("Please Close all forms ...........................")
            Exit Sub

        End If
        ManageBackupFiles.ShowDialog()
    End Sub


End Class
