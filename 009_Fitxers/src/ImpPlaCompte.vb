Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System

''' <summary>
''' Typed report for the chart-of-accounts listing of ImpInformes. Its layout is chosen at run time
''' (ImpPlaCompte.rpt, ImpPlaCompteNom.rpt or ImpPlaCompteEx.rpt) through FileName.
''' </summary>
Public Class ImpPlaCompte
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpPlaCompte.rpt"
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
            Return "Fitxers.ImpPlaCompte.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
