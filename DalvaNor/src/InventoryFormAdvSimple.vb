' The partial class lays out an inventory voucher user control and its running state: buttons,
' menu items, header fields, a balance label, a price-name combo, an item grid, a print document
' and a recordset. The constructor builds the controls through InitializeComponent, and Dispose
' releases the component container. The fields below hold state shared by the control's code, such
' as the serial counter, saved and opened flags, and focus and change flags for net rate and net
' amount.
Imports System.Drawing.Printing


#Region "InventoryFormAdvSimple Class"
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. The container is Nothing when nothing was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents BtnAdd As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    ''' <summary>
    ''' StockList is the item grid, and the column fields from tSno to tID below are its columns.
    ''' </summary>
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
    Friend WithEvents TxtRefID As UserTextBox.UserTextBox
    Friend WithEvents TxtInvoiceNo As UserTextBox.UserTextBox
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents TxtCurrentBalance As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents VhTitle2 As System.Windows.Forms.Panel
    Friend WithEvents TxtPayMethod As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents TxtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnOpen As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents BtnDelete As UserButton.UserButton
    ''' <summary>
    ''' PrtDoc is declared WithEvents so its PrintPage and related events can be handled here.
    ''' </summary>
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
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
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' These menu items carry function-key hints in their names, from F2 to F6, next to the
    ''' matching buttons.
    ''' </summary>
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem

#Region "Variables"
    ''' <summary>
    ''' CurrentListPos starts at the first position, zero.
    ''' </summary>
    Private CurrentListPos As Integer = 0
    Private VoucherName As String = ""
    Private vhtype As mainModule.VoucherType
    ''' <summary>
    ''' The IsNetRate and ISNetAmount flags come in pairs, one for got-focus and one for changed,
    ''' for the net rate and net amount values.
    ''' </summary>
    Private IsNetRateIschanded As Boolean = False
    Private IsNetRateGotFocus As Boolean = False
    Private IsNetAmoutGotFocus As Boolean = False
    Private ISNetAmountisChanded As Boolean = False
    Private dbname As String
    Private dbitemsname As String
    Private dbnametemp As String
    ''' <summary>
    ''' Sno starts at 1, so the first serial number is 1, not 0.
    ''' </summary>
    Private Sno As Integer = 1
    ''' <summary>
    ''' A new control starts as saved and not opened.
    ''' </summary>
    Private IsSaved As Boolean = True
    Private IsOpened As Boolean = False
    Private IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' As a Single, InvOpenedTransCode holds whole numbers exactly only up to 16,777,216.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Private IsOpenedByNew As Boolean = False
    Private TabPageName As String = ""
    Private TransCode As Single
    Private PrintingScheme As String
    ''' <summary>
    ''' Each control gets its own recordset when it is created, before the constructor body runs.
    ''' </summary>
    Private PrtDbf As New ADODB.Recordset
    Private IsItemModify As Boolean = False
    Private CurrentModRow As Integer
    Private CurrentSno As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any code that touches the controls, because the control
    ''' fields stay Nothing until it does.
    ''' </summary>
    Public Sub New()

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()

    End Sub


End Class
#End Region
