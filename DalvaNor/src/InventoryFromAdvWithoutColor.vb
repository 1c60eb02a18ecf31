' A Windows Forms user control for an inventory voucher screen: a serial-numbered item grid,
' ledger, payment and price combo boxes, date, reference and invoice fields,
' save/open/new/delete/print/close buttons with matching menu items, and a print document.
' Alongside the controls it keeps private state: save and open status, the current serial number
' and grid row, focus and change flags for net rate and net amount, and an ADODB recordset for
' printing. The constructor builds the controls, and Dispose releases the container that owns the
' components.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Owns the components added to this control, so one Dispose call on it releases them all.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler that names one of these fields in a Handles clause stay bound
    ''' when the field is reassigned.
    ''' </summary>
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents BtnPrint As UserButton.UserButton
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents TxtCurrentBalance As UserLabel.UserLabel
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtPayMethod As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents TxtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtRefID As UserTextBox.UserTextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents VhTitle2 As System.Windows.Forms.Panel
    Friend WithEvents TxtInvoiceNo As UserTextBox.UserTextBox
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnOpen As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents BtnDelete As UserButton.UserButton
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Each of these fields is one column of StockList, and a row is read cell by cell through
    ''' them.
    ''' </summary>
    Friend WithEvents tSno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents titemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tcolor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdisc2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trebat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tnetrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ttaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtPriceName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel29 As UserLabel.UserLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Instance initializers run in the constructor before InitializeComponent, so these start
    ''' values hold before any control event can fire.
    ''' </summary>
    Private CurrentListPos As Integer = 0
    Private VoucherName As String = ""

    Private vhtype As mainModule.VoucherType

    ''' <summary>
    ''' The net rate and net amount each have a pair of flags, one for focus and one for a change.
    ''' </summary>
    Private IsNetRateIschanded As Boolean = False
    Private IsNetRateGotFocus As Boolean = False

    Private IsNetAmoutGotFocus As Boolean = False
    Private ISNetAmountisChanded As Boolean = False

    Private dbname As String
    Dim dbitemsname As String
    Dim dbnametemp As String
    ''' <summary>
    ''' Sno starts at 1, the serial number for the first row.
    ''' </summary>
    Private Sno As Integer = 1
    ''' <summary>
    ''' IsSaved starts True, so a newly built control counts as having nothing unsaved.
    ''' </summary>
    Private IsSaved As Boolean = True
    Private IsOpened As Boolean = False
    Private IsInstartupPosition As Boolean = True
    Public InvOpenedTransCode As Single
    Private IsOpenedByNew As Boolean = False
    Private TabPageName As String = ""
    Private TransCode As Single

    Private PrintingScheme As String

    ''' <summary>
    ''' The recordset is created with each control instance, so PrtDbf is never Nothing before first
    ''' use.
    ''' </summary>
    Private PrtDbf As ADODB.Recordset = New ADODB.RecordsetClass

    Private IsItemModify As Boolean = False
    Private CurrentModRow As Integer
    Private CurrentSno As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if the container's Dispose throws.
        Try
            ' When disposing is False (the finalizer path), the managed container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
