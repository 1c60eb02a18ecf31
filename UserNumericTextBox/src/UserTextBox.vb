Namespace Global.UserTextBox
    ' Text box of the maker's screens: focus colours and fonts, case change and a key filter.
    Public Class UserTextBox
        Inherits System.Windows.Forms.TextBox
        ''' <summary>
        ''' Names with the same number are aliases; CaseChar compares by number, so Case UpperCase
        ''' also catches UCASE or AllWordsinUpper set in CharcterCase.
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
        Public Property CharcterCase As ChangCaseValues
        ''' <summary>
        ''' Colours default to Color.Empty and fonts to Nothing, which ShowFocus treats as not set;
        ''' a got-focus value with no lost-focus one stays after the box is left.
        ''' </summary>
        Public Property GFocusBackColor As Color
        Public Property LFocusBackColor As Color
        Public Property GotFocusFontColor As Color
        Public Property LostFocusFontColor As Color
        Public Property GotFocusFontSize As Font
        Public Property LostFocusFontSize As Font
        ''' <summary>
        ''' With these defaults, letters, digits, '.', space and &amp;-/@ pass and a key such as '#'
        ''' is dropped.
        ''' </summary>
        Public Property IsAllowDigits As Boolean = True
        Public Property IsAllowSpace As Boolean = True
        Public Property IsAllowSplChars As Boolean = True
        Public Property SpecialCharList As String = "&-/@"
        Public Property UseFunctionKeys As Boolean

        ''' <summary>
        ''' Colours change before the base call raises Enter, so Enter handlers already see the
        ''' focus look.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            KeyRules.ShowFocus(Me, GFocusBackColor, GotFocusFontColor, GotFocusFontSize)
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            KeyRules.ShowFocus(Me, LFocusBackColor, LostFocusFontColor, LostFocusFontSize)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Only the text before the caret decides case; with ProperCase, Text "ram " and the
            ' caret at 4 turn a typed k into K.
            If Not Me.ReadOnly Then KeyRules.FilterKey(e, Text.Substring(0, SelectionStart), CharcterCase, IsAllowDigits, IsAllowSpace, IsAllowSplChars, SpecialCharList)
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            ' Returning False skips the base method, which offers the key to the context menu and
            ' parent containers as a shortcut, so the F-key goes on to this box as an ordinary
            ' key.
            If UseFunctionKeys AndAlso KeyRules.IsFunctionKey(keyData) Then Return False
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ' Rules shared by the maker's text and combo boxes.
    Friend Module KeyRules
        ' ChangCaseValues: 0 as typed, 1 first letter of the text upper, 3 first letter of each word upper, 4 all upper.
        Friend Function CaseChar(ByVal c As Char, ByVal before As String, ByVal mode As Integer) As Char
            Select Case mode
                Case UserTextBox.ChangCaseValues.UpperCase
                    Return Char.ToUpper(c)
                Case UserTextBox.ChangCaseValues.ProperCase
                    ' A letter is raised at the start or after whitespace only, so after "ram-" a
                    ' typed k stays k.
                    If before = "" OrElse Char.IsWhiteSpace(before(before.Length - 1)) Then Return Char.ToUpper(c)
                Case UserTextBox.ChangCaseValues.SentenceCase
                    ' Raised only while all text before the caret is blank, so after "Hi. " a
                    ' typed t stays t.
                    If before.Trim = "" Then Return Char.ToUpper(c)
            End Select
            Return c
        End Function

        ' Letters always pass; digits (with the decimal point, as in rates and MRPs), space and the
        ' special characters of SpecialCharList only where allowed.
        Friend Function CharAllowed(ByVal c As Char, ByVal digits As Boolean, ByVal space As Boolean, ByVal spl As Boolean, ByVal splList As String) As Boolean
            If Char.IsLetter(c) Then Return True
            If Char.IsDigit(c) OrElse c = "."c Then Return digits
            If c = " "c Then Return space
            ' Everything else counts as a special character: with spl True an empty or missing
            ' list lets all of them through, while "&-/@" passes @ and drops #.
            Return spl AndAlso (String.IsNullOrEmpty(splList) OrElse splList.IndexOf(c) >= 0)
        End Function

        Friend Sub FilterKey(ByVal e As KeyPressEventArgs, ByVal before As String, ByVal mode As Integer, ByVal digits As Boolean, ByVal space As Boolean, ByVal spl As Boolean, ByVal splList As String)
            ' Control characters such as Backspace pass unfiltered, so editing keys keep working.
            If Char.IsControl(e.KeyChar) Then Return
            If CharAllowed(e.KeyChar, digits, space, spl, splList) Then
                ' Replacing KeyChar makes the base TextBox insert the recased character; Handled =
                ' True drops the key instead.
                e.KeyChar = CaseChar(e.KeyChar, before, mode)
            Else
                e.Handled = True
            End If
        End Sub

        Friend Sub ShowFocus(ByVal ctl As Control, ByVal back As Color, ByVal fore As Color, ByVal fnt As Font)
            If Not back.IsEmpty Then ctl.BackColor = back
            If Not fore.IsEmpty Then ctl.ForeColor = fore
            If fnt IsNot Nothing Then ctl.Font = fnt
        End Sub

        Friend Function IsFunctionKey(ByVal keyData As Keys) As Boolean
            ' Masking with Keys.KeyCode drops Shift, Ctrl and Alt, so Ctrl+F5 tests as F5; F1 to
            ' F24 are consecutive Keys values, so one range check covers them.
            Dim k As Keys = keyData And Keys.KeyCode
            Return k >= Keys.F1 AndAlso k <= Keys.F24
        End Function
    End Module
End Namespace
