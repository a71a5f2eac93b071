' Holds one structured regulatory reporting entry for pain.001.001.02: a code string, an amount
' and free-text information. XmlSerializer writes each field only while it is not Nothing, and the
' XmlIgnore properties are accessors for code. Amt is the only property whose getter creates its
' object on first read.
Namespace SCTv3

    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="StructuredRegulatoryReporting2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class StructuredRegulatoryReporting2

        ''' <summary>
        ''' Cd is plain string content, with no enum mapping applied.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Cd As String

        ''' <summary>
        ''' Amt uses the shared CurrencyAndAmount type, so its currency and value come from that
        ''' class.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Amt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CurrencyAndAmount), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Amt As CurrencyAndAmount

        ''' <summary>
        ''' Inf is written only when a non-null string is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Inf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Inf As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return _Cd
            End Get
            Set(ByVal Value As String)
                _Cd = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Amt() As CurrencyAndAmount
            Get
                ' Reading Amt allocates and keeps an empty CurrencyAndAmount, which then gets
                ' serialized even if it is never filled.
                If _Amt Is Nothing Then _Amt = New CurrencyAndAmount
                Return _Amt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                _Amt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Inf() As String
            Get
                Return _Inf
            End Get
            Set(ByVal Value As String)
                _Inf = Value
            End Set
        End Property

    End Class

End Namespace
