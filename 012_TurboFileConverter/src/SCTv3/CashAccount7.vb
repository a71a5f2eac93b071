Namespace SCTv3

    ''' <summary>
    ''' Account of a party. Id and Tp are written whenever their fields are not Nothing; Ccy and Nm
    ''' are omitted while Nothing.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="CashAccount7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CashAccount7

        '    Usage: Unique and unambiguous identification for the account between the account owner and the account servicer.
        <System.Xml.Serialization.XmlElement("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(AccountIdentification3Choice), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
             System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Id As AccountIdentification3Choice


        '    Usage: Identifies the precise nature of the account compared to the
        '    generic account type in the element Type.
        <System.Xml.Serialization.XmlElement("Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(CashAccountType2), _
                                     IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
             System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _Tp As CashAccountType2


        '    Usage: Identification of the currency in which the account is held.
        '    Usage: Currency needs only to be specified if the account is denominated in a
        '   currency different from the currency of the transaction.
        <System.Xml.Serialization.XmlElement("Ccy", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Ccy As String

        '    Usage: Name of the account, as assigned by the account servicer, in a language as determined by the account servicer.
        <System.Xml.Serialization.XmlElement("Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Nm As String

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Id() As AccountIdentification3Choice
            Get
                ' The first read creates an empty identification choice, which is then serialized
                ' as an Id element.
                If _Id Is Nothing Then _Id = New AccountIdentification3Choice
                Return _Id
            End Get
            Set(ByVal Value As AccountIdentification3Choice)
                _Id = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As CashAccountType2
            Get
                ' Reading Tp, even only to inspect it, creates an empty CashAccountType2 and adds
                ' a Tp element to the output. Test _Tp for Nothing to see whether a type was set.
                If _Tp Is Nothing Then _Tp = New CashAccountType2
                Return _Tp
            End Get
            Set(ByVal Value As CashAccountType2)
                _Tp = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Ccy() As String
            Get
                ' Ccy is passed through unchanged, with no check on length or case. Nothing omits
                ' the element.
                Return _Ccy
            End Get
            Set(ByVal Value As String)
                _Ccy = Value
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

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
