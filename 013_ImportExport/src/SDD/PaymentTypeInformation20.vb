' Carries the payment type details of pain.008.001.02: priority, service level, local instrument,
' sequence type and category purpose. XmlSerializer maps the public fields. The SvcLvl, LclInstrm
' and CtgyPurp getters create an empty child object on first read. The InstrPrty and SeqTp setters
' also raise a matching bln flag. The serializer reaches the InstrPrty flag through the
' objInstrPrtySpecified property, so InstrPrty is written only while that property is True.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="PaymentTypeInformation20", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class PaymentTypeInformation20
        ''' <summary>
        ''' The serializer pairs this field by name with objInstrPrtySpecified. It writes InstrPrty
        ''' only while that is True and sets it True when it reads the element.
        ''' </summary>
        <XmlElement("InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objInstrPrty As Priority2Code
        ''' <summary>
        ''' Storage behind objInstrPrtySpecified. Assigning objInstrPrty directly without also
        ''' raising this flag leaves the value out of the output.
        ''' </summary>
        <XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public blnInstrPrtySpecified As Boolean
        ''' <summary>
        ''' The name must stay objInstrPrty plus Specified for the serializer to use this property
        ''' as the presence flag.
        ''' </summary>
        <XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property objInstrPrtySpecified() As Boolean
            Get
                Return blnInstrPrtySpecified
            End Get
            Set(ByVal Value As Boolean)
                blnInstrPrtySpecified = Value
            End Set
        End Property
        <XmlElement("SvcLvl", GetType(ServiceLevel8Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSvcLvl As ServiceLevel8Choice
        <XmlElement("LclInstrm", GetType(LocalInstrument2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objLclInstrm As LocalInstrument2Choice
        <XmlElement("SeqTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSeqTp As SequenceType1Code
        ''' <summary>
        ''' Only the SeqTp setter raises this flag. Assigning objSeqTp directly leaves it unchanged.
        ''' </summary>
        <XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public blnSeqTpSpecified As Boolean
        <XmlElement("CtgyPurp", GetType(CategoryPurpose1Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtgyPurp As CategoryPurpose1Choice

        <XmlIgnore()> _
        Public Property InstrPrty() As Priority2Code
            Get
                ' Returns the field even while the flag is False, so the result alone can't tell
                ' an unset priority from the type's default value.
                Return objInstrPrty
            End Get
            Set(ByVal Value As Priority2Code)
                objInstrPrty = Value
                ' Raised on every assignment, so the priority is written from then on. Set
                ' objInstrPrtySpecified to False to omit it again.
                blnInstrPrtySpecified = True
            End Set
        End Property

        <XmlIgnore()> _
        Public Property SvcLvl() As ServiceLevel8Choice
            Get
                ' Reading SvcLvl creates an empty ServiceLevel8Choice, and the SvcLvl element is
                ' serialized from then on, even if left empty.
                If objSvcLvl Is Nothing Then
                    objSvcLvl = New ServiceLevel8Choice
                End If

                Return objSvcLvl
            End Get
            Set(ByVal Value As ServiceLevel8Choice)
                objSvcLvl = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property LclInstrm() As LocalInstrument2Choice
            Get
                ' Same lazy creation for the local instrument. Set LclInstrm to Nothing to remove
                ' the element again.
                If objLclInstrm Is Nothing Then
                    objLclInstrm = New LocalInstrument2Choice
                End If

                Return objLclInstrm
            End Get
            Set(ByVal Value As LocalInstrument2Choice)
                objLclInstrm = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property SeqTp() As SequenceType1Code
            Get
                Return objSeqTp
            End Get
            Set(ByVal Value As SequenceType1Code)
                objSeqTp = Value
                ' Raised on every assignment through SeqTp, including one that stores the type's
                ' default value.
                blnSeqTpSpecified = True
            End Set
        End Property

        <XmlIgnore()> _
        Public Property CtgyPurp() As CategoryPurpose1Choice
            Get
                ' Reading CtgyPurp creates an empty CategoryPurpose1Choice, which is written as a
                ' CtgyPurp element even if nothing is filled in.
                If objCtgyPurp Is Nothing Then
                    objCtgyPurp = New CategoryPurpose1Choice
                End If

                Return objCtgyPurp
            End Get
            Set(ByVal Value As CategoryPurpose1Choice)
                objCtgyPurp = Value
            End Set
        End Property
    End Class

End Namespace
