Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


''' <summary>
''' Typed wrapper around the report embedded as LedgerReport.rpt. Sections are fetched by position in
''' the .rpt order: report header, page header, group headers 1 and 2, details, group footers 2
''' and 1, report footer, page footer.
''' </summary>
Public Class LedgerReport
    Inherits ReportClass
    
    ''' <summary>
    ''' The setter is a no-op, as it is for NewGenerator and FullResourceName below, so all three
    ''' keep their fixed values.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "LedgerReport.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' This must match the manifest name of the embedded .rpt: the root namespace, a dot,
            ' then the file name.
            Return "DalvaNor.LedgerReport.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Section
        Get
            ' Index 0 is the report header in the section order given above.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupHeaderSection2() As Section
        Get
            ' Counting from 0 in that order (report header 0, page header 1, group header 1 at 2),
            ' group header 2 lands at 3. Inserting a section earlier in the .rpt shifts every
            ' index used here.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection2() As Section
        Get
            ' Details sits at 4, so group footer 2 is at 5. It closes the inner group before group
            ' footer 1 closes the outer one.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection1() As Section
        Get
            ' Group footer 1 follows group footer 2 at 6. The report footer (7) and page footer
            ' (8) have no property.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
End Class
