' Stands in for AxSHDocVw.AxWebBrowser (the Internet Explorer ActiveX control). It shows which file it was
' sent to (or that the file is missing) and raises NavigateComplete2; it renders no document.
Imports System.ComponentModel
Imports System.IO

Namespace AxSHDocVw

    Public Delegate Sub DWebBrowserEvents2_NavigateComplete2EventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_NavigateComplete2Event)

    Public Class DWebBrowserEvents2_NavigateComplete2Event
        Public pDisp As Object
        Public URL As Object

        Public Sub New(ByVal pDisp As Object, ByVal URL As Object)
            Me.pDisp = pDisp
            Me.URL = URL
        End Sub
    End Class

    Public Class AxWebBrowser
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private ReadOnly _label As New Label
        Private _document As String

        Public Event NavigateComplete2 As DWebBrowserEvents2_NavigateComplete2EventHandler

        Public Sub New()
            _label.Dock = DockStyle.Fill
            _label.TextAlign = ContentAlignment.MiddleCenter
            Controls.Add(_label)
        End Sub

        Public Property OcxState As AxHost.State

        ' The file now shown; the browser itself is handed on as pDisp, as the real control does.
        Public ReadOnly Property Document() As Object
            Get
                Return _document
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            Dim p = URL.Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar)
            Dim twice As String = Path.DirectorySeparatorChar & Path.DirectorySeparatorChar
            While p.Contains(twice)
                p = p.Replace(twice, Path.DirectorySeparatorChar)
            End While
            If File.Exists(p) Then
                _document = Path.GetFullPath(p)
                _label.Text = _document
            Else
                _document = Nothing
                _label.Text = "File not found: " & p
            End If
            RaiseEvent NavigateComplete2(Me, New DWebBrowserEvents2_NavigateComplete2Event(Me, URL))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
