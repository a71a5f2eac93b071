' Identifies the ultimate debtor by name, postal address, a Party6Choice identification and
' country of residence, for serialization in the pain.001.001.02 namespace. XmlSerializer writes
' the public fields as qualified elements and skips any that are Nothing. Nm and CtryOfRes are
' plain string pass-throughs, while PstlAdr and Id create their child objects on first read, which
' also adds those elements to the output.
Namespace SCTv3

    ''' <summary>
    ''' The EditorBrowsable Advanced setting keeps the underscore fields out of default
    ''' IntelliSense, though they stay public for the serializer.
    ''' </summary>
    <System.Serializable(), _
System.Xml.Serialization.XmlType(TypeName:="UltimateDebtor1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class UltimateDebtor1

        '    Usage: Name identification is required within this block.
        '    Usage: BusinessIdentity is required within this block.
        '    Usage: Country and postal addess within this block.
        '    Usage: Identifies the nature, or use of, the account to be debited.

        <System.Xml.Serialization.XmlElement("Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
          Public _Nm As String

        ''' <summary>
        ''' No Type is given, so the serializer infers PostalAddress1 from the field's declared
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("PstlAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                              IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
           Public _PstlAdr As PostalAddress1
        '<xs:element name="PstlAdr" type="pain.001.001.02:PostalAddress1" minOccurs="0"/>
        '<xs:element name="Id" type="pain.001.001.02:Party6Choice" minOccurs="0"/>
        <System.Xml.Serialization.XmlElement("Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
          Public _Id As Party6Choice
        ''' <summary>
        ''' CtryOfRes is written as plain text only when it is set.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("CtryOfRes", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
          Public _CtryOfRes As String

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
                ' The first read stores a new PostalAddress1, so address lines can be filled
                ' through the returned object.
                If _PstlAdr Is Nothing Then _PstlAdr = New PostalAddress1
                Return _PstlAdr
            End Get
            Set(ByVal Value As PostalAddress1)
                _PstlAdr = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
             Public Property Id() As Party6Choice
            Get
                ' Because Party6Choice is created on demand, check _Id for Nothing to learn
                ' whether an identification was supplied.
                If _Id Is Nothing Then _Id = New Party6Choice
                Return _Id
            End Get
            Set(ByVal Value As Party6Choice)
                _Id = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CtryOfRes() As String
            Get
                Return _CtryOfRes
            End Get
            Set(ByVal Value As String)
                _CtryOfRes = Value
            End Set
        End Property

        ''' <summary>
        ''' A public parameterless constructor lets XmlSerializer create the debtor when reading
        ''' XML.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
