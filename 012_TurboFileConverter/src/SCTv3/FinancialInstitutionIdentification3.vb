Namespace SCTv3

    ''' <summary>
    ''' Combined identification of an institution, used as the CmbndId alternative of the Choice
    ''' types. String fields are omitted while Nothing; object fields are always written once
    ''' created.
    ''' </summary>
    <System.Serializable(), _
  System.Xml.Serialization.XmlType(TypeName:="FinancialInstitutionIdentification3", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
  System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class FinancialInstitutionIdentification3

        ''' Business Identifier Code. Proprietary identification of an institution allocated and managed by SWIFT. It  comprises either 8 or 11 characters, i.e. letters and digits.

        <System.Xml.Serialization.XmlElement("BIC", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _BIC As String

        ''' Identification of an institution according to a clearing system.
        <System.Xml.Serialization.XmlElement("ClrSysMmbId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ClearingSystemMemberIdentification3Choice), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _ClrSysMmbId As ClearingSystemMemberIdentification3Choice


        ''' Name by which an agent is know and which is usually used to identify that agent.
        <System.Xml.Serialization.XmlElement("Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Nm As String

        ''' <summary>
        ''' Written once the field exists. The PstlAdr getter creates it on first read.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PstlAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(PostalAddress1), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _PstlAdr As PostalAddress1

        ''' Unique and unambiguous identification of a party.
        '''      Usage: Note that the original proposal from ISO and SWIFT to use this
        '''      component as a generic component has been rejected by the subgroup,
        '''      because of the different business data contained in the identification
        '''      of e.g. a financial institution or a private person.

        <System.Xml.Serialization.XmlElement("PrtryId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(GenericIdentification3), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _PrtryId As GenericIdentification3

        ''' <summary>
        ''' BIC is passed through unchanged; no length or character check is made here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property BIC() As String
            Get
                Return _BIC
            End Get
            Set(ByVal Value As String)
                _BIC = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property ClrSysMmbId() As ClearingSystemMemberIdentification3Choice
            Get
                ' Reading ClrSysMmbId creates an empty choice object, which then appears as a
                ' ClrSysMmbId element.
                If _ClrSysMmbId Is Nothing Then _ClrSysMmbId = New ClearingSystemMemberIdentification3Choice
                Return _ClrSysMmbId
            End Get
            Set(ByVal Value As ClearingSystemMemberIdentification3Choice)
                _ClrSysMmbId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Nm() As String
            Get
                Return _Nm
            End Get
            Set(ByVal Value As String)
                _Nm = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PstlAdr() As PostalAddress1
            Get
                ' Same lazy rule: reading PstlAdr makes a PstlAdr element appear.
                If _PstlAdr Is Nothing Then _PstlAdr = New PostalAddress1
                Return _PstlAdr
            End Get
            Set(ByVal Value As PostalAddress1)
                _PstlAdr = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrtryId() As GenericIdentification3
            Get
                ' Reading PrtryId creates an empty GenericIdentification3 that is later
                ' serialized. Test _PrtryId to see whether one was supplied.
                If _PrtryId Is Nothing Then _PrtryId = New GenericIdentification3
                Return _PrtryId
            End Get
            Set(ByVal Value As GenericIdentification3)
                _PrtryId = Value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
