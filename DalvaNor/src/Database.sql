-- Schema and starting rows of the program database, run once to create the file when it is missing.
-- Types: INTEGER, DOUBLE, CURRENCY, YESNO, DATETIME, VARCHAR(n)/TEXT (text compares without regard to case).
-- The registers get their VAT<id>, VAT<id>Amt and VAT<id>Value columns at run time (ALTER TABLE).

-- Company, settings and security

CREATE TABLE company (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, CmpName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    CmpTitle VARCHAR(75) COLLATE NOCASE DEFAULT '', CmpAddress VARCHAR(150) COLLATE NOCASE DEFAULT '',
    CmpCity VARCHAR(50) COLLATE NOCASE DEFAULT '', CmpState VARCHAR(50) COLLATE NOCASE DEFAULT '',
    CmpZipCode VARCHAR(15) COLLATE NOCASE DEFAULT '', CmpContact1 VARCHAR(30) COLLATE NOCASE DEFAULT '',
    CmpContact2 VARCHAR(30) COLLATE NOCASE DEFAULT '', CmpCountry VARCHAR(50) COLLATE NOCASE DEFAULT '',
    CmpEmail VARCHAR(75) COLLATE NOCASE DEFAULT '', CmpTinNo VARCHAR(30) COLLATE NOCASE DEFAULT '',
    CmpStNo VARCHAR(30) COLLATE NOCASE DEFAULT '', CmpVersion INTEGER DEFAULT 0, CompanyType INTEGER DEFAULT 0,
    TrailCount INTEGER DEFAULT 0, IsTrail YESNO DEFAULT 0, TransCode INTEGER DEFAULT 1, PurchaseNo INTEGER DEFAULT 1,
    PurchaseRetNo INTEGER DEFAULT 1, SalesNo INTEGER DEFAULT 1, SalesRetNo INTEGER DEFAULT 1,
    PaymentNo INTEGER DEFAULT 1, ReceiptNo INTEGER DEFAULT 1, ContraNo INTEGER DEFAULT 1,
    JournalNo INTEGER DEFAULT 1, PurchVhNo INTEGER DEFAULT 1, SalesVhNo INTEGER DEFAULT 1,
    PurchRetVhno INTEGER DEFAULT 1, SalesRetVhno INTEGER DEFAULT 1, ProductionNo INTEGER DEFAULT 1,
    SalaryVhno INTEGER DEFAULT 1, Tempcode INTEGER DEFAULT 1, UpdateCount INTEGER DEFAULT 0,
    LastUpdate INTEGER DEFAULT 0, UpdateTranscode INTEGER DEFAULT 0, TobeUpdate INTEGER DEFAULT 0,
    ImageFolder VARCHAR(255) COLLATE NOCASE DEFAULT '', BackupPath VARCHAR(255) COLLATE NOCASE DEFAULT '',
    ApplicationPath VARCHAR(255) COLLATE NOCASE DEFAULT '', backgroundpath VARCHAR(255) COLLATE NOCASE DEFAULT '',
    backtype INTEGER DEFAULT 2, Databasepwd VARCHAR(255) COLLATE NOCASE DEFAULT '',
    PasswordQ VARCHAR(255) COLLATE NOCASE DEFAULT '', PasswordA VARCHAR(255) COLLATE NOCASE DEFAULT '',
    softwarekey VARCHAR(100) COLLATE NOCASE DEFAULT '', proID VARCHAR(100) COLLATE NOCASE DEFAULT '',
    CPUcode VARCHAR(255) COLLATE NOCASE DEFAULT '', HDDcode VARCHAR(255) COLLATE NOCASE DEFAULT '',
    LastUserName VARCHAR(50) COLLATE NOCASE DEFAULT '', CreateDate DATETIME, CurrentDate DATETIME,
    PeriodFrom DATETIME, PeriodTo DATETIME, IsFixedDate YESNO DEFAULT 0, AutoBackup YESNO DEFAULT 0
);

CREATE TABLE settings (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, AutoCreatestock YESNO DEFAULT 0, AllowZeroAmount YESNO DEFAULT 0,
    IsLastPrice YESNO DEFAULT 0, CustomerPriceList YESNO DEFAULT 0, IsSupDetails YESNO DEFAULT 0,
    IsAllowAutoBackup YESNO DEFAULT 0, PaymentMethod VARCHAR(10) COLLATE NOCASE DEFAULT 'Cash'
);

CREATE TABLE defledgeraccounts (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, LedgerType VARCHAR(20) COLLATE NOCASE DEFAULT '',
    LedgerName VARCHAR(75) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE colorcodes (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, vhname VARCHAR(30) COLLATE NOCASE DEFAULT '',
    Color VARCHAR(30) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE users (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, username VARCHAR(50) COLLATE NOCASE DEFAULT '',
    userpwd VARCHAR(255) COLLATE NOCASE DEFAULT '', usertype INTEGER DEFAULT 0
);

CREATE TABLE keys (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, keys VARCHAR(255) COLLATE NOCASE DEFAULT '',
    idno VARCHAR(255) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE UserProfile (ID INTEGER PRIMARY KEY AUTOINCREMENT);

-- Accounts

CREATE TABLE groups (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, GroupName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    GroupNametemp VARCHAR(75) COLLATE NOCASE DEFAULT '', root VARCHAR(75) COLLATE NOCASE DEFAULT '',
    level INTEGER DEFAULT 0, AcType INTEGER DEFAULT 0, username VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE grouplist (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, [group] VARCHAR(75) COLLATE NOCASE DEFAULT '',
    subgroup VARCHAR(75) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE LedgerDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, SName VARCHAR(35) COLLATE NOCASE DEFAULT '',
    SNameTemp VARCHAR(35) COLLATE NOCASE DEFAULT '', LedgerType VARCHAR(75) COLLATE NOCASE DEFAULT '',
    Street VARCHAR(75) COLLATE NOCASE DEFAULT '', City VARCHAR(75) COLLATE NOCASE DEFAULT '',
    State VARCHAR(75) COLLATE NOCASE DEFAULT '', PinCode VARCHAR(10) COLLATE NOCASE DEFAULT '',
    Phone VARCHAR(15) COLLATE NOCASE DEFAULT '', Mobile VARCHAR(15) COLLATE NOCASE DEFAULT '',
    OpBalance CURRENCY DEFAULT 0, CBalanceDr CURRENCY DEFAULT 0, CBalanceCr CURRENCY DEFAULT 0,
    CBalance CURRENCY DEFAULT 0, Notes VARCHAR(150) COLLATE NOCASE DEFAULT '', LDebit CURRENCY DEFAULT 0,
    LCredit CURRENCY DEFAULT 0, LBalance CURRENCY DEFAULT 0, IsKadapaLedger YESNO DEFAULT 0,
    ShowOnBoth YESNO DEFAULT 0, Photo BLOB, email VARCHAR(35) COLLATE NOCASE DEFAULT '',
    LFName VARCHAR(35) COLLATE NOCASE DEFAULT '', IsActive YESNO DEFAULT 0,
    PhotoPath VARCHAR(255) COLLATE NOCASE DEFAULT '', Salary CURRENCY DEFAULT 0, Advance CURRENCY DEFAULT 0,
    AccountNo VARCHAR(25) COLLATE NOCASE DEFAULT '', vatNo VARCHAR(25) COLLATE NOCASE DEFAULT '',
    salestax VARCHAR(25) COLLATE NOCASE DEFAULT '', creditlimit CURRENCY DEFAULT 0,
    username VARCHAR(50) COLLATE NOCASE DEFAULT '', PartyAddressCity VARCHAR(150) COLLATE NOCASE DEFAULT '',
    PartyCurrentBalance VARCHAR(50) COLLATE NOCASE DEFAULT '', pricelist VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE LedgerBook (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, TransCode DOUBLE DEFAULT 0, VhDate DATETIME, VhDateValue DOUBLE DEFAULT 0,
    LedgerName VARCHAR(75) COLLATE NOCASE DEFAULT '', LedgerGroup VARCHAR(75) COLLATE NOCASE DEFAULT '',
    VhNo VARCHAR(50) COLLATE NOCASE DEFAULT '', InvoiceNo VARCHAR(75) COLLATE NOCASE DEFAULT '',
    VhName VARCHAR(25) COLLATE NOCASE DEFAULT '', VhSno INTEGER DEFAULT 0, Dr CURRENCY DEFAULT 0,
    Cr CURRENCY DEFAULT 0, LDr CURRENCY DEFAULT 0, LCr CURRENCY DEFAULT 0,
    Str1 VARCHAR(75) COLLATE NOCASE DEFAULT '', Str2 VARCHAR(75) COLLATE NOCASE DEFAULT '',
    Str3 VARCHAR(75) COLLATE NOCASE DEFAULT '', Value1 CURRENCY DEFAULT 0, Value2 CURRENCY DEFAULT 0,
    Value3 CURRENCY DEFAULT 0, Narration VARCHAR(255) COLLATE NOCASE DEFAULT '',
    AcLedger VARCHAR(75) COLLATE NOCASE DEFAULT '', IsAdvance YESNO DEFAULT 0, VhType INTEGER DEFAULT 0,
    UserName VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE Employeebook (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, vhdate DATETIME, VhDateValue DOUBLE DEFAULT 0,
    ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '', invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '',
    PaymentDate DATETIME, dr CURRENCY DEFAULT 0, cr CURRENCY DEFAULT 0,
    narration VARCHAR(255) COLLATE NOCASE DEFAULT '', payhead VARCHAR(75) COLLATE NOCASE DEFAULT '',
    salaryac VARCHAR(75) COLLATE NOCASE DEFAULT '', PaymentBy VARCHAR(30) COLLATE NOCASE DEFAULT '',
    username VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE Employee (ID INTEGER PRIMARY KEY AUTOINCREMENT);

CREATE TABLE Attendence (ID INTEGER PRIMARY KEY AUTOINCREMENT);

-- Stock

CREATE TABLE StockGroups (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, GroupName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    GroupNametemp VARCHAR(75) COLLATE NOCASE DEFAULT '', root VARCHAR(75) COLLATE NOCASE DEFAULT '',
    level INTEGER DEFAULT 0, AcType INTEGER DEFAULT 0, username VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE StockGroupList (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, [group] VARCHAR(75) COLLATE NOCASE DEFAULT '',
    subgroup VARCHAR(75) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE StockDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, stockcode VARCHAR(50) COLLATE NOCASE DEFAULT '',
    tempstockcode VARCHAR(50) COLLATE NOCASE DEFAULT '', stockname VARCHAR(50) COLLATE NOCASE DEFAULT '',
    PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '', stockgroup VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    stockmrp DOUBLE DEFAULT 0, stockqty DOUBLE DEFAULT 0, stockrate DOUBLE DEFAULT 0,
    StockSalesRate DOUBLE DEFAULT 0, stockvat DOUBLE DEFAULT 0, stockopqty DOUBLE DEFAULT 0,
    stockoprate DOUBLE DEFAULT 0, StockopSalesRate DOUBLE DEFAULT 0, stockwrp DOUBLE DEFAULT 0,
    stockdrp DOUBLE DEFAULT 0
);

CREATE TABLE StockDbfTempt (ID INTEGER PRIMARY KEY AUTOINCREMENT);

CREATE TABLE StockItems (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, StockName VARCHAR(50) COLLATE NOCASE DEFAULT '',
    StockTempName VARCHAR(50) COLLATE NOCASE DEFAULT '', stocktext VARCHAR(75) COLLATE NOCASE DEFAULT '',
    StockGroup VARCHAR(75) COLLATE NOCASE DEFAULT '', StockVat DOUBLE DEFAULT 0, SalesMargin DOUBLE DEFAULT 0
);

CREATE TABLE StockItemsSize (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, StockName VARCHAR(30) COLLATE NOCASE DEFAULT '',
    StockTempName VARCHAR(30) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE StockItemColors (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, StockName VARCHAR(30) COLLATE NOCASE DEFAULT '',
    StockTempName VARCHAR(30) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE units (ID INTEGER PRIMARY KEY AUTOINCREMENT);

CREATE TABLE Customerpricelist (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stockgroup VARCHAR(75) COLLATE NOCASE DEFAULT '', marign DOUBLE DEFAULT 0
);

-- Invoices: header (register), lines (dbf) and working lines (temp) of each kind


CREATE TABLE salesregister (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0,
    StockInvoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockinvoiceDate DATETIME, DateValue DOUBLE DEFAULT 0,
    StockPaymentType VARCHAR(20) COLLATE NOCASE DEFAULT '', RefId VARCHAR(50) COLLATE NOCASE DEFAULT '',
    ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '', netqty DOUBLE DEFAULT 0,
    narration VARCHAR(255) COLLATE NOCASE DEFAULT '', inwords VARCHAR(255) COLLATE NOCASE DEFAULT '',
    subtotal CURRENCY DEFAULT 0, taxtotal CURRENCY DEFAULT 0, lessadd CURRENCY DEFAULT 0,
    roundoff CURRENCY DEFAULT 0, netinvoiceamount CURRENCY DEFAULT 0, cashdiscount CURRENCY DEFAULT 0,
    paidamount CURRENCY DEFAULT 0, CashDiscountbalance CURRENCY DEFAULT 0, netbalance CURRENCY DEFAULT 0
);

CREATE TABLE SalesRetRegister (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0,
    StockInvoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockinvoiceDate DATETIME, DateValue DOUBLE DEFAULT 0,
    StockPaymentType VARCHAR(20) COLLATE NOCASE DEFAULT '', RefId VARCHAR(50) COLLATE NOCASE DEFAULT '',
    ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '', netqty DOUBLE DEFAULT 0,
    narration VARCHAR(255) COLLATE NOCASE DEFAULT '', inwords VARCHAR(255) COLLATE NOCASE DEFAULT '',
    subtotal CURRENCY DEFAULT 0, taxtotal CURRENCY DEFAULT 0, lessadd CURRENCY DEFAULT 0,
    roundoff CURRENCY DEFAULT 0, netinvoiceamount CURRENCY DEFAULT 0, cashdiscount CURRENCY DEFAULT 0,
    paidamount CURRENCY DEFAULT 0, CashDiscountbalance CURRENCY DEFAULT 0, netbalance CURRENCY DEFAULT 0
);

CREATE TABLE PurchRegister (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0,
    StockInvoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockinvoiceDate DATETIME, DateValue DOUBLE DEFAULT 0,
    StockPaymentType VARCHAR(20) COLLATE NOCASE DEFAULT '', RefId VARCHAR(50) COLLATE NOCASE DEFAULT '',
    ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '', netqty DOUBLE DEFAULT 0,
    narration VARCHAR(255) COLLATE NOCASE DEFAULT '', inwords VARCHAR(255) COLLATE NOCASE DEFAULT '',
    subtotal CURRENCY DEFAULT 0, taxtotal CURRENCY DEFAULT 0, lessadd CURRENCY DEFAULT 0,
    roundoff CURRENCY DEFAULT 0, netinvoiceamount CURRENCY DEFAULT 0, cashdiscount CURRENCY DEFAULT 0,
    paidamount CURRENCY DEFAULT 0, CashDiscountbalance CURRENCY DEFAULT 0, netbalance CURRENCY DEFAULT 0
);

CREATE TABLE purchRetRegister (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0,
    StockInvoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockinvoiceDate DATETIME, DateValue DOUBLE DEFAULT 0,
    StockPaymentType VARCHAR(20) COLLATE NOCASE DEFAULT '', RefId VARCHAR(50) COLLATE NOCASE DEFAULT '',
    ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '', netqty DOUBLE DEFAULT 0,
    narration VARCHAR(255) COLLATE NOCASE DEFAULT '', inwords VARCHAR(255) COLLATE NOCASE DEFAULT '',
    subtotal CURRENCY DEFAULT 0, taxtotal CURRENCY DEFAULT 0, lessadd CURRENCY DEFAULT 0,
    roundoff CURRENCY DEFAULT 0, netinvoiceamount CURRENCY DEFAULT 0, cashdiscount CURRENCY DEFAULT 0,
    paidamount CURRENCY DEFAULT 0, CashDiscountbalance CURRENCY DEFAULT 0, netbalance CURRENCY DEFAULT 0
);

CREATE TABLE SalesDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, sno INTEGER DEFAULT 0,
    stockname VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    stockmrp DOUBLE DEFAULT 0, stockdiscount DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0,
    StockRebet DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockqty DOUBLE DEFAULT 0,
    stockrate DOUBLE DEFAULT 0, stockvat DOUBLE DEFAULT 0, stocknetrate DOUBLE DEFAULT 0,
    stockvatamount DOUBLE DEFAULT 0, stockamount DOUBLE DEFAULT 0
);

CREATE TABLE SalesRetDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, sno INTEGER DEFAULT 0,
    stockname VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    stockmrp DOUBLE DEFAULT 0, stockdiscount DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0,
    StockRebet DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockqty DOUBLE DEFAULT 0,
    stockrate DOUBLE DEFAULT 0, stockvat DOUBLE DEFAULT 0, stocknetrate DOUBLE DEFAULT 0,
    stockvatamount DOUBLE DEFAULT 0, stockamount DOUBLE DEFAULT 0
);

CREATE TABLE PurchDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, sno INTEGER DEFAULT 0,
    stockname VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    stockmrp DOUBLE DEFAULT 0, stockdiscount DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0,
    StockRebet DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockqty DOUBLE DEFAULT 0,
    stockrate DOUBLE DEFAULT 0, stockvat DOUBLE DEFAULT 0, stocknetrate DOUBLE DEFAULT 0,
    stockvatamount DOUBLE DEFAULT 0, stockamount DOUBLE DEFAULT 0
);

CREATE TABLE PurchRetDbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, sno INTEGER DEFAULT 0,
    stockname VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    stockmrp DOUBLE DEFAULT 0, stockdiscount DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0,
    StockRebet DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', stockqty DOUBLE DEFAULT 0,
    stockrate DOUBLE DEFAULT 0, stockvat DOUBLE DEFAULT 0, stocknetrate DOUBLE DEFAULT 0,
    stockvatamount DOUBLE DEFAULT 0, stockamount DOUBLE DEFAULT 0
);

CREATE TABLE salestemp (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, billname VARCHAR(50) COLLATE NOCASE DEFAULT '', sno INTEGER DEFAULT 0,
    transcode DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', invoicedate DATETIME,
    refid VARCHAR(50) COLLATE NOCASE DEFAULT '', ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '',
    paymethod VARCHAR(20) COLLATE NOCASE DEFAULT '', narration VARCHAR(255) COLLATE NOCASE DEFAULT '',
    itemcode VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    disc DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0, StockRebet DOUBLE DEFAULT 0, vat DOUBLE DEFAULT 0,
    mrp DOUBLE DEFAULT 0, qty DOUBLE DEFAULT 0, rate DOUBLE DEFAULT 0, netrate DOUBLE DEFAULT 0,
    amount DOUBLE DEFAULT 0, vatamount DOUBLE DEFAULT 0
);

CREATE TABLE salesrettemp (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, billname VARCHAR(50) COLLATE NOCASE DEFAULT '', sno INTEGER DEFAULT 0,
    transcode DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', invoicedate DATETIME,
    refid VARCHAR(50) COLLATE NOCASE DEFAULT '', ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '',
    paymethod VARCHAR(20) COLLATE NOCASE DEFAULT '', narration VARCHAR(255) COLLATE NOCASE DEFAULT '',
    itemcode VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    disc DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0, StockRebet DOUBLE DEFAULT 0, vat DOUBLE DEFAULT 0,
    mrp DOUBLE DEFAULT 0, qty DOUBLE DEFAULT 0, rate DOUBLE DEFAULT 0, netrate DOUBLE DEFAULT 0,
    amount DOUBLE DEFAULT 0, vatamount DOUBLE DEFAULT 0
);

CREATE TABLE purchtemp (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, billname VARCHAR(50) COLLATE NOCASE DEFAULT '', sno INTEGER DEFAULT 0,
    transcode DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', invoicedate DATETIME,
    refid VARCHAR(50) COLLATE NOCASE DEFAULT '', ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '',
    paymethod VARCHAR(20) COLLATE NOCASE DEFAULT '', narration VARCHAR(255) COLLATE NOCASE DEFAULT '',
    itemcode VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    disc DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0, StockRebet DOUBLE DEFAULT 0, vat DOUBLE DEFAULT 0,
    mrp DOUBLE DEFAULT 0, qty DOUBLE DEFAULT 0, rate DOUBLE DEFAULT 0, netrate DOUBLE DEFAULT 0,
    amount DOUBLE DEFAULT 0, vatamount DOUBLE DEFAULT 0
);

CREATE TABLE purchrettemp (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, billname VARCHAR(50) COLLATE NOCASE DEFAULT '', sno INTEGER DEFAULT 0,
    transcode DOUBLE DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '', invoicedate DATETIME,
    refid VARCHAR(50) COLLATE NOCASE DEFAULT '', ledgername VARCHAR(75) COLLATE NOCASE DEFAULT '',
    paymethod VARCHAR(20) COLLATE NOCASE DEFAULT '', narration VARCHAR(255) COLLATE NOCASE DEFAULT '',
    itemcode VARCHAR(50) COLLATE NOCASE DEFAULT '', PrintName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    stocksize VARCHAR(30) COLLATE NOCASE DEFAULT '', stockcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    disc DOUBLE DEFAULT 0, StockDiscount2 DOUBLE DEFAULT 0, StockRebet DOUBLE DEFAULT 0, vat DOUBLE DEFAULT 0,
    mrp DOUBLE DEFAULT 0, qty DOUBLE DEFAULT 0, rate DOUBLE DEFAULT 0, netrate DOUBLE DEFAULT 0,
    amount DOUBLE DEFAULT 0, vatamount DOUBLE DEFAULT 0
);

-- VAT

CREATE TABLE vatdbf (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, Vatclause VARCHAR(50) COLLATE NOCASE DEFAULT '', Vat DOUBLE DEFAULT 0,
    vatFieldName VARCHAR(20) COLLATE NOCASE DEFAULT '', vatFieldAmountName VARCHAR(20) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE VatLedgers (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, VatName VARCHAR(50) COLLATE NOCASE DEFAULT '', VatPer DOUBLE DEFAULT 0,
    InputVatName VARCHAR(75) COLLATE NOCASE DEFAULT '', OutputVatName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    SalesVatName VARCHAR(75) COLLATE NOCASE DEFAULT '', PurchaseVatName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    SalesretVatName VARCHAR(75) COLLATE NOCASE DEFAULT '', PurchaseretVatName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    F1 VARCHAR(50) COLLATE NOCASE DEFAULT '', F2 VARCHAR(50) COLLATE NOCASE DEFAULT '', N1 DOUBLE DEFAULT 0,
    N2 DOUBLE DEFAULT 0
);

CREATE TABLE VatRegister (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, transcode DOUBLE DEFAULT 0, vatname VARCHAR(50) COLLATE NOCASE DEFAULT '',
    vatrate DOUBLE DEFAULT 0, vattype VARCHAR(25) COLLATE NOCASE DEFAULT '', vatvalue CURRENCY DEFAULT 0,
    vatamount CURRENCY DEFAULT 0, netamount CURRENCY DEFAULT 0, invoiceno VARCHAR(50) COLLATE NOCASE DEFAULT '',
    vatdate DATETIME, vatdatevalue DOUBLE DEFAULT 0
);

CREATE TABLE VatReport (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, VatType VARCHAR(50) COLLATE NOCASE DEFAULT '',
    VatName VARCHAR(75) COLLATE NOCASE DEFAULT '', VatRate DOUBLE DEFAULT 0, VatValue DOUBLE DEFAULT 0,
    VatAmount DOUBLE DEFAULT 0, n1 DOUBLE DEFAULT 0, n2 DOUBLE DEFAULT 0, f1 VARCHAR(50) COLLATE NOCASE DEFAULT '',
    f2 VARCHAR(50) COLLATE NOCASE DEFAULT '', VatGroup VARCHAR(50) COLLATE NOCASE DEFAULT ''
);

-- Transport documents

CREATE TABLE transactions (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, docno VARCHAR(50) COLLATE NOCASE DEFAULT '', tdate DATETIME,
    datevalue DOUBLE DEFAULT 0, lorryno VARCHAR(50) COLLATE NOCASE DEFAULT '',
    driver VARCHAR(50) COLLATE NOCASE DEFAULT '', cleaner VARCHAR(50) COLLATE NOCASE DEFAULT '',
    [from] VARCHAR(50) COLLATE NOCASE DEFAULT '', [to] VARCHAR(50) COLLATE NOCASE DEFAULT '',
    Dadvance CURRENCY DEFAULT 0, PAdvance CURRENCY DEFAULT 0, Fright CURRENCY DEFAULT 0, Total CURRENCY DEFAULT 0,
    TransCode DOUBLE DEFAULT 0, tons CURRENCY DEFAULT 0, tonRate CURRENCY DEFAULT 0, other CURRENCY DEFAULT 0,
    income CURRENCY DEFAULT 0, Expenses CURRENCY DEFAULT 0, netincome CURRENCY DEFAULT 0, profit CURRENCY DEFAULT 0,
    netexpense CURRENCY DEFAULT 0, PartyName VARCHAR(75) COLLATE NOCASE DEFAULT '',
    PartyAddress VARCHAR(75) COLLATE NOCASE DEFAULT '', Status YESNO DEFAULT 0
);

CREATE TABLE incomes (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, docno VARCHAR(50) COLLATE NOCASE DEFAULT '', TransCode DOUBLE DEFAULT 0,
    Details VARCHAR(120) COLLATE NOCASE DEFAULT '', Amount CURRENCY DEFAULT 0
);

CREATE TABLE Expenses (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, docno VARCHAR(50) COLLATE NOCASE DEFAULT '', TransCode DOUBLE DEFAULT 0,
    Details VARCHAR(120) COLLATE NOCASE DEFAULT '', Amount CURRENCY DEFAULT 0
);

CREATE TABLE incomesdet (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, details VARCHAR(120) COLLATE NOCASE DEFAULT ''
);

CREATE TABLE ExpensesDet (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, details VARCHAR(120) COLLATE NOCASE DEFAULT ''
);

-- Production

CREATE TABLE Production (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, TransCode DOUBLE DEFAULT 0, DateValue INTEGER DEFAULT 0,
    InvoiceDate DATETIME, InvoiceNo VARCHAR(50) COLLATE NOCASE DEFAULT '',
    EmployeeName VARCHAR(50) COLLATE NOCASE DEFAULT '', Salary CURRENCY DEFAULT 0, TotalSqty CURRENCY DEFAULT 0,
    TotalSamount CURRENCY DEFAULT 0, TotaDqty CURRENCY DEFAULT 0, TotalDamount CURRENCY DEFAULT 0
);

CREATE TABLE ProductionS (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, TransCode DOUBLE DEFAULT 0, ItemName VARCHAR(50) COLLATE NOCASE DEFAULT '',
    itemsize VARCHAR(30) COLLATE NOCASE DEFAULT '', itemcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    ItemMrp CURRENCY DEFAULT 0, ItemRate CURRENCY DEFAULT 0, ItemQty CURRENCY DEFAULT 0,
    ItemAmount CURRENCY DEFAULT 0
);

CREATE TABLE ProductionD (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, TransCode DOUBLE DEFAULT 0, ItemName VARCHAR(50) COLLATE NOCASE DEFAULT '',
    itemsize VARCHAR(30) COLLATE NOCASE DEFAULT '', itemcolor VARCHAR(30) COLLATE NOCASE DEFAULT '',
    ItemMrp CURRENCY DEFAULT 0, ItemRate CURRENCY DEFAULT 0, ItemQty CURRENCY DEFAULT 0,
    ItemAmount CURRENCY DEFAULT 0
);

-- Print schemes (rows keyed by schemename, coordinates and sizes in 1/100 inch)

CREATE TABLE PrintingSettings (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    width INTEGER DEFAULT 827, height INTEGER DEFAULT 1169, islandscape YESNO DEFAULT 0, left INTEGER DEFAULT 25,
    right INTEGER DEFAULT 25, top INTEGER DEFAULT 25, buttom INTEGER DEFAULT 25, maxrowsperpage INTEGER DEFAULT 20,
    rowheight DOUBLE DEFAULT 22, showpageno YESNO DEFAULT 0, pageformat INTEGER DEFAULT 0,
    pagenoleft DOUBLE DEFAULT 0, pagenotop DOUBLE DEFAULT 0, LeftLogoIsOn YESNO DEFAULT 0,
    leftlogopath VARCHAR(255) COLLATE NOCASE DEFAULT '', Leftlogoleft DOUBLE DEFAULT 0, leftlogotop DOUBLE DEFAULT 0,
    Leftlogowidth DOUBLE DEFAULT 0, Leftlogoheight DOUBLE DEFAULT 0, rightLogoIsOn YESNO DEFAULT 0,
    rightlogopath VARCHAR(255) COLLATE NOCASE DEFAULT '', rightlogoleft DOUBLE DEFAULT 0,
    rightlogotop DOUBLE DEFAULT 0, rightlogowidth DOUBLE DEFAULT 0, rightlogoheight DOUBLE DEFAULT 0
);

CREATE TABLE printrecords (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    DBField VARCHAR(50) COLLATE NOCASE DEFAULT '', IsVisible YESNO DEFAULT 0, left DOUBLE DEFAULT 0,
    top DOUBLE DEFAULT 0, height DOUBLE DEFAULT 0, space DOUBLE DEFAULT 0,
    Fontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', fontsize DOUBLE DEFAULT 10, fontstyle INTEGER DEFAULT 8,
    fontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black', align VARCHAR(10) COLLATE NOCASE DEFAULT 'Left',
    formattype INTEGER DEFAULT 0, labletext VARCHAR(100) COLLATE NOCASE DEFAULT '', lleft DOUBLE DEFAULT 0,
    lTop DOUBLE DEFAULT 0, lFontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', lfontsize DOUBLE DEFAULT 10,
    lFontstyle INTEGER DEFAULT 1, lfontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',
    lAlign VARCHAR(10) COLLATE NOCASE DEFAULT 'Left'
);

CREATE TABLE PrintFieldLabels (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    dbfield VARCHAR(50) COLLATE NOCASE DEFAULT '', printtext TEXT COLLATE NOCASE DEFAULT '',
    IsVisible YESNO DEFAULT 0, left DOUBLE DEFAULT 0, top DOUBLE DEFAULT 0, width DOUBLE DEFAULT 100,
    height DOUBLE DEFAULT 20, Fontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', fontsize DOUBLE DEFAULT 10,
    fontstyle INTEGER DEFAULT 8, fontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',
    align VARCHAR(10) COLLATE NOCASE DEFAULT 'Left', formattype INTEGER DEFAULT 0,
    labletext VARCHAR(100) COLLATE NOCASE DEFAULT '', lleft DOUBLE DEFAULT 0, ltop DOUBLE DEFAULT 0,
    lFontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', lfontsize DOUBLE DEFAULT 10, lfontstyle INTEGER DEFAULT 1,
    lfontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black', lalign VARCHAR(10) COLLATE NOCASE DEFAULT 'Left'
);

CREATE TABLE PrintLables (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    IsVisible YESNO DEFAULT 0, labletext VARCHAR(255) COLLATE NOCASE DEFAULT '', left DOUBLE DEFAULT 0,
    top DOUBLE DEFAULT 0, Fontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', fontsize DOUBLE DEFAULT 10,
    fontstyle INTEGER DEFAULT 8, fontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',
    align VARCHAR(10) COLLATE NOCASE DEFAULT 'Left'
);

CREATE TABLE printheadings (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    IsVisible YESNO DEFAULT 0, HeadText VARCHAR(255) COLLATE NOCASE DEFAULT '', left DOUBLE DEFAULT 0,
    top DOUBLE DEFAULT 0, Fontname VARCHAR(50) COLLATE NOCASE DEFAULT 'Arial', fontsize DOUBLE DEFAULT 10,
    fontstyle INTEGER DEFAULT 8, fontcolor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',
    align VARCHAR(10) COLLATE NOCASE DEFAULT 'Left'
);

CREATE TABLE printlines (
    ID INTEGER PRIMARY KEY AUTOINCREMENT, schemename VARCHAR(50) COLLATE NOCASE DEFAULT '',
    IsVisible YESNO DEFAULT 0, FieldType INTEGER DEFAULT 0, left DOUBLE DEFAULT 0, top DOUBLE DEFAULT 0,
    width DOUBLE DEFAULT 0, height DOUBLE DEFAULT 0, LineColor VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',
    BoarderWidth DOUBLE DEFAULT 1, BoarderStyle VARCHAR(10) COLLATE NOCASE DEFAULT 'Solid'
);

-- Starting rows the code expects before any company exists

-- Built-in ledger groups (level 0). AcType numbers the kind of account: 2, 3 and 4 (bank,
-- suppliers, customers) show the account-number box on the ledger screen.
INSERT INTO groups (GroupName, GroupNametemp, root, level, AcType, username) VALUES
    ('Cash Accounts', 'CashAccounts', '', 0, 1, 'Admin'),
    ('Bank Accounts', 'BankAccounts', '', 0, 2, 'Admin'),
    ('Suppliers Accounts', 'SuppliersAccounts', '', 0, 3, 'Admin'),
    ('Customers Accounts', 'CustomersAccounts', '', 0, 4, 'Admin'),
    ('Purchase Accounts', 'PurchaseAccounts', '', 0, 5, 'Admin'),
    ('Sales Accounts', 'SalesAccounts', '', 0, 6, 'Admin'),
    ('Indirect Incomes', 'IndirectIncomes', '', 0, 7, 'Admin'),
    ('Incomes', 'Incomes', '', 0, 8, 'Admin'),
    ('Indirect Expenses', 'IndirectExpenses', '', 0, 9, 'Admin'),
    ('Expenses', 'Expenses', '', 0, 10, 'Admin'),
    ('Duties&Taxes', 'Duties&Taxes', '', 0, 11, 'Admin'),
    ('Employers', 'Employers', '', 0, 12, 'Admin');

-- Each group paired with itself (level-0 groups have no parents).
INSERT INTO grouplist ([group], subgroup) SELECT GroupName, GroupName FROM groups ORDER BY ID;

INSERT INTO StockGroups (GroupName, GroupNametemp, root, level, AcType, username) VALUES
    ('*Primary', '*Primary', '', 0, 0, 'Admin');
INSERT INTO StockGroupList ([group], subgroup) VALUES ('*Primary', '*Primary');

-- Default ledgers by key, named as the ledgers that company creation makes.
INSERT INTO defledgeraccounts (LedgerType, LedgerName) VALUES
    ('cash', 'Cash'),
    ('salary', 'Salary A/C'),
    ('purchase', 'Purchase A/c'),
    ('debitnote', 'Purchase Returns A/c'),
    ('sales', 'Sales A/c'),
    ('creditnote', 'Sales Returns A/c'),
    ('CDcr', 'CD Cr'),
    ('CDDr', 'CD Dr'),
    ('Transport', 'Transport Income');

-- Voucher colours (System.Drawing colour names), vhname is matched exactly.
INSERT INTO colorcodes (vhname, Color) VALUES
    ('purchase Voucher', 'LightSteelBlue'),
    ('PurchaseRet Voucher', 'Lavender'),
    ('Sales Voucher', 'PaleGreen'),
    ('SalesRet Voucher', 'Khaki'),
    ('Payment', 'LightPink'),
    ('Receipt', 'LightBlue'),
    ('Journal', 'Wheat'),
    ('Contra', 'Thistle');

INSERT INTO settings (AutoCreatestock, AllowZeroAmount, IsLastPrice, CustomerPriceList, IsSupDetails, IsAllowAutoBackup, PaymentMethod)
    VALUES (0, 0, 0, 0, 0, 0, 'Cash');

-- Print scheme Default: an A4 invoice for every voucher kind (sales, purchase and returns).
INSERT INTO PrintingSettings (schemename, width, height, islandscape, left, right, top, buttom, maxrowsperpage, rowheight,
    showpageno, pageformat, pagenoleft, pagenotop, LeftLogoIsOn, leftlogopath, Leftlogoleft, leftlogotop, Leftlogowidth, Leftlogoheight,
    rightLogoIsOn, rightlogopath, rightlogoleft, rightlogotop, rightlogowidth, rightlogoheight)
    VALUES ('Default', 827, 1169, 0, 25, 25, 25, 25, 20, 22, 1, 1, 40, 1050, 0, '', 0, 0, 0, 0, 0, '', 0, 0, 0, 0);

INSERT INTO printheadings (schemename, IsVisible, HeadText, left, top, Fontname, fontsize, fontstyle, fontcolor, align) VALUES
    ('Default', 1, 'INVOICE', 413, 40, 'Arial', 16, 1, 'Black', 'Center');

INSERT INTO PrintLables (schemename, IsVisible, labletext, left, top, Fontname, fontsize, fontstyle, fontcolor, align) VALUES
    ('Default', 1, 'Authorised Signatory', 780, 1010, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 1, 'E. & O.E.', 40, 1025, 'Arial', 8, 2, 'Black', 'Left');

-- Boxes and rules: FieldType 0 is a line from (left, top) to (width, height), else a rectangle.
INSERT INTO printlines (schemename, IsVisible, FieldType, left, top, width, height, LineColor, BoarderWidth, BoarderStyle) VALUES
    ('Default', 1, 1, 25, 25, 777, 1060, 'Black', 1, 'Solid'),
    ('Default', 1, 0, 25, 80, 802, 80, 'Black', 1, 'Solid'),
    ('Default', 1, 0, 25, 265, 802, 265, 'Black', 1, 'Solid'),
    ('Default', 1, 0, 25, 295, 802, 295, 'Black', 1, 'Solid'),
    ('Default', 1, 0, 25, 780, 802, 780, 'Black', 1, 'Solid');

-- Item columns: the value at (left, row top) and its column caption at (lleft, lTop).
INSERT INTO printrecords (schemename, DBField, IsVisible, left, top, height, space, Fontname, fontsize, fontstyle, fontcolor, align, formattype,
    labletext, lleft, lTop, lFontname, lfontsize, lFontstyle, lfontcolor, lAlign) VALUES
    ('Default', 'SNO', 1, 40, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Left', 0, 'S.No', 40, 272, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'stockname', 1, 90, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Left', 0, 'Item', 90, 272, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'stockmrp', 1, 400, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'MRP', 400, 272, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 'stockqty', 1, 470, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'Qty', 470, 272, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 'stockrate', 1, 550, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'Rate', 550, 272, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 'stockdiscount', 1, 615, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'Disc%', 615, 272, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 'stockvat', 1, 680, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'VAT%', 680, 272, 'Arial', 10, 1, 'Black', 'Right'),
    ('Default', 'stockamount', 1, 795, 300, 20, 0, 'Arial', 10, 8, 'Black', 'Right', 1, 'Amount', 795, 272, 'Arial', 10, 1, 'Black', 'Right');

-- Header and footer fields: dbfield is a column of the register row, else of the party ledger.
-- Captions above the item rows (ltop < 320) print on every page, the others on the last page only.
INSERT INTO PrintFieldLabels (schemename, dbfield, printtext, IsVisible, left, top, width, height, Fontname, fontsize, fontstyle, fontcolor, align, formattype,
    labletext, lleft, ltop, lFontname, lfontsize, lfontstyle, lfontcolor, lalign) VALUES
    ('Default', 'ledgername', '', 1, 110, 100, 100, 20, 'Arial', 11, 1, 'Black', 'Left', 0, 'To :', 40, 100, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'PartyAddressCity', '', 1, 110, 122, 380, 40, 'Arial', 10, 8, 'Black', 'Left', 0, '', 40, 122, 'Arial', 10, 8, 'Black', 'Left'),
    ('Default', 'vatNo', '', 1, 110, 170, 100, 20, 'Arial', 10, 8, 'Black', 'Left', 0, 'TIN :', 40, 170, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'StockInvoiceno', '', 1, 660, 100, 100, 20, 'Arial', 10, 1, 'Black', 'Left', 0, 'Invoice No :', 560, 100, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'stockinvoiceDate', '', 1, 660, 122, 100, 20, 'Arial', 10, 8, 'Black', 'Left', 0, 'Date :', 560, 122, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'StockPaymentType', '', 1, 660, 144, 100, 20, 'Arial', 10, 8, 'Black', 'Left', 0, 'Payment :', 560, 144, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'RefId', '', 1, 660, 166, 100, 20, 'Arial', 10, 8, 'Black', 'Left', 0, 'Ref No :', 560, 166, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'subtotal', '', 1, 795, 790, 100, 20, 'Arial', 10, 8, 'Black', 'Right', 1, 'Sub Total', 560, 790, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'taxtotal', '', 1, 795, 812, 100, 20, 'Arial', 10, 8, 'Black', 'Right', 1, 'Tax', 560, 812, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'lessadd', '', 1, 795, 834, 100, 20, 'Arial', 10, 8, 'Black', 'Right', 1, 'Less / Add', 560, 834, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'roundoff', '', 1, 795, 856, 100, 20, 'Arial', 10, 8, 'Black', 'Right', 1, 'Round Off', 560, 856, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'netinvoiceamount', '', 1, 795, 882, 100, 20, 'Arial', 11, 1, 'Black', 'Right', 1, 'Net Amount', 560, 882, 'Arial', 11, 1, 'Black', 'Left'),
    ('Default', 'inwords', '', 1, 110, 790, 420, 44, 'Arial', 10, 8, 'Black', 'Left', 0, 'Rupees :', 40, 790, 'Arial', 10, 1, 'Black', 'Left'),
    ('Default', 'narration', '', 1, 110, 840, 420, 44, 'Arial', 10, 2, 'Black', 'Left', 0, 'Narration :', 40, 840, 'Arial', 10, 1, 'Black', 'Left');
