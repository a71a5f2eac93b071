' Declares two XML types, SOCIETE_COMPTE with two code values and AUTORISATIONS with eleven access
' values, all held as strings. Each value lives in a public field carrying the XmlElement mapping,
' paired with a same-named XmlIgnore property that only reads and writes that field. As a result,
' XmlSerializer writes each value once under its element name, while code uses the property.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel

#Region " classSOCIETE_COMPTE "

''' <summary>
''' No constructor is declared, so VB supplies the public parameterless one that XmlSerializer needs
''' to create instances when reading.
''' </summary>
<System.Serializable(), _
XmlType(TypeName:="SOCIETE_COMPTE")> _
Public Class SOCIETE_COMPTE


#Region " Constructeur explicit "


#End Region


#Region " Member Variables "
    ''' <summary>
    ''' IsNullable False means a field left Nothing is omitted from the output instead of being
    ''' written as a nil element; reading XML that lacks the element leaves the field Nothing.
    ''' </summary>
    <XmlElement(ElementName:="SOC_CODE", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objSOC_CODE As String
    <XmlElement(ElementName:="DOS_CODE", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objDOS_CODE As String
#End Region


#Region " Properties "
    ''' <summary>
    ''' The property is XmlIgnore, so the value is not serialized a second time; it does no
    ''' validation or trimming.
    ''' </summary>
    <XmlIgnore()> Property SOC_CODE() As System.String
        Get
            Return objSOC_CODE
        End Get
        Set(ByVal Value As System.String)
            objSOC_CODE = Value
        End Set
    End Property
    <XmlIgnore()> Property DOS_CODE() As System.String
        Get
            Return objDOS_CODE
        End Get
        Set(ByVal Value As System.String)
            objDOS_CODE = Value
        End Set
    End Property
#End Region

End Class



#End Region

#Region " classAUTORISATIONS "

''' <summary>
''' Like SOCIETE_COMPTE, this type relies on the implicit parameterless constructor and on its
''' public fields for serialization.
''' </summary>
<System.Serializable(), _
XmlType(TypeName:="AUTORISATIONS")> _
Public Class AUTORISATIONS


#Region " Constructeur explicit "


#End Region


#Region " Member Variables "
    ''' <summary>
    ''' Every access flag is typed as a plain string; the class does not restrict its values, so
    ''' whatever text the XML holds is kept as is.
    ''' </summary>
    <XmlElement(ElementName:="ACCES_PORT", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_PORT As String
    <XmlElement(ElementName:="ACCES_VIR", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_VIR As String
    <XmlElement(ElementName:="ACCES_VIREUR", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_VIREUR As String
    <XmlElement(ElementName:="ACCES_PREL", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_PREL As String
    <XmlElement(ElementName:="ACCES_REL", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_REL As String
    <XmlElement(ElementName:="ACCES_TRANS", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_TRANS As String
    ''' <summary>
    ''' EditorBrowsable Advanced hides these public fields from IntelliSense under default settings,
    ''' steering callers toward the properties while keeping the fields public, as XmlSerializer
    ''' requires.
    ''' </summary>
    <XmlElement(ElementName:="ACCES_SOC", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_SOC As String
    <XmlElement(ElementName:="ACCES_VIRINT", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_VIRINT As String
    <XmlElement(ElementName:="ACCES_OPESWIFT", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_OPESWIFT As String
    <XmlElement(ElementName:="ACCES_SCT", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_SCT As String
    <XmlElement(ElementName:="ACCES_SDD", IsNullable:=False, DataType:="string"), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objACCES_SDD As String
#End Region


#Region " Properties "
    ''' <summary>
    ''' The accessors below are pure pass-throughs to the obj-prefixed fields. Changing a field's
    ''' XmlElement name changes the XML without touching these properties.
    ''' </summary>
    <XmlIgnore()> Property ACCES_PORT() As System.String
        Get
            Return objACCES_PORT
        End Get
        Set(ByVal Value As System.String)
            objACCES_PORT = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_VIR() As System.String
        Get
            Return objACCES_VIR
        End Get
        Set(ByVal Value As System.String)
            objACCES_VIR = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_VIREUR() As System.String
        Get
            Return objACCES_VIREUR
        End Get
        Set(ByVal Value As System.String)
            objACCES_VIREUR = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_PREL() As System.String
        Get
            Return objACCES_PREL
        End Get
        Set(ByVal Value As System.String)
            objACCES_PREL = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_REL() As System.String
        Get
            Return objACCES_REL
        End Get
        Set(ByVal Value As System.String)
            objACCES_REL = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_TRANS() As System.String
        Get
            Return objACCES_TRANS
        End Get
        Set(ByVal Value As System.String)
            objACCES_TRANS = Value
        End Set
    End Property    
    <XmlIgnore()> Property ACCES_SOC() As System.String
        Get
            Return objACCES_SOC
        End Get
        Set(ByVal Value As System.String)
            objACCES_SOC = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_VIRINT() As System.String
        Get
            Return objACCES_VIRINT
        End Get
        Set(ByVal Value As System.String)
            objACCES_VIRINT = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_OPESWIFT() As System.String
        Get
            Return objACCES_OPESWIFT
        End Get
        Set(ByVal Value As System.String)
            objACCES_OPESWIFT = Value
        End Set
    End Property
    <XmlIgnore()> Property ACCES_SCT() As System.String
        Get
            Return objACCES_SCT
        End Get
        Set(ByVal Value As System.String)
            objACCES_SCT = Value
        End Set
    End Property
    ''' <summary>
    ''' As with every property here, setting Nothing causes the field to be left out of the next
    ''' serialized output.
    ''' </summary>
    <XmlIgnore()> Property ACCES_SDD() As System.String
        Get
            Return objACCES_SDD
        End Get
        Set(ByVal Value As System.String)
            objACCES_SDD = Value
        End Set
    End Property
#End Region

End Class

#End Region
