' Holds data classes that mirror complex types of the ISO 20022 pain.008.001.02 schema, so that
' XmlSerializer can turn an object graph into that XML and read it back. Each class keeps two
' layers over the same state. Public fields carry the XmlElement attributes and are all the
' serializer reads and writes, while XmlIgnore properties wrap those fields for application code.
' Getters for nested types create an empty instance on first read, so a caller can chain through a
' path such as Dbtr.PstlAdr without null checks, but every object created this way becomes part of
' the output. For Cd, InstrPrty and ChrgBr, the serializer pairs the field with a Boolean member
' named after it plus Specified, and writes the element only while that flag is True.
Namespace SDD
''' <summary>
''' Pairs a reference type (Tp) with the reference text (Ref). Both serialize as qualified elements
''' in the pain.008.001.02 namespace, and either is left out of the XML while its field is Nothing.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="CreditorReferenceInformation2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class CreditorReferenceInformation2

    ''' <summary>
    ''' This field is what the serializer actually reads and writes. IsNullable False means a
    ''' Nothing value produces no Tp element at all, rather than a nil-marked one.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Tp", Type:=GetType(CreditorReferenceType2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Tp", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTp As CreditorReferenceType2
    ''' <summary>
    ''' Stored as given, with no length or character checks here. An empty string still yields an
    ''' empty Ref element, while Nothing yields none.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Ref", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Ref", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strRef As String

    ''' <summary>
    ''' XmlIgnore keeps this wrapper out of the XML, so the Tp element comes only from objTp.
    ''' Without it, the serializer would also map this public read/write property to an element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Tp() As CreditorReferenceType2
        Get
            ' On first read this stores a new empty CreditorReferenceType2 in objTp, so x.Tp Is
            ' Nothing is never True. Even a read-only inspection therefore makes Tp appear in the
            ' next serialized output.
            If objTp Is Nothing Then objTp = New CreditorReferenceType2
            Return Me.objTp
        End Get
        Set(ByVal value As CreditorReferenceType2)
            ' Accepts Nothing, which returns the member to its omitted state. The next read of Tp
            ' will then create a fresh empty instance again.
            Me.objTp = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the nested-type properties, the string wrappers do no lazy creation, so Ref returns
    ''' Nothing until a value is assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Ref() As String
        Get
            Ref = strRef
        End Get
        Set(ByVal value As String)
            strRef = value
        End Set
    End Property


End Class


''' <summary>
''' Identifies an organisation by BICOrBEI, by a list of Othr entries, or both. The two members live
''' side by side, and nothing in the class limits how many of them are filled.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="OrganisationIdentification4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class OrganisationIdentification4

    ''' <summary>
    ''' Written verbatim; Nothing leaves the BICOrBEI element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("BICOrBEI", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="BICOrBEI", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strBICOrBEI As String
    ''' <summary>
    ''' XmlElement on a collection field, with the item Type given, writes each item as its own Othr
    ''' element directly under this organisation, with no wrapping list element. Three items give
    ''' three consecutive Othr siblings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Othr", Type:=GetType(GenericOrganisationIdentification1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Othr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objOthrCollection As GenericOrganisationIdentification1Collection

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property BICOrBEI() As String
        Get
            BICOrBEI = strBICOrBEI
        End Get
        Set(ByVal value As String)
            strBICOrBEI = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the stored collection itself, so changes made through the returned
    ''' object show up in the serialized output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property OthrCollection() As GenericOrganisationIdentification1Collection
        Get
            ' A newly created empty collection writes no Othr elements. So, unlike lazy creation
            ' of a single nested object, creating it here adds nothing to the XML until items are
            ' added.
            If objOthrCollection Is Nothing Then objOthrCollection = New GenericOrganisationIdentification1Collection
            Return Me.objOthrCollection
        End Get
        Set(ByVal value As GenericOrganisationIdentification1Collection)
            Me.objOthrCollection = value
        End Set
    End Property

End Class


''' <summary>
''' Holds a scheme name given either as a code (Cd) or as proprietary text (Prtry). The class does
''' not keep the two exclusive: whichever fields are non-Nothing at serialization time are written,
''' Cd before Prtry.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="OrganisationIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class OrganisationIdentificationSchemeName1Choice

    ''' <summary>
    ''' This is a plain string, unlike CashAccountType2.Cd, so there is no Specified flag; Nothing
    ''' is what leaves the element out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Cd", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strCd As String
    <System.Xml.Serialization.XmlElementAttribute("Prtry", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strPrtry As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Cd() As String
        Get
            Cd = strCd
        End Get
        Set(ByVal value As String)
            strCd = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Prtry() As String
        Get
            Prtry = strPrtry
        End Get
        Set(ByVal value As String)
            strPrtry = value
        End Set
    End Property


End Class


''' <summary>
''' Describes an account type as a Cd code or a Prtry text. Whether Cd appears in the XML is
''' governed by a separate Boolean flag, not by Nothing.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="CashAccountType2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class CashAccountType2

    ''' <summary>
    ''' The serializer pairs this field with the member whose name is the field name plus Specified.
    ''' It skips Cd while that flag is False, whatever this field contains.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As CashAccountType4Code
    ''' <summary>
    ''' Backing store for objCdSpecified. It starts False on a new instance, so a fresh
    ''' CashAccountType2 writes no Cd element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> Public blnCdSpecified As Boolean
    ''' <summary>
    ''' The serializer finds this property by its name: objCd plus Specified. XmlIgnore only stops
    ''' it becoming an element of its own and does not stop that pairing. Renaming either this
    ''' property or the objCd field breaks the link between the two.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> _
    Public Property objCdSpecified() As Boolean
        Get
            Return blnCdSpecified
        End Get
        Set(ByVal value As Boolean)
            blnCdSpecified = value
        End Set
    End Property
    <System.Xml.Serialization.XmlElementAttribute("Prtry", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public strPrtry As String

    ''' <summary>
    ''' Reading Cd neither checks nor raises the flag. Before any assignment it returns the field's
    ''' default value even though no Cd would be serialized, so test objCdSpecified to know whether
    ''' Cd is really set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Cd() As CashAccountType4Code
        Get
            Cd = Me.objCd
        End Get
        Set(ByVal value As CashAccountType4Code)
            Me.objCd = value
            ' This setter and objCdSpecified (set by the serializer when it reads a Cd) raise the
            ' flag. Writing objCd directly leaves it unchanged.
            blnCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property Prtry() As String
        Get
            Prtry = strPrtry
        End Get
        Set(ByVal value As String)
            strPrtry = value
        End Set
    End Property


End Class


''' <summary>
''' Payment type details: priority, service level, local instrument, sequence type and category
''' purpose. InstrPrty and SeqTp each have a Boolean flag raised by their setters. SvcLvl, LclInstrm
''' and CtgyPurp are nested objects that follow the lazy-create pattern.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="PaymentTypeInformation20", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class PaymentTypeInformation20

    ''' <summary>
    ''' Written only while objInstrPrtySpecified is True, through the same name-plus-Specified
    ''' pairing as CashAccountType2.Cd.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("InstrPrty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="InstrPrty", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objInstrPrty As Priority2Code
    ''' <summary>
    ''' Backing store for objInstrPrtySpecified; it is False on a new instance, so no InstrPrty is
    ''' written until a value is assigned through the property.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> Public blnInstrPrtySpecified As Boolean
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> _
    Public Property objInstrPrtySpecified() As Boolean
        Get
            Return blnInstrPrtySpecified
        End Get
        Set(ByVal value As Boolean)
            blnInstrPrtySpecified = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing leaves SvcLvl out. Any instance, even an empty one created by the SvcLvl getter,
    ''' causes the element to be written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("SvcLvl", Type:=GetType(ServiceLevel8Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="SvcLvl", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSvcLvl As ServiceLevel8Choice
    <System.Xml.Serialization.XmlElementAttribute("LclInstrm", Type:=GetType(LocalInstrument2Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="LclInstrm", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objLclInstrm As LocalInstrument2Choice
    <System.Xml.Serialization.XmlElementAttribute("SeqTp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="SeqTp", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSeqTp As SequenceType1Code
    ''' <summary>
    ''' Raised by the SeqTp setter; assigning objSeqTp directly leaves it as it was.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> Public blnSeqTpSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute("CtgyPurp", Type:=GetType(CategoryPurpose1Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="CtgyPurp", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCtgyPurp As CategoryPurpose1Choice

    ''' <summary>
    ''' Returns the stored value whether or not the flag is set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property InstrPrty() As Priority2Code
        Get
            InstrPrty = objInstrPrty
        End Get
        Set(ByVal value As Priority2Code)
            objInstrPrty = value
            ' Raising the flag here is what makes an assigned priority reach the XML. Code that
            ' writes objInstrPrty directly must also set objInstrPrtySpecified, or the value stays
            ' in memory only.
            blnInstrPrtySpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Merely reading SvcLvl, for example to test one of its members, leaves a non-Nothing
    ''' objSvcLvl. From then on an SvcLvl element appears in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property SvcLvl() As ServiceLevel8Choice
        Get
            If objSvcLvl Is Nothing Then objSvcLvl = New ServiceLevel8Choice
            Return Me.objSvcLvl
        End Get
        Set(ByVal value As ServiceLevel8Choice)
            Me.objSvcLvl = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern as SvcLvl. Assign Nothing through the setter to drop a LclInstrm element
    ''' created by an earlier read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property LclInstrm() As LocalInstrument2Choice
        Get
            If objLclInstrm Is Nothing Then objLclInstrm = New LocalInstrument2Choice
            Return Me.objLclInstrm
        End Get
        Set(ByVal value As LocalInstrument2Choice)
            Me.objLclInstrm = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Overloads Property SeqTp() As SequenceType1Code
        Get
            SeqTp = objSeqTp
        End Get
        Set(ByVal value As SequenceType1Code)
            objSeqTp = value
            ' Any assigned value raises the flag, including the type's default value. Nothing in
            ' this property lowers it again.
            blnSeqTpSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored instance itself, so members set on the result are kept in this object and
    ''' serialized with it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property CtgyPurp() As CategoryPurpose1Choice
        Get
            If objCtgyPurp Is Nothing Then objCtgyPurp = New CategoryPurpose1Choice
            Return Me.objCtgyPurp
        End Get
        Set(ByVal value As CategoryPurpose1Choice)
            Me.objCtgyPurp = value
        End Set
    End Property


End Class


''' <summary>
''' Describes a party by name, postal address, identification, country of residence and contact
''' details. DirectDebitTransactionInformation9 uses it for Dbtr, UltmtDbtr and UltmtCdtr. Each of
''' the five elements is left out while its field is Nothing.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="PartyIdentification32", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class PartyIdentification32

    ''' <summary>
    ''' Written verbatim as Nm; no trimming or length limit is applied here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Nm", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Nm", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNm As String
    <System.Xml.Serialization.XmlElementAttribute("PstlAdr", Type:=GetType(PostalAddress6), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="PstlAdr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPstlAdr As PostalAddress6
    <System.Xml.Serialization.XmlElementAttribute("Id", Type:=GetType(Party6Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Id", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objId As Party6Choice
    ''' <summary>
    ''' A free string; nothing here checks it against any list of country codes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("CtryOfRes", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="CtryOfRes", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCtryOfRes As String
    <System.Xml.Serialization.XmlElementAttribute("CtctDtls", Type:=GetType(ContactDetails2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="CtctDtls", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCtctDtls As ContactDetails2

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Nm() As String
        Get
            Nm = objNm
        End Get
        Set(ByVal value As String)
            objNm = value
        End Set
    End Property

    ''' <summary>
    ''' Reading PstlAdr on a party you only meant to inspect creates an empty address that is then
    ''' serialized. When only checking, compare objPstlAdr with Nothing instead.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property PstlAdr() As PostalAddress6
        Get
            If objPstlAdr Is Nothing Then objPstlAdr = New PostalAddress6
            Return Me.objPstlAdr
        End Get
        Set(ByVal value As PostalAddress6)
            Me.objPstlAdr = value
        End Set
    End Property

    ''' <summary>
    ''' Party6Choice is created on demand like the other nested members. Reading both Id and PstlAdr
    ''' on a fresh instance leaves two new child objects behind.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Id() As Party6Choice
        Get
            If objId Is Nothing Then objId = New Party6Choice
            Return Me.objId
        End Get
        Set(ByVal value As Party6Choice)
            Me.objId = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property CtryOfRes() As String
        Get
            CtryOfRes = objCtryOfRes
        End Get
        Set(ByVal value As String)
            objCtryOfRes = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern for contact details: the first read creates and keeps an empty
    ''' ContactDetails2.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property CtctDtls() As ContactDetails2
        Get
            If objCtctDtls Is Nothing Then objCtctDtls = New ContactDetails2
            Return Me.objCtctDtls
        End Get
        Set(ByVal value As ContactDetails2)
            Me.objCtctDtls = value
        End Set
    End Property


End Class


''' <summary>
''' Describes one direct debit transaction: identifiers, payment type, instructed amount, charge
''' bearer, transaction data, the debtor-side parties, agents and accounts, purpose, regulatory and
''' tax data, and remittance information. Every nested member is created on first read through its
''' property. The two collection members write one element per item, and ChrgBr is gated by
''' objChrgBrSpecified.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType(TypeName:="DirectDebitTransactionInformation9", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
Public Class DirectDebitTransactionInformation9

    ''' <summary>
    ''' XmlSerializer emits these elements in the order the fields are declared, so moving a field
    ''' moves its element in the output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("PmtId", Type:=GetType(PaymentIdentification1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="PmtId", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPmtId As PaymentIdentification1
    <System.Xml.Serialization.XmlElementAttribute("PmtTpInf", Type:=GetType(PaymentTypeInformation20), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="PmtTpInf", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPmtTpInf As PaymentTypeInformation20
    <System.Xml.Serialization.XmlElementAttribute("InstdAmt", Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="InstdAmt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objInstdAmt As ActiveOrHistoricCurrencyAndAmount
    ''' <summary>
    ''' ChrgBr is emitted only while objChrgBrSpecified is True; the serializer finds that flag by
    ''' its name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ChrgBr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="ChrgBr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgBr As ChargeBearerType1Code
    ''' <summary>
    ''' Here the flag is itself a public field, with no separate backing store. It is named exactly
    ''' objChrgBr plus Specified, which is what links it to the element. It is False on a new
    ''' instance.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlIgnore()> Public objChrgBrSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute("DrctDbtTx", Type:=GetType(DirectDebitTransaction6), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="DrctDbtTx", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDrctDbtTx As DirectDebitTransaction6
    ''' <summary>
    ''' UltmtCdtr, Dbtr and UltmtDbtr all reuse PartyIdentification32 and differ only in element
    ''' name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("UltmtCdtr", Type:=GetType(PartyIdentification32), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="UltmtCdtr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objUltmtCdtr As PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute("DbtrAgt", Type:=GetType(BranchAndFinancialInstitutionIdentification4), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="DbtrAgt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4
    ''' <summary>
    ''' DbtrAgtAcct and DbtrAcct share the CashAccount16 type; in the XML, only the element name
    ''' tells the two apart.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DbtrAgtAcct", Type:=GetType(CashAccount16), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="DbtrAgtAcct", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDbtrAgtAcct As CashAccount16
    <System.Xml.Serialization.XmlElementAttribute("Dbtr", Type:=GetType(PartyIdentification32), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Dbtr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDbtr As PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute("DbtrAcct", Type:=GetType(CashAccount16), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="DbtrAcct", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDbtrAcct As CashAccount16
    <System.Xml.Serialization.XmlElementAttribute("UltmtDbtr", Type:=GetType(PartyIdentification32), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="UltmtDbtr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objUltmtDbtr As PartyIdentification32
    <System.Xml.Serialization.XmlElementAttribute("InstrForCdtrAgt", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="InstrForCdtrAgt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objInstrForCdtrAgt As String
    <System.Xml.Serialization.XmlElementAttribute("Purp", Type:=GetType(Purpose2Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Purp", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPurp As Purpose2Choice
    ''' <summary>
    ''' Each item becomes its own RgltryRptg element with no wrapper, as with Othr in
    ''' OrganisationIdentification4.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RgltryRptg", Type:=GetType(RegulatoryReporting3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="RgltryRptg", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRgltryRptgCollection As RegulatoryReporting3Collection
    <System.Xml.Serialization.XmlElementAttribute("Tax", Type:=GetType(TaxInformation3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Tax", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTax As TaxInformation3
    ''' <summary>
    ''' Same flattening for RltdRmtInf: each item becomes one RltdRmtInf sibling, placed between Tax
    ''' and RmtInf.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("RltdRmtInf", Type:=GetType(RemittanceLocation2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="RltdRmtInf", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdRmtInfCollection As RemittanceLocation2Collection
    <System.Xml.Serialization.XmlElementAttribute("RmtInf", Type:=GetType(RemittanceInformation5), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="RmtInf", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRmtInf As RemittanceInformation5


    ''' <summary>
    ''' Chaining through these getters creates each missing level on the way. On a fresh
    ''' transaction, reading only PmtId and InstdAmt leaves exactly those two nested fields
    ''' non-Nothing. Only PmtId and InstdAmt are then written, plus ChrgBr if it is flagged.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property PmtId() As PaymentIdentification1
        Get
            If objPmtId Is Nothing Then objPmtId = New PaymentIdentification1
            Return Me.objPmtId
        End Get
        Set(ByVal value As PaymentIdentification1)
            Me.objPmtId = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property PmtTpInf() As PaymentTypeInformation20
        Get
            If objPmtTpInf Is Nothing Then objPmtTpInf = New PaymentTypeInformation20
            Return Me.objPmtTpInf
        End Get
        Set(ByVal value As PaymentTypeInformation20)
            Me.objPmtTpInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property InstdAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If objInstdAmt Is Nothing Then objInstdAmt = New ActiveOrHistoricCurrencyAndAmount
            Return Me.objInstdAmt
        End Get
        Set(ByVal value As ActiveOrHistoricCurrencyAndAmount)
            Me.objInstdAmt = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored value even when the flag is False; test objChrgBrSpecified to
    ''' know whether ChrgBr will be written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property ChrgBr() As ChargeBearerType1Code
        Get
            ChrgBr = objChrgBr
        End Get
        Set(ByVal value As ChargeBearerType1Code)
            objChrgBr = value
            ' Without this line, an assigned charge bearer would never reach the XML, since the
            ' flag starts False.
            objChrgBrSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property DrctDbtTx() As DirectDebitTransaction6
        Get
            If objDrctDbtTx Is Nothing Then objDrctDbtTx = New DirectDebitTransaction6
            Return Me.objDrctDbtTx
        End Get
        Set(ByVal value As DirectDebitTransaction6)
            Me.objDrctDbtTx = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property UltmtCdtr() As PartyIdentification32
        Get
            If objUltmtCdtr Is Nothing Then objUltmtCdtr = New PartyIdentification32
            Return Me.objUltmtCdtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objUltmtCdtr = value
        End Set
    End Property

    ''' <summary>
    ''' The debtor agent is created empty on first read; assign Nothing here to remove it again.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property DbtrAgt() As BranchAndFinancialInstitutionIdentification4
        Get
            If objDbtrAgt Is Nothing Then objDbtrAgt = New BranchAndFinancialInstitutionIdentification4
            Return Me.objDbtrAgt
        End Get
        Set(ByVal value As BranchAndFinancialInstitutionIdentification4)
            Me.objDbtrAgt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property DbtrAgtAcct() As CashAccount16
        Get
            If objDbtrAgtAcct Is Nothing Then objDbtrAgtAcct = New CashAccount16
            Return Me.objDbtrAgtAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objDbtrAgtAcct = value
        End Set
    End Property

    ''' <summary>
    ''' Dbtr and UltmtDbtr are separate fields, and reading one never creates the other. An ultimate
    ''' debtor appears only if UltmtDbtr is read or assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Dbtr() As PartyIdentification32
        Get
            If objDbtr Is Nothing Then objDbtr = New PartyIdentification32
            Return Me.objDbtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objDbtr = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property DbtrAcct() As CashAccount16
        Get
            If objDbtrAcct Is Nothing Then objDbtrAcct = New CashAccount16
            Return Me.objDbtrAcct
        End Get
        Set(ByVal value As CashAccount16)
            Me.objDbtrAcct = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property UltmtDbtr() As PartyIdentification32
        Get
            If objUltmtDbtr Is Nothing Then objUltmtDbtr = New PartyIdentification32
            Return Me.objUltmtDbtr
        End Get
        Set(ByVal value As PartyIdentification32)
            Me.objUltmtDbtr = value
        End Set
    End Property

    ''' <summary>
    ''' A string wrapper with no lazy creation: it is Nothing until assigned, and Nothing omits the
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property InstrForCdtrAgt() As String
        Get
            InstrForCdtrAgt = objInstrForCdtrAgt
        End Get
        Set(ByVal value As String)
            objInstrForCdtrAgt = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Purp() As Purpose2Choice
        Get
            If objPurp Is Nothing Then objPurp = New Purpose2Choice
            Return Me.objPurp
        End Get
        Set(ByVal value As Purpose2Choice)
            Me.objPurp = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored collection. An empty collection writes no RgltryRptg elements, so reading
    ''' this property alone does not change the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property RgltryRptgCollection() As RegulatoryReporting3Collection
        Get
            If objRgltryRptgCollection Is Nothing Then objRgltryRptgCollection = New RegulatoryReporting3Collection
            Return Me.objRgltryRptgCollection
        End Get
        Set(ByVal value As RegulatoryReporting3Collection)
            Me.objRgltryRptgCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Tax() As TaxInformation3
        Get
            If objTax Is Nothing Then objTax = New TaxInformation3
            Return Me.objTax
        End Get
        Set(ByVal value As TaxInformation3)
            Me.objTax = value
        End Set
    End Property

    ''' <summary>
    ''' As with RgltryRptgCollection, the returned collection is the one serialized, and leaving it
    ''' empty adds nothing to the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property RltdRmtInfCollection() As RemittanceLocation2Collection
        Get
            If objRltdRmtInfCollection Is Nothing Then objRltdRmtInfCollection = New RemittanceLocation2Collection
            Return Me.objRltdRmtInfCollection
        End Get
        Set(ByVal value As RemittanceLocation2Collection)
            Me.objRltdRmtInfCollection = value
        End Set
    End Property

    ''' <summary>
    ''' Reading RmtInf creates an empty RemittanceInformation5, which is then written as an RmtInf
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property RmtInf() As RemittanceInformation5
        Get
            If objRmtInf Is Nothing Then objRmtInf = New RemittanceInformation5
            Return Me.objRmtInf
        End Get
        Set(ByVal value As RemittanceInformation5)
            Me.objRmtInf = value
        End Set
    End Property


End Class


''' <summary>
''' Gives a purpose as a Cd code or a Prtry text. Both are plain strings, and each one that is
''' non-Nothing is written.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType(TypeName:="Purpose2Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class Purpose2Choice

    <System.Xml.Serialization.XmlElementAttribute("Cd", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As String
    <System.Xml.Serialization.XmlElementAttribute("Prtry", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String

    ''' <summary>
    ''' Passes the value through untouched; no check against a code list happens here.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Cd() As String
        Get
            Cd = Me.objCd
        End Get
        Set(ByVal value As String)
            Me.objCd = value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through as Cd. Setting both leaves two sibling elements in the output, since
    ''' neither setter clears the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Overloads Property Prtry() As String
        Get
            Prtry = objPrtry
        End Get
        Set(ByVal value As String)
            objPrtry = value
        End Set
    End Property


End Class
End Namespace
