Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Typed report class for ImpEmpreses.rpt, the company listing shown by ImpVisorEmpreses.
''' </summary>
Public Class ImpEmpreses
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpEmpreses.rpt"
        End Get
        Set(ByVal value As String)
            '''Do nothing
        End Set
    End Property
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '''Do nothing
        End Set
    End Property
    Public Overrides Property FullResourceName() As String
        Get
            Return "HermesComptable.ImpEmpreses.rpt"
        End Get
        Set(ByVal value As String)
            '''Do nothing
        End Set
    End Property
End Class
