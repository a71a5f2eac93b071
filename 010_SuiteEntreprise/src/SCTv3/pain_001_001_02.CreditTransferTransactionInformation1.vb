' Maps part of an ISO 20022 pain.001.001.02 customer credit transfer message onto classes that
' System.Xml.Serialization.XmlSerializer reads and writes. CreditTransferTransactionInformation1
' describes one transaction and points at party, agent, account, amount and remittance types. The
' smaller classes before it cover account type, creditor reference, creditor agent instruction,
' local instrument and account identification. In each class, the public underscore fields carry
' the XmlElement mappings and are what the serializer reads and writes, while the matching
' properties are marked XmlIgnore and serve as the programmatic API. Getters of object-typed
' members create an empty instance on first read, so reading such a property is enough to make its
' element appear in the output, whereas enum-typed members are written only once their Specified
' flag has been raised.
Namespace SCTv3

    ''' <summary>
    ''' Holds an account type either as a CashAccountType4Code value or as a free proprietary
    ''' string. Nothing keeps the two exclusive: if Cd was set through its property and Prtry is
    ''' also non-Nothing, both elements are written. EditorBrowsable Advanced on the class and
    ''' fields hides them from default IntelliSense lists, and Serializable also opens the class to
    ''' runtime serialization of all fields, Specified flags included.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="CashAccountType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class CashAccountType2

        ''' <summary>
        ''' Enum value written as element Cd only while _CdSpecified is True; as a value type it can
        ''' never be Nothing, so IsNullable:=False cannot suppress it and the flag below does that
        ''' job instead.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Cd As CashAccountType4Code

        ''' <summary>
        ''' XmlSerializer pairs a Boolean named after a member plus Specified with that member and
        ''' emits the member only when the flag is True; on reading, it sets the flag True when a Cd
        ''' element is present. XmlIgnore keeps the flag itself out of the XML. Writing _Cd directly
        ''' leaves this False, so that code is silently dropped from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _CdSpecified As Boolean

        ''' <summary>
        ''' Reference-typed, so Nothing means the element is left out; with IsNullable:=False no
        ''' xsi:nil placeholder is written in its place.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Prtry As String

        ''' <summary>
        ''' XmlIgnore stops the serializer from mapping this property a second time over the field
        ''' it wraps. The getter returns the stored value whether or not it was ever specified, so
        ''' an unset code reads as the enum's default value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property Cd() As CashAccountType4Code
            Get
                Dim e As CashAccountType4Code = _Cd
                Return e
            End Get
            Set(ByVal value As CashAccountType4Code)
                _Cd = value
                ' Raising the flag here is what makes a value set through the property reach the
                ' XML. The property offers no way to lower it again, so dropping Cd after setting
                ' it takes assigning False to _CdSpecified directly.
                _CdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Prtry() As String
            Get
                Dim e As String = _Prtry
                Return e
            End Get
            Set(ByVal value As String)
                ' No Specified flag is involved for a string: assigning Nothing here removes Prtry
                ' from the output.
                _Prtry = value
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to create instances while
        ''' reading. Fields start as Nothing, the enum default and False, so a fresh instance
        ''' serializes with no child elements.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' Pairs a creditor reference string with an optional reference type block. Each part is
    ''' written independently whenever its field is non-Nothing.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="CreditorReferenceInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class CreditorReferenceInformation1

        ''' <summary>
        ''' Stays Nothing until assigned or until the CdtrRefTp getter runs; once non-Nothing it is
        ''' always written, even if the object holds no data.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(CreditorReferenceType1), ElementName:="CdtrRefTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _CdtrRefTp As CreditorReferenceType1

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement(ElementName:="CdtrRef", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _CdtrRef As String

        <System.Xml.Serialization.XmlIgnore()>
        Public Property CdtrRefTp() As CreditorReferenceType1
            Get
                ' Creating the object on first read lets callers chain straight into the nested
                ' object's members without a null check. The cost is that a mere read, for example
                ' while inspecting or logging, adds an empty CdtrRefTp element to the message.
                If _CdtrRefTp Is Nothing Then
                    _CdtrRefTp = New CreditorReferenceType1()
                End If
                Dim e As CreditorReferenceType1 = _CdtrRefTp
                Return e
            End Get
            Set(ByVal value As CreditorReferenceType1)
                ' Assigning Nothing clears the element again, but the next read of the property
                ' recreates an empty instance.
                _CdtrRefTp = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property CdtrRef() As String
            Get
                Dim e As String = _CdtrRef
                Return e
            End Get
            Set(ByVal value As String)
                _CdtrRef = value
            End Set
        End Property

        ''' <summary>
        ''' Parameterless constructor required by XmlSerializer; both fields start as Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' One instruction to the creditor's agent, given as a code, free text or both.
    ''' CreditTransferTransactionInformation1 holds a collection of these and writes each one as an
    ''' InstrForCdtrAgt element.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="InstructionForCreditorAgent1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class InstructionForCreditorAgent1

        ''' <summary>
        ''' Written only when _CdSpecified is True, which the Cd setter arranges.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _Cd As Instruction3Code

        ''' <summary>
        ''' Same Specified convention as in CashAccountType2: set True by the Cd setter or by the
        ''' serializer when it reads a Cd element, and never reset by this class.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlIgnore()>
        Public _CdSpecified As Boolean

        ''' <summary>
        ''' Free-text instruction; Nothing omits the element, and the string is not length-checked
        ''' here.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="InstrInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _InstrInf As String

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Cd() As Instruction3Code
            Get
                ' Returns the enum's default value when no code was ever set; _CdSpecified is the
                ' only way to tell that case apart from a deliberate assignment of that value.
                Dim e As Instruction3Code = _Cd
                Return e
            End Get
            Set(ByVal value As Instruction3Code)
                _Cd = value
                ' Value and flag change together, so any code assigned through the property,
                ' including the default one, is emitted.
                _CdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property InstrInf() As String
            Get
                Dim e As String = _InstrInf
                Return e
            End Get
            Set(ByVal value As String)
                _InstrInf = value
            End Set
        End Property

        ''' <summary>
        ''' Parameterless constructor required by XmlSerializer; a new instance has no code
        ''' specified and no text.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' Two alternative string forms, Cd and Prtry. The class enforces nothing between them: each
    ''' one that is non-Nothing is written, so setting both emits both elements and setting neither
    ''' emits none.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="LocalInstrument1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class LocalInstrument1Choice

        ''' <summary>
        ''' Being a String, unlike the enum-typed Cd fields elsewhere in this file, Nothing already
        ''' means absent, so no Specified companion is needed.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Cd As String

        <System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Prtry As String

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Cd() As String
            Get
                Dim e As String = _Cd
                Return e
            End Get
            Set(ByVal value As String)
                ' The setters do not clear each other; switching from Cd to Prtry requires setting
                ' Cd back to Nothing as well.
                _Cd = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Prtry() As String
            Get
                Dim e As String = _Prtry
                Return e
            End Get
            Set(ByVal value As String)
                _Prtry = value
            End Set
        End Property

        ''' <summary>
        ''' All fields start as Nothing, so a new instance serializes as an element with no children
        ''' wherever its parent holds it.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' Identifies an account by one of four forms, three strings and one nested object. As in
    ''' LocalInstrument1Choice, the class does not keep them exclusive and writes every member that
    ''' is non-Nothing.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="AccountIdentification3Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class AccountIdentification3Choice

        ''' <summary>
        ''' Stored and written as given; no format, length or checksum check is made here.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement(ElementName:="IBAN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _IBAN As String

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement(ElementName:="BBAN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _BBAN As String

        <System.Xml.Serialization.XmlElement(ElementName:="UPIC", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _UPIC As String

        ''' <summary>
        ''' The only object-typed alternative, and the only one whose getter creates a value on
        ''' read.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(SimpleIdentificationInformation2), ElementName:="PrtryAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _PrtryAcct As SimpleIdentificationInformation2

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IBAN() As String
            Get
                Dim e As String = _IBAN
                Return e
            End Get
            Set(ByVal value As String)
                _IBAN = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property BBAN() As String
            Get
                Dim e As String = _BBAN
                Return e
            End Get
            Set(ByVal value As String)
                _BBAN = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property UPIC() As String
            Get
                Dim e As String = _UPIC
                Return e
            End Get
            Set(ByVal value As String)
                _UPIC = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property PrtryAcct() As SimpleIdentificationInformation2
            Get
                ' Reading PrtryAcct on an account identified by IBAN creates an empty
                ' SimpleIdentificationInformation2 and so adds a PrtryAcct element next to IBAN.
                ' To test whether a proprietary account exists without creating one, compare the
                ' field _PrtryAcct with Nothing.
                If _PrtryAcct Is Nothing Then
                    _PrtryAcct = New SimpleIdentificationInformation2()
                End If
                Dim e As SimpleIdentificationInformation2 = _PrtryAcct
                Return e
            End Get
            Set(ByVal value As SimpleIdentificationInformation2)
                _PrtryAcct = value
            End Set
        End Property

        ''' <summary>
        ''' Parameterless constructor required by XmlSerializer; all four alternatives start as
        ''' Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' One credit transfer transaction. It holds identification, payment type, amount, optional
    ''' exchange rate and charge bearer, cheque details, three intermediary agent slots with their
    ''' accounts, creditor agent, creditor and their accounts, ultimate parties, instructions,
    ''' purpose, regulatory reporting, tax and remittance information. The class itself requires
    ''' none of them, so any element the message schema demands must be filled in by the caller
    ''' before serializing.
    ''' </summary>
    <System.Serializable()>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
    <System.Xml.Serialization.XmlType(TypeName:="CreditTransferTransactionInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
    Public Class CreditTransferTransactionInformation1

        ''' <summary>
        ''' No Order is given on these XmlElement attributes, so the sequence of elements written
        ''' for this type rests on the order in which the fields are declared; moving a field moves
        ''' its element in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(PaymentIdentification1), ElementName:="PmtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _PmtId As PaymentIdentification1

        ''' <summary>
        ''' Nothing until set or read through PmtTpInf; once present it is written even if empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(PaymentTypeInformation1), ElementName:="PmtTpInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _PmtTpInf As PaymentTypeInformation1

        ''' <summary>
        ''' Declared Type is the field's own type, so the element maps to AmountType2Choice as
        ''' declared.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(AmountType2Choice), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Amt As AmountType2Choice

        ''' <summary>
        ''' Stays out of the XML as long as neither the setter nor the getter has given it an
        ''' instance.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(ExchangeRateInformation1), ElementName:="XchgRateInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _XchgRateInf As ExchangeRateInformation1

        ''' <summary>
        ''' Enum-typed, so it always holds some value; the element is written only when
        ''' _ChrgBrSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="ChrgBr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _ChrgBr As ChargeBearerType1Code

        ''' <summary>
        ''' Serializer-recognised flag for _ChrgBr: raised by the ChrgBr setter or when a ChrgBr
        ''' element is read, otherwise False. A direct write to _ChrgBr without also raising this
        ''' flag is dropped from the output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _ChrgBrSpecified As Boolean

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(Cheque5), ElementName:="ChqInstr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _ChqInstr As Cheque5

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(PartyIdentification8), ElementName:="UltmtDbtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _UltmtDbtr As PartyIdentification8

        ''' <summary>
        ''' Intermediary agents 1 to 3 each come with a matching account field. Every agent and
        ''' account is independent, so an account can be written without its agent, or agent 2
        ''' without agent 1, if only those fields are set.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt1", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _IntrmyAgt1 As BranchAndFinancialInstitutionIdentification3

        <System.Xml.Serialization.XmlElement([Type]:=GetType(CashAccount7), ElementName:="IntrmyAgt1Acct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _IntrmyAgt1Acct As CashAccount7

        <System.Xml.Serialization.XmlElement([Type]:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt2", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _IntrmyAgt2 As BranchAndFinancialInstitutionIdentification3

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(CashAccount7), ElementName:="IntrmyAgt2Acct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _IntrmyAgt2Acct As CashAccount7

        <System.Xml.Serialization.XmlElement([Type]:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt3", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _IntrmyAgt3 As BranchAndFinancialInstitutionIdentification3

        <System.Xml.Serialization.XmlElement([Type]:=GetType(CashAccount7), ElementName:="IntrmyAgt3Acct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _IntrmyAgt3Acct As CashAccount7

        ''' <summary>
        ''' Uses BranchAndFinancialInstitutionIdentification3 like the intermediary agents, and
        ''' CashAccount7 is shared by every account field here, so the same nested structures appear
        ''' under several element names.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="CdtrAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _CdtrAgt As BranchAndFinancialInstitutionIdentification3

        <System.Xml.Serialization.XmlElement([Type]:=GetType(CashAccount7), ElementName:="CdtrAgtAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _CdtrAgtAcct As CashAccount7

        ''' <summary>
        ''' PartyIdentification8 serves UltmtDbtr, Cdtr and UltmtCdtr alike; only the ElementName
        ''' tells them apart in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(PartyIdentification8), ElementName:="Cdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Cdtr As PartyIdentification8

        <System.Xml.Serialization.XmlElement([Type]:=GetType(CashAccount7), ElementName:="CdtrAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _CdtrAcct As CashAccount7

        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(PartyIdentification8), ElementName:="UltmtCdtr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _UltmtCdtr As PartyIdentification8

        ''' <summary>
        ''' XmlElement on a collection field, with Type set to the item class, makes the serializer
        ''' write each item as its own InstrForCdtrAgt element directly inside the transaction, with
        ''' no wrapping list element. An empty or Nothing collection writes no InstrForCdtrAgt
        ''' element at all.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(InstructionForCreditorAgent1), ElementName:="InstrForCdtrAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        Public _InstrForCdtrAgtCollection As InstructionForCreditorAgent1Collection

        ''' <summary>
        ''' Unlike the creditor-agent instructions, the debtor-agent instruction is a single plain
        ''' string, so at most one InstrForDbtrAgt element is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(ElementName:="InstrForDbtrAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _InstrForDbtrAgt As String

        <System.Xml.Serialization.XmlElement([Type]:=GetType(Purpose1Choice), ElementName:="Purp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Purp As Purpose1Choice

        ''' <summary>
        ''' Flattened like InstrForCdtrAgt: each RegulatoryReporting2 item becomes a sibling
        ''' RgltryRptg element.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(RegulatoryReporting2), ElementName:="RgltryRptg", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _RgltryRptgCollection As RegulatoryReporting2Collection

        <System.Xml.Serialization.XmlElement([Type]:=GetType(TaxInformation2), ElementName:="Tax", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _Tax As TaxInformation2

        ''' <summary>
        ''' Same flattened list mapping, giving one RltdRmtInf element per item.
        ''' </summary>
        <System.Xml.Serialization.XmlElement([Type]:=GetType(RemittanceLocation1), ElementName:="RltdRmtInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _RltdRmtInfCollection As RemittanceLocation1Collection

        <System.Xml.Serialization.XmlElement([Type]:=GetType(RemittanceInformation1), ElementName:="RmtInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>
        Public _RmtInf As RemittanceInformation1

        ''' <summary>
        ''' Each object-typed property below follows this lazy pattern. The getter stores a new
        ''' instance in the backing field on first read and returns that same instance afterwards,
        ''' so changes made through the returned object land in the message without a setter call.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()>
        Public Property PmtId() As PaymentIdentification1
            Get
                ' Because the created instance is kept, even a read that only inspects the value
                ' leaves a PmtId element in the serialized output.
                If _PmtId Is Nothing Then
                    _PmtId = New PaymentIdentification1()
                End If
                Dim e As PaymentIdentification1 = _PmtId
                Return e
            End Get
            Set(ByVal value As PaymentIdentification1)
                ' Setting Nothing removes PmtId from the output until the next read recreates it.
                ' A non-Nothing value is kept as the caller's own object, so later edits to it are
                ' serialized too.
                _PmtId = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property PmtTpInf() As PaymentTypeInformation1
            Get
                If _PmtTpInf Is Nothing Then
                    _PmtTpInf = New PaymentTypeInformation1()
                End If
                Dim e As PaymentTypeInformation1 = _PmtTpInf
                Return e
            End Get
            Set(ByVal value As PaymentTypeInformation1)
                _PmtTpInf = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Amt() As AmountType2Choice
            Get
                ' An amount that is read but never filled in yields an empty Amt element; compare
                ' _Amt with Nothing to check presence without creating one.
                If _Amt Is Nothing Then
                    _Amt = New AmountType2Choice()
                End If
                Dim e As AmountType2Choice = _Amt
                Return e
            End Get
            Set(ByVal value As AmountType2Choice)
                _Amt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property XchgRateInf() As ExchangeRateInformation1
            Get
                ' For a transaction that carries no exchange rate information, reading this
                ' property is enough to add an empty XchgRateInf block; check _XchgRateInf against
                ' Nothing where presence matters.
                If _XchgRateInf Is Nothing Then
                    _XchgRateInf = New ExchangeRateInformation1()
                End If
                Dim e As ExchangeRateInformation1 = _XchgRateInf
                Return e
            End Get
            Set(ByVal value As ExchangeRateInformation1)
                _XchgRateInf = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property ChrgBr() As ChargeBearerType1Code
            Get
                ' Returns the stored value even when _ChrgBrSpecified is False, so the property
                ' alone cannot tell whether a charge bearer was set; _ChrgBrSpecified answers
                ' that.
                Dim e As ChargeBearerType1Code = _ChrgBr
                Return e
            End Get
            Set(ByVal value As ChargeBearerType1Code)
                _ChrgBr = value
                ' Any assignment, including one of the enum's default value, marks the member as
                ' specified and ChrgBr is then written; clearing it takes setting _ChrgBrSpecified
                ' back to False directly.
                _ChrgBrSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property ChqInstr() As Cheque5
            Get
                ' Reading this on a transaction that has no cheque instruction creates one and
                ' adds an empty ChqInstr element.
                If _ChqInstr Is Nothing Then
                    _ChqInstr = New Cheque5()
                End If
                Dim e As Cheque5 = _ChqInstr
                Return e
            End Get
            Set(ByVal value As Cheque5)
                _ChqInstr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property UltmtDbtr() As PartyIdentification8
            Get
                If _UltmtDbtr Is Nothing Then
                    _UltmtDbtr = New PartyIdentification8()
                End If
                Dim e As PartyIdentification8 = _UltmtDbtr
                Return e
            End Get
            Set(ByVal value As PartyIdentification8)
                _UltmtDbtr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt1() As BranchAndFinancialInstitutionIdentification3
            Get
                ' Reading an intermediary agent slot that was never filled creates an empty
                ' instance, and IntrmyAgt1 is then written from it. The same holds for IntrmyAgt2,
                ' IntrmyAgt3 and each of their accounts.
                If _IntrmyAgt1 Is Nothing Then
                    _IntrmyAgt1 = New BranchAndFinancialInstitutionIdentification3()
                End If
                Dim e As BranchAndFinancialInstitutionIdentification3 = _IntrmyAgt1
                Return e
            End Get
            Set(ByVal value As BranchAndFinancialInstitutionIdentification3)
                _IntrmyAgt1 = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt1Acct() As CashAccount7
            Get
                ' Agent and account are created independently; reading only IntrmyAgt1Acct
                ' produces an IntrmyAgt1Acct element with no IntrmyAgt1 beside it.
                If _IntrmyAgt1Acct Is Nothing Then
                    _IntrmyAgt1Acct = New CashAccount7()
                End If
                Dim e As CashAccount7 = _IntrmyAgt1Acct
                Return e
            End Get
            Set(ByVal value As CashAccount7)
                _IntrmyAgt1Acct = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt2() As BranchAndFinancialInstitutionIdentification3
            Get
                If _IntrmyAgt2 Is Nothing Then
                    _IntrmyAgt2 = New BranchAndFinancialInstitutionIdentification3()
                End If
                Dim e As BranchAndFinancialInstitutionIdentification3 = _IntrmyAgt2
                Return e
            End Get
            Set(ByVal value As BranchAndFinancialInstitutionIdentification3)
                _IntrmyAgt2 = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt2Acct() As CashAccount7
            Get
                If _IntrmyAgt2Acct Is Nothing Then
                    _IntrmyAgt2Acct = New CashAccount7()
                End If
                Dim e As CashAccount7 = _IntrmyAgt2Acct
                Return e
            End Get
            Set(ByVal value As CashAccount7)
                _IntrmyAgt2Acct = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt3() As BranchAndFinancialInstitutionIdentification3
            Get
                If _IntrmyAgt3 Is Nothing Then
                    _IntrmyAgt3 = New BranchAndFinancialInstitutionIdentification3()
                End If
                Dim e As BranchAndFinancialInstitutionIdentification3 = _IntrmyAgt3
                Return e
            End Get
            Set(ByVal value As BranchAndFinancialInstitutionIdentification3)
                _IntrmyAgt3 = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property IntrmyAgt3Acct() As CashAccount7
            Get
                If _IntrmyAgt3Acct Is Nothing Then
                    _IntrmyAgt3Acct = New CashAccount7()
                End If
                Dim e As CashAccount7 = _IntrmyAgt3Acct
                Return e
            End Get
            Set(ByVal value As CashAccount7)
                _IntrmyAgt3Acct = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property CdtrAgt() As BranchAndFinancialInstitutionIdentification3
            Get
                ' Creates the creditor agent on first read like the other agent slots.
                If _CdtrAgt Is Nothing Then
                    _CdtrAgt = New BranchAndFinancialInstitutionIdentification3()
                End If
                Dim e As BranchAndFinancialInstitutionIdentification3 = _CdtrAgt
                Return e
            End Get
            Set(ByVal value As BranchAndFinancialInstitutionIdentification3)
                _CdtrAgt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property CdtrAgtAcct() As CashAccount7
            Get
                If _CdtrAgtAcct Is Nothing Then
                    _CdtrAgtAcct = New CashAccount7()
                End If
                Dim e As CashAccount7 = _CdtrAgtAcct
                Return e
            End Get
            Set(ByVal value As CashAccount7)
                _CdtrAgtAcct = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Cdtr() As PartyIdentification8
            Get
                ' Cdtr, CdtrAcct and UltmtCdtr are created on read just like the debtor-side and
                ' agent members.
                If _Cdtr Is Nothing Then
                    _Cdtr = New PartyIdentification8()
                End If
                Dim e As PartyIdentification8 = _Cdtr
                Return e
            End Get
            Set(ByVal value As PartyIdentification8)
                _Cdtr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property CdtrAcct() As CashAccount7
            Get
                If _CdtrAcct Is Nothing Then
                    _CdtrAcct = New CashAccount7()
                End If
                Dim e As CashAccount7 = _CdtrAcct
                Return e
            End Get
            Set(ByVal value As CashAccount7)
                _CdtrAcct = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property UltmtCdtr() As PartyIdentification8
            Get
                If _UltmtCdtr Is Nothing Then
                    _UltmtCdtr = New PartyIdentification8()
                End If
                Dim e As PartyIdentification8 = _UltmtCdtr
                Return e
            End Get
            Set(ByVal value As PartyIdentification8)
                _UltmtCdtr = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property InstrForCdtrAgtCollection() As InstructionForCreditorAgent1Collection
            Get
                ' A created empty collection lets callers add items directly. Since an empty
                ' collection writes no elements, reading this property leaves the XML unchanged,
                ' unlike the single-object getters.
                If _InstrForCdtrAgtCollection Is Nothing Then
                    _InstrForCdtrAgtCollection = New InstructionForCreditorAgent1Collection()
                End If
                Dim e As InstructionForCreditorAgent1Collection = _InstrForCdtrAgtCollection
                Return e
            End Get
            Set(ByVal value As InstructionForCreditorAgent1Collection)
                ' Assigning Nothing has the same effect on output as an empty collection, and the
                ' next read replaces it with a new empty one.
                _InstrForCdtrAgtCollection = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property InstrForDbtrAgt() As String
            Get
                Dim e As String = _InstrForDbtrAgt
                Return e
            End Get
            Set(ByVal value As String)
                _InstrForDbtrAgt = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Purp() As Purpose1Choice
            Get
                ' Purpose is created on read like the other single objects, adding a Purp element.
                If _Purp Is Nothing Then
                    _Purp = New Purpose1Choice()
                End If
                Dim e As Purpose1Choice = _Purp
                Return e
            End Get
            Set(ByVal value As Purpose1Choice)
                _Purp = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property RgltryRptgCollection() As RegulatoryReporting2Collection
            Get
                ' Same as InstrForCdtrAgtCollection: reading creates an empty collection, which
                ' adds nothing to the output until items are added.
                If _RgltryRptgCollection Is Nothing Then
                    _RgltryRptgCollection = New RegulatoryReporting2Collection()
                End If
                Dim e As RegulatoryReporting2Collection = _RgltryRptgCollection
                Return e
            End Get
            Set(ByVal value As RegulatoryReporting2Collection)
                _RgltryRptgCollection = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property Tax() As TaxInformation2
            Get
                ' An unset Tax block is created on read and from then on written as a Tax element.
                If _Tax Is Nothing Then
                    _Tax = New TaxInformation2()
                End If
                Dim e As TaxInformation2 = _Tax
                Return e
            End Get
            Set(ByVal value As TaxInformation2)
                _Tax = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property RltdRmtInfCollection() As RemittanceLocation1Collection
            Get
                ' Reading creates an empty list that writes no RltdRmtInf elements until filled.
                If _RltdRmtInfCollection Is Nothing Then
                    _RltdRmtInfCollection = New RemittanceLocation1Collection()
                End If
                Dim e As RemittanceLocation1Collection = _RltdRmtInfCollection
                Return e
            End Get
            Set(ByVal value As RemittanceLocation1Collection)
                _RltdRmtInfCollection = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()>
        Public Property RmtInf() As RemittanceInformation1
            Get
                ' A single RemittanceInformation1 rather than a collection, unlike RltdRmtInf;
                ' reading it creates the RmtInf element just as for the other objects.
                If _RmtInf Is Nothing Then
                    _RmtInf = New RemittanceInformation1()
                End If
                Dim e As RemittanceInformation1 = _RmtInf
                Return e
            End Get
            Set(ByVal value As RemittanceInformation1)
                _RmtInf = value
            End Set
        End Property

        ''' <summary>
        ''' Leaves every field Nothing or False, so a new transaction serializes with no children
        ''' until members are set or read; XmlSerializer also calls this when reading a message.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

End Namespace
