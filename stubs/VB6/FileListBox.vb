' Stands in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox (the VB6 compatibility library, not in
' Mono): a list box of the file names in Path that match Pattern (patterns split by ";", case ignored).
' Paths may use "\"; a folder that does not exist gives an empty list.
Imports System.IO

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Private _path As String = ""
        Private _pattern As String = "*.*"

        Public Property Path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                _path = value.TrimEnd("\"c, "/"c)
                If _path = "" Then _path = value
                Fill()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return _pattern
            End Get
            Set(ByVal value As String)
                _pattern = value
                Fill()
            End Set
        End Property

        Public ReadOnly Property FileName() As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return SelectedItem.ToString
            End Get
        End Property

        Private Sub Fill()
            Items.Clear()
            Dim dir = _path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            If dir = "" OrElse Not Directory.Exists(dir) Then Exit Sub
            Dim names As New List(Of String)
            For Each f In Directory.GetFiles(dir)
                Dim n = System.IO.Path.GetFileName(f)
                For Each p In _pattern.Split(";"c)
                    If LCase(n) Like LCase(p.Trim) Then names.Add(n) : Exit For
                Next
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.AddRange(names.ToArray)
        End Sub
    End Class

End Namespace
