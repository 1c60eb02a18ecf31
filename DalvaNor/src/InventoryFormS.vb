' Defines the designer-managed half of the InventoryFormS user control: its disposal override, the
' component container, the WithEvents control fields, a print document, the grid column fields and
' a menu strip with its items. It also holds per-instance state fields with their starting values.
' The constructor runs InitializeComponent before returning, so the controls are set up as soon as
' the control is created.
Imports System.Drawing.Printing
Imports System.Math
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, where disposing is True,
            ' and only if it was ever assigned, so a Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on so the base UserControl can run its own cleanup
            ' for that case.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses bind to their events, and assigning a
    ''' new instance to a field moves those handlers to the new object.
    ''' </summary>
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
    ''' WithEvents here lets the print document's events, such as PrintPage, be handled through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents PrtDoc As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' These DataGridViewTextBoxColumn fields name the grid's columns so code can refer to them
    ''' directly rather than by index.
    ''' </summary>
    Friend WithEvents tSno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents titemcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents trate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tdisc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tTax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tnetrate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ttaxamt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tamount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtPriceName As UserComboBox.UserComboBox
    Friend WithEvents UserLabel29 As UserLabel.UserLabel
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTripSavef2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripDeletef5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripNewF4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripOpenF3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTripPrintF6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripClose As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The fields below are private to each instance; those with initializers get these values when
    ''' the control is constructed.
    ''' </summary>
    Dim CurrentListPos As Integer = 0
    Dim VoucherName As String = ""
    Dim vhtype As mainModule.VoucherType
    Dim IsNetRateIschanded As Boolean = False
    Dim IsNetRateGotFocus As Boolean = False
    Dim IsNetAmoutGotFocus As Boolean = False
    Dim ISNetAmountisChanded As Boolean = False
    ''' <summary>
    ''' The three strings declared here have no initializer, so they stay Nothing until code assigns
    ''' them.
    ''' </summary>
    Dim dbname, dbitemsname, dbnametemp As String
    ''' <summary>
    ''' Sno starts at 1, not 0.
    ''' </summary>
    Dim Sno As Integer = 1
    ''' <summary>
    ''' Each flag on this line has its own initializer: IsSaved and IsInstartupPosition start True,
    ''' while IsOpened and IsOpenedByNew start False.
    ''' </summary>
    Dim IsSaved As Boolean = True, IsOpened As Boolean = False, IsInstartupPosition As Boolean = True, IsOpenedByNew As Boolean = False
    ''' <summary>
    ''' InvOpenedTransCode is the only Public state field here, so code outside the control can read
    ''' or set it.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Dim TabPageName As String = ""
    Dim TransCode As Single
    Dim PrintingScheme As String
    ''' <summary>
    ''' New creates a separate Recordset object for each control instance when it is constructed.
    ''' </summary>
    Dim PrtDbf As New ADODB.Recordset
    Dim IsItemModify As Boolean = False
    Dim CurrentModRow As Integer
    Dim CurrentSno As Integer

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
