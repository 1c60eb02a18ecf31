Imports ADODB

''' <summary>
''' Asked before an invoice is printed: the print scheme (printingsettings rows, preset to the
''' scheme of SelectedVoucherType), the number of copies and print or preview. OK hands them on
''' through SelectedSchemeName, PrintCopies and PrintOption (1 print, 0 preview).
''' </summary>
Public Class PrintDlg

    ' A modal default instance is only hidden between uses, so the lists are loaded each time it
    ' is shown rather than once on Load.
    Private Sub PrintDlg_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        UserLabel1.Text = "PRINT " & UCase(SelectedVoucherType.ToString)
        TxtSchemeName.Items.Clear()
        Dim rs As New ADODB.Recordset
        rs.Open("select distinct schemename from printingsettings", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 1 To rs.RecordCount
            TxtSchemeName.Items.Add(rs.Fields("schemename").Value & "")
            rs.MoveNext()
        Next
        rs.Close()
        TxtSchemeName.Text = GetSchemeName(SelectedVoucherType)
        TxtCopies.Text = IIf(PrintCopies > 0, PrintCopies, 1)
        If PrintOption = 1 Then OptPrint.Checked = True Else OptPreview.Checked = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If TxtSchemeName.Text.Length = 0 Then
            MsgBox("Please Select the Print Scheme", MsgBoxStyle.Information)
            TxtSchemeName.Focus()
            Exit Sub
        End If
        SelectedSchemeName = TxtSchemeName.Text
        PrintCopies = CShort(Math.Max(1, Val(TxtCopies.Text)))
        PrintOption = IIf(OptPrint.Checked, 1, 0)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
