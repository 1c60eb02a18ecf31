Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel


''' <summary>
''' Typed wrapper around the report embedded as TrasportDocReport.rpt. Its subreports are
''' Subreports(0), the expenses, and Subreports(1), the incomes.
''' </summary>
Public Class TrasportDocReport
    Inherits ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "TrasportDocReport.rpt"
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
            Return "DalvaNor.TrasportDocReport.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
