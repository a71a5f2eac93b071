' Maps the FinInstnId and BrnchId elements of the ISO 20022 pain.001.001.02 schema onto a class
' for XmlSerializer. The serializer reads and writes only the public underscore fields, which
' carry the XML attributes. The same-named properties are marked XmlIgnore and simply wrap those
' fields. Each property getter creates an empty child object on its first read, so callers can set
' nested members without null checks.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchAndFinancialInstitutionIdentification3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class BranchAndFinancialInstitutionIdentification3

    ''' <summary>
    ''' IsNullable False makes the serializer leave this element out while the field is Nothing,
    ''' instead of writing an xsi:nil element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(FinancialInstitutionIdentification5Choice), ElementName:="FinInstnId", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _FinInstnId As FinancialInstitutionIdentification5Choice

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchData), ElementName:="BrnchId", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _BrnchId As BranchData

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property FinInstnId() As FinancialInstitutionIdentification5Choice
        Get
            ' The new empty object is stored in the field, so one read of the property makes
            ' FinInstnId appear in later output. To check only whether it is present, test
            ' _FinInstnId instead.
            If _FinInstnId Is Nothing Then
                _FinInstnId = New FinancialInstitutionIdentification5Choice
            End If
            Return _FinInstnId
        End Get
        Set(ByVal value As FinancialInstitutionIdentification5Choice)
            _FinInstnId = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property BrnchId() As BranchData
        Get
            If _BrnchId Is Nothing Then
                _BrnchId = New BranchData
            End If
            Return _BrnchId
        End Get
        Set(ByVal value As BranchData)
            _BrnchId = value
        End Set
    End Property
End Class
End Namespace
