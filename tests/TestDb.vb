Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test set-up through the program's own start-up code: a fresh folder, the database created from
''' the shipped script, and (for FreshCompany) the company made by the Company form as a user does.
''' Message boxes are answered by a timer: the next queued answer, else Yes, else OK.
''' </summary>
Public Module TestDb
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of String)
    Private WithEvents Answerer As Timer

    Public Function Fresh() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dalvanor-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' Forms an earlier test left open are disposed and the garbage finalized here, while nothing
        ' draws: left to the finalizer thread beside later tests, or to the end of the run, libgdiplus
        ' has aborted runs freeing fonts; and a check of open forms (a ledger rename) saw them.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Messages.Clear()
        Answers.Clear()
        StartAnswering()
        mainModule.SetApplicationPaths(folder)
        mainModule.OpenDatabaseOnDemand()
        Return folder
    End Function

    Public Function FreshCompany(Optional companyType As Integer = 0) As String
        Dim folder As String = Fresh()
        Dim f As New Company
        f.Show()
        f.TxtCmpName.Text = "Test Traders"
        f.TxtCmpStreet.Text = "Main Road"
        f.TxtCmpCity.Text = "Kochi"
        f.txtCompanyType.SelectedIndex = companyType
        f.TxtKey.Text = "no-key"
        f.TxtProdID.Text = "no-id"
        f.btnSave.PerformClick()
        mainModule.OpenDatabaseOnDemand()
        mainModule.CurrentUserName = "Admin"
        Messages.Clear()
        Return folder
    End Function

    ''' <summary>Calls a form's or control's own (private) handler or method by name.</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Static)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = New Object() {target, EventArgs.Empty}
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Returns the first value of a query on the program's connection.</summary>
    Public Function Scalar(sql As String) As Object
        Dim rs As New ADODB.Recordset
        rs.Open(sql, mainModule.Conn, 3, 3)
        Dim v As Object = Nothing
        If rs.RecordCount > 0 Then v = rs.Fields(0).Value
        rs.Close()
        Return v
    End Function

    Private Sub StartAnswering()
        If Answerer Is Nothing Then
            Answerer = New Timer With {.Interval = 50}
            Answerer.Start()
        End If
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.GetType().Name.Contains("MessageBox") Then Continue For
            Dim buttons = f.Controls.OfType(Of Button)().ToList()
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
            Dim wanted As String = If(Answers.Count > 0, Answers.Dequeue(), "Yes")
            Dim pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = wanted)
            If pick Is Nothing Then pick = buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
            If pick Is Nothing AndAlso buttons.Count > 0 Then pick = buttons(0)
            If pick IsNot Nothing Then pick.PerformClick() Else f.Close()
            Exit For
        Next
    End Sub
End Module

''' <summary>Runs an action once on the first open modal form of type T (a dialog the code shows).</summary>
Public Class OnModal(Of T As Form)
    Implements IDisposable
    Private WithEvents Tick As New Timer With {.Interval = 50}
    Private ReadOnly Act As Action(Of T)

    Public Sub New(act As Action(Of T))
        Me.Act = act
        Tick.Start()
    End Sub

    Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
        Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Modal)
        If f Is Nothing Then Exit Sub
        Tick.Stop()
        Act(f)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
