Namespace Global.UserComboBox
    ' Combo box of the maker's screens: focus colours, case change, a key filter and, when
    ' AllowOnlyListValues (also called OnlyListValue) is on, text kept to an item of the list.
    Public Class UserComboBox
        Inherits System.Windows.Forms.ComboBox
        ''' <summary>
        ''' Many names share one value: 0 leaves the case as typed, 1 is sentence case, 3 is proper
        ''' case and 4 is upper case. No name has the value 2. The chosen value is handed to
        ''' KeyRules.FilterKey together with the text before the caret.
        ''' </summary>
        Public Enum ChangCaseValues
            NONE = 0
            NoChange = 0
            caseAsIs = 0
            NoUpperLower = 0
            eMixedCase = 0
            StringMixedCase = 0
            SentenceCase = 1
            FirstCapital = 1
            F_Only = 1
            Proper = 3
            ProperCase = 3
            PropCase = 3
            PropertyCase = 3
            InitCap = 3
            ToProperLetter = 3
            FirstCharWordUpper = 3
            UCaseFirstStr = 3
            Camel = 3
            UCWF = 3
            Upper = 4
            UpperCase = 4
            UPPER_CASE = 4
            UCASE = 4
            UCaseAllStr = 4
            AllWordsinUpper = 4
        End Enum
        ''' <summary>
        ''' KeepToList reads this: blank or unmatched text becomes empty when it is True, and goes
        ''' back to the entry text when it is False.
        ''' </summary>
        Public Property AllowEmpty As Boolean = True
        Public Property AllowOnlyListValues As Boolean
        ''' <summary>
        ''' Reads and writes the same flag as AllowOnlyListValues.
        ''' </summary>
        Public Property OnlyListValue As Boolean
            Get
                Return AllowOnlyListValues
            End Get
            Set(ByVal value As Boolean)
                AllowOnlyListValues = value
            End Set
        End Property
        Public Property CharcterCase As ChangCaseValues
        Public Property GFocusBackColor As Color
        Public Property LFocusBackColor As Color
        Public Property GotFocusFontColor As Color
        Public Property LostFocusFontColor As Color
        Public Property IsAllowDigits As Boolean = True
        Public Property IsAllowSpace As Boolean = True
        Public Property IsAllowSplChars As Boolean = True
        Public Property SpecialCharList As String = "&-/@"
        Public Property UseFunctionKeys As Boolean

        ''' <summary>
        ''' Fallback text for KeepToList. Typed records that a key was accepted since entry, so the
        ''' text is only corrected after real typing.
        ''' </summary>
        Private TextOnEnter As String = ""
        Private Typed As Boolean

        Private ReadOnly Property ListOnly() As Boolean
            Get
                ' DropDownList is left out, since that style already allows only list items and
                ' cannot be typed in.
                Return AllowOnlyListValues AndAlso DropDownStyle <> ComboBoxStyle.DropDownList
            End Get
        End Property

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            TextOnEnter = Text
            Typed = False
            Global.UserTextBox.KeyRules.ShowFocus(Me, GFocusBackColor, GotFocusFontColor, Nothing)
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Global.UserTextBox.KeyRules.ShowFocus(Me, LFocusBackColor, LostFocusFontColor, Nothing)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If DropDownStyle <> ComboBoxStyle.DropDownList Then
                ' Clamping keeps the Substring and Remove calls below within the text's length.
                Dim start As Integer = Math.Min(SelectionStart, Text.Length)
                Global.UserTextBox.KeyRules.FilterKey(e, Text.Substring(0, start), CharcterCase, IsAllowDigits, IsAllowSpace, IsAllowSplChars, SpecialCharList)
                If Not e.Handled AndAlso ListOnly AndAlso Not Char.IsControl(e.KeyChar) Then
                    ' A key is taken only while some item still begins with the text it makes.
                    Dim wanted As String = Text.Remove(start, Math.Min(SelectionLength, Text.Length - start)).Insert(start, e.KeyChar)
                    If FindString(wanted) < 0 Then e.Handled = True
                End If
                ' Unhandled control keys such as Backspace also count as typing.
                If Not e.Handled Then Typed = True
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ' Typed text that is no item becomes the first item it begins, else the text it had on
        ' entry (or empty where AllowEmpty).
        Private Sub KeepToList()
            If Not (Typed AndAlso ListOnly) Then Return
            ' Clearing the flag makes the second of the two calls (lost focus and validating) do
            ' nothing.
            Typed = False
            Dim t As String = Text.Trim
            If t = "" Then
                If Not AllowEmpty Then Text = TextOnEnter
                Return
            End If
            ' The exact match is tried first. Otherwise, with "Apple" listed before "App", typing
            ' "App" would pick Apple, the first item it begins.
            Dim i As Integer = FindStringExact(t)
            If i < 0 Then i = FindString(t)
            If i >= 0 Then
                SelectedIndex = i
                ' The item's own text replaces what was typed, so the trimmed input takes the
                ' item's exact spelling.
                Text = GetItemText(Items(i))
            Else
                Text = If(AllowEmpty, "", TextOnEnter)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            KeepToList()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            KeepToList()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            ' Returning False skips the base command-key handling for the keys IsFunctionKey
            ' accepts.
            If UseFunctionKeys AndAlso Global.UserTextBox.KeyRules.IsFunctionKey(keyData) Then Return False
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class
End Namespace
