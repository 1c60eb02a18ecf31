Namespace Global.UserButton
    ' Button of the maker's screens: its caption colour follows the focus. UseFunctionKeys keeps
    ' F1-F24 for the button itself; off, they go on to the form's shortcuts.
    Public Class UserButton
        Inherits System.Windows.Forms.Button
        Public Property GotFocusFontColor As Color
        Public Property LostFocusFontColor As Color
        Public Property UseFunctionKeys As Boolean

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            If Not GotFocusFontColor.IsEmpty Then ForeColor = GotFocusFontColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Not LostFocusFontColor.IsEmpty Then ForeColor = LostFocusFontColor
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Dim k As Keys = keyData And Keys.KeyCode
            If UseFunctionKeys AndAlso k >= Keys.F1 AndAlso k <= Keys.F24 Then Return False
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class
End Namespace
