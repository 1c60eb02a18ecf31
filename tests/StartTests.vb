''' <summary>
''' The start (fresh database, company, login, main window) and the main menu: every wired item
''' opens its screen.
''' </summary>
Public Class StartTests

    ''' <summary>Fills and submits the Company and Login dialogs when they come up.</summary>
    Private Class StartDriver
        ''' <summary>
        ''' This Windows Forms timer ticks from the message loop, so it keeps firing while
        ''' StartSession's modal dialogs run their own loops.
        ''' </summary>
        Private WithEvents Tick As New Timer With {.Interval = 100}
        ''' <summary>
        ''' Passwords are tried in order, one for each time a visible Login is found.
        ''' </summary>
        Private ReadOnly Passwords As New Queue(Of String)
        ''' <summary>
        ''' Company forms already filled are remembered, so each one is filled and saved once even
        ''' while it stays open during its save.
        ''' </summary>
        Private ReadOnly Done As New HashSet(Of Object)

        Public Sub New(ParamArray passwordTries() As String)
            For Each p As String In passwordTries
                Passwords.Enqueue(p)
            Next
            Tick.Start()
        End Sub

        Public Sub [Stop]()
            Tick.Stop()
        End Sub

        ''' <summary>
        ''' Set while a queued click is still running; ticks that arrive meanwhile, including those
        ''' delivered by a message box's loop, do nothing.
        ''' </summary>
        Private Busy As Boolean

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            If Busy Then Exit Sub
            ' ToArray takes a snapshot of the open forms, because the clicks below can open or
            ' close forms while the loop runs.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If TypeOf f Is Company AndAlso Done.Add(f) Then
                    Dim c As Company = CType(f, Company)
                    c.TxtCmpName.Text = "Test Traders"
                    c.TxtCmpStreet.Text = "Main Road"
                    c.TxtCmpCity.Text = "Kochi"
                    c.txtCompanyType.SelectedIndex = 0
                    c.TxtKey.Text = "no-key"
                    c.TxtProdID.Text = "no-id"
                    Press(c, c.btnSave)
                ElseIf TypeOf f Is Login AndAlso f.Visible AndAlso Passwords.Count > 0 Then
                    Dim l As Login = CType(f, Login)
                    l.TxtPassword.Text = Passwords.Dequeue()
                    Press(l, l.BtnLogin)
                End If
            Next
        End Sub

        ''' <summary>Clicks from the message loop, so the message boxes the click shows get answered.</summary>
        Private Sub Press(f As Form, b As Button)
            Busy = True
            ' The click is queued to the form's message loop instead of running inside the tick;
            ' Busy is cleared only when PerformClick returns, after every dialog the click opened
            ' has closed.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                b.PerformClick()
                                                Busy = False
                                            End Sub))
        End Sub
    End Class

    <Fact>
    Public Sub FreshDatabase_CreatesCompany_LogsIn_ShowsMainForm()
        ' A fresh database has no company, so StartSession must bring up the Company form before
        ' the Login.
        TestDb.Fresh()
        mainModule.CurrentUserName = ""
        ' The wrong password comes first, producing the Invalid User Name message, and the second
        ' password then logs in as Admin.
        Dim driver As New StartDriver("wrong", "DEFAULT_ADMIN_PASSWORD")
        ' StartSession blocks until its dialogs finish; the driver fills them in from its timer
        ' ticks.
        Dim started As Boolean = MainForm.StartSession()
        driver.Stop()

        Assert.True(started)
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Invalid User Name"))
        Assert.Equal("Admin", mainModule.CurrentUserName)
        Assert.Equal(True, CBool(TestDb.Scalar("select IsTrail from company")))
        Assert.Equal("Admin", TestDb.Scalar("select LastUserName from company"))
        Dim f As New MainForm
        f.Show()
        Assert.True(f.IsMdiContainer)
        Assert.Equal("Test Traders", f.TxtStatusCompName.Text)
        f.SetStatusText("Saved Successfully....")
        Assert.Equal("Saved Successfully....", f.ST.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ClosedCompanyForm_EndsTheStart()
        TestDb.Fresh()
        ' Each tick presses UserButton1 on any open Company form, closing it without saving; the
        ' start must then return False with no company name stored.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    Dim c = Application.OpenForms.OfType(Of Company)().FirstOrDefault()
                                    If c IsNot Nothing Then c.BeginInvoke(New MethodInvoker(AddressOf c.UserButton1.PerformClick))
                                End Sub
        closer.Start()
        Dim started As Boolean = MainForm.StartSession()
        closer.Stop()
        Assert.False(started)
        Assert.Null(TestDb.Scalar("select cmpname from company"))
    End Sub

    <Fact>
    Public Sub CompanyNameOfSpacesIsRefused()
        TestDb.Fresh()
        Dim f As New Company
        f.Show()
        ' A name of spaces alone must be refused with a message and leave no company row with a
        ' name.
        f.TxtCmpName.Text = "     "
        f.TxtCmpStreet.Text = "Main Road"
        f.TxtCmpCity.Text = "Kochi"
        f.txtCompanyType.SelectedIndex = 0
        f.TxtKey.Text = "no-key"
        f.TxtProdID.Text = "no-id"
        f.btnSave.PerformClick()
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Please Enter The Company Name"))
        Assert.Null(TestDb.Scalar("select cmpname from company"))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Forgot Password at the login: the right answer opens UserSettings, which saves a new password
    ''' and disposes itself. PasswordRecover then takes clicks again and can be closed, the Login
    ''' after it, and the new password logs in. Each step acts on the window a click reaches.
    ''' </summary>
    <Fact>
    Public Sub PasswordRecoveredAtLogin_LeavesTheWindowsUsable_NewPasswordLogsIn()
        TestDb.FreshCompany()
        ' Steps pair with the kinds queue below: each step runs only when the window a click
        ' reaches is of the next expected type.
        Dim steps As New Queue(Of Action(Of Form))({
            Sub(f) TestDb.CallPrivate(f, "LnkForgot_LinkClicked", f, New LinkLabelLinkClickedEventArgs(Nothing)),
            Sub(f)
                CType(f, PasswordRecover).TxtPassA.Text = "DEFAULT_ADMIN_PASSWORD"
                CType(f, PasswordRecover).UserButton1.PerformClick()
            End Sub,
            Sub(f)
                CType(f, UserSettings).TxtNewPassword.Text = "Secret123"
                CType(f, UserSettings).TxtNewConPassword.Text = "Secret123"
                CType(f, UserSettings).UserButton2.PerformClick()
            End Sub,
            Sub(f) f.Close(),
            Sub(f)
                CType(f, Login).TxtPassword.Text = "Secret123"
                CType(f, Login).BtnLogin.PerformClick()
            End Sub})
        ' PasswordRecover appears twice: once to answer the question, and again once UserSettings
        ' has gone.
        Dim kinds As New Queue(Of Type)({GetType(Login), GetType(PasswordRecover), GetType(UserSettings), GetType(PasswordRecover), GetType(Login)})
        Dim giveUp As Date = Date.Now.AddSeconds(10)
        Dim driver As New Timer With {.Interval = 100}
        AddHandler driver.Tick, Sub()
                                    Dim open As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
                                    ' A form with a modal dialog over it is disabled, so the last
                                    ' enabled, visible form is the one a click would reach.
                                    Dim reached As Form = open.LastOrDefault(Function(f) f.Enabled AndAlso f.Visible)
                                    ' After ten seconds the last open form is disposed on each
                                    ' tick, unwinding the dialogs so StartSession returns and the
                                    ' kinds count reports which step was never reached.
                                    If Date.Now > giveUp AndAlso open.Length > 0 Then ' stuck: end the dialogs, innermost first
                                        open.Last().Dispose()
                                    ElseIf kinds.Count > 0 AndAlso reached IsNot Nothing AndAlso reached.GetType() Is kinds.Peek() Then
                                        kinds.Dequeue()
                                        Dim act As Action(Of Form) = steps.Dequeue()
                                        ' The step runs from the reached form's message loop
                                        ' instead of inside the tick, so dialogs it opens can
                                        ' still be driven by later ticks.
                                        reached.BeginInvoke(New MethodInvoker(Sub() act(reached)))
                                    End If
                                End Sub
        driver.Start()
        Dim started As Boolean = MainForm.StartSession()
        driver.Stop()

        ' All five expected windows were reached in order.
        Assert.Equal(0, kinds.Count)
        Assert.True(started)
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Password is changed"))
    End Sub

    ''' <summary>
    ''' The status bar's Opened Forms list holds every open screen (the Day Book and Cash Book too,
    ''' whose handlers once showed them before they were children); the one chosen comes forward
    ''' maximised and active, as its menu item shows it.
    ''' </summary>
    <Fact>
    Public Sub OpenedFormsList_HoldsEveryScreen_ChosenOneComesForwardMaximised()
        TestDb.FreshCompany()
        Dim main As New MainForm
        main.Show()
        ' Day Book and Cash Book each open a CustomerReport child with the same caption, which is
        ' why that caption should appear twice in the list.
        main.DayBookToolStripMenuItem.PerformClick()
        main.CashBookToolStripMenuItem.PerformClick()
        main.LedgerAddressListToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim books As CustomerReport() = main.MdiChildren.OfType(Of CustomerReport)().ToArray()
        Dim addressList As ledgers = main.MdiChildren.OfType(Of ledgers)().Single()
        ' The address list was opened last and is maximised, so its bounds serve as the maximised
        ' size the chosen book must match.
        Dim maximised As Rectangle = addressList.Bounds

        ' The drop-down is opened before its items are read, so anything built on opening is
        ' already in place.
        main.OpenedFormList.ShowDropDown()
        Dim listed As List(Of String) = main.OpenedFormList.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
        Assert.Contains(addressList.Text, listed)
        Assert.Equal(2, listed.Where(Function(t) t = books(0).Text).Count())
        main.OpenedFormList.DropDownItems(listed.IndexOf(books(0).Text)).PerformClick()
        Application.DoEvents()
        Assert.Contains(main.ActiveMdiChild, books)
        Assert.Equal(maximised, main.ActiveMdiChild.Bounds)
        main.Dispose()
    End Sub

    ''' <summary>Items with no screen of their own; the four trial-locked ones only show a message.</summary>
    Private Shared ReadOnly Inert As String() = {"ProfitReport", "StockFlow", "IncommingStock", "OutgoiningStock", "Attendance",
        "CreateSalary", "SingleLedgerPayment", "SingleLedgerReceipt", "PaymentVouchers", "ReceiptVouchers", "SetDefaultBackupPath",
        "SetBackgroundWallpaper", "About", "Help", "SpilitDatabase", "Exit", "AutoBackup"}
    Private Shared ReadOnly Locked As String() = {"SoftwareSettings", "PrintingSettings", "UserSettings", "ExecuteSQLQuery"}

    <Fact>
    Public Sub EveryWiredMenuItem_OpensItsScreen()
        TestDb.FreshCompany(0)
        Dim main As New MainForm
        main.Show()
        Dim dialogs As New List(Of String)
        ' Any modal dialog other than a message box is recorded and disposed, so an item that
        ' opens only a dialog still counts as opening something and does not block the loop.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each d As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If d.Modal AndAlso Not d.GetType().Name.Contains("MessageBox") Then
                                            dialogs.Add(d.GetType().Name)
                                            d.Dispose()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Dim failures As New List(Of String)
        Dim current As String = ""
        ' Exceptions that reach Application.ThreadException are not caught by the Try below, so
        ' they are recorded under the name of the item being clicked.
        Dim onError As Threading.ThreadExceptionEventHandler = Sub(o, ev) failures.Add(current & ": " & ev.Exception.Message)
        AddHandler Application.ThreadException, onError
        Dim checkedItems As Integer = 0
        For Each item As ToolStripMenuItem In Leaves(main.MainMenuStrip.Items)
            ' The suffix and trailing 0, 1 and 2 characters are stripped so duplicate items share
            ' a key: About12ToolStripMenuItem becomes About.
            Dim key As String = item.Name.Replace("ToolStripMenuItem", "").TrimEnd("0"c, "1"c, "2"c)
            If Inert.Contains(key) Then Continue For
            ' Every form except the main window is closed before each click, so a count above one
            ' means this item opened something.
            For Each other As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If other IsNot main Then other.Dispose()
            Next
            dialogs.Clear()
            current = item.Name
            TestDb.Messages.Clear()
            Try
                item.PerformClick()
                Application.DoEvents()
            Catch ex As Exception
                failures.Add(item.Name & ": " & ex.Message)
                Continue For
            End Try
            Dim opened As Boolean = Application.OpenForms.Count > 1 OrElse dialogs.Count > 0
            If Locked.Contains(key) Then
                ' A locked item must open nothing and must show the trial-period message.
                If opened OrElse Not TestDb.Messages.Any(Function(m) m.StartsWith("This is Trail Period")) Then failures.Add(item.Name & ": not locked")
            ElseIf Not opened Then
                failures.Add(item.Name & ": opened nothing")
            End If
            checkedItems += 1
        Next
        closer.Stop()
        RemoveHandler Application.ThreadException, onError
        main.Dispose()
        Assert.True(failures.Count = 0, String.Join(vbLf, failures))
        ' Requiring more than 60 checked items stops the test passing when few menu items are
        ' found.
        Assert.True(checkedItems > 60, "only " & checkedItems & " items checked")
    End Sub

    ''' <summary>
    ''' Only items without a drop-down are collected, by recursion through the submenus; OfType
    ''' skips separators and other non-menu items.
    ''' </summary>
    Private Shared Function Leaves(items As ToolStripItemCollection) As List(Of ToolStripMenuItem)
        Dim l As New List(Of ToolStripMenuItem)
        For Each i As ToolStripMenuItem In items.OfType(Of ToolStripMenuItem)()
            If i.HasDropDownItems Then l.AddRange(Leaves(i.DropDownItems)) Else l.Add(i)
        Next
        Return l
    End Function
End Class
