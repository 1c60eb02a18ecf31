' Declares a Windows Forms user control: its labels, numeric text boxes, data grid columns, a
' combo box and menu items, plus private fields that hold its editing state. Every control field
' is declared WithEvents, so handlers with Handles clauses in the same class can attach to it. The
' constructor only calls InitializeComponent, and Dispose releases the component container before
' the base control is disposed.
Imports ADODB
Imports System.Data.SqlClient
Imports OleDb
Imports DalvaNor.CommonControls
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields can be reassigned, and Handles-based handlers then move from the old
    ''' control to the new one; they stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents VhTitle1 As UserLabel.UserLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnAdd As UserButton.UserButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtNarration As System.Windows.Forms.TextBox
    Friend WithEvents TxtTotalQty As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtPaidAmount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents UserLabel18 As UserLabel.UserLabel
    Friend WithEvents UserLabel19 As UserLabel.UserLabel
    Friend WithEvents TxtPaidBalance As UserNumericTextBox.UserNumericTextBox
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
    ''' <summary>
    ''' These fields are the grid's columns, declared as text box columns, so cells edited by the
    ''' user through them hold text.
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
    ''' <summary>
    ''' The menu strip's items are kept as separate WithEvents fields so each one can have its own
    ''' Handles-based click handler.
    ''' </summary>
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts at 0 for each new instance of the control.
    ''' </summary>
    Private CurrentListPos As Integer = 0
    Private VoucherName As String = ""
    ''' <summary>
    ''' Left at the default value of mainModule.VoucherType until a value is assigned.
    ''' </summary>
    Private vhtype As mainModule.VoucherType
    ''' <summary>
    ''' These four flags start False.
    ''' </summary>
    Private IsNetRateIschanded As Boolean = False
    Private IsNetRateGotFocus As Boolean = False
    Private IsNetAmoutGotFocus As Boolean = False
    Private ISNetAmountisChanded As Boolean = False
    Private dbname As String
    Private dbitemsname As String
    Private dbnametemp As String
    ''' <summary>
    ''' Starts at 1 rather than 0 for each new instance.
    ''' </summary>
    Private Sno As Integer = 1
    ''' <summary>
    ''' Starts True, so a freshly created control starts in the saved state.
    ''' </summary>
    Private IsSaved As Boolean = True
    ''' <summary>
    ''' This flag and IsOpenedByNew both start False.
    ''' </summary>
    Private IsOpened As Boolean = False
    ''' <summary>
    ''' Starts True for each new instance.
    ''' </summary>
    Private IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside this class can read and set it.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Private IsOpenedByNew As Boolean = False
    Private TabPageName As String = ""
    Private TransCode As Single
    Private PrintingScheme As String
    ''' <summary>
    ''' Created with New here, so each instance of the control gets its own ADODB recordset as soon
    ''' as it is constructed.
    ''' </summary>
    Private PrtDbf As New ADODB.Recordset
    Private IsItemModify As Boolean = False
    Private CurrentModRow As Integer
    Private CurrentSno As Integer

    ''' <summary>
    ''' InitializeComponent must run before any use of the WithEvents control fields, since they are
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the component container
        ' throws.
        Try
            ' When disposing is False, Dispose was reached from finalization, so the managed
            ' container is not touched; the Nothing check covers a control whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same disposing flag on so the base UserControl releases its own resources
            ' in the matching mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
