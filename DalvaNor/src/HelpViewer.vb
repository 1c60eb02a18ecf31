''' <summary>
''' Shows the text of a help resource embedded in the program, named as in
''' "DalvaNor.Report1.rdlc", or says plainly that the program does not hold it.
''' </summary>
Public Class HelpViewer

    Public Sub New(ByVal ResourceName As String)
        InitializeComponent()
        Me.Text = "Help - " & ResourceName
        Dim HelpStream As IO.Stream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(ResourceName)
        If HelpStream Is Nothing Then
            TxtHelp.Text = "The help """ & ResourceName & """ is not in this program, so no help can be shown here."
        Else
            Using Reader As New IO.StreamReader(HelpStream)
                TxtHelp.Text = Reader.ReadToEnd()
            End Using
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub
End Class
