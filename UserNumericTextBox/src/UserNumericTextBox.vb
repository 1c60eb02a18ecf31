Imports System.Text.RegularExpressions

' Number box of the maker's screens. Keys are taken only while the text stays a number the
' properties allow (sign, decimals, %, or a formula of + - * / and brackets); on leaving, what
' the user typed becomes a plain number within Min and Max (a formula its result, empty 0).
Public Class UserNumericTextBox
    Inherits System.Windows.Forms.TextBox
    Public Property AllHelpText As Boolean
    Public Property AllowDecimal As Boolean
    Public Property AllowFormulas As Boolean
    Public Property AllowForQty As Boolean
    Public Property AllowNegative As Boolean
    Public Property AllowPerSign As Boolean
    Public Property AllowPlusSign As Boolean
    Public Property AllowToolTip As Boolean
    ''' <summary>
    ''' Used twice: as the most digits the key filter allows after the point, and as the rounding
    ''' precision in MakeNumber.
    ''' </summary>
    Public Property DecimalPlaces As Short = 2
    Public Property ExitOnEscKey As Boolean
    Public Property GFocusBackColor As Color
    Public Property LFocusBackColor As Color
    Public Property GotFocusFontColor As Color
    Public Property LostFocusFontColor As Color
    Public Property GotFocusFontSize As Font
    Public Property LostFocusFontSize As Font
    Public Property HelpText As String
    Public Property ToolTip As String
    ''' <summary>
    ''' The limits are compared with Double values, both while typing and in MakeNumber.
    ''' </summary>
    Public Property Max As Long = Long.MaxValue
    Public Property Min As Long = Long.MinValue
    Public Property NextOnEnter As Boolean
    Public Property UseFunctionKeys As Boolean
    Public Property UseUpDownArrowKeys As Boolean

    Private TextOnEnter As String = ""
    Private Typed As Boolean
    Private Tip As System.Windows.Forms.ToolTip

    Private Sub ShowFocus(ByVal back As Color, ByVal fore As Color, ByVal fnt As Font)
        ' An empty colour or a Nothing font keeps the current look, so unset focus properties
        ' change nothing.
        If Not back.IsEmpty Then BackColor = back
        If Not fore.IsEmpty Then ForeColor = fore
        If fnt IsNot Nothing Then Font = fnt
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        TextOnEnter = Text
        Typed = False
        ShowFocus(GFocusBackColor, GotFocusFontColor, GotFocusFontSize)
        If (AllowToolTip AndAlso Not String.IsNullOrEmpty(ToolTip)) OrElse (AllHelpText AndAlso Not String.IsNullOrEmpty(HelpText)) Then
            ' The ToolTip is made only once it is first needed, and is then reused on every entry.
            ' HelpText shows for 3000 ms just below the box.
            If Tip Is Nothing Then Tip = New System.Windows.Forms.ToolTip
            If AllowToolTip Then Tip.SetToolTip(Me, ToolTip)
            If AllHelpText AndAlso Not String.IsNullOrEmpty(HelpText) Then Tip.Show(HelpText, Me, 0, Height, 3000)
        End If
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        ShowFocus(LFocusBackColor, LostFocusFontColor, LostFocusFontSize)
        If Tip IsNot Nothing Then Tip.Hide(Me)
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        Dim form As Form = FindForm()
        ' Enter moves forward through the tab stops, wrapping at the end, and suppressing the key
        ' keeps it out of the text.
        If e.KeyCode = Keys.Enter AndAlso NextOnEnter AndAlso form IsNot Nothing Then
            form.SelectNextControl(Me, True, True, True, True)
            e.SuppressKeyPress = True
        ElseIf e.KeyCode = Keys.Escape AndAlso ExitOnEscKey AndAlso form IsNot Nothing Then
            e.SuppressKeyPress = True
            form.Close()
        ElseIf (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso UseUpDownArrowKeys AndAlso form IsNot Nothing Then
            ' Down moves forward and Up moves back through the tab order.
            form.SelectNextControl(Me, e.KeyCode = Keys.Down, True, True, True)
            e.Handled = True
        End If
        ' Delete changes the text with no key press, so leaving then makes the rest a number too.
        If e.KeyCode = Keys.Delete AndAlso Not Me.ReadOnly Then Typed = True
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If Not Char.IsControl(e.KeyChar) AndAlso Not Me.ReadOnly Then
            Dim start As Integer = Math.Min(SelectionStart, Text.Length)
            ' As in the combo box, the key replaces the selection; commas are then removed so
            ' thousands separators do not fail the pattern.
            Dim wanted As String = Text.Remove(start, Math.Min(SelectionLength, Text.Length - start)).Insert(start, e.KeyChar)
            If Not Acceptable(e.KeyChar, wanted.Replace(",", "")) Then e.Handled = True
        End If
        If Not e.Handled Then Typed = True
        MyBase.OnKeyPress(e)
    End Sub

    Private Function IsFormula(ByVal s As String) As Boolean
        ' Only a minus past position 0 makes a formula: "5-3" is a formula, but "-3" is a signed
        ' number.
        Return AllowFormulas AndAlso (s.IndexOfAny("+*/()".ToCharArray) >= 0 OrElse s.LastIndexOf("-"c) > 0)
    End Function

    Private Function Acceptable(ByVal c As Char, ByVal s As String) As Boolean
        If IsFormula(s) Then
            ' In formula mode each key is judged alone; the whole expression is only tested when
            ' MakeNumber computes it.
            Return Char.IsDigit(c) OrElse "+-*/()".IndexOf(c) >= 0 OrElse (c = "."c AndAlso AllowDecimal) OrElse (c = "%"c AndAlso AllowPerSign)
        End If
        Dim sign As String = If(AllowNegative, "-", "") & If(AllowPlusSign, "+", "")
        ' With AllowNegative and AllowDecimal on and DecimalPlaces 2, this builds
        ' ^[-]?\d*(\.\d{0,2})?$, so "-12.3" passes and "12.345" fails.
        Dim pattern As String = "^" & If(sign = "", "", "[" & Regex.Escape(sign) & "]?") & "\d*" &
            If(AllowDecimal, "(\.\d{0," & DecimalPlaces & "})?", "") & If(AllowPerSign, "%?", "") & "$"
        If Not Regex.IsMatch(s, pattern) Then Return False
        Dim v As Double
        ' Partial input such as "-" or "." does not parse yet, and is let through so typing can go
        ' on.
        If Not Double.TryParse(s.TrimEnd("%"c), v) Then Return True
        ' With Max 100, "100" is taken but "1000" is refused. Values of zero or more pass the Min
        ' test even when they are below Min, since more digits may follow; MakeNumber raises them
        ' later.
        Return v <= Max AndAlso (v >= 0 OrElse v >= Min)
    End Function

    ' What the user typed becomes a plain number within Min and Max.
    Private Sub MakeNumber()
        If Not Typed Then Return
        Typed = False
        Dim s As String = Text.Trim.Replace(",", "")
        If AllowPerSign Then s = s.TrimEnd("%"c)
        Dim v As Double
        ' Empty text becomes 0 and is then clamped, so with Min 5 it ends as "5".
        If s = "" Then
            v = 0
        ElseIf Not Double.TryParse(s, v) Then
            Try
                If Not IsFormula(s) Then Throw New FormatException
                ' DataTable.Compute evaluates the arithmetic, so "2*(3+4)" gives 14. Any failure
                ' puts back the text the box had on entry.
                v = Convert.ToDouble(New DataTable().Compute(s, ""))
            Catch ex As Exception
                Text = TextOnEnter
                Return
            End Try
        ElseIf v >= Min AndAlso v <= Max AndAlso s = Text.Trim Then
            Return
        End If
        ' The value is clamped first, then rounded. With AllowDecimal off, "7.5" becomes 8; with
        ' Max 100, "250" becomes 100.
        v = Math.Round(Math.Max(Min, Math.Min(Max, v)), If(AllowDecimal, CInt(DecimalPlaces), 0))
        Text = v.ToString
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
        MakeNumber()
        MyBase.OnLostFocus(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        MakeNumber()
        MyBase.OnValidating(e)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Masking with KeyCode drops Shift, Ctrl and Alt, so Ctrl+F5 counts as F5 here.
        Dim k As Keys = keyData And Keys.KeyCode
        If UseFunctionKeys AndAlso k >= Keys.F1 AndAlso k <= Keys.F24 Then Return False
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
