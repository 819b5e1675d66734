Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System

''' <summary>
''' Typed report for the depreciation status, shown by ImpVisorResumAmortitzacions. Its layout is
''' chosen at run time (ImpResumAmortitzacionsNormal.RPT or ImpResumAmortitzacionsDetallat.RPT).
''' </summary>
Public Class ImpResumAmortitzacionsNormal
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpResumAmortitzacionsNormal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Amortitzacions.ImpResumAmortitzacionsNormal.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
