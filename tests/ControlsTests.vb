Imports System.Reflection

' The maker's controls, driven through their own key and validation handling.
Public Class ControlsTests
    ''' <summary>
    ''' This calls the control's protected On... method by name through reflection, so the control's
    ''' own override handles the event. If the name is wrong, GetMethod returns Nothing and Invoke
    ''' throws.
    ''' </summary>
    Private Shared Sub Raise(ByVal ctl As Control, ByVal handler As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, New Object() {e})
    End Sub

    ' Types c at the end of what the box holds; the box's KeyPress handling decides.
    Private Shared Function Press(ByVal box As Control, ByVal text As String, ByVal c As Char) As KeyPressEventArgs
        box.Text = text
        ' The caret is placed at the end so the typed character counts as appended. ComboBox is
        ' not a TextBoxBase, so it needs its own cast.
        If TypeOf box Is TextBoxBase Then CType(box, TextBoxBase).SelectionStart = text.Length Else CType(box, ComboBox).SelectionStart = text.Length
        Dim e As New KeyPressEventArgs(c)
        Raise(box, "OnKeyPress", e)
        Return e
    End Function

    <Fact>
    Public Sub NumberBoxKeepsToNumbersWithinMinAndMax()
        Dim box As New UserNumericTextBox.UserNumericTextBox With {.AllowDecimal = True, .DecimalPlaces = 2, .AllowFormulas = True, .Min = 0, .Max = 99}
        ' With Max 99, "9" plus 9 gives 99 and is allowed. "99" plus 9 would give 999 and is
        ' refused. "1.25" plus 5 would need three decimals against DecimalPlaces 2. A minus sign
        ' is refused because Min is 0.
        Assert.False(Press(box, "9", "9"c).Handled)
        Assert.True(Press(box, "99", "9"c).Handled)
        Assert.True(Press(box, "1.25", "5"c).Handled)
        Assert.True(Press(box, "1", "a"c).Handled)
        Assert.True(Press(box, "", "-"c).Handled)
        Press(box, "12*", "5"c)
        ' Press only raises the event and does not change Text, so the whole formula is set before
        ' validating: 12*5 gives 60.
        box.Text = "12*5"
        Raise(box, "OnValidating", New System.ComponentModel.CancelEventArgs)
        Assert.Equal("60", box.Text)
        Press(box, "5-1", "0"c)
        ' Here 5-10 gives -5, which is below Min 0, and the box is expected to hold 0.
        box.Text = "5-10"
        Raise(box, "OnValidating", New System.ComponentModel.CancelEventArgs)
        Assert.Equal("0", box.Text)
        ' A box emptied with the Delete key holds 0 once left, as after Backspace.
        box.Text = "12"
        Raise(box, "OnEnter", EventArgs.Empty)
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        box.Text = ""
        Raise(box, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("0", box.Text)
    End Sub

    <Fact>
    Public Sub ListOnlyComboTakesOnlyItems()
        Dim box As New UserComboBox.UserComboBox With {.AllowOnlyListValues = True, .AllowEmpty = False}
        box.Items.AddRange(New Object() {"Cash", "Bank"})
        ' "x" begins no item, while "c" begins "Cash" once case is ignored.
        Assert.True(Press(box, "", "x"c).Handled)
        Assert.False(Press(box, "", "c"c).Handled)
        ' The partial text "ca" is expected to become the matching item "Cash" on validation.
        box.Text = "ca"
        Raise(box, "OnValidating", New System.ComponentModel.CancelEventArgs)
        Assert.Equal("Cash", box.Text)
        Raise(box, "OnEnter", EventArgs.Empty)
        Press(box, "Cash", ChrW(8))
        ' With AllowEmpty off, an emptied box must come back as "Cash", the value it held when it
        ' was entered.
        box.Text = ""
        Raise(box, "OnValidating", New System.ComponentModel.CancelEventArgs)
        Assert.Equal("Cash", box.Text)
    End Sub

    <Fact>
    Public Sub CaseAndSpecialCharactersFollowTheSettings()
        Dim box As New UserTextBox.UserTextBox With {.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.ProperCase}
        Assert.Equal("H"c, Press(box, "", "h"c).KeyChar)
        ' In ProperCase, only a letter at the start or after a space is raised. So "d" after "H"
        ' stays lowercase, and "b" after "Hdfc " becomes "B".
        Assert.Equal("d"c, Press(box, "H", "d"c).KeyChar)
        Assert.Equal("B"c, Press(box, "Hdfc ", "b"c).KeyChar)
        box.CharcterCase = UserTextBox.UserTextBox.ChangCaseValues.UpperCase
        Assert.Equal("X"c, Press(box, "ab", "x"c).KeyChar)
        Assert.True(Press(box, "ab", "#"c).Handled)
        Assert.False(Press(box, "ab", "&"c).Handled)
    End Sub

    <Fact>
    Public Sub ColorBoxListsEachColourOnce()
        Dim box As New ColorBox.ColorBox
        box.Items.AddRange(New Object() {"Maroon", "Blue", "White"})
        ' Setting a colour that is already listed must leave exactly one "White" item in the
        ' underlying ComboBox.
        box.ColorName = "White"
        Assert.Equal(1, CType(box, ComboBox).Items.Cast(Of Object).Count(Function(i) i.ToString = "White"))
        Assert.Equal("White", box.ColorName)
    End Sub
End Class
