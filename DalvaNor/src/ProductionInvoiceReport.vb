''' <summary>
''' Production entries of a period and of one employee or "*All" (ProductionDataSet); the entry
''' picked in the list shows its used items (ProductionSDataSet) and produced items
''' (ProductionDDataSet).
''' </summary>
Public Class ProductionInvoiceReport
    ''' <summary>
    ''' Each DataSet feeds one grid. Production holds the entries, and the other two hold the used
    ''' and produced items of one entry.
    ''' </summary>
    Private ProductionSet As New ProductionDataSet
    Private SourceSet As New ProductionSDataSet
    Private DestinationSet As New ProductionDDataSet

    Private Sub ProductionInvoiceReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        TxtStartDate.Value = Today.Date.AddDays(-30)
        TxtEndDate.Value = Today.Date
        LoadLedgers(TxtFilterName, 4)
        TxtFilterName.Items.Add("*All")
        TxtFilterName.Text = "*All"
        ' Size and colour are kept by the advanced company types but are not in the DataSets.
        For Each t As DataTable In New DataTable() {SourceSet.ProductionS, DestinationSet.ProductionD}
            ' The columns are added before the grids are bound, so the generated grid columns
            ' include them and the Headings table can name them.
            t.Columns.Add("itemsize", GetType(String))
            t.Columns.Add("itemcolor", GetType(String))
        Next
        InvoiceList.DataSource = ProductionSet.Production
        SourceList.DataSource = SourceSet.ProductionS
        DestinationList.DataSource = DestinationSet.ProductionD
        ' Pairs of column name and heading; ID, TransCode and DateValue stay hidden.
        Dim Headings() As String = {"InvoiceNo", "Invoice No", "InvoiceDate", "Date", "EmployeeName", "Employee Name", "Salary", "Salary", _
            "TotalSqty", "Used Qty", "TotalSamount", "Used Amount", "TotaDqty", "Produced Qty", "TotalDamount", "Produced Amount", _
            "ItemName", "Stock Item", "ItemMrp", "MRP", "ItemRate", "Rate", "ItemQty", "Qty", "ItemAmount", "Amount", "itemsize", "Size", "itemcolor", "Color"}
        For Each Grid As DataGridView In New DataGridView() {InvoiceList, SourceList, DestinationList}
            For Each Col As DataGridViewColumn In Grid.Columns
                ' Headings is a flat list of name and heading pairs. IndexOf finds the column
                ' name, and the next slot holds its heading text. Columns not in the list, such as
                ' ID, TransCode and DateValue, are hidden.
                Dim k As Integer = Array.IndexOf(Headings, Col.Name)
                If k >= 0 Then Col.HeaderText = Headings(k + 1) Else Col.Visible = False
            Next
        Next
        LoadData()
    End Sub

    Sub LoadData()
        ' The ADODB command is used only for its text and parameter values. It is never executed
        ' here, so both forms share one filter.
        Dim Cmd As ADODB.Command = ProductionBalanceSheet.ProductionCommand(IsDatewiseFilter.Checked, TxtStartDate.Value, TxtEndDate.Value, TxtFilterName.Text)
        Dim Da As New OleDb.OleDbDataAdapter(Cmd.CommandText, New OleDb.OleDbConnection(DbfConnString))
        ' OleDb ? parameters are matched by position, so the names p0, p1 and so on only need to
        ' be distinct. The order follows Cmd.Parameters, which matches the placeholders.
        For i As Integer = 0 To Cmd.Parameters.Count - 1
            Da.SelectCommand.Parameters.AddWithValue("p" & i, Cmd.Parameters(i).Value)
        Next
        ' Clearing first stops a second Show from adding rows to the earlier ones.
        ProductionSet.Clear()
        Da.Fill(ProductionSet, "Production")
        ' The item grids are refreshed after every reload so they match the new entry list.
        LoadItems()
    End Sub

    ''' <summary>Shows the items of the entry under the cursor (the first one before any is picked).</summary>
    Sub LoadItems()
        ' With no entries at all, -1 is queried, so the item grids show only rows whose TransCode
        ' is -1.
        Dim TransCode As Single = -1
        If InvoiceList.CurrentRow IsNot Nothing Then
            TransCode = InvoiceList.CurrentRow.Cells("TransCode").Value
        ElseIf ProductionSet.Production.Rows.Count > 0 Then
            ' When no row is current yet, the first filled entry is used.
            TransCode = ProductionSet.Production(0).TransCode
        End If
        SourceSet.Clear()
        DestinationSet.Clear()
        ' The same TransCode selects the used items from productions and the produced items from
        ' productiond.
        Dim Da As New OleDb.OleDbDataAdapter("select * from productions where TransCode=?", New OleDb.OleDbConnection(DbfConnString))
        Da.SelectCommand.Parameters.AddWithValue("TransCode", TransCode)
        Da.Fill(SourceSet, "ProductionS")
        Da = New OleDb.OleDbDataAdapter("select * from productiond where TransCode=?", New OleDb.OleDbConnection(DbfConnString))
        Da.SelectCommand.Parameters.AddWithValue("TransCode", TransCode)
        Da.Fill(DestinationSet, "ProductionD")
    End Sub

    Private Sub InvoiceList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InvoiceList.SelectionChanged
        LoadItems()
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        LoadData()
    End Sub

    Private Sub IsDatewiseFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsDatewiseFilter.CheckedChanged
        TxtStartDate.Enabled = IsDatewiseFilter.Checked
        TxtEndDate.Enabled = IsDatewiseFilter.Checked
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Disposing closes the form.
        Me.Dispose()
    End Sub
End Class
