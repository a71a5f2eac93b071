Namespace SCTv3

    ''' <summary>
    ''' Remittance details for one payment. Ustrd and Strd are written as repeated elements with no
    ''' wrapper, one per collection item, in field declaration order.
    ''' </summary>
    <System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="RemittanceInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class RemittanceInformation1

        '    Usage: Information supplied to enable the matching/reconciliation of an entry with the items that the payer intends the
        '    payment to settle, such as commercial invoices in an accounts' receivable system, in
        '    an unstructured form.
        <System.Xml.Serialization.XmlElement("Ustrd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Type:=GetType(String), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
         Public _UstrdCollection As UstrdCollection

        '    Usage: Information supplied to enable the matching/reconciliation of an entry with the items that the payer intends the
        '    payment to settle, such as commercial invoices in an accounts' receivable system, in
        '    a structured form.
        <System.Xml.Serialization.XmlElement("Strd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(StructuredRemittanceInformation6), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _StrdCollection As StructuredRemittanceInformation6Collection

        ''' <summary>
        ''' Lazy creation does not affect the output: an empty collection writes no Ustrd element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property UstrdCollection() As UstrdCollection
            Get
                If _UstrdCollection Is Nothing Then _UstrdCollection = New UstrdCollection
                Return _UstrdCollection
            End Get
            Set(ByVal Value As UstrdCollection)
                _UstrdCollection = Value
            End Set
        End Property

        ''' <summary>
        ''' As with UstrdCollection, an empty collection writes no Strd element, so reading this
        ''' property alone changes nothing in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property StrdCollection() As StructuredRemittanceInformation6Collection
            Get
                If _StrdCollection Is Nothing Then _StrdCollection = New StructuredRemittanceInformation6Collection
                Return _StrdCollection
            End Get
            Set(ByVal Value As StructuredRemittanceInformation6Collection)
                _StrdCollection = Value
            End Set
        End Property

    End Class

End Namespace
