' Exposes the embedded Crystal Reports layout DayBookRep1.rpt as a typed report class, plus a
' component that lets a report cache create fresh instances of it. The report's constructor ties
' its first subreport to the current transcode. Its resource properties name the layout to load,
' and its section properties give positional access to the layout's sections. The cached wrapper
' declares the report cacheable with the default timeout and builds a new DayBookRep1 each time
' the cache asks for one.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


Public Class DayBookRep1
    Inherits ReportClass
    
    ''' <summary>
    ''' The detail subreport is linked to the main report by the voucher's transcode: under each row
    ''' it shows only the other lines of that row's voucher.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Records in subreport index 0 are kept only when their TransCode equals the Pm-
        ' parameter, which the main report fills per row. The embedded layout must therefore
        ' contain at least one subreport.
        Me.Subreports(0).DataDefinition.RecordSelectionFormula = "{LEDGERBOOK.TransCode} = {?Pm-LEDGERBOOK.TransCode}"
    End Sub
    
    ''' <summary>
    ''' The setters here and below discard assigned values, so the layout always loads from the same
    ''' fixed resource.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DayBookRep1.rpt"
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
    
    ''' <summary>
    ''' This is the name the layout is looked up by in the assembly, the project namespace followed
    ''' by the file name. Renaming either breaks report loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DalvaNor.DayBookRep1.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Each SectionN property returns the layout's section by position, so Section1 is index 0.
    ''' Adding or reordering sections in the layout changes what these return. The attributes hide
    ''' them from the designer's property grid and serialization.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

''' <summary>
''' Implements ICachedReport so a Crystal report cache can decide whether and how long to keep
''' instances of DayBookRep1.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedDayBookRep1
    Inherits Component
    Implements ICachedReport
    
    Public Overridable Overloads Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Returning false keeps database logon details from being shared between cached instances.
    ''' </summary>
    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
    
    Public Overridable Overloads Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As DayBookRep1 = New DayBookRep1
        ' Passes this component's Site on, so the new report shares the container context it was
        ' created in.
        rptDoc.Site = Site
        Return rptDoc
    End Function
    
    Public Overridable Overloads Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' Returning Nothing adds no request-specific part to the cache key.
        key = Nothing
        Return key
    End Function
End Class
