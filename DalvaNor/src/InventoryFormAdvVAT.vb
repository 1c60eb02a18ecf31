' Declares the state of a Windows Forms user control: its child controls, grid columns, menu items
' and print document as Friend WithEvents fields, plus private flags, counters and names. The
' constructor runs the designer setup, and Dispose releases the component container before handing
' off to the base control. Every field here is declared without logic of its own, so any code that
' reads these flags depends on their starting values.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ADODB
Imports System.Windows.Forms.DataGridView
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class attach handlers with Handles clauses.
    ''' Friend makes each control reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtCashPer As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtCashDiscount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel21 As UserLabel.UserLabel
    Friend WithEvents UserLabel22 As UserLabel.UserLabel
    Friend WithEvents UserLabel20 As UserLabel.UserLabel
    Friend WithEvents txtCashDiscbalance As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtNetTotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtAvailableStock As UserLabel.UserLabel
    Friend WithEvents UserLabel23 As UserLabel.UserLabel
    Friend WithEvents UserLabel24 As UserLabel.UserLabel
    Friend WithEvents label222 As UserLabel.UserLabel
    Friend WithEvents TxtInwords As UserLabel.UserLabel
    Friend WithEvents TxtRoundOff As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtLessAdd As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtTaxTotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtSubtotal As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents label344 As UserLabel.UserLabel
    Friend WithEvents UserLabel17 As UserLabel.UserLabel
    Friend WithEvents UserLabel16 As UserLabel.UserLabel
    Friend WithEvents UserLabel15 As UserLabel.UserLabel
    Friend WithEvents UserLabel5 As UserLabel.UserLabel
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents UserLabel25 As UserLabel.UserLabel
    Friend WithEvents UserLabel26 As UserLabel.UserLabel
    Friend WithEvents UserLabel27 As UserLabel.UserLabel
    Friend WithEvents TxtDisc1 As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel28 As UserLabel.UserLabel
    Friend WithEvents TxtRebat As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtStockColor As UserComboBox.UserComboBox
    Friend WithEvents TxtStockSize As UserComboBox.UserComboBox
    Friend WithEvents TxtPriceName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel29 As UserLabel.UserLabel
    Friend WithEvents UserLabel30 As UserLabel.UserLabel
    Friend WithEvents TxtStockName As UserTextBox.UserTextBox
    ''' <summary>
    ''' These columns are held as fields so code can refer to a grid column by name rather than by
    ''' index.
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
    Friend WithEvents stname As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each menu item is a WithEvents field, so a Handles clause can bind its Click event.
    ''' </summary>
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' A class-level Dim is Private, so these fields can be changed only from inside this class.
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
    ''' <summary>
    ''' The counter starts at 1 rather than 0, so the first value it supplies is 1.
    ''' </summary>
    Dim Sno As Integer = 1
    ''' <summary>
    ''' IsSaved starts True and IsOpened starts False, so a freshly built control has nothing
    ''' unsaved and nothing opened.
    ''' </summary>
    Dim IsSaved As Boolean = True
    Dim IsOpened As Boolean = False
    Dim IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' This field is Public, unlike its neighbours, so code outside the class can set it. A Single
    ''' stores every whole number exactly only up to 16,777,216.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Dim IsOpenedByNew As Boolean = False
    Dim TabPageName As String = ""
    Dim TransCode As Single
    Dim PrintingScheme As String
    ''' <summary>
    ''' The recordset is created by the field initializer, so it already exists before the
    ''' constructor body runs.
    ''' </summary>
    Dim PrtDbf As New ADODB.Recordset
    Dim IsItemModify As Boolean = False
    Dim CurrentModRow As Integer
    Dim CurrentSno As Integer

    ''' <summary>
    ''' InitializeComponent must run before anything reads the control fields, because they stay
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if disposing the container
        ' throws.
        Try
            ' Disposing is False when the call comes from the finalizer, and then managed objects
            ' are left alone. The check on components also covers a container that was never
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call releases the control's own window handle and resources, so it must
            ' happen on every path out of this method.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
