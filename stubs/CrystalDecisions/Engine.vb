' Stands in for CrystalDecisions.CrystalReports.Engine (Crystal Reports). No .rpt is loaded: sections, report
' objects, formula fields, groups and subreports are made on first use by index or name, so the lookups the
' program makes always succeed. The data handed to SetDataSource is kept by reference for the viewer.
Imports System.ComponentModel

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _definition As New ReportDefinition
        Private ReadOnly _dataDefinition As New DataDefinition
        Private ReadOnly _printOptions As New PrintOptions
        Private ReadOnly _subreports As New Subreports
        Friend DataSource As DataSet

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return _definition
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        Public ReadOnly Property Subreports() As Subreports
            Get
                Return _subreports
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            DataSource = dataSet
        End Sub

        ' The data is read from the DataSet each time the viewer shows the report, so there is nothing to reload.
        Public Sub Refresh()
        End Sub
    End Class

    ' Base of the typed report classes; the resource names are kept but no embedded .rpt is read.
    Public Class ReportClass
        Inherits ReportDocument
        Private _resourceName As String = ""
        Private _newGenerator As Boolean
        Private _fullResourceName As String = ""

        Public Overridable Property ResourceName() As String
            Get
                Return _resourceName
            End Get
            Set(ByVal value As String)
                _resourceName = value
            End Set
        End Property

        Public Overridable Property NewGenerator() As Boolean
            Get
                Return _newGenerator
            End Get
            Set(ByVal value As Boolean)
                _newGenerator = value
            End Set
        End Property

        Public Overridable Property FullResourceName() As String
            Get
                Return _fullResourceName
            End Get
            Set(ByVal value As String)
                _fullResourceName = value
            End Set
        End Property
    End Class

    Public Class Subreports
        Friend ReadOnly List As New List(Of ReportDocument)

        Default Public ReadOnly Property Item(ByVal index As Integer) As ReportDocument
            Get
                While List.Count <= index
                    List.Add(New ReportDocument)
                End While
                Return List(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New Sections

        Public ReadOnly Property Sections() As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    Public Class Sections
        Friend ReadOnly List As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While List.Count <= index
                    List.Add(New Section)
                End While
                Return List(index)
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly _objects As New ReportObjects
        Private ReadOnly _format As New SectionFormat

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return _objects
            End Get
        End Property

        Public ReadOnly Property SectionFormat() As SectionFormat
            Get
                Return _format
            End Get
        End Property
    End Class

    Public Class SectionFormat
        ''' <summary>
        ''' These flags are only stored, and the viewer ignores both. In Crystal Reports, a
        ''' suppressed section is not printed, and EnableNewPageAfter starts a new page after the
        ''' section.
        ''' </summary>
        Public Property EnableSuppress As Boolean
        Public Property EnableNewPageAfter As Boolean
    End Class

    Public Class ReportObjects
        Friend ReadOnly List As New List(Of ReportObject)

        ' Every object named by the program is a text object (it is cast to TextObject or only formatted).
        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each o In List
                    If String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) Then Return o
                Next
                Dim t As New TextObject
                t.Name = name
                List.Add(t)
                Return t
            End Get
        End Property
    End Class

    Public Class ReportObject
        Friend Name As String
        Private ReadOnly _format As New ObjectFormat

        Public ReadOnly Property ObjectFormat() As ObjectFormat
            Get
                Return _format
            End Get
        End Property
    End Class

    Public Class ObjectFormat
        Public Property EnableSuppress As Boolean
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    Public Class DataDefinition
        Private ReadOnly _formulas As New FormulaFields
        Private ReadOnly _groups As New Groups

        Public ReadOnly Property FormulaFields() As FormulaFields
            Get
                Return _formulas
            End Get
        End Property

        Public ReadOnly Property Groups() As Groups
            Get
                Return _groups
            End Get
        End Property

        ''' <summary>
        ''' Only a formula of the form {TABLE.field} = {?Pm-MAINTABLE.field} has an effect, by
        ''' linking subreport rows in the viewer. Any other formula filters nothing, unlike Crystal
        ''' Reports, which selects records with it.
        ''' </summary>
        Public Property RecordSelectionFormula As String = ""
    End Class

    Public Class FormulaFields
        Friend ReadOnly List As New List(Of FormulaFieldDefinition)

        Default Public ReadOnly Property Item(ByVal name As String) As FormulaFieldDefinition
            Get
                For Each f In List
                    If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Dim n As New FormulaFieldDefinition
                n.Name = name
                List.Add(n)
                Return n
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinition
        Friend Name As String
        ''' <summary>
        ''' The formula text is kept and shown as written and is never evaluated. Crystal Reports
        ''' computes the formula's value.
        ''' </summary>
        Public Property Text As String = ""
    End Class

    Public Class Groups
        Private ReadOnly _list As New List(Of Group)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Group
            Get
                While _list.Count <= index
                    _list.Add(New Group)
                End While
                Return _list(index)
            End Get
        End Property
    End Class

    Public Class Group
        Private ReadOnly _options As New GroupOptions

        Public ReadOnly Property GroupOptions() As GroupOptions
            Get
                Return _options
            End Get
        End Property
    End Class

    Public Class GroupOptions
        ''' <summary>
        ''' Condition is only stored, and the viewer lists rows in table order with no grouping. In
        ''' Crystal Reports, the group condition sets how records are grouped, for example by day or
        ''' by month.
        ''' </summary>
        Public Property Condition As Integer
    End Class

    Public Class PrintOptions
        Public Property PaperSize As CrystalDecisions.Shared.PaperSize
    End Class

End Namespace
