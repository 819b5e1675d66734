Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System

''' <summary>
''' Typed subreport with the monthly marks of a plan, handed out by
''' CachedImpSubMarquesAmortitzacions.
''' </summary>
Public Class ImpSubMarquesAmortitzacions
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpSubMarquesAmortitzacions.rpt"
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
            Return "Amortitzacions.ImpSubMarquesAmortitzacions.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
