' Holds the designer-generated side of a partial user control. It declares the WithEvents control
' fields: buttons, menu items, labels, combo boxes, a date picker, a DataGridView with its columns
' and a PrintDocument. It also declares private working state: flags, counters, name strings,
' transaction codes and an ADODB recordset. The constructor calls InitializeComponent, and Dispose
' releases the component container before the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure MyBase.Dispose still runs if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The components container can also be Nothing, so both
            ' conditions are checked before calling Dispose on it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base UserControl disposal runs last, after the components this class owns are
            ' released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new object
    ''' to a field moves those handlers to it. Friend scope exposes the controls to the rest of the
    ''' assembly.
    ''' </summary>
    Friend WithEvents BtnPrint As UserButton.UserButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnAdd As UserButton.UserButton
    Friend WithEvents BtnClose As UserButton.UserButton
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    ''' <summary>
    ''' Each DataGridViewTextBoxColumn field refers to one column of StockList once the designer
    ''' adds it to the grid.
    ''' </summary>
    Friend WithEvents tSno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserLabel3 As UserLabel.UserLabel
    Friend WithEvents StockList As System.Windows.Forms.DataGridView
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
    Friend WithEvents stname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtCurrentBalance As UserLabel.UserLabel
    Friend WithEvents UserLabel6 As UserLabel.UserLabel
    Friend WithEvents UserLabel2 As UserLabel.UserLabel
    Friend WithEvents UserLabel4 As UserLabel.UserLabel
    Friend WithEvents UserLabel1 As UserLabel.UserLabel
    Friend WithEvents TxtInvoiceNo As UserTextBox.UserTextBox
    Friend WithEvents VhTitle2 As System.Windows.Forms.Panel
    Friend WithEvents TxtPriceName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel29 As UserLabel.UserLabel
    Friend WithEvents TxtPayMethod As UserComboBox.UserComboBox
    Friend WithEvents TxtLedgerName As UserComboBox.UserComboBox
    Friend WithEvents TxtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtRefID As UserTextBox.UserTextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSave As UserButton.UserButton
    Friend WithEvents BtnOpen As UserButton.UserButton
    Friend WithEvents BtnNew As UserButton.UserButton
    Friend WithEvents BtnDelete As UserButton.UserButton
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem

#Region "Veriable Declaration"
    ''' <summary>
    ''' The list position starts at 0, while Sno below starts at 1.
    ''' </summary>
    Dim CurrentListPos As Integer = 0
    Dim VoucherName As String = ""
    Dim vhtype As mainModule.VoucherType
    Dim IsNetRateIschanded As Boolean = False
    Dim IsNetRateGotFocus As Boolean = False
    Dim IsNetAmoutGotFocus As Boolean = False
    Dim ISNetAmountisChanded As Boolean = False
    Dim dbname As String
    Dim dbitemsname As String
    Dim dbnametemp As String
    Dim Sno As Integer = 1
    ''' <summary>
    ''' IsSaved starts True and IsOpened starts False, so a freshly built control holds nothing
    ''' unsaved and nothing opened.
    ''' </summary>
    Dim IsSaved As Boolean = True
    Dim IsOpened As Boolean = False
    Dim IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' This is the only Public state field, so code outside the control can read or set it. As a
    ''' Single it holds whole numbers exactly only up to 16,777,216. Above that, neighbouring codes
    ''' such as 16,777,217 and 16,777,216 round to the same value.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Dim IsOpenedByNew As Boolean = False
    Dim TabPageName As String = ""
    ''' <summary>
    ''' TransCode is also a Single and has the same exact-integer limit.
    ''' </summary>
    Dim TransCode As Single
    Dim PrintingScheme As String
    ''' <summary>
    ''' The New initializer gives each control instance its own Recordset object before the
    ''' constructor body runs.
    ''' </summary>
    Dim PrtDbf As New ADODB.Recordset
    Dim IsItemModify As Boolean = False
    Dim CurrentModRow As Integer
    Dim CurrentSno As Integer
#End Region

    ''' <summary>
    ''' In VB, field initializers such as PrtDbf and the defaults above run right after the implicit
    ''' base constructor and before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Function"

#End Region

#Region "Payment Spliting"
#End Region


End Class
