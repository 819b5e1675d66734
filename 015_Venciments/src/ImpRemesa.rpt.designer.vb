Option Strict Off
Option Explicit On

Imports System.ComponentModel

Public Class ImpRemesa
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "ImpRemesa.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''no es pot modificar
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            '''''''''''''''''no es pot modificar
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Venciments.ImpRemesa.rpt"
        End Get
        Set(ByVal value As String)
            '''''''''''''''''no es pot modificar
        End Set
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (Section1) del informe actual.
    '''</summary>
    '''<returns>La seccio (Section1) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (Section2) del informe actual.
    '''</summary>
    '''<returns>La seccio (Section2) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (GroupHeaderSection1) del informe actual.
    '''</summary>
    '''<returns>La seccio (GroupHeaderSection1) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (Section3) del informe actual.
    '''</summary>
    '''<returns>La seccio (Section3) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (GroupFooterSection1) del informe actual.
    '''</summary>
    '''<returns>La seccio (GroupFooterSection1) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (Section4) del informe actual.
    '''</summary>
    '''<returns>La seccio (Section4) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté l'objecte seccio (Section5) del informe actual.
    '''</summary>
    '''<returns>La seccio (Section5) del informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (ValorText) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (ValorText) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ValorText() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (NomExercici) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (NomExercici) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NomExercici() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (DataXec) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (DataXec) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DataXec() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (DataMenu) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (DataMenu) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DataMenu() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (SimbolMoneda) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (SimbolMoneda) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_SimbolMoneda() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (RutaFitxGen) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (RutaFitxGen) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_RutaFitxGen() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (PeuLlistat) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (PeuLlistat) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PeuLlistat() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (TXTRelacioGrup) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (TXTRelacioGrup) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_TXTRelacioGrup() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (PNomBanc) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (PNomBanc) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PNomBanc() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (PCompteBanc) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (PCompteBanc) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PCompteBanc() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property

    '''<summary>
    '''Propietat que obté el camp del parámetre (PTitol) del informe actual.
    '''</summary>
    '''<returns>El camp del parámetre (PTitol) de l'informe actual.</returns>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PTitol() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(10)
        End Get
    End Property

End Class
