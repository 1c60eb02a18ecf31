Namespace Global.ColorBox
    ' Drop-down list of the named colours, each drawn with a swatch; ColorName is the chosen one.
    Public Class ColorBox
        Inherits System.Windows.Forms.ComboBox

        ''' <summary>
        ''' Every add goes through this wrapper, so the base item collection never receives a name
        ''' twice; it is made first because the loop below adds through it.
        ''' </summary>
        Private ReadOnly List As ColorList

        Public Sub New()
            List = New ColorList(Me)
            ' Owner drawing makes OnDrawItem paint every row, and the DropDownList style lets the
            ' user only pick a name, never type one.
            DrawMode = DrawMode.OwnerDrawFixed
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each k As KnownColor In [Enum].GetValues(GetType(KnownColor))
                Dim c As Color = Color.FromKnownColor(k)
                ' Colours flagged as system colours, such as the window-text colour, are skipped,
                ' so only fixed named colours are listed.
                If Not c.IsSystemColor Then List.Add(c.Name)
            Next
        End Sub

        ' The designer adds the colour list again; names already listed are skipped.
        Public Shadows ReadOnly Property Items As ColorList
            Get
                ' Code that adds through the box's Items reaches the duplicate check, because this
                ' shadows the base collection.
                Return List
            End Get
        End Property

        Public Property ColorName As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                ' A name not yet listed is appended and then selected. A null or empty value
                ' leaves i at -1, which clears the selection.
                Dim i As Integer = FindStringExact(value)
                If i < 0 AndAlso Not String.IsNullOrEmpty(value) Then i = MyBase.Items.Add(value)
                SelectedIndex = i
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            ' Index is -1 when there is no item to paint, so only the background and the focus box
            ' are drawn.
            If e.Index >= 0 Then
                Dim name As String = MyBase.Items(e.Index).ToString
                ' With a row 16 pixels high, the swatch is 24 by 11 at X+2, Y+2, and the name
                ' starts at X+30, clear of the swatch's right edge at X+26.
                Dim swatch As New Rectangle(e.Bounds.X + 2, e.Bounds.Y + 2, 24, e.Bounds.Height - 5)
                Using b As New SolidBrush(Color.FromName(name))
                    e.Graphics.FillRectangle(b, swatch)
                End Using
                e.Graphics.DrawRectangle(Pens.Black, swatch)
                Using b As New SolidBrush(e.ForeColor)
                    e.Graphics.DrawString(name, e.Font, b, e.Bounds.X + 30, e.Bounds.Y)
                End Using
            End If
            e.DrawFocusRectangle()
            ' Calling the base method still raises DrawItem for outside handlers after this
            ' painting.
            MyBase.OnDrawItem(e)
        End Sub

        Public Class ColorList
            Private ReadOnly Box As ColorBox

            Friend Sub New(ByVal owner As ColorBox)
                Box = owner
            End Sub

            Public Sub Add(ByVal item As Object)
                ' Contains compares with Equals, so a designer AddRange of names already listed
                ' adds nothing.
                If Not Box.BaseItems.Contains(item) Then Box.BaseItems.Add(item)
            End Sub

            Public Sub AddRange(ByVal items() As Object)
                For Each item As Object In items
                    Add(item)
                Next
            End Sub
        End Class

        ''' <summary>
        ''' ColorList needs this to reach the real collection, because Box.Items returns the
        ''' shadowing ColorList.
        ''' </summary>
        Private ReadOnly Property BaseItems As ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property
    End Class
End Namespace
