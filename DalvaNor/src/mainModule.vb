Imports ADODB

''' <summary>
''' The program's shared state: the open database, the company and settings records, the default
''' ledgers and voucher colours, and the helpers every screen uses.
''' </summary>
Module mainModule
    ''' <summary>Stored in ledgerbook.vhtype and passed to Printingset as a Byte.</summary>
    Public Enum VoucherType As Byte
        Receipt = 1
        Payment = 2
        Bills = 3
        Purchase = 4
        PurchaseVoucher = 5
        PurchaseRetVoucher = 6
        Sales = 7
        PurchaseReturns = 8
        SalesVoucher = 9
        SalesReturnVoucher = 10
        Journal = 11
        Contra = 12
        SalesReturns = 13
    End Enum

    ''' <summary>A number series; each is a counter column of the company row.</summary>
    Public Enum InvoiceTypeEnm
        SalesInvoice
        SalesReturn
        PurchaseInvoice
        PurchaseReturn
        ProductionInvoice
        EmpSalaryVoucher
        PurchaseVoucher
        PurchaseRetVoucher
        SalesVoucher
        SalesRetVoucher
        Payment
        Receipt
        Counta
        Journal
    End Enum

    ''' <summary>The index of the company-type combo.</summary>
    Public Enum CompanyTypeStruct As Byte
        Simple = 0
        Simplewithvat = 1
        Advance = 2
        AdvanceWithVat = 3
        AdvanceSimpleWithoutColor = 4
        AdvanceWithoutColor = 5
        AdvancedWithADDDiscountLVH = 6
    End Enum

    Public Structure CompanyDetailsStruct
        Public Name As String
        Public Address As String
        Public City As String
        Public ZipPin As String
        Public CompanyType As Byte
        Public IsAutobackup As Boolean
    End Structure

    Public Structure AppSettingsStruct
        Public ISAutoCreateStock As Boolean
        Public IsAllowZeroAmount As Boolean
        Public AllowLastPriceRate As Boolean
        Public IsCustomerPriceList As Boolean
        Public IsSupplemetoryDetails As Boolean
        Public IsAutoBackup As Boolean
        Public DefalutPaymentMethod As String
    End Structure

    Public Conn As New ADODB.Connection
    Public DbfConnString As String = ""
    Public APPApplicationPath As String = ""
    Public APPDataBasePath As String = ""
    Public APPPhotoPath As String = ""
    Public DefaultBackupPath As String = ""
    Public AppDatabaseName As String = "Company.mdb"
    Public CompanyDetails As CompanyDetailsStruct
    Public MyAppSettings As AppSettingsStruct
    Public CompanyType As CompanyTypeStruct
    Public CurrentUserName As String = "Admin"

    Public DefCashAccount As String = ""
    Public DefSalesAccount As String = ""
    Public DefSalesReturnAccount As String = ""
    Public DefPurchaseAccount As String = ""
    Public DefPurchaseReturnAccount As String = ""
    Public DefCashDiscountDrAccount As String = ""
    Public DefCashDiscountCrAccount As String = ""
    Public DefServiceChargeCrAccount As String = ""
    Public DefSalaryAccount As String = ""

    Public SalesVhColor As Color = Color.White
    Public SalesRetVhColor As Color = Color.White
    Public PurchaseVhColor As Color = Color.White
    Public PurchaseRetVhColor As Color = Color.White
    Public PaymentVhColor As Color = Color.White
    Public ReceiptVhColor As Color = Color.White
    Public JournalVhColor As Color = Color.White
    Public ContraVhcolor As Color = Color.White

    ' Hand-over values between a picker or create dialog and the form that opened it.
    Public SalesOpenTransCode As Single = -1
    Public SalesRetOpenTransCode As Single = -1
    Public PurchaseOpenTransCode As Single = -1
    Public PurchaseRetOpenTransCode As Single = -1
    Public OpenProductionTransCode As Single = -1
    Public CreateLedgerName As String = ""
    Public CreateStockCodeName As String = ""

    ' Printing: set by the print dialog, read by the invoice screens.
    Public SelectedSchemeName As String = ""
    Public SelectedVoucherType As VoucherType
    Public PrintCopies As Short = 1
    Public PrintOption As Integer = 0
    Public MaxInvoicePages As Integer = 10
    ''' <summary>The VAT rates in the order GetVatFieldNames lists their columns.</summary>
    Public VatList As New VatRateList

    Public Class VatRateList
        Public ReadOnly Items As New ArrayList
    End Class

#Region "Start-up"
    Public Sub SetApplicationPaths(ByVal folder As String)
        APPApplicationPath = folder.TrimEnd("\"c, "/"c)
        AppDatabaseName = "Company.mdb"
        APPDataBasePath = APPApplicationPath & "\" & AppDatabaseName
        ' Image.Save/FromFile reach GDI+ directly, which takes no "\" for a separator on Mono.
        APPPhotoPath = IO.Path.Combine(APPApplicationPath, "Image") & IO.Path.DirectorySeparatorChar
        DefaultBackupPath = APPApplicationPath & "\Backup"
        IO.Directory.CreateDirectory(APPApplicationPath & "\Image")
        IO.Directory.CreateDirectory(DefaultBackupPath)
    End Sub

    ''' <summary>
    ''' (Re)opens Conn on the database file, creating it from Database.sql when it is missing, and
    ''' loads the company, settings, default ledgers, colours and last user.
    ''' </summary>
    Public Sub OpenDatabaseOnDemand()
        Dim IsNewFile As Boolean = Not IO.File.Exists(APPDataBasePath)
        DbfConnString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & APPDataBasePath & ";Jet OLEDB:Database Password=DB_PASSWORD"
        Conn.Close()
        Conn.ConnectionString = DbfConnString
        Conn.Open()
        If IsNewFile Then
            Dim Script As String = IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "Database.sql")
            Conn.Execute(IO.File.ReadAllText(Script))
        End If

        CompanyDetails = New CompanyDetailsStruct With {.Name = "", .Address = "", .City = "", .ZipPin = ""}
        CompanyType = CompanyTypeStruct.Simple
        Dim Rs As Recordset = Query("select * from company")
        If Rs.RecordCount > 0 Then
            CompanyDetails.Name = Rs.Fields("CmpName").Value & ""
            CompanyDetails.Address = Rs.Fields("CmpAddress").Value & ""
            CompanyDetails.City = Rs.Fields("CmpCity").Value & ""
            CompanyDetails.ZipPin = Rs.Fields("CmpZipCode").Value & ""
            CompanyDetails.CompanyType = CByte(Nz(Rs.Fields("CompanyType").Value))
            CompanyDetails.IsAutobackup = IsTrue(Rs.Fields("AutoBackup").Value)
            CompanyType = CType(CompanyDetails.CompanyType, CompanyTypeStruct)
            If (Rs.Fields("LastUserName").Value & "") <> "" Then CurrentUserName = Rs.Fields("LastUserName").Value
        End If
        Rs.Close()

        MyAppSettings = New AppSettingsStruct With {.DefalutPaymentMethod = "Cash"}
        Rs = Query("select * from settings")
        If Rs.RecordCount > 0 Then
            MyAppSettings.ISAutoCreateStock = IsTrue(Rs.Fields("AutoCreatestock").Value)
            MyAppSettings.IsAllowZeroAmount = IsTrue(Rs.Fields("AllowZeroAmount").Value)
            MyAppSettings.AllowLastPriceRate = IsTrue(Rs.Fields("IsLastPrice").Value)
            MyAppSettings.IsCustomerPriceList = IsTrue(Rs.Fields("CustomerPriceList").Value)
            MyAppSettings.IsSupplemetoryDetails = IsTrue(Rs.Fields("IsSupDetails").Value)
            MyAppSettings.IsAutoBackup = IsTrue(Rs.Fields("IsAllowAutoBackup").Value)
            MyAppSettings.DefalutPaymentMethod = Rs.Fields("PaymentMethod").Value & ""
        End If
        Rs.Close()

        LoadDefaultLedgers()
        LoadColors()
    End Sub

    ''' <summary>Sets the Def…Account names from defledgeraccounts.</summary>
    Public Sub LoadDefaultLedgers()
        Dim Rs As Recordset = Query("select * from defledgeraccounts")
        For i As Integer = 1 To Rs.RecordCount
            Dim Name As String = Rs.Fields("ledgername").Value & ""
            Select Case UCase(Rs.Fields("ledgertype").Value & "")
                Case "CASH" : DefCashAccount = Name
                Case "SALARY" : DefSalaryAccount = Name
                Case "PURCHASE" : DefPurchaseAccount = Name
                Case "DEBITNOTE" : DefPurchaseReturnAccount = Name
                Case "SALES" : DefSalesAccount = Name
                Case "CREDITNOTE" : DefSalesReturnAccount = Name
                Case "CDCR" : DefCashDiscountCrAccount = Name
                Case "CDDR" : DefCashDiscountDrAccount = Name
                Case "TRANSPORT" : DefServiceChargeCrAccount = Name
            End Select
            Rs.MoveNext()
        Next
        Rs.Close()
    End Sub

    ''' <summary>Sets the voucher colours from colorcodes (names as Softwaresettings saves them).</summary>
    Private Sub LoadColors()
        Dim Rs As Recordset = Query("select * from colorcodes")
        For i As Integer = 1 To Rs.RecordCount
            Dim C As Color = Color.FromName(Rs.Fields("Color").Value & "")
            Select Case Rs.Fields("vhname").Value & ""
                Case "purchase Voucher" : PurchaseVhColor = C
                Case "PurchaseRet Voucher" : PurchaseRetVhColor = C
                Case "Sales Voucher" : SalesVhColor = C
                Case "SalesRet Voucher" : SalesRetVhColor = C
                Case "Payment" : PaymentVhColor = C
                Case "Receipt" : ReceiptVhColor = C
                Case "Journal" : JournalVhColor = C
                Case "Contra" : ContraVhcolor = C
            End Select
            Rs.MoveNext()
        Next
        Rs.Close()
    End Sub
#End Region

#Region "Data access"
    ''' <summary>Opens a static recordset on Conn; the values fill the ? markers in order.</summary>
    Friend Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As Recordset
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = sql
        For Each V As Object In values
            If TypeOf V Is String Then
                Cmd.Parameters.Append(Cmd.CreateParameter("p", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(V)), V))
            Else
                Cmd.Parameters.Append(Cmd.CreateParameter("p", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 8, V))
            End If
        Next
        Dim Rs As New Recordset
        Rs.Open(Cmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Return Rs
    End Function

    ''' <summary>
    ''' Runs a save in one transaction on Conn, so a save that fails part way (after a reopened
    ''' entry's stock is reversed and its rows deleted) leaves the file as it was; Undo puts back
    ''' what the save changed on the form, and the error still surfaces.
    ''' </summary>
    Friend Sub SaveWhole(ByVal Save As Action, Optional ByVal Undo As Action = Nothing)
        Conn.BeginTrans()
        Try
            Save()
            Conn.CommitTrans()
        Catch
            Conn.RollbackTrans()
            If Undo IsNot Nothing Then Undo()
            Throw
        End Try
    End Sub

    ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
    Private Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim Rs As Recordset = Query(sql, values)
        Dim V As Object = Nothing
        If Rs.RecordCount > 0 Then V = Rs.Fields("v").Value
        Rs.Close()
        Return V
    End Function

    Private Function IsTrue(ByVal v As Object) As Boolean
        Return v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CBool(v)
    End Function

    ''' <summary>The number a box holds, or 0 when it is empty or holds no number.</summary>
    Friend Function NumOrZero(ByVal Value As String) As Double
        Dim Number As Double
        If Double.TryParse(Value, Number) Then Return Number
        Return 0
    End Function

    Private Function Nz(ByVal v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) Then Return 0
        Return CDbl(v)
    End Function

    ''' <summary>Fills a combo with the first column of the query, clearing it first.</summary>
    Private Sub FillCombo(ByVal cb As ComboBox, ByVal sql As String, ByVal column As String)
        cb.Items.Clear()
        Dim Rs As New Recordset
        Rs.Open(sql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 1 To Rs.RecordCount
            cb.Items.Add(Rs.Fields(column).Value)
            Rs.MoveNext()
        Next
        Rs.Close()
    End Sub

    Private Function SqlWhere(ByVal clause As String) As String
        If Trim(clause) = "" Then Return ""
        Return " where " & clause
    End Function

    ''' <summary>A table for a BindingSource or a grid.</summary>
    Public Function GetData(ByVal sql As String) As DataTable
        Dim Ds As New DataSet
        Dim Adapter As New OleDb.OleDbDataAdapter(sql, New OleDb.OleDbConnection(DbfConnString))
        Adapter.Fill(Ds, "Data")
        Return Ds.Tables("Data")
    End Function
#End Region

#Region "List loaders"
    ''' <summary>Ledger names by kind: 0 parties, 1 suppliers, 2 customers, 4 employees, other all.</summary>
    Public Sub LoadLedgers(ByVal cb As ComboBox, ByVal kind As Integer)
        Dim Groups As String = ""
        Select Case kind
            Case 0 : Groups = "[group]='Customers Accounts' or [group]='Suppliers Accounts'"
            Case 1 : Groups = "[group]='Suppliers Accounts'"
            Case 2 : Groups = "[group]='Customers Accounts'"
            Case 4 : Groups = "[group]='Employers'"
        End Select
        If Groups <> "" Then Groups = "ledgertype in (select subgroup from grouplist where " & Groups & ")"
        LoadVouchersLedgers(cb, Groups)
    End Sub

    Public Sub LoadVouchersLedgers(ByVal cb As ComboBox, ByVal whereClause As String)
        FillCombo(cb, "select sname from ledgerdbf" & SqlWhere(whereClause) & " order by sname", "sname")
    End Sub

    Public Sub LoadGroups(ByVal cb As ComboBox, Optional ByVal sql As String = "select * from groups")
        FillCombo(cb, sql, "groupname")
    End Sub

    ''' <summary>With no query, the stock groups below *Primary (callers add *Primary themselves).</summary>
    Public Sub LoadStockGroups(ByVal cb As ComboBox, ByVal sql As String)
        If Trim(sql) = "" Then sql = "select * from stockgroups where level<>0 order by groupname"
        FillCombo(cb, sql, "groupname")
    End Sub

    Public Sub LoadStockItems(ByVal cb As ComboBox, ByVal whereClause As String)
        FillCombo(cb, "select stockname from stockitems" & SqlWhere(whereClause) & " order by stockname", "stockname")
    End Sub

    Public Sub LoadStockSize(ByVal cb As ComboBox, ByVal whereClause As String)
        FillCombo(cb, "select stockname from stockitemssize" & SqlWhere(whereClause) & " order by stockname", "stockname")
    End Sub

    Public Sub LoadStockColor(ByVal cb As ComboBox, ByVal whereClause As String)
        FillCombo(cb, "select stockname from stockitemcolors" & SqlWhere(whereClause) & " order by stockname", "stockname")
    End Sub

    ''' <summary>The VAT rates (numbers) of the VAT classes.</summary>
    Public Sub LoadVat(ByVal cb As ComboBox, ByVal whereClause As String)
        FillCombo(cb, "select vat from vatdbf" & SqlWhere(whereClause) & " order by vat", "vat")
    End Sub

    ''' <summary>The voucher names used in the ledger book.</summary>
    Public Sub LoadVouchers(ByVal cb As ComboBox)
        FillCombo(cb, "select distinct vhname from ledgerbook where vhname<>'' order by vhname", "vhname")
    End Sub

    Public Sub LoadCities(ByVal cb As ComboBox)
        FillCombo(cb, "select distinct city from ledgerdbf where city<>'' order by city", "city")
    End Sub
#End Region

#Region "Counters"
    Private Function CounterColumn(ByVal kind As InvoiceTypeEnm) As String
        Select Case kind
            Case InvoiceTypeEnm.SalesInvoice : Return "SalesNo"
            Case InvoiceTypeEnm.SalesReturn : Return "SalesRetNo"
            Case InvoiceTypeEnm.PurchaseInvoice : Return "PurchaseNo"
            Case InvoiceTypeEnm.PurchaseReturn : Return "PurchaseRetNo"
            Case InvoiceTypeEnm.ProductionInvoice : Return "ProductionNo"
            Case InvoiceTypeEnm.EmpSalaryVoucher : Return "SalaryVhno"
            Case InvoiceTypeEnm.PurchaseVoucher : Return "PurchVhNo"
            Case InvoiceTypeEnm.PurchaseRetVoucher : Return "PurchRetVhno"
            Case InvoiceTypeEnm.SalesVoucher : Return "SalesVhNo"
            Case InvoiceTypeEnm.SalesRetVoucher : Return "SalesRetVhno"
            Case InvoiceTypeEnm.Payment : Return "PaymentNo"
            Case InvoiceTypeEnm.Receipt : Return "ReceiptNo"
            Case InvoiceTypeEnm.Counta : Return "ContraNo"
            Case Else : Return "JournalNo"
        End Select
    End Function

    ''' <summary>Returns a company counter and, when Take is set, moves it on by one.</summary>
    Private Function Counter(ByVal column As String, ByVal take As Boolean) As Long
        Dim N As Long = CLng(Nz(Scalar("select " & column & " as v from company")))
        If N < 1 Then N = 1
        If take Then Query("update company set " & column & "=?", CDbl(N + 1))
        Return N
    End Function

    ''' <summary>The next number of a series, without taking it.</summary>
    Public Function GetInvoiceNo(ByVal kind As InvoiceTypeEnm) As String
        Return Counter(CounterColumn(kind), False).ToString
    End Function

    ''' <summary>Takes the next number of a series.</summary>
    Public Function GetAndSetInvoiceNo(ByVal kind As InvoiceTypeEnm) As String
        Return Counter(CounterColumn(kind), True).ToString
    End Function

    ''' <summary>Takes the next transaction code, the key shared by all rows of one voucher.</summary>
    Public Function GetAndSetTranscationID() As Single
        Return Counter("TransCode", True)
    End Function

    ''' <summary>The number of the last repair backup (tempN.mdb).</summary>
    Public Function GetTempCodeBackup() As Long
        Return Counter("Tempcode", False)
    End Function

    Public Sub GetandSetTempCodeBackup(ByVal code As Long)
        Query("update company set Tempcode=?", CDbl(code))
    End Sub
#End Region

#Region "Balances, stock and prices"
    ''' <summary>A ledger's balance from the ledger book, e.g. "1,250.00 Dr" or "0.00 Cr".</summary>
    Public Function GetCurrentBalance(ByVal ledger As String) As String
        Dim Rs As Recordset = Query("select sum(dr) as tdr, sum(cr) as tcr from ledgerbook where ledgername=?", ledger & "")
        Dim Balance As Double = 0
        If Rs.RecordCount > 0 Then Balance = Nz(Rs.Fields("tdr").Value) - Nz(Rs.Fields("tcr").Value)
        Rs.Close()
        If Balance > 0 Then Return FormatNumber(Balance, 2) & " Dr"
        Return FormatNumber(-Balance, 2) & " Cr"
    End Function

    ''' <summary>Keeps the party's balance before the voucher on its ledger row (printed on bills).</summary>
    Public Sub SetCurrentBalance(ByVal ledger As String)
        Query("update ledgerdbf set PartyCurrentBalance=? where sname=?", GetCurrentBalance(ledger), ledger & "")
    End Sub

    ''' <summary>The price of a stock item for a party and voucher type (size and colour ignored).</summary>
    Public Function GetStockPrice(ByVal code As String, ByVal mrp As String, ByVal ledger As String, ByVal vhtype As VoucherType, ByVal priceName As String) As String
        Return GetStockPrice(code, Nothing, Nothing, mrp, ledger, vhtype, priceName)
    End Function

    ''' <summary>
    ''' Purchases take the purchase rate, sales the sales rate; with customer price lists on, the
    ''' price list chosen (or the party's) gives WRP, DRP or the party's margin on the purchase rate
    ''' for the item's group; with last price on, the party's last rate for the item wins.
    ''' </summary>
    Public Function GetStockPrice(ByVal code As String, ByVal size As String, ByVal color As String, ByVal mrp As String, ByVal ledger As String, ByVal vhtype As VoucherType, ByVal priceName As String) As String
        Dim Sql As String = "select * from stockdbf where stockcode=?"
        Dim Args As New List(Of Object) From {code & ""}
        If size IsNot Nothing Then Sql &= " and stocksize=?" : Args.Add(size)
        If color IsNot Nothing Then Sql &= " and stockcolor=?" : Args.Add(color)
        If IsNumeric(mrp) Then Sql &= " and stockmrp=?" : Args.Add(CDbl(mrp))
        Dim Rs As Recordset = Query(Sql, Args.ToArray)
        If Rs.RecordCount = 0 Then
            Rs.Close()
            Return "0"
        End If
        Dim IsSales As Boolean = vhtype = VoucherType.Sales Or vhtype = VoucherType.SalesReturns
        Dim Price As Double = Nz(Rs.Fields(If(IsSales, "StockSalesRate", "stockrate")).Value)
        If IsSales And MyAppSettings.IsCustomerPriceList Then
            If priceName & "" = "" Then priceName = Scalar("select pricelist as v from ledgerdbf where sname=?", ledger & "") & ""
            Select Case UCase(priceName)
                Case "WRP" : Price = Nz(Rs.Fields("stockwrp").Value)
                Case "DRP" : Price = Nz(Rs.Fields("stockdrp").Value)
                Case "CUSTOM"
                    Dim Margin As Object = Scalar("select marign as v from customerpricelist where ledgername=? and stockgroup=?", ledger & "", Rs.Fields("stockgroup").Value & "")
                    If Margin IsNot Nothing Then Price = Nz(Rs.Fields("stockrate").Value) * (1 + Nz(Margin) / 100)
            End Select
        End If
        Rs.Close()
        If MyAppSettings.AllowLastPriceRate And ledger & "" <> "" Then
            Dim Tables() As String = Nothing
            Select Case vhtype
                Case VoucherType.Sales : Tables = {"salesdbf", "salesregister"}
                Case VoucherType.SalesReturns : Tables = {"salesretdbf", "salesretregister"}
                Case VoucherType.Purchase : Tables = {"purchdbf", "purchregister"}
                Case VoucherType.PurchaseReturns : Tables = {"purchretdbf", "purchretregister"}
            End Select
            If Tables IsNot Nothing Then
                Dim Last As Object = Scalar("select stockrate as v from " & Tables(0) & " where stockname=? and transcode in (select transcode from " & Tables(1) & " where ledgername=?) order by transcode desc, sno desc", code & "", ledger)
                If Last IsNot Nothing AndAlso Not IsDBNull(Last) Then Price = Nz(Last)
            End If
        End If
        Return Math.Round(Price, 2).ToString
    End Function

    ''' <summary>The quantity in stock of an item at an MRP, over all sizes and colours.</summary>
    Public Function GetStockQty(ByVal code As String, ByVal mrp As String) As String
        If IsNumeric(mrp) Then Return Nz(Scalar("select sum(stockqty) as v from stockdbf where stockcode=? and stockmrp=?", code & "", CDbl(mrp))).ToString
        Return Nz(Scalar("select sum(stockqty) as v from stockdbf where stockcode=?", code & "")).ToString
    End Function

    ''' <summary>The stock group of an item code (from the stock, else the item list), else *Primary.</summary>
    Public Function GetStockGroupName(ByVal stockCode As String) As String
        Dim G As Object = Scalar("select stockgroup as v from stockdbf where stockcode=?", stockCode & "")
        If G Is Nothing Then G = Scalar("select stockgroup as v from stockitems where stocktempname=?", Replace(stockCode & "", " ", ""))
        If G Is Nothing OrElse (G & "") = "" Then Return "*Primary"
        Return G
    End Function
#End Region

#Region "VAT"
    ''' <summary>
    ''' The ledger of a VAT class that a voucher posts to: flag 1 the taxable amount (sales,
    ''' purchase or return account of the class), flag 0 the tax (output VAT for sales and sales
    ''' returns, input VAT for purchases and purchase returns).
    ''' </summary>
    Public Function GetVatLedgerName(ByVal vatRate As Double, ByVal vhtype As VoucherType, ByVal flag As Integer) As String
        Dim Column As String
        Dim Fallback As String = ""
        If flag = 1 Then
            Select Case vhtype
                Case VoucherType.Sales : Column = "SalesVatName" : Fallback = DefSalesAccount
                Case VoucherType.SalesReturns : Column = "SalesretVatName" : Fallback = DefSalesReturnAccount
                Case VoucherType.PurchaseReturns : Column = "PurchaseretVatName" : Fallback = DefPurchaseReturnAccount
                Case Else : Column = "PurchaseVatName" : Fallback = DefPurchaseAccount
            End Select
        ElseIf vhtype = VoucherType.Sales Or vhtype = VoucherType.SalesReturns Then
            Column = "OutputVatName"
        Else
            Column = "InputVatName"
        End If
        Dim Name As String = Scalar("select " & Column & " as v from vatledgers where vatper=?", vatRate) & ""
        If Name = "" Then Return Fallback
        Return Name
    End Function

    ''' <summary>The name of the VAT class of a rate, e.g. "VAT @ 0%".</summary>
    Public Function GetVatNameByVatRate(ByVal rate As Double) As String
        Return Scalar("select vatclause as v from vatdbf where vat=?", rate) & ""
    End Function

    ''' <summary>Each class's assessable value and tax columns of a register; fills VatList in the same order.</summary>
    Public Function GetVatFieldNames() As String
        Return VatColumns("{0}Value, {0}Amt")
    End Function

    Public Function GetVatSumFieldNames() As String
        Return VatColumns("sum({0}Value) as [{0}Value], sum({0}Amt) as [{0}Amt]")
    End Function

    Private Function VatColumns(ByVal pattern As String) As String
        Dim Parts As New List(Of String)
        VatList.Items.Clear()
        Dim Rs As Recordset = Query("select * from vatdbf order by id")
        For i As Integer = 1 To Rs.RecordCount
            Parts.Add(String.Format(pattern, Rs.Fields("vatfieldname").Value))
            VatList.Items.Add(Rs.Fields("vat").Value)
            Rs.MoveNext()
        Next
        Rs.Close()
        Return String.Join(", ", Parts)
    End Function
#End Region

#Region "Amount in words"
    Private ReadOnly Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
    Private ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

    ''' <summary>Words in the Indian way (crore, lakh, thousand), e.g. 1234.5 gives "Rupees One Thousand Two Hundred Thirty Four and Fifty Paise Only".</summary>
    Public Function GetInWords(ByVal amount As Double) As String
        Dim Paise As Long = CLng(Math.Round(Math.Abs(amount) * 100))
        Dim Rupees As Long = Paise \ 100
        Paise = Paise Mod 100
        Dim Text As String = "Rupees " & If(Rupees = 0, "Zero", Words(Rupees))
        If Paise > 0 Then Text &= " and " & Words(Paise) & " Paise"
        If amount < 0 Then Text = "Minus " & Text
        Return Text & " Only"
    End Function

    Private Function Words(ByVal n As Long) As String
        If n >= 10000000 Then Return JoinWords(Words(n \ 10000000) & " Crore", Words(n Mod 10000000))
        If n >= 100000 Then Return JoinWords(Words(n \ 100000) & " Lakh", Words(n Mod 100000))
        If n >= 1000 Then Return JoinWords(Words(n \ 1000) & " Thousand", Words(n Mod 1000))
        If n >= 100 Then Return JoinWords(Ones(CInt(n \ 100)) & " Hundred", Words(n Mod 100))
        If n >= 20 Then Return JoinWords(Tens(CInt(n \ 10)), Ones(CInt(n Mod 10)))
        Return Ones(CInt(n))
    End Function

    Private Function JoinWords(ByVal a As String, ByVal b As String) As String
        If b = "" Then Return a
        Return a & " " & b
    End Function
#End Region

#Region "Checks"
    ''' <summary>A ledger of that name, ignoring spaces and case ("Cash Sales" = "CASHSALES").</summary>
    Public Function IsLedgerExists(ByVal name As String) As Boolean
        Return Scalar("select count(*) as v from ledgerdbf where snametemp=?", Replace(name & "", " ", "")) > 0
    End Function

    ''' <summary>The program's own ledgers made with the company (IsActive), which keep their group.</summary>
    Public Function IsLedgerIsActive(ByVal name As String) As Boolean
        Return IsTrue(Scalar("select isactive as v from ledgerdbf where sname=?", name & ""))
    End Function

    ''' <summary>A ledger can go when it has no postings besides its opening balance.</summary>
    Public Function IsLedgerDeleteble(ByVal name As String) As Boolean
        Return Scalar("select count(*) as v from ledgerbook where (ledgername=? or acledger=?) and transcode<>0", name & "", name & "") = 0
    End Function

    Public Function IsGroupExists(ByVal name As String) As Boolean
        Return Scalar("select count(*) as v from groups where groupnametemp=?", Replace(name & "", " ", "")) > 0
    End Function

    Public Function IsStockGroupExists(ByVal name As String) As Boolean
        Return Scalar("select count(*) as v from stockgroups where groupnametemp=?", Replace(name & "", " ", "")) > 0
    End Function

    ''' <summary>An item's VAT rate may change only while no invoice line carries the item at that rate.</summary>
    Public Function IsVatRateChangeble(ByVal stockName As String, ByVal rate As String) As Boolean
        For Each T As String In {"salesdbf", "salesretdbf", "purchdbf", "purchretdbf"}
            If Scalar("select count(*) as v from " & T & " where stockname=? and stockvat=?", stockName & "", Val(rate)) > 0 Then Return False
        Next
        Return True
    End Function
#End Region

#Region "Groups"
    Public Function GetGroupLevel(ByVal group As String) As Integer
        Return CInt(Nz(Scalar("select level as v from groups where groupname=?", group & "")))
    End Function

    ''' <summary>The account type, which a sub-group takes from its parent.</summary>
    Public Function GetGroupAcType(ByVal group As String) As Integer
        Return CInt(Nz(Scalar("select actype as v from groups where groupname=?", group & "")))
    End Function

    Public Function GetStockGroupLevel(ByVal group As String) As Integer
        Return CInt(Nz(Scalar("select level as v from stockgroups where groupname=?", group & "")))
    End Function

    Public Function GetStockGroupAcType(ByVal group As String) As Integer
        Return CInt(Nz(Scalar("select actype as v from stockgroups where groupname=?", group & "")))
    End Function

    ''' <summary>Rebuilds grouplist: every group paired with itself and with each group above it.</summary>
    Public Sub ReArrangeGroup()
        RebuildGroupList("groups", "grouplist")
    End Sub

    ''' <summary>Rebuilds stockgrouplist the same way from stockgroups.</summary>
    Public Sub ReArrangeStockGroup()
        RebuildGroupList("stockgroups", "stockgrouplist")
    End Sub

    ''' <summary>Whether the group is the ancestor itself or lies under it, following the roots up.</summary>
    Friend Function IsUnderGroup(ByVal groups As String, ByVal group As String, ByVal ancestor As String) As Boolean
        Dim Seen As New List(Of String)
        Do While group.Length > 0 And Not Seen.Contains(group)
            If String.Equals(group, ancestor, StringComparison.OrdinalIgnoreCase) Then Return True
            Seen.Add(group)
            Dim Rs As Recordset = Query("select root from " & groups & " where groupname=?", group)
            group = If(Rs.RecordCount > 0, Rs.Fields("root").Value & "", "")
            Rs.Close()
        Loop
        Return False
    End Function

    Private Sub RebuildGroupList(ByVal groups As String, ByVal list As String)
        Dim Parent As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim Rs As Recordset = Query("select groupname, root from " & groups)
        For i As Integer = 1 To Rs.RecordCount
            Parent(Rs.Fields("groupname").Value & "") = Rs.Fields("root").Value & ""
            Rs.MoveNext()
        Next
        Rs.Close()
        Query("delete from " & list)
        For Each G As String In Parent.Keys
            Dim Above As String = G
            ' Each group is listed once; the count guards against a loop in the roots.
            For n As Integer = 0 To Parent.Count
                Query("insert into " & list & " ([group], subgroup) values (?, ?)", Above, G)
                If Not Parent.ContainsKey(Parent(Above)) OrElse String.Equals(Parent(Above), Above, StringComparison.OrdinalIgnoreCase) Then Exit For
                Above = Parent(Above)
            Next
        Next
    End Sub
#End Region

#Region "Names"
    ' Each returns the stored spelling of a typed name, matched without spaces and case, or "".
    Public Function GetStockCodeValidName(ByVal text As String) As String
        Return Scalar("select stockname as v from stockitems where stocktempname=?", Replace(text & "", " ", "")) & ""
    End Function

    Public Function GetStockSizeValidName(ByVal text As String) As String
        Return Scalar("select stockname as v from stockitemssize where stocktempname=?", Replace(text & "", " ", "")) & ""
    End Function

    Public Function GetStockColorValidName(ByVal text As String) As String
        Return Scalar("select stockname as v from stockitemcolors where stocktempname=?", Replace(text & "", " ", "")) & ""
    End Function

    Public Function GetStockGroupValidName(ByVal text As String) As String
        Return Scalar("select groupname as v from stockgroups where groupnametemp=?", Replace(text & "", " ", "")) & ""
    End Function

    ''' <summary>The print scheme of a voucher type: the scheme named after it, else the first one.</summary>
    Public Function GetSchemeName(ByVal vhtype As VoucherType) As String
        Dim Name As String
        Select Case vhtype
            Case VoucherType.Sales : Name = "Sales"
            Case VoucherType.SalesReturns : Name = "Credit Note"
            Case VoucherType.Purchase : Name = "Purchase"
            Case VoucherType.PurchaseReturns : Name = "Debit Note"
            Case Else : Name = vhtype.ToString
        End Select
        Dim Found As Object = Scalar("select schemename as v from printingsettings where schemename=?", Name)
        If Found Is Nothing Then Found = Scalar("select schemename as v from printingsettings order by id")
        Return Found & ""
    End Function
#End Region

#Region "Security and machine"
    ''' <summary>One-way: the SHA-256 of the text as 64 hex digits.</summary>
    Public Function PassWordEncrypt(ByVal text As String) As String
        Dim Hash() As Byte = Security.Cryptography.SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(text & ""))
        Return BitConverter.ToString(Hash).Replace("-", "")
    End Function

    ''' <summary>The board's serial, else the machine's ID, where the machine offers one.</summary>
    Public Function GetMOtherBoardID() As String
        For Each F As String In {"/sys/class/dmi/id/board_serial", "/sys/class/dmi/id/product_uuid", "/etc/machine-id", "/var/lib/dbus/machine-id"}
            Try
                Dim Id As String = IO.File.ReadAllText(F).Trim()
                If Id <> "" Then Return Id
            Catch ex As Exception
            End Try
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The volume serial of the disk holding the folder: the first 8 hex digits of its file-system
    ''' UUID, as udev records it for the device of the mount.
    ''' </summary>
    Public Function GetHDDSerialNumber(ByVal drive As String) As Long
        Dim Folder As String = IO.Path.GetFullPath(drive.Replace("\"c, "/"c))
        Dim Device As String = "", MountPoint As String = ""
        For Each Line As String In IO.File.ReadAllLines("/proc/self/mountinfo")
            Dim P() As String = Line.Split(" "c)
            Dim M As String = P(4).Replace("\040", " ")
            If (Folder = M Or Folder.StartsWith(M.TrimEnd("/"c) & "/")) And M.Length >= MountPoint.Length Then MountPoint = M : Device = P(2)
        Next
        For Each Line As String In IO.File.ReadAllLines("/run/udev/data/b" & Device)
            If Line.StartsWith("E:ID_FS_UUID=") Then Return Convert.ToInt64(Line.Substring(13).Replace("-", "").Substring(0, 8), 16)
        Next
        Throw New IO.IOException("No volume serial for " & drive)
    End Function
#End Region
End Module
