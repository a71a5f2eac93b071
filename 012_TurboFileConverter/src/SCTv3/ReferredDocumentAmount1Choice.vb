' Carries the amounts attached to a referred document in a remittance, each as a
' CurrencyAndAmount: due payable, discount applied, remitted, credit note and tax. XmlSerializer
' writes each public field as a qualified pain.001.001.02 element only when it is not Nothing. The
' XmlIgnore properties give code access, and each getter creates and stores an empty
' CurrencyAndAmount on first read. Touching a property is therefore enough to add that element to
' the output. No member restricts which or how many amounts are filled.
Namespace SCTv3

    ''' <summary>
    ''' There is no explicit constructor, so the compiler-supplied public parameterless one is what
    ''' XmlSerializer uses.
    ''' </summary>
    <System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="ReferredDocumentAmount1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentAmount1Choice

        '    Cash amount due before settlement of payment.
        '    Actual cash discount amount that is to be applied.

#Region "object"

        ''' <summary>
        ''' Type is given explicitly as CurrencyAndAmount, so the serializer expects exactly that
        ''' type for this element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("DuePyblAmt", Type:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                                    IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _DuePyblAmt As CurrencyAndAmount

        ''' Cash amount not included in  'RemittedAmount'.
        <System.Xml.Serialization.XmlElement("DscntApldAmt", Type:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                                    IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _DscntApldAmt As CurrencyAndAmount

        ''' Cash amount for the referred document.
        ''' 'Amount' element is preferred instead of 'RemittedAmount' element.
        ''' This element is preferred instead of 'Amount' element, as 'Amount' element does not allow cash amount expressed in units and fractional monetary units of currency.
        <System.Xml.Serialization.XmlElement("RmtdAmt", Type:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                            IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _RmtdAmt As CurrencyAndAmount

        ''' Cash amount for the referred document.
        '''Usage: Credit amount to be applied.
        <System.Xml.Serialization.XmlElement("CdtNoteAmt", Type:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                                    IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CdtNoteAmt As CurrencyAndAmount

        ''' Cash amount for the referred document.
        <System.Xml.Serialization.XmlElement("TaxAmt", Type:=GetType(CurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                            IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _TaxAmt As CurrencyAndAmount

#End Region

        ''' <summary>
        ''' Each property here follows the same pattern: the getter creates on Nothing, and the
        ''' setter stores the reference as is.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DuePyblAmt() As CurrencyAndAmount
            Get
                ' The first read allocates a new CurrencyAndAmount and keeps it, so the value and
                ' currency can be set through the returned object.
                If _DuePyblAmt Is Nothing Then _DuePyblAmt = New CurrencyAndAmount
                Return _DuePyblAmt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                ' Setting Nothing removes DuePyblAmt from the output, but the next read of the
                ' property brings back an empty one.
                _DuePyblAmt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
          Public Property DscntApldAmt() As CurrencyAndAmount
            Get
                ' Example: on a new object, calling DscntApldAmt and assigning into it leaves only
                ' DscntApldAmt non-null, so only that amount element is written.
                If _DscntApldAmt Is Nothing Then _DscntApldAmt = New CurrencyAndAmount
                Return _DscntApldAmt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                _DscntApldAmt = Value
            End Set
        End Property


        <System.Xml.Serialization.XmlIgnore()> _
                Public Property RmtdAmt() As CurrencyAndAmount
            Get
                ' To test whether a remitted amount exists, read _RmtdAmt directly, because this
                ' getter never returns Nothing.
                If _RmtdAmt Is Nothing Then _RmtdAmt = New CurrencyAndAmount
                Return _RmtdAmt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                _RmtdAmt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdtNoteAmt() As CurrencyAndAmount
            Get
                ' The credit note amount is created lazily, like the other four amounts.
                If _CdtNoteAmt Is Nothing Then _CdtNoteAmt = New CurrencyAndAmount
                Return _CdtNoteAmt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                _CdtNoteAmt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property TaxAmt() As CurrencyAndAmount
            Get
                ' The tax amount is created on demand and shares the same instance with every
                ' later caller.
                If _TaxAmt Is Nothing Then _TaxAmt = New CurrencyAndAmount
                Return _TaxAmt
            End Get
            Set(ByVal Value As CurrencyAndAmount)
                ' The caller's object is stored without copying, so later changes to it still
                ' reach the XML.
                _TaxAmt = Value
            End Set
        End Property
    End Class

End Namespace
