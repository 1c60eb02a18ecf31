Namespace Global.UserLabel
    ' Label of the maker's screens. TextEnglishCode, when given, is shown in place of Text, in SetEnglishFont.
    Public Class UserLabel
        Inherits System.Windows.Forms.Label

        Private EnglishFont As Font
        Private EnglishCode As String

        Public Property SetEnglishFont As Font
            Get
                Return EnglishFont
            End Get
            Set(ByVal value As Font)
                EnglishFont = value
                ' Both setters reapply, so the label shows the code in the English font whichever
                ' property the designer sets last.
                ShowEnglish()
            End Set
        End Property

        Public Property TextEnglishCode As String
            Get
                Return EnglishCode
            End Get
            Set(ByVal value As String)
                EnglishCode = value
                ShowEnglish()
            End Set
        End Property

        Private Sub ShowEnglish()
            ' A null or empty code leaves Text and Font untouched, and clearing the code does not
            ' bring back the earlier Text.
            If String.IsNullOrEmpty(EnglishCode) Then Return
            Text = EnglishCode
            If EnglishFont IsNot Nothing Then Font = EnglishFont
        End Sub
    End Class
End Namespace
