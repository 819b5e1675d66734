<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.17929"), _
 Global.System.SerializableAttribute(), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class GenericPersonIdentification1
    
    Private idField As String
    
    Private schmeNmField As PersonIdentificationSchemeName1Choice
    
    Private issrField As String
    
    '''<remarks/>
    Public Property Id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SchmeNm() As PersonIdentificationSchemeName1Choice
        Get
            Return Me.schmeNmField
        End Get
        Set
            Me.schmeNmField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Issr() As String
        Get
            Return Me.issrField
        End Get
        Set
            Me.issrField = value
        End Set
    End Property
End Class

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.17929"), _
 Global.System.SerializableAttribute(), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class DateAndPlaceOfBirth
    
    Private birthDtField As Date
    
    Private prvcOfBirthField As String
    
    Private cityOfBirthField As String
    
    Private ctryOfBirthField As String
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
    Public Property BirthDt() As Date
        Get
            Return Me.birthDtField
        End Get
        Set
            Me.birthDtField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PrvcOfBirth() As String
        Get
            Return Me.prvcOfBirthField
        End Get
        Set
            Me.prvcOfBirthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CityOfBirth() As String
        Get
            Return Me.cityOfBirthField
        End Get
        Set
            Me.cityOfBirthField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property CtryOfBirth() As String
        Get
            Return Me.ctryOfBirthField
        End Get
        Set
            Me.ctryOfBirthField = value
        End Set
    End Property
End Class

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.17929"), _
 Global.System.SerializableAttribute(), _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class PersonIdentificationSEPA1Choice
    
    Private itemField As Object
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlElementAttribute("Othr", GetType(GenericPersonIdentification1)), _
     Global.System.Xml.Serialization.XmlElementAttribute("DtAndPlcOfBirth", GetType(DateAndPlaceOfBirth))> _
    Public Property Item() As Object
        Get
            Return Me.itemField
        End Get
        Set
            Me.itemField = value
        End Set
    End Property
End Class
