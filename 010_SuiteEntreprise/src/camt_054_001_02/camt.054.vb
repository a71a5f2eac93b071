' Maps part of the ISO 20022 camt.054.001.02 schema onto classes that XmlSerializer reads and
' writes. The public obj* fields carry the element attributes, and the matching properties are
' marked XmlIgnore, so only the fields reach the XML. Callers work through the properties. Getters
' for nested object types create an empty child on first read and keep it, so a message is built
' by chaining property reads and assignments. Members paired with a Specified flag are written
' only after their setter raises that flag. Elements are written in the order the fields are
' declared.
Option Strict Off
Option Explicit On
Imports System.Xml.Serialization
Imports System.Xml
Imports ADODB 

#Region " Classe XML "

Namespace camt_054_001_02

''' <summary>
''' Holds the details of one transaction. Each XmlElement here has IsNullable False, so a field left
''' at Nothing is skipped entirely rather than written as an xsi:nil element. Any child can
''' therefore be absent from the output.
''' </summary>
<System.Serializable()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="EntryTransaction2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class EntryTransaction2


    ''' <summary>
    ''' XmlSerializer writes members in declaration order, so moving a field declaration moves its
    ''' element in the produced XML. Keep the field order in step with the element order the message
    ''' needs.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "Refs", GetType(TransactionReferences2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRefs As TransactionReferences2

    ''' <summary>
    ''' This is a plain object field rather than a collection, so at most one AmtDtls element is
    ''' written, and one is kept when reading.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "AmtDtls", GetType(AmountAndCurrencyExchange3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAmtDtls As AmountAndCurrencyExchange3


    ''' <summary>
    ''' The attribute names the item type CashBalanceAvailability2, not the field's own type. Each
    ''' item is therefore written as its own Avlbty element directly under the transaction, with no
    ''' wrapper element. On reading, consecutive Avlbty elements are gathered into this one field.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "Avlbty", GetType(CashBalanceAvailability2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAvlbtyCollection As CashBalanceAvailability2Collection


    <System.Xml.Serialization.XmlElementAttribute(
      "BkTxCd", GetType(BankTransactionCodeStructure4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBkTxCd As BankTransactionCodeStructure4

    ''' <summary>
    ''' Uses the same unwrapped repeated-element mapping as Avlbty. Each ChargesInformation6 item
    ''' becomes one Chrgs element, in the order held by the collection.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "Chrgs", GetType(ChargesInformation6), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objChrgsCollection As ChargesInformation6Collection

    <System.Xml.Serialization.XmlElementAttribute(
      "Intrst", GetType(TransactionInterest2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objIntrstCollection As TransactionInterest2Collection

    ''' <summary>
    ''' A single object, unlike the repeated members around it, so all related parties of the
    ''' transaction share one RltdPties element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "RltdPties", GetType(TransactionParty2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRltdPties As TransactionParty2

    <System.Xml.Serialization.XmlElementAttribute(
      "RltdAgts", GetType(TransactionAgents2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdAgts As TransactionAgents2

    <System.Xml.Serialization.XmlElementAttribute(
      "Purp", GetType(Purpose2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPurp As Purpose2Choice

    ''' <summary>
    ''' Another repeated, unwrapped member. Each RemittanceLocation2 item becomes one RltdRmtInf
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "RltdRmtInf", GetType(RemittanceLocation2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdRmtInfCollection As RemittanceLocation2Collection

    <System.Xml.Serialization.XmlElementAttribute(
      "RmtInf", GetType(RemittanceInformation5), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRmtInf As RemittanceInformation5

    <System.Xml.Serialization.XmlElementAttribute(
      "RltdDts", GetType(TransactionDates2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdDts As TransactionDates2

    <System.Xml.Serialization.XmlElementAttribute(
      "RltdPric", GetType(TransactionPrice2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdPric As TransactionPrice2Choice

    ''' <summary>
    ''' Repeated member whose items are TransactionQuantities1Choice objects. Each one is written as
    ''' a separate RltdQties element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "RltdQties", GetType(TransactionQuantities1Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRltdQtiesCollection As TransactionQuantities1ChoiceCollection

    <System.Xml.Serialization.XmlElementAttribute(
      "FinInstrmId", GetType(SecurityIdentification4Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFinInstrmId As SecurityIdentification4Choice

    <System.Xml.Serialization.XmlElementAttribute(
      "Tax", GetType(TaxInformation3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTax As TaxInformation3

    <System.Xml.Serialization.XmlElementAttribute(
      "RtrInf", GetType(ReturnReasonInformation10), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRtrInf As ReturnReasonInformation10

    <System.Xml.Serialization.XmlElementAttribute(
      "CorpActn", GetType(CorporateAction1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCorpActn As CorporateAction1

    <System.Xml.Serialization.XmlElementAttribute(
        "SfkpgAcct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSfkpgAcct As CashAccount16


    ''' <summary>
    ''' DataType string maps the text to xs:string. Nothing leaves the element out, while an empty
    ''' string still writes an empty AddtlTxInf element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
        "AddtlTxInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAddtlTxInf As String

#Region " Propriétés "
    ''' <summary>
    ''' Lazy getter: the first read replaces Nothing with a new, empty TransactionReferences2 and
    ''' stores it. Later reads, and any assignments made through the returned object, act on that
    ''' same stored instance. The side effect is that just reading the property makes the serializer
    ''' write a Refs element, even when nothing was filled in.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Refs() As TransactionReferences2
        Get
            If objRefs Is Nothing Then
                objRefs = New TransactionReferences2
            End If
            ' In VB, assigning to the property name sets the getter's return value. The stored
            ' reference itself is handed back, so changes made by the caller land in the object
            ' that gets serialized.
            Refs = objRefs
        End Get
        Set(ByVal value As TransactionReferences2)
            ' The setter accepts Nothing, which drops Refs from the output. The next read through
            ' the getter then creates a fresh, empty object again.
            objRefs = value
        End Set
    End Property

    ''' <summary>
    ''' Example: on a new instance objAmtDtls is Nothing. The first AmtDtls read creates the object
    ''' and stores it. A second read finds the field set and returns the same object, so two reads
    ''' make only one allocation.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AmtDtls() As AmountAndCurrencyExchange3
        Get
            If objAmtDtls Is Nothing Then
                objAmtDtls = New AmountAndCurrencyExchange3
            End If
            AmtDtls = objAmtDtls
        End Get
        Set(ByVal value As AmountAndCurrencyExchange3)
            objAmtDtls = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live collection, so items added through the getter become Avlbty elements.
    ''' Reading it on a fresh instance creates an empty collection, but that writes no element
    ''' because it has no items. This differs from the single-object getters, where an empty object
    ''' still produces an element.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AvlbtyCollection() As CashBalanceAvailability2Collection
        Get
            If objAvlbtyCollection Is Nothing Then
                objAvlbtyCollection = New CashBalanceAvailability2Collection
            End If
            AvlbtyCollection = objAvlbtyCollection
        End Get
        Set(ByVal value As CashBalanceAvailability2Collection)
            objAvlbtyCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
 Public Property BkTxCd() As BankTransactionCodeStructure4
        Get
            If objBkTxCd Is Nothing Then
                objBkTxCd = New BankTransactionCodeStructure4
            End If
            BkTxCd = objBkTxCd
        End Get
        Set(ByVal value As BankTransactionCodeStructure4)
            objBkTxCd = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the collection through the setter discards every item added through an earlier
    ''' read. A caller still holding the old reference keeps updating an object this class no longer
    ''' stores.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
 Public Property ChrgsCollection() As ChargesInformation6Collection
        Get
            If objChrgsCollection Is Nothing Then
                objChrgsCollection = New ChargesInformation6Collection
            End If
            ChrgsCollection = objChrgsCollection
        End Get
        Set(ByVal value As ChargesInformation6Collection)
            objChrgsCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
Public Property IntrstCollection() As TransactionInterest2Collection
        Get
            If objIntrstCollection Is Nothing Then
                objIntrstCollection = New TransactionInterest2Collection
            End If
            IntrstCollection = objIntrstCollection
        End Get
        Set(ByVal value As TransactionInterest2Collection)
            objIntrstCollection = value
        End Set
    End Property

    ''' <summary>
    ''' The getter never returns Nothing. Code that only needs to test whether related parties exist
    ''' should check objRltdPties directly; going through the property would create the object and
    ''' make an empty RltdPties element appear.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
Public Property RltdPties() As TransactionParty2
        Get
            If objRltdPties Is Nothing Then
                objRltdPties = New TransactionParty2
            End If
            RltdPties = objRltdPties
        End Get
        Set(ByVal value As TransactionParty2)
            objRltdPties = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
 Public Property RltdAgts() As TransactionAgents2
        Get
            If objRltdAgts Is Nothing Then
                objRltdAgts = New TransactionAgents2
            End If
            RltdAgts = objRltdAgts
        End Get
        Set(ByVal value As TransactionAgents2)
            objRltdAgts = value
        End Set
    End Property

    ''' <summary>
    ''' Same create-on-read rule. After any read, Purp is written as an element, even if no choice
    ''' inside it was set.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
 Public Property Purp() As Purpose2Choice
        Get
            If objPurp Is Nothing Then
                objPurp = New Purpose2Choice
            End If
            Purp = objPurp
        End Get
        Set(ByVal value As Purpose2Choice)
            objPurp = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
Public Property RltdRmtInfCollection() As RemittanceLocation2Collection
        Get
            If objRltdRmtInfCollection Is Nothing Then
                objRltdRmtInfCollection = New RemittanceLocation2Collection
            End If
            RltdRmtInfCollection = objRltdRmtInfCollection
        End Get
        Set(ByVal value As RemittanceLocation2Collection)
            objRltdRmtInfCollection = value
        End Set
    End Property

    ''' <summary>
    ''' The stored RemittanceInformation5 is shared with the caller. Filling it after the read still
    ''' affects the serialized RmtInf element, as long as the setter has not replaced it in between.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
Public Property RmtInf() As RemittanceInformation5
        Get
            If objRmtInf Is Nothing Then
                objRmtInf = New RemittanceInformation5
            End If
            RmtInf = objRmtInf
        End Get
        Set(ByVal value As RemittanceInformation5)
            objRmtInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
Public Property RltdDts() As TransactionDates2
        Get
            If objRltdDts Is Nothing Then
                objRltdDts = New TransactionDates2
            End If
            RltdDts = objRltdDts
        End Get
        Set(ByVal value As TransactionDates2)
            objRltdDts = value
        End Set
    End Property

    ''' <summary>
    ''' Create-on-read like the other object members. Assigning Nothing here is the only way,
    ''' through the property, to remove RltdPric once it has been read.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property RltdPric() As TransactionPrice2Choice
        Get
            If objRltdPric Is Nothing Then
                objRltdPric = New TransactionPrice2Choice
            End If
            RltdPric = objRltdPric
        End Get
        Set(ByVal value As TransactionPrice2Choice)
            objRltdPric = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RltdQtiesCollection() As TransactionQuantities1ChoiceCollection
        Get
            If objRltdQtiesCollection Is Nothing Then
                objRltdQtiesCollection = New TransactionQuantities1ChoiceCollection
            End If
            RltdQtiesCollection = objRltdQtiesCollection
        End Get
        Set(ByVal value As TransactionQuantities1ChoiceCollection)
            objRltdQtiesCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FinInstrmId() As SecurityIdentification4Choice
        Get
            If objFinInstrmId Is Nothing Then
                objFinInstrmId = New SecurityIdentification4Choice
            End If
            FinInstrmId = objFinInstrmId
        End Get
        Set(ByVal value As SecurityIdentification4Choice)
            objFinInstrmId = value
        End Set
    End Property

    ''' <summary>
    ''' Example: a new transaction is read once through Tax. objTax goes from Nothing to a new
    ''' TaxInformation3, and serializing then writes a Tax element holding whatever that object
    ''' contains, even if it contains nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tax() As TaxInformation3
        Get
            If objTax Is Nothing Then
                objTax = New TaxInformation3
            End If
            Tax = objTax
        End Get
        Set(ByVal value As TaxInformation3)
            objTax = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RtrInf() As ReturnReasonInformation10
        Get
            If objRtrInf Is Nothing Then
                objRtrInf = New ReturnReasonInformation10
            End If
            RtrInf = objRtrInf
        End Get
        Set(ByVal value As ReturnReasonInformation10)
            objRtrInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CorpActn() As CorporateAction1
        Get
            If objCorpActn Is Nothing Then
                objCorpActn = New CorporateAction1
            End If
            CorpActn = objCorpActn
        End Get
        Set(ByVal value As CorporateAction1)
            objCorpActn = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern for the CashAccount16 written as SfkpgAcct. The account object is created
    ''' on the first read and reused afterwards.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property SfkpgAcct() As CashAccount16
        Get
            If objSfkpgAcct Is Nothing Then
                objSfkpgAcct = New CashAccount16
            End If
            SfkpgAcct = objSfkpgAcct
        End Get
        Set(ByVal value As CashAccount16)
            objSfkpgAcct = value
        End Set
    End Property

    ''' <summary>
    ''' String member with no lazy creation. The getter can return Nothing, and the element stays
    ''' out of the output until a value is assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlTxInf() As String
        Get
            AddtlTxInf = objAddtlTxInf
        End Get
        Set(ByVal value As String)
            objAddtlTxInf = value
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Holds either a code or a proprietary text for an interest type. Setting one does not clear the
''' other, so if both Cd and Prtry are set, both elements are written.
''' </summary>
<System.Serializable()> _
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="InterestType1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class InterestType1Choice


    ''' <summary>
    ''' Written only while objCdSpecified is True. XmlSerializer pairs a public Boolean named after
    ''' the member plus Specified with that member, and skips the element when the flag is False.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As InterestType1Code

    ''' <summary>
    ''' XmlIgnore keeps the flag itself out of the XML. When reading, the serializer sets it True
    ''' whenever a Cd element is present.
    ''' </summary>
    <XmlIgnore()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public objCdSpecified As Boolean


    <System.Xml.Serialization.XmlElementAttribute(
      "Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String


#Region " Propriétés "
    ''' <summary>
    ''' The getter returns objCd even when objCdSpecified is False. A value read here therefore does
    ''' not prove that a Cd element was present in the parsed XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As InterestType1Code
        Get
            Cd = objCd
        End Get
        Set(ByVal value As InterestType1Code)
            objCd = value
            ' Raising the flag here is what makes a value assigned through the property appear in
            ' the output. Assigning objCd directly leaves the flag False, and Cd is not written.
            ' Nothing in this class resets the flag, so removing Cd afterwards means clearing
            ' objCdSpecified by hand.
            objCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Prtry = objPrtry
        End Get
        Set(ByVal value As String)
            objPrtry = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' One tax record: six free-text fields, a period, an amount and an additional text. Each is
''' omitted from the XML while it is Nothing.
''' </summary>
<System.Serializable()> _
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxRecord1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class TaxRecord1

    ''' <summary>
    ''' Output order here is Tp, Ctgy, CtgyDtls, DbtrSts, CertId, FrmsCd, Prd, TaxAmt, then
    ''' AddtlInf, following these declarations.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
       "Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
         <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTp As String

    <System.Xml.Serialization.XmlElementAttribute(
       "Ctgy", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
          <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCtgy As String

    <System.Xml.Serialization.XmlElementAttribute(
       "CtgyDtls", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCtgyDtls As String

    <System.Xml.Serialization.XmlElementAttribute(
       "DbtrSts", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
          <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objDbtrSts As String

    <System.Xml.Serialization.XmlElementAttribute(
       "CertId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCertId As String

    <System.Xml.Serialization.XmlElementAttribute(
       "FrmsCd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFrmsCd As String

    <System.Xml.Serialization.XmlElementAttribute(
      "Prd", GetType(TaxPeriod1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrd As TaxPeriod1

    <System.Xml.Serialization.XmlElementAttribute(
      "TaxAmt", GetType(TaxAmount1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
      <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTaxAmt As TaxAmount1


    <System.Xml.Serialization.XmlElementAttribute(
       "AddtlInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAddtlInf As String

#Region " Propriétés "
    ''' <summary>
    ''' String getters in this class return the field unchanged, including Nothing. Unlike Prd and
    ''' TaxAmt, reading them has no effect on what is serialized.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp() As String
        Get
            Tp = objTp
        End Get
        Set(ByVal value As String)
            objTp = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Ctgy() As String
        Get
            Ctgy = objCtgy
        End Get
        Set(ByVal value As String)
            objCtgy = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CtgyDtls() As String
        Get
            CtgyDtls = objCtgyDtls
        End Get
        Set(ByVal value As String)
            objCtgyDtls = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property DbtrSts() As String
        Get
            DbtrSts = objDbtrSts
        End Get
        Set(ByVal value As String)
            objDbtrSts = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CertId() As String
        Get
            CertId = objCertId
        End Get
        Set(ByVal value As String)
            objCertId = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrmsCd() As String
        Get
            FrmsCd = objFrmsCd
        End Get
        Set(ByVal value As String)
            objFrmsCd = value
        End Set
    End Property
    ''' <summary>
    ''' Create-on-read, unlike the string properties next to it. A caller that fills only Tp and
    ''' then reads Prd just to inspect it still gets an empty Prd element written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prd() As TaxPeriod1
        Get
            If objPrd Is Nothing Then
                objPrd = New TaxPeriod1
            End If
            Prd = objPrd
        End Get
        Set(ByVal value As TaxPeriod1)
            objPrd = value
        End Set
    End Property
    ''' <summary>
    ''' Same lazy creation for TaxAmount1. Assigning Nothing through the setter takes TaxAmt back
    ''' out of the output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxAmt() As TaxAmount1
        Get
            If objTaxAmt Is Nothing Then
                objTaxAmt = New TaxAmount1
            End If
            TaxAmt = objTaxAmt
        End Get
        Set(ByVal value As TaxAmount1)
            objTaxAmt = value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AddtlInf() As String
        Get
            AddtlInf = objAddtlInf
        End Get
        Set(ByVal value As String)
            objAddtlInf = value
        End Set
    End Property
#End Region

End Class


''' <summary>
''' Contact data for a party: an optional name prefix with a presence flag, and six optional text
''' fields.
''' </summary>
<System.Serializable()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="ContactDetails2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class ContactDetails2


    ''' <summary>
    ''' Paired by name with objNmPrfxSpecified, which decides whether NmPrfx is written. Renaming
    ''' either field breaks the pairing that the serializer looks up by name.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "NmPrfx", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNmPrfx As NamePrefix1Code

    ''' <summary>
    ''' The serializer sets this True when an NmPrfx element is read. The NmPrfx setter sets it True
    ''' when a value is assigned.
    ''' </summary>
    <XmlIgnore()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public objNmPrfxSpecified As Boolean


    <System.Xml.Serialization.XmlElementAttribute(
      "Nm", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNm As String

    ''' <summary>
    ''' Like the other text fields, DataType string writes the value as given; no phone-number
    ''' format is checked here.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
       "PhneNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
         <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public objPhneNb As String

    <System.Xml.Serialization.XmlElementAttribute(
       "MobNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
     <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objMobNb As String

    <System.Xml.Serialization.XmlElementAttribute(
    "FaxNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
   <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFaxNb As String


    <System.Xml.Serialization.XmlElementAttribute(
    "EmailAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
   <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objEmailAdr As String

    <System.Xml.Serialization.XmlElementAttribute(
       "Othr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
         <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objOthr As String

#Region " Propriétés "
    ''' <summary>
    ''' Reading NmPrfx before any assignment returns the field's default, with objNmPrfxSpecified
    ''' still False, so no prefix is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NmPrfx() As NamePrefix1Code
        Get
            NmPrfx = objNmPrfx
        End Get
        Set(ByVal value As NamePrefix1Code)
            objNmPrfx = value
            ' Every assignment through the property raises the flag, including assigning the
            ' default value. That assigned default is then written as an element.
            objNmPrfxSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Nm() As String
        Get
            Nm = objNm
        End Get
        Set(ByVal value As String)
            objNm = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property PhneNb() As String
        Get
            PhneNb = objPhneNb
        End Get
        Set(ByVal value As String)
            objPhneNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property MobNb() As String
        Get
            MobNb = objMobNb
        End Get
        Set(ByVal value As String)
            objMobNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property FaxNb() As String
        Get
            FaxNb = objFaxNb
        End Get
        Set(ByVal value As String)
            objFaxNb = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property EmailAdr() As String
        Get
            EmailAdr = objEmailAdr
        End Get
        Set(ByVal value As String)
            objEmailAdr = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
     Public Property Othr() As String
        Get
            Othr = objOthr
        End Get
        Set(ByVal value As String)
            objOthr = value
        End Set
    End Property

#End Region


End Class

''' <summary>
''' Count and total of a set of entries. NbOfNtries is kept as text, while Sum is a Decimal written
''' as xs:decimal.
''' </summary>
<System.Serializable()> _
<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
<System.Xml.Serialization.XmlTypeAttribute(TypeName:="NumberAndSumOfTransactions1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class NumberAndSumOfTransactions1


    ''' <summary>
    ''' DataType string means no numeric conversion takes place. The text is written and read back
    ''' exactly as stored, leading zeros included.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
      "NbOfNtries", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNbOfNtries As String

    ''' <summary>
    ''' A Decimal can never be Nothing, so without a flag every instance would write Sum, including
    ''' 0. objSumSpecified makes that decision instead.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(
    "Sum", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSum As Decimal

    ''' <summary>
    ''' Example: a new instance has objSum 0 and this flag False, so no Sum element is written.
    ''' Setting Sum to 0 through the property raises the flag, and a Sum element holding 0 is then
    ''' written.
    ''' </summary>
    <XmlIgnore()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>
    Public objSumSpecified As Boolean

#Region " Propriétés "
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NbOfNtries() As String
        Get
            NbOfNtries = objNbOfNtries
        End Get
        Set(ByVal value As String)
            objNbOfNtries = value
        End Set
    End Property

    ''' <summary>
    ''' Reading Sum returns 0 both when no Sum element was parsed and when a Sum element held 0.
    ''' Check objSumSpecified to tell the two cases apart.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
  Public Property Sum() As Decimal
        Get
            Sum = objSum
        End Get
        Set(ByVal value As Decimal)
            objSum = value
            ' The flag stays True after this point. Nothing in this class lowers it, so once set,
            ' Sum keeps being written until objSumSpecified is cleared directly.
            objSumSpecified = True
        End Set
    End Property

#End Region

End Class

End Namespace

#End Region
