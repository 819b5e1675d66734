Option Strict Off
Option Explicit On

Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


''' <summary>
''' Typed wrapper around the embedded ImpMajorSaldos.rpt.
''' </summary>
Public Class ImpMajorSaldos
    Inherits ReportClass
    
    ''' <summary>
    ''' The parameterless constructor leaves all setup to ReportClass; the report is located through
    ''' the resource-name properties below.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Returns the fixed file name of the embedded report, and the setter discards any value
    ''' assigned.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ImpMajorSaldos.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Always reports true, and the setter ignores assignments, so the flag cannot be changed from
    ''' outside.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Namespace-qualified name under which the .rpt is embedded. It must match the assembly's
    ''' manifest resource name or the report cannot be loaded.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "DiariMajor.ImpMajorSaldos.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
