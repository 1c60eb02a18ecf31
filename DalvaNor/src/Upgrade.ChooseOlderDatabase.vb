Partial Public Class Upgrade
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the older version's database. Check Now, which reads the file named in
    ''' TxtPath, is enabled once a file is chosen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Dlg As New OpenFileDialog
        Dlg.Filter = "Database Files (*.mdb)|*.mdb|All Files (*.*)|*.*"
        Dlg.Title = "Select Older Database"
        If Dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TxtPath.Text = Dlg.FileName
            BtnProcess.Enabled = True
        End If
    End Sub

End Class
