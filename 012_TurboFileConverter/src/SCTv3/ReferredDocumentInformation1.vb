' Describes one referred document with an identifier, a credit or debit indicator, a date and a
' free-text description, for serialization in the pain.001.001.02 namespace. The two string fields
' are written only when not Nothing. CdtDbtInd and Dt are value types with no Specified companion,
' so the serializer always writes them, using the enum's zero value or Date's default when they
' were never set. The properties are plain XmlIgnore pass-throughs with no lazy creation.
Namespace SCTv3

    ''' <summary>
    ''' The class has no explicit constructor, and the implicit public parameterless one satisfies
    ''' XmlSerializer.
    ''' </summary>
    <System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="ReferredDocumentInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentInformation1

        ''' Identification of the referred document.
        '''      Usage: Usually issued by the creditor to the debtor

        <System.Xml.Serialization.XmlElement("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Id As String

        '    Usage: Information supplied to enable the matching/reconciliation of
        '    information enclosed with the within structure.
        <System.Xml.Serialization.XmlElement("CdtDbtInd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CreditDebitCode), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CdtDbtInd As CreditDebitCode

        ''' Usage: Date associated or referred to the referred document.
        ''' Usage: Date usually indicated on the remittance advice.
        <System.Xml.Serialization.XmlElement("Dt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Dt As Date

        ''' Additional details about the referred document, in free format.
        <System.Xml.Serialization.XmlElement("Desc", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Desc As String

        ''' <summary>
        ''' XmlIgnore keeps the pass-through properties out of the XML; the fields carry the data.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As String
            Get
                Return _Id
            End Get
            Set(ByVal Value As String)
                _Id = Value
            End Set
        End Property

        ''' <summary>
        ''' CreditDebitCode is an enum, so this element is written on every serialization even if
        ''' the property was never assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
     Public Property CdtDbtInd() As CreditDebitCode
            Get
                ' Returns whichever enum member is stored, which is the one with value 0 on a new
                ' object.
                Return _CdtDbtInd
            End Get
            Set(ByVal Value As CreditDebitCode)
                _CdtDbtInd = Value
            End Set
        End Property

        ''' <summary>
        ''' DataType date makes the serializer write only the date part and drop any time of day
        ''' held in the Date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Dt() As Date
            Get
                ' The value is returned as stored, including any time component that serialization
                ' will discard.
                Return _Dt
            End Get
            Set(ByVal Value As Date)
                _Dt = Value
            End Set
        End Property

        ''' <summary>
        ''' Desc is omitted from the XML while it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Desc() As String
            Get
                Return _Desc
            End Get
            Set(ByVal Value As String)
                _Desc = Value
            End Set
        End Property

    End Class

End Namespace
