''' <summary>
''' Holds eleven string settings, ACCES_PORT through ACCES_SDD, and maps them to and from an
''' AUTORISATIONS XML element. Each setting has two members. The public obj field is what
''' XmlSerializer reads and writes as a child element. A property of the same name only gets or sets
''' that field and is kept out of serialization. No value is checked, converted or defaulted, so
''' callers read back exactly the text the XML held.
''' </summary>
<System.SerializableAttribute(), _
System.Xml.Serialization.XmlType(TypeName:="AUTORISATIONS")> _
Public Class AUTORISATIONS

    ''' <summary>
    ''' XmlSerializer follows the declaration order of these fields when writing, so reordering them
    ''' changes the element order in the produced XML. With IsNullable False, a field left as
    ''' Nothing is omitted rather than written as an xsi:nil element. When reading, a missing
    ''' element leaves the field Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PORT", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_PORT As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIR", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_VIR As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIREUR", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_VIREUR As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_PREL", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_PREL As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_REL", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_REL As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_TRANS", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_TRANS As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SOC", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_SOC As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_VIRINT", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_VIRINT As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_OPESWIFT", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_OPESWIFT As String

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SCT", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_SCT As String

    ''' <summary>
    ''' The ElementName, not the field name, must match the XML tag. A new setting needs both a
    ''' field like this one and a matching XmlIgnore property below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ACCES_SDD", IsNullable:=False, DataType:="string"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objACCES_SDD As String


    ''' <summary>
    ''' XmlIgnore keeps the serializer from also mapping this public read-write property, which
    ''' would give a second member for the ACCES_PORT element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_PORT() As String
        Get
            Return objACCES_PORT
        End Get
        Set(ByVal Value As String)
            ' The value is stored as given, so Nothing and empty strings pass straight through.
            ' There is no other state, so a get right after a set returns the same value.
            objACCES_PORT = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_VIR() As String
        Get
            Return objACCES_VIR
        End Get
        Set(ByVal Value As String)
            objACCES_VIR = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_VIREUR() As String
        Get
            Return objACCES_VIREUR
        End Get
        Set(ByVal Value As String)
            objACCES_VIREUR = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_PREL() As String
        Get
            Return objACCES_PREL
        End Get
        Set(ByVal Value As String)
            objACCES_PREL = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_REL() As String
        Get
            Return objACCES_REL
        End Get
        Set(ByVal Value As String)
            objACCES_REL = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_TRANS() As String
        Get
            Return objACCES_TRANS
        End Get
        Set(ByVal Value As String)
            objACCES_TRANS = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_SOC() As String
        Get
            Return objACCES_SOC
        End Get
        Set(ByVal Value As String)
            objACCES_SOC = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_VIRINT() As String
        Get
            Return objACCES_VIRINT
        End Get
        Set(ByVal Value As String)
            objACCES_VIRINT = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_OPESWIFT() As String
        Get
            Return objACCES_OPESWIFT
        End Get
        Set(ByVal Value As String)
            objACCES_OPESWIFT = Value
        End Set
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_SCT() As String
        Get
            Return objACCES_SCT
        End Get
        Set(ByVal Value As String)
            objACCES_SCT = Value
        End Set
    End Property


    ''' <summary>
    ''' The property adds no logic, so code that writes objACCES_SDD directly and code that uses
    ''' this property always see the same value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ACCES_SDD() As String
        Get
            Return objACCES_SDD
        End Get
        Set(ByVal Value As String)
            objACCES_SDD = Value
        End Set
    End Property
End Class
