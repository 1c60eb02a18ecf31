' Builds a VAT computation report for a chosen date range and shows VAT form files in an embedded
' browser. LoadReports empties the Vatreport table, then adds one Purchase row and one Sales row
' for each VAT ledger with a nonzero rate, summing ledgerbook entries within the dates. It then
' stamps every row with the net payable or refundable figure and calls LoadPrintValues.
' LoadPrintValues reads the table back through a separate OleDb connection and binds it to a
' Crystal report. Picking a file in the list opens it in the browser, whose document is kept in
' oDocument.
Imports System.IO
Imports System.Windows.Forms.Application
Imports OleDb
Public Class VatReports
    Dim oDocument As Object

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Call LoadReports()
    End Sub

    ''' <summary>
    ''' The range defaults to the current month. The end date is built from DaysInMonth, so a 30-day
    ''' month ends on day 30. Both dates are built as day/month/year strings.
    ''' </summary>
    Private Sub VatReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TxtStartDate.Value = "01/" & Today.Date.Month & "/" & Today.Year
        TxtEndDate.Value = System.DateTime.DaysInMonth(Today.Year, Today.Month) & "/" & Today.Date.Month & "/" & Today.Year
        FileListBox1.Path = APPApplicationPath & "\VAT Forms\"
    End Sub
    Public Sub LoadReports()

        Dim rsRecord As ADODB.Recordset
        Dim rsTemp As ADODB.Recordset
        Dim rsReport As ADODB.Recordset
        Dim strSql As String

        Dim SalesValue As Double
        Dim SalesAmount As Double

        Dim I As Integer
        Dim K As Integer

        Dim TmpDate As DateTimePicker

        ' If the dates are reversed, the two picker references are swapped, so later code reads
        ' the earlier date as the start.
        If TxtStartDate.Value > TxtEndDate.Value Then
            TmpDate = TxtStartDate
            TxtStartDate = TxtEndDate
            TxtEndDate = TmpDate
        End If

        rsRecord = New ADODB.Recordset
        rsReport = New ADODB.Recordset
        rsTemp = New ADODB.Recordset

        strSql = ""
        ' The table is emptied first so that each run rebuilds the report from scratch. This
        ' delete runs through Recordset.Open.
        strSql = "delete * from Vatreport"
        rsRecord.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        SalesValue = 0
        SalesAmount = 0
        strSql = "Select * from Vatreport"
        ' Opened with an optimistic lock so the loop can AddNew into it.
        rsReport.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only ledgers with a nonzero VAT rate produce report rows.
        strSql = "Select * from vatledgers where vatper<>0"
        rsRecord.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rsRecord.RecordCount > 0 Then
            rsRecord.MoveFirst()
            ' Each VAT ledger record produces exactly two report rows: an input (Purchase) row and
            ' an output (Sales) row.
            For I = 1 To rsRecord.RecordCount
                SalesValue = 0

                ' vhdatevalue is compared against OLE Automation date numbers. Taking .Date drops
                ' the time, and BETWEEN includes both whole end days. Input tax is a debit
                ' balance, so the query computes dr minus cr.
                strSql = "select sum(dr)-sum(cr) as DrCr from ledgerbook where ledgername='" & Replace(rsRecord.Fields("InputVatName").Value & "", "'", "''") & "' and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ") "
                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If rsTemp.RecordCount > 0 Then
                    ' SUM over no matching rows returns NULL, which is taken as zero.
                    If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                        SalesValue = 0
                    Else
                        SalesValue = rsTemp.Fields("drcr").Value
                    End If
                End If
                rsTemp.Close()

                SalesAmount = 0
                ' Purchase and purchase-return ledgers are netted together into a single amount
                ' for the rate.
                strSql = "select sum(dr)-sum(cr) as DrCr from ledgerbook where (ledgername='" & Replace(rsRecord.Fields("PurchaseVatName").Value & "", "'", "''") & "' or ledgername='" & Replace(rsRecord.Fields("PurchaseRetVatName").Value & "", "'", "''") & "') " & " and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ") "
                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If rsTemp.RecordCount > 0 Then
                    If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                        SalesAmount = 0
                    Else
                        SalesAmount = rsTemp.Fields("drcr").Value
                    End If
                End If
                rsTemp.Close()

                ' In the Purchase row, vatvalue holds the input-tax ledger net and vatAmount holds
                ' the purchase accounts net.
                rsReport.AddNew()

                rsReport.Fields("Vatgroup").Value = "Purchase"
                rsReport.Fields("Vattype").Value = "B.Input Tax"
                rsReport.Fields("vatname").Value = rsRecord.Fields("InputVatName").Value
                rsReport.Fields("vatvalue").Value = SalesValue
                rsReport.Fields("vatAmount").Value = SalesAmount
                rsReport.Fields("vatrate").Value = rsRecord.Fields("vatper").Value
                rsReport.Update()

                SalesValue = 0
                ' Output tax is a credit balance, so the sign is reversed to cr minus dr.
                strSql = "select sum(cr)-sum(Dr) as DrCr from ledgerbook where ledgername='" & Replace(rsRecord.Fields("outputVatName").Value & "", "'", "''") & "' and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ") "
                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If rsTemp.RecordCount > 0 Then
                    If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                        SalesValue = 0
                    Else

                        SalesValue = rsTemp.Fields("drcr").Value
                    End If
                End If
                rsTemp.Close()

                SalesAmount = 0
                ' Sales and sales-return ledgers are netted together, as on the purchase side.
                strSql = "select sum(Cr)-sum(Dr) as DrCr from ledgerbook where (ledgername='" & Replace(rsRecord.Fields("SalesVatName").Value & "", "'", "''") & "' or ledgername='" & Replace(rsRecord.Fields("SalesRetVatName").Value & "", "'", "''") & "') " & " and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ") "
                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If rsTemp.RecordCount > 0 Then
                    If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                        SalesAmount = 0
                    Else
                        SalesAmount = rsTemp.Fields("drcr").Value
                    End If
                End If
                rsTemp.Close()

                rsReport.AddNew()

                rsReport.Fields("Vatgroup").Value = "Sales"
                rsReport.Fields("Vattype").Value = "A.OutPut Tax"
                rsReport.Fields("vatname").Value = rsRecord.Fields("outputVatName").Value
                rsReport.Fields("vatvalue").Value = SalesValue
                rsReport.Fields("vatAmount").Value = SalesAmount
                rsReport.Fields("vatrate").Value = rsRecord.Fields("vatper").Value
                rsReport.Update()

                rsRecord.MoveNext()

            Next
            ' The loop's own rows are totalled by group to find the net position.
            SalesValue = 0
            SalesAmount = 0
            strSql = "select sum(vatvalue) as drcr from vatreport where vatgroup='Sales'"
            rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsTemp.RecordCount > 0 Then
                If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                    SalesValue = 0
                Else
                    SalesValue = rsTemp.Fields("drcr").Value
                End If
            End If
            rsTemp.Close()
            strSql = "select sum(vatvalue) as drcr from vatreport where vatgroup='Purchase'"
            rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsTemp.RecordCount > 0 Then
                If IsDBNull(rsTemp.Fields("drcr").Value) = True Then
                    SalesAmount = 0
                Else
                    SalesAmount = rsTemp.Fields("drcr").Value
                End If
            End If
            rsTemp.Close()
            ' For example, Sales 500 and Purchase 300 gives VAT payable of 200. Sales 300 and
            ' Purchase 500 gives refundable 200. Equal totals fall into the refundable branch with
            ' 0. The update has no WHERE clause, so every row carries the same f1 and n1.
            If SalesValue - SalesAmount > 0 Then
                strSql = "update vatreport set f1='VAT Payble ' , n1=" & SalesValue - SalesAmount

                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                strSql = "update vatreport set f1='VAT Refundable/Carried Forward ' , n1=" & SalesAmount - SalesValue

                rsTemp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If
        ' Both recordsets are closed before rsReport is reopened on the finished table.
        rsReport.Close()
        rsRecord.Close()
        strSql = "Select * from Vatreport"
        rsReport.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rsReport.RecordCount > 0 Then
            For K = 0 To 100
            Next
        End If
        rsReport.Close()
        ' The report is only shown after the table has been fully rebuilt.
        Call LoadPrintValues()
    End Sub
    ''' <summary>
    ''' Reads VatReport through a new OleDb connection built from DbfConnString, not through Conn.
    ''' It fills the typed dataset, binds it to the report and sets the header text objects.
    ''' </summary>
    Public Sub LoadPrintValues()
        Dim MyRpt As New VatReportRpt
        Dim myTable As New VatReportDataSet

        myTable.Clear()


        MyRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter

        Dim MyConnection As OleDbConnection
        Dim MyDataAdapter As OleDbDataAdapter
        MyConnection = New OleDbConnection(DbfConnString)
        MyDataAdapter = New OleDbDataAdapter("select * from VatReport", MyConnection)
        ' The table name VATREPORT is the name under which the report reads the filled data.
        MyDataAdapter.Fill(myTable, "VATREPORT")
        MyRpt.SetDataSource(myTable)

        CType(MyRpt.Section1.ReportObjects.Item("cmpname"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Name
        CType(MyRpt.Section1.ReportObjects.Item("cmptitle"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        CType(MyRpt.Section1.ReportObjects.Item("cmpledger"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "VAT Computations Report"
        ' The period label uses the pickers as they stand after LoadReports, including any swap it
        ' made.
        CType(MyRpt.Section1.ReportObjects.Item("cmpperiod"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Period :" & TxtStartDate.Value.Date & " To " & TxtEndDate.Value.Date
        CrystalReportViewer1.ReportSource = MyRpt
        Me.CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Clears the stored document and navigates the browser to the selected file. Any navigation
    ''' error is swallowed.
    ''' </summary>
    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged
        Try
            oDocument = Nothing
            ' Navigates to the specified file name.
            AxWebBrowser1.Navigate(FileListBox1.Path & "\" & FileListBox1.FileName.ToString)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the loaded document once navigation completes. Errors here are ignored.
    ''' </summary>
    Private Sub AxWebBrowser1_NavigateComplete2(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NavigateComplete2Event) Handles AxWebBrowser1.NavigateComplete2
        On Error Resume Next
        'Store the browser Document.
        oDocument = e.pDisp.Document
    End Sub
End Class
