' A Windows Forms user control whose designer half holds an inventory entry screen: numeric text
' boxes, labels, group boxes, a price combo box, a print document and a menu strip. Beside those
' controls it keeps per-instance state (position, voucher and transaction codes, save and focus
' flags, a recordset) that starts from the initial values set here. Dispose releases the component
' container before the base class, and the constructor must run InitializeComponent before any
' control is touched.
Imports ADODB
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed container
            ' is left alone; a Nothing container is skipped.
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
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and
    ''' reassigning a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents TxtAmount As UserNumericTextBox.UserNumericTextBox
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
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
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
    ''' Starts at 0 for every new instance.
    ''' </summary>
    Private CurrentListPos As Integer = 0
    Private VoucherName As String = ""
    ''' <summary>
    ''' Not initialized here, so it holds the enum's default value until assigned.
    ''' </summary>
    Dim vhtype As mainModule.VoucherType
    Dim IsNetRateIschanded As Boolean = False
    Dim IsNetRateGotFocus As Boolean = False
    Dim IsNetAmoutGotFocus As Boolean = False
    Dim ISNetAmountisChanded As Boolean = False

    ''' <summary>
    ''' Unlike VoucherName, these three strings begin as Nothing rather than empty, so string calls
    ''' on them before assignment would need a null check.
    ''' </summary>
    Dim dbname, dbitemsname, dbnametemp As String
    Dim Sno As Integer = 1
    ''' <summary>
    ''' Begins True, so a freshly built control counts as saved until something sets it False.
    ''' </summary>
    Dim IsSaved As Boolean = True
    Private IsOpened As Boolean = False
    Private IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' Single stores integers exactly only up to 16,777,216; larger codes may round to a
    ''' neighbouring value.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Private IsOpenedByNew As Boolean = False
    Private TabPageName As String = ""

    Private TransCode As Single
    Dim PrintingScheme As String

    ''' <summary>
    ''' A Recordset object is created with each control instance, before the constructor body runs.
    ''' </summary>
    Private PrtDbf As New ADODB.Recordset


    Private IsItemModify As Boolean = False
    Private CurrentModRow As Integer
    Private CurrentSno As Integer


    ''' <summary>
    ''' Runs MyBase.New first, then InitializeComponent, so the WithEvents fields are only set once
    ''' construction has finished.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

End Class
