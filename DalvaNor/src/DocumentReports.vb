''' <summary>
''' Previews a single transport document selected by its document number. On load, the form fills
''' the picker with the docno of every row in transactions, read through the shared ADODB
''' connection. On the button click, LoadReport queries transactions, Expenses and incomes for that
''' docno over OleDb, each into its own typed dataset. It then binds them to the main report and its
''' two subreports and swaps the result into the viewer.
''' </summary>
Public Class DocumentReports


    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click

        LoadReport()

    End Sub

    Sub LoadReport()

        ' With nothing chosen, the user is prompted and no query runs.
        If TxtDocNo.Text.Length = 0 Then

            MsgBox("Please Select The Document Number ")

            TxtDocNo.Focus()
            Exit Sub

        End If

        Dim TransSet As New TransactionDataSet()
        Dim ExpenseSet As New ExpenseDataSet()
        Dim IncomesSet As New IncomeDataSet()

        Dim MyConn As OleDb.OleDbConnection
        Dim Da As OleDb.OleDbDataAdapter

        TransSet.Clear()

        MyConn = New OleDb.OleDbConnection(DbfConnString)
        ' The ? placeholder is positional in OleDb. The parameter name passed below is only a
        ' label, and the value binds by order.
        Da = New OleDb.OleDbDataAdapter("select * from transactions where docno=?", MyConn)
        Da.SelectCommand.Parameters.AddWithValue("docno", TxtDocNo.Text)
        ' Fill opens the connection itself and closes it again when done.
        Da.Fill(TransSet, "transactions")

        ExpenseSet.Clear()

        Dim MyConn1 As OleDb.OleDbConnection
        Dim Da1 As OleDb.OleDbDataAdapter

        MyConn1 = New OleDb.OleDbConnection(DbfConnString)
        Da1 = New OleDb.OleDbDataAdapter("select * from Expenses where docno=?", MyConn1)
        Da1.SelectCommand.Parameters.AddWithValue("docno", TxtDocNo.Text)
        Da1.Fill(ExpenseSet, "Expenses")

        IncomesSet.Clear()

        Dim MyConn2 As OleDb.OleDbConnection
        Dim Da2 As OleDb.OleDbDataAdapter

        MyConn2 = New OleDb.OleDbConnection(DbfConnString)
        Da2 = New OleDb.OleDbDataAdapter("select * from incomes where docno=?", MyConn2)
        Da2.SelectCommand.Parameters.AddWithValue("docno", TxtDocNo.Text)
        Da2.Fill(IncomesSet, "incomes")

        Dim Crep As TrasportDocReport = New TrasportDocReport

        Crep.SetDataSource(TransSet)

        ' Subreports are matched by position: index 0 receives expenses and index 1 receives
        ' incomes.
        Crep.Subreports(0).SetDataSource(ExpenseSet)
        Crep.Subreports(1).SetDataSource(IncomesSet)

        ' The previous report is captured before replacement and disposed only after the viewer
        ' points at the new one. This frees each earlier report document on every reload.
        Dim OldRep As Object = CrystalReportViewer2.ReportSource

        CrystalReportViewer2.ReportSource = Crep

        If TypeOf OldRep Is IDisposable Then DirectCast(OldRep, IDisposable).Dispose()

        CrystalReportViewer2.RefreshReport()


    End Sub

    Private Sub DocumentReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Resolution As System.Drawing.Rectangle = My.Computer.Screen.WorkingArea

        ' Screens whose working area is at most 1024 pixels wide, such as 1024×768, switch the
        ' form to an 8-point font.
        If Resolution.Width <= 1024 Then

            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, System.Drawing.FontStyle.Regular)

        End If


        TxtDocNo.Items.Clear()

        Dim save As ADODB.Recordset

        save = New ADODB.Recordset


        ' A static cursor makes RecordCount available, so the loop can run exactly that many
        ' times. It adds one entry per transaction row.
        save.Open("select * from transactions", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If save.RecordCount > 0 Then
            save.MoveFirst()
            For i = 1 To save.RecordCount

                TxtDocNo.Items.Add(save.Fields("docno").Value)

                save.MoveNext()

            Next
        End If

        save.Close()


    End Sub
End Class
