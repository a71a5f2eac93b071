' Holds the alternative ways of identifying a financial institution in a pain.001.001.02 message:
' BIC, clearing-system member, name and address, proprietary identification, or a combined
' identification. XmlSerializer works on the public underscore fields, and each one is written as
' a qualified element only when it is not Nothing. The properties are XmlIgnore accessors, and all
' of them except BIC allocate an empty child on first read, which also makes that element appear
' in the output. Nothing in the class enforces that only one branch is filled.
Namespace SCTv3

    ''' <summary>
    ''' Its member set matches the Choice4 variant element for element, and only the XmlType name
    ''' differs.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="FinancialInstitutionIdentification5Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class FinancialInstitutionIdentification5Choice

        ''' Business Identifier Code. Proprietary identification of an institution allocated and managed by SWIFT. It  comprises either 8 or 11 characters, i.e. letters and digits.
        <System.Xml.Serialization.XmlElement("BIC", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _BIC As String


        '    Usage: Choice 1: Other identification of the financial institution.
        '    Usage: Proprietary information, on an identification scheme, used to identify a
        '    party.
        ''' Identification of an institution according to a clearing system.
        '    Usage: Other identification is used when the BIC is not available and
        '    the organisation does not have any established identification list.
        <System.Xml.Serialization.XmlElement("ClrSysMmbId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ClearingSystemMemberIdentification3Choice), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _ClrSysMmbId As ClearingSystemMemberIdentification3Choice

        ''' Name and address of the institution
        <System.Xml.Serialization.XmlElement("NmAndAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(NameAndAddress7), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _NmAndAdr As NameAndAddress7

        ''' <summary>
        ''' PrtryId holds a GenericIdentification3 and is written only when the field is non-null.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PrtryId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(GenericIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _PrtryId As GenericIdentification3

        ''' <summary>
        ''' CmbndId allows a BIC, a clearing member and a name or address to be given together
        ''' inside one nested element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("CmbndId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(FinancialInstitutionIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CmbndId As FinancialInstitutionIdentification3

        ''' <summary>
        ''' The property is ignored by the serializer, so renaming it does not change the XML, but
        ''' renaming the field's XmlElement name would.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BIC() As String
            Get
                ' Returns the raw field, which may be Nothing.
                Return _BIC
            End Get
            Set(ByVal Value As String)
                _BIC = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ClrSysMmbId() As ClearingSystemMemberIdentification3Choice
            Get
                ' Lazy creation means that checking `ClrSysMmbId Is Nothing` through the property
                ' is never true, so test _ClrSysMmbId to see whether the branch is set.
                If _ClrSysMmbId Is Nothing Then _ClrSysMmbId = New ClearingSystemMemberIdentification3Choice
                Return _ClrSysMmbId
            End Get
            Set(ByVal Value As ClearingSystemMemberIdentification3Choice)
                ' The stored reference is shared with the caller, and later changes through either
                ' reference show up in the serialized output.
                _ClrSysMmbId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property NmAndAdr() As NameAndAddress7
            Get
                ' Creates and keeps an empty NameAndAddress7 on first access.
                If _NmAndAdr Is Nothing Then _NmAndAdr = New NameAndAddress7
                Return _NmAndAdr
            End Get
            Set(ByVal Value As NameAndAddress7)
                _NmAndAdr = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrtryId() As GenericIdentification3
            Get
                ' For example, on a new object, reading PrtryId and then serializing writes BIC
                ' only if it was set, and always writes an empty PrtryId element.
                If _PrtryId Is Nothing Then _PrtryId = New GenericIdentification3
                Return _PrtryId
            End Get
            Set(ByVal Value As GenericIdentification3)
                _PrtryId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CmbndId() As FinancialInstitutionIdentification3
            Get
                ' Reading CmbndId creates a FinancialInstitutionIdentification3, and that object's
                ' own lazy getters can add nested elements as well.
                If _CmbndId Is Nothing Then _CmbndId = New FinancialInstitutionIdentification3
                Return _CmbndId
            End Get
            Set(ByVal Value As FinancialInstitutionIdentification3)
                _CmbndId = Value
            End Set
        End Property

        ''' <summary>
        ''' The explicit parameterless constructor lets XmlSerializer build the object during
        ''' deserialization.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub


    End Class

End Namespace
