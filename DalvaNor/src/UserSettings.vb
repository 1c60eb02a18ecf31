' Lets the signed-in user change their password and set the security question and answer. On load,
' the form fills in the current user name and clears both password boxes. The change button checks
' field lengths and that both passwords match. It then updates that user's row through the shared
' connection `Conn`. The security button writes the question and answer to the `company` table.
Imports ADODB
Public Class UserSettings
    Dim PuserName As String

    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' Each of the three boxes needs at least 5 characters, so "abcd" fails and "abcde" passes.
        ' The first short box gets focus, and all three show the same message.
        If TxtNewUserName.TextLength < 5 Then
            MsgBox("Invalid User Name and/or Password, Please try again ", MsgBoxStyle.Critical)
            TxtNewUserName.Focus()
            Exit Sub
        End If
        If TxtNewPassword.TextLength < 5 Then
            MsgBox("Invalid User Name and/or Password, Please try again ", MsgBoxStyle.Critical)
            TxtNewPassword.Focus()
            Exit Sub
        End If
        If TxtNewConPassword.TextLength < 5 Then
            MsgBox("Invalid User Name and/or Password, Please try again ", MsgBoxStyle.Critical)
            TxtNewConPassword.Focus()
            Exit Sub
        End If
        If TxtNewConPassword.Text = TxtNewPassword.Text Then
            ' The prompt appears only when both password entries are identical. Answering No saves
            ' nothing and leaves the form open.
            If MsgBox("Do You want to Change The Password?, Please Remember don't forget", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim RS As New ADODB.Recordset
                RS.Open("Select * from users where username='" & Replace(CurrentUserName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' `PassWordEncrypt`'s result goes into `userpwd`, and `Update` writes it back
                ' under optimistic locking.
                RS.Fields("userpwd").Value = PassWordEncrypt(TxtNewPassword.Text)
                RS.Update()
                RS.Close()
                CurrentUserName = TxtNewUserName.Text
                MsgBox("Password is changed succsufully............")
                Me.Dispose()
                Exit Sub
            End If
        Else
            MsgBox("The Passwords are not match, Try again")
            Exit Sub
        End If
    End Sub

    Private Sub UserSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Working areas 1024 pixels wide or narrower get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Me.TxtNewUserName.Text = CurrentUserName
        Me.TxtNewConPassword.Text = ""
        Me.TxtNewPassword.Text = ""
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Me.Dispose()
    End Sub

    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        ' The question needs at least 3 characters and the answer at least 4.
        If TxtQ.Text.Length < 3 Then
            MsgBox("Please Enter the Question        ")
            TxtQ.Focus()
            Exit Sub
        End If
        If TxtA.Text.Length < 4 Then
            MsgBox("Please Enter the Answer morethan 3 letters....")
            TxtA.Focus()
            Exit Sub
        End If
        If MsgBox("Do you want to update Security Question ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim RS As New ADODB.Recordset
            ' With no `WHERE` clause, the values go to whichever record the recordset opens on
            ' first.
            RS.Open("Select * from company ", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Fields("PasswordQ").Value = TxtQ.Text
            RS.Fields("PasswordA").Value = TxtA.Text
            RS.Update()
            RS.Close()
        End If
    End Sub
End Class
