Option Strict Off
Option Explicit On

Namespace SCTv3
''' <summary>
''' Serializable lets runtime serialization copy all fields, including any child objects already
''' created lazily. XmlTypeAttribute fixes the XML type name and namespace separately from the .NET
''' class name.
''' </summary>
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="PersonIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class PersonIdentification3

    ''' <summary>
    ''' The eight number fields from here through _MplyrIdNb share one mapping. Each is a qualified
    ''' element in the pain.001.001.02 namespace and is written only when the field is not Nothing.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="DrvrsLicNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _DrvrsLicNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="CstmrNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _CstmrNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="SclSctyNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _SclSctyNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="AlnRegnNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _AlnRegnNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="PsptNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _PsptNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxIdNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _TaxIdNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="IdntyCardNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _IdntyCardNb As String

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="MplyrIdNb", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _MplyrIdNb As String

    ''' <summary>
    ''' DateAndPlaceOfBirth is serialized as a nested element through its own class mapping. When
    ''' this field is Nothing, no DtAndPlcOfBirth element is written.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(DateAndPlaceOfBirth), ElementName:="DtAndPlcOfBirth", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _DtAndPlcOfBirth As DateAndPlaceOfBirth

    ''' <summary>
    ''' Holds a GenericIdentification4, so the output nests its Id and IdTp elements inside OthrId.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericIdentification4), ElementName:="OthrId", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _OthrId As GenericIdentification4

    ''' <summary>
    ''' Issr is a plain string element kept directly on this class, not inside OthrId.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Issr As String

    ''' <summary>
    ''' The string properties from here through MplyrIdNb pass values straight to their fields.
    ''' There is no trimming and no length or format check, so whatever is set is what the
    ''' serializer writes.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DrvrsLicNb() As String
        Get
            Return _DrvrsLicNb
        End Get
        Set(ByVal value As String)
            _DrvrsLicNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CstmrNb() As String
        Get
            Return _CstmrNb
        End Get
        Set(ByVal value As String)
            _CstmrNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property SclSctyNb() As String
        Get
            Return _SclSctyNb
        End Get
        Set(ByVal value As String)
            ' A value set here replaces the field outright. No other identifier field is cleared,
            ' so several identifiers can exist side by side.
            _SclSctyNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AlnRegnNb() As String
        Get
            Return _AlnRegnNb
        End Get
        Set(ByVal value As String)
            _AlnRegnNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property PsptNb() As String
        Get
            Return _PsptNb
        End Get
        Set(ByVal value As String)
            _PsptNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TaxIdNb() As String
        Get
            Return _TaxIdNb
        End Get
        Set(ByVal value As String)
            _TaxIdNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property IdntyCardNb() As String
        Get
            Return _IdntyCardNb
        End Get
        Set(ByVal value As String)
            _IdntyCardNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property MplyrIdNb() As String
        Get
            Return _MplyrIdNb
        End Get
        Set(ByVal value As String)
            _MplyrIdNb = value
        End Set
    End Property

    ''' <summary>
    ''' Reading DtAndPlcOfBirth stores a new empty DateAndPlaceOfBirth in the field. From then on
    ''' the element is serialized, even if none of its members has been set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property DtAndPlcOfBirth() As DateAndPlaceOfBirth
        Get
            If _DtAndPlcOfBirth Is Nothing Then
                _DtAndPlcOfBirth = New DateAndPlaceOfBirth
            End If
            Return _DtAndPlcOfBirth
        End Get
        Set(ByVal value As DateAndPlaceOfBirth)
            ' Assigning Nothing here removes the element again. The next read of the property
            ' would create a fresh empty instance.
            _DtAndPlcOfBirth = value
        End Set
    End Property

    ''' <summary>
    ''' OthrId follows the same create-on-read rule. Code that only needs to know whether another
    ''' identifier exists should test the _OthrId field, which stays Nothing until the property is
    ''' read or set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property OthrId() As GenericIdentification4
        Get
            If _OthrId Is Nothing Then
                _OthrId = New GenericIdentification4
            End If
            Return _OthrId
        End Get
        Set(ByVal value As GenericIdentification4)
            _OthrId = value
        End Set
    End Property

    ''' <summary>
    ''' Issr is a string, so it has no create-on-read behaviour and stays Nothing until assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Issr() As String
        Get
            Return _Issr
        End Get
        Set(ByVal value As String)
            _Issr = value
        End Set
    End Property
End Class
End Namespace
