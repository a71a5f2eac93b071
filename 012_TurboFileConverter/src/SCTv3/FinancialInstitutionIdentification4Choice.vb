Namespace SCTv3

    ''' <summary>
    ''' EditorBrowsable Advanced hides the class and its raw fields from default IntelliSense lists,
    ''' steering callers toward the properties.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="FinancialInstitutionIdentification4Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class FinancialInstitutionIdentification4Choice

        ''' Business Identifier Code. Proprietary identification of an institution allocated and managed by SWIFT. It  comprises either 8 or 11 characters, i.e. letters and digits.

        '        Choice
        '         :> BIC
        '         :> ClrSysMmbId
        '             :> ClrSysId
        '             :> MmbId
        '             :> Nm
        '             :> PstlAdr
        <System.Xml.Serialization.XmlElement("BIC", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _BIC As String

        ''' Identification of an institution according to a clearing system.
        <System.Xml.Serialization.XmlElement("ClrSysMmbId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ClearingSystemMemberIdentification3Choice), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _ClrSysMmbId As ClearingSystemMemberIdentification3Choice


        ''' <summary>
        ''' With IsNullable False, a Nothing field is left out of the XML instead of being written
        ''' with xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("NmAndAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(NameAndAddress7), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _NmAndAdr As NameAndAddress7

        '    Usage: Unique and unambiguous identification of a party.
        '    Usage: Identification of the clearing system, in a coded form as published in an
        '    external list.

        <System.Xml.Serialization.XmlElement("PrtryId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(GenericIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _PrtryId As GenericIdentification3

        ''' <summary>
        ''' CmbndId nests a whole FinancialInstitutionIdentification3, which has its own BIC,
        ''' clearing member, name, address and proprietary fields.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("CmbndId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(FinancialInstitutionIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CmbndId As FinancialInstitutionIdentification3

        ''' <summary>
        ''' XmlIgnore on each property stops the serializer from writing the same value twice, once
        ''' through the field and once through the property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BIC() As String
            Get
                ' There is no lazy creation here, so an unset BIC stays Nothing and is omitted.
                Return _BIC
            End Get
            Set(ByVal Value As String)
                _BIC = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
         Public Property ClrSysMmbId() As ClearingSystemMemberIdentification3Choice
            Get
                ' The first read replaces Nothing with a new empty instance and stores it, so
                ' later reads return the same object and edits made through it persist.
                If _ClrSysMmbId Is Nothing Then _ClrSysMmbId = New ClearingSystemMemberIdentification3Choice
                Return _ClrSysMmbId
            End Get
            Set(ByVal Value As ClearingSystemMemberIdentification3Choice)
                ' Assigning Nothing drops the element from the output until the getter is read
                ' again.
                _ClrSysMmbId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
         Public Property NmAndAdr() As NameAndAddress7
            Get
                ' Setting a member through NmAndAdr changes the stored instance in place, so no
                ' assignment back is needed.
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
                ' Reading PrtryId on a fresh object leaves _PrtryId non-null, so an empty PrtryId
                ' element will be serialized.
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
                ' The combined identification is created lazily, and its own getters create their
                ' children on first read in the same way.
                If _CmbndId Is Nothing Then _CmbndId = New FinancialInstitutionIdentification3
                Return _CmbndId
            End Get
            Set(ByVal Value As FinancialInstitutionIdentification3)
                _CmbndId = Value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create instances when reading
        ''' XML.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
