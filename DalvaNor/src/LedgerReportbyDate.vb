Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


''' <summary>
''' Typed wrapper around the report embedded as LedgerReportbyDate.rpt.
''' </summary>
Public Class LedgerReportbyDate
    Inherits ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' Assignments are discarded, so this always yields the fixed file name.
            Return "LedgerReportbyDate.rpt"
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
            ' This is the manifest name of the embedded .rpt, the root namespace prefix then the
            ' file name. Unlike the other wrappers, this class exposes no section property.
            Return "DalvaNor.LedgerReportbyDate.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
