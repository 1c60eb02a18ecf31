Imports ADODB

''' <summary>
''' Start-up login. The user name starts as the company's last user; the typed password is
''' checked, encrypted, against the users table. A successful login sets CurrentUserName.
''' </summary>
Public Class Login

    Private Sub Login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RS As New ADODB.Recordset
        RS.Open("Select * from company ", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        TxtUserName.Text = RS.Fields("LastUserName").Value.ToString
        RS.Close()
        Me.ActiveControl = TxtPassword
    End Sub

    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        Dim PwdValue As String = PassWordEncrypt(TxtPassword.Text)
        Dim UserCmd As New ADODB.Command
        UserCmd.ActiveConnection = Conn
        UserCmd.CommandText = "select * from users where username=? and userpwd=?"
        UserCmd.Parameters.Append(UserCmd.CreateParameter("username", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtUserName.Text)), TxtUserName.Text))
        UserCmd.Parameters.Append(UserCmd.CreateParameter("userpwd", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(PwdValue)), PwdValue))
        Dim RS As New ADODB.Recordset
        RS.Open(UserCmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
            CurrentUserName = RS.Fields("username").Value.ToString
            RS.Close()
            RS.Open("Select * from company ", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Fields("LastUserName").Value = CurrentUserName
            RS.Update()
            RS.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            RS.Close()
            MsgBox("Invalid User Name and/or Password, Please try again ", MsgBoxStyle.Critical)
            TxtPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' PasswordRecover hands on to UserSettings, which changes the password of CurrentUserName,
    ''' so the typed user name is taken first.
    ''' </summary>
    Private Sub LnkForgot_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkForgot.LinkClicked
        CurrentUserName = TxtUserName.Text
        PasswordRecover.ShowDialog()
    End Sub
End Class
