' Declares part of a Windows Forms window: designer-managed controls and grid columns, form-level
' flags and counters, and three table names. The constructor runs InitializeComponent, and Dispose
' releases the component container before handing off to the base form's own cleanup.
Imports System.Data.Sql
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProductionAdv
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TxtDItemColor As UserComboBox.UserComboBox
    Friend WithEvents UserLabel22 As UserLabel.UserLabel
    Friend WithEvents UserLabel23 As UserLabel.UserLabel
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn

    Dim IsPModify As Boolean = False
    Dim IsDmodify As Boolean = False
    ''' <summary>
    ''' Srow and Drow are both Integer and start at zero, because one Dim with a single As clause
    ''' gives every listed name that type.
    ''' </summary>
    Dim Srow, Drow As Integer
    Dim TransCode As Single
    Dim IsSaved As Boolean = True
    Dim IsOpened As Boolean = False

    'Source ACCESS dbf file
    Dim Productiondbf As String = "Production"
    Dim ProductionSourceDbf As String = "ProductionS"
    Dim ProductionDestinationDbf As String = "ProductionD"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form's Dispose run even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose, where disposing is True; a
            ' finalizer call skips them and runs just the base cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
