' Maps ISO 20022 pain.001.001.03 elements for cash accounts, tax records, cheque instructions and
' local instruments onto classes that XmlSerializer reads and writes. Each element is a public
' field carrying an XmlElement attribute, and the matching property is marked XmlIgnore, so the
' serializer sees each value only once, through the field. Getters of complex child properties
' create an empty child on first read and keep it, so callers can fill nested values without
' creating them first; once created this way, the child is written as an element. Cd, ChqTp,
' InstrPrty and ChqMtrtyDt are paired with a Specified flag that their setters raise, and the
' serializer writes such a value only while its flag is True. No field sets an explicit Order, so
' reordering field declarations can change element order in the output.
Imports System.Xml.Serialization


Namespace SCTv4
''' <summary>
''' XmlType registers this class as schema type CashAccount16 in the pain.001.001.03 namespace.
''' EditorBrowsable Advanced keeps it and its raw fields out of default IntelliSense lists.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute("CashAccount16", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class CashAccount16

    ''' <summary>
    ''' Written as a qualified Id element only while non-null. IsNullable False means a null field
    ''' is left out, rather than written with xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Id", GetType(SuiteEntreprise.SCTv4.AccountIdentification4Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As SuiteEntreprise.SCTv4.AccountIdentification4Choice
    ''' <summary>
    ''' Tp here is a complex CashAccountType2 child, unlike the plain string Tp of TaxRecord1.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Tp", GetType(SuiteEntreprise.SCTv4.CashAccountType2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As SuiteEntreprise.SCTv4.CashAccountType2
    ''' <summary>
    ''' Ccy and Nm are plain strings with no on-read creation, so they stay Nothing and are left out
    ''' until assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Ccy", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCcy As String
    <System.Xml.Serialization.XmlElementAttribute("Nm", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNm As String

    ''' <summary>
    ''' XmlIgnore keeps this wrapper out of the XML; otherwise the Id element would be emitted a
    ''' second time next to objId.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Id() As SuiteEntreprise.SCTv4.AccountIdentification4Choice
        Get
            ' On the first read, a new empty AccountIdentification4Choice is stored in objId. From
            ' then on an Id element is serialized even if nothing was set on it.
            If (Me.objId Is Nothing) Then
                Me.objId = New SuiteEntreprise.SCTv4.AccountIdentification4Choice
            End If
            Return Me.objId
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.AccountIdentification4Choice)
            ' Assigning Nothing removes the Id element from output, but any later read of Id
            ' recreates an empty one.
            objId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tp() As SuiteEntreprise.SCTv4.CashAccountType2
        Get
            ' Same on-read creation as Id, so reading Tp only to test it is enough to make a Tp
            ' element appear.
            If (Me.objTp Is Nothing) Then
                Me.objTp = New SuiteEntreprise.SCTv4.CashAccountType2
            End If
            Return Me.objTp
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.CashAccountType2)
            objTp = Value
        End Set
    End Property

    ''' <summary>
    ''' Straight pass-through with no trimming or validation; the stored string is exactly what gets
    ''' written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Ccy() As String
        Get
            Return Me.objCcy
        End Get
        Set(ByVal Value As String)
            objCcy = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Nm() As String
        Get
            Return Me.objNm
        End Get
        Set(ByVal Value As String)
            objNm = Value
        End Set
    End Property
End Class

''' <summary>
''' Mostly optional strings, each written only when non-null, plus two complex children created on
''' demand.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute("TaxRecord1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class TaxRecord1

    ''' <summary>
    ''' A plain string code, so it needs no Specified flag and has no default object.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Tp", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As String
    <System.Xml.Serialization.XmlElementAttribute("Ctgy", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtgy As String
    <System.Xml.Serialization.XmlElementAttribute("CtgyDtls", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCtgyDtls As String
    <System.Xml.Serialization.XmlElementAttribute("DbtrSts", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtrSts As String
    <System.Xml.Serialization.XmlElementAttribute("CertId", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCertId As String
    <System.Xml.Serialization.XmlElementAttribute("FrmsCd", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrmsCd As String
    ''' <summary>
    ''' Prd and TaxAmt are the only complex members here, and the only getters in this class that
    ''' create a value.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Prd", GetType(SuiteEntreprise.SCTv4.TaxPeriod1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrd As SuiteEntreprise.SCTv4.TaxPeriod1
    <System.Xml.Serialization.XmlElementAttribute("TaxAmt", GetType(SuiteEntreprise.SCTv4.TaxAmount1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTaxAmt As SuiteEntreprise.SCTv4.TaxAmount1
    <System.Xml.Serialization.XmlElementAttribute("AddtlInf", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAddtlInf As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tp() As String
        Get
            Return Me.objTp
        End Get
        Set(ByVal Value As String)
            objTp = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Ctgy() As String
        Get
            Return Me.objCtgy
        End Get
        Set(ByVal Value As String)
            objCtgy = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property CtgyDtls() As String
        Get
            Return Me.objCtgyDtls
        End Get
        Set(ByVal Value As String)
            objCtgyDtls = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property DbtrSts() As String
        Get
            Return Me.objDbtrSts
        End Get
        Set(ByVal Value As String)
            objDbtrSts = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property CertId() As String
        Get
            Return Me.objCertId
        End Get
        Set(ByVal Value As String)
            objCertId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property FrmsCd() As String
        Get
            Return Me.objFrmsCd
        End Get
        Set(ByVal Value As String)
            objFrmsCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Prd() As SuiteEntreprise.SCTv4.TaxPeriod1
        Get
            ' Code that only inspects Prd still adds an empty Prd element to the next
            ' serialization.
            If (Me.objPrd Is Nothing) Then
                Me.objPrd = New SuiteEntreprise.SCTv4.TaxPeriod1
            End If
            Return Me.objPrd
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.TaxPeriod1)
            objPrd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property TaxAmt() As SuiteEntreprise.SCTv4.TaxAmount1
        Get
            ' Same on-read creation as Prd, and the same effect on output.
            If (Me.objTaxAmt Is Nothing) Then
                Me.objTaxAmt = New SuiteEntreprise.SCTv4.TaxAmount1
            End If
            Return Me.objTaxAmt
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.TaxAmount1)
            objTaxAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property AddtlInf() As String
        Get
            Return Me.objAddtlInf
        End Get
        Set(ByVal Value As String)
            objAddtlInf = Value
        End Set
    End Property
End Class

''' <summary>
''' Cd and Prtry are stored independently here, and each is written when present, following the
''' rules on the fields below.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute("ChequeDeliveryMethod1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ChequeDeliveryMethod1Choice

    ''' <summary>
    ''' No DataType is given, so the serializer takes the XML form from the ChequeDelivery1Code type
    ''' itself.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As SuiteEntreprise.SCTv4.ChequeDelivery1Code
    ''' <summary>
    ''' Follows the XmlSerializer convention that a member named after a field plus Specified
    ''' controls that field. While False, objCd is skipped on write; on read the serializer sets it
    ''' True when Cd appears. XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute("Prtry", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Cd() As SuiteEntreprise.SCTv4.ChequeDelivery1Code
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.ChequeDelivery1Code)
            objCd = Value
            ' Only the property setter marks Cd for output; assigning objCd directly leaves the
            ' flag as it was. No member of this class sets the flag back to False.
            objCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            ' Prtry needs no flag: as a reference type it is written whenever it is non-null.
            objPrtry = Value
        End Set
    End Property
End Class

''' <summary>
''' Cheque instruction with three Specified-gated values, three children created on demand, a
''' repeating memo list and several plain strings.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute("Cheque6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class Cheque6

    <System.Xml.Serialization.XmlElementAttribute("ChqTp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqTp As SuiteEntreprise.SCTv4.ChequeType2Code
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqTpSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ChqNb", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqNb As String
    <System.Xml.Serialization.XmlElementAttribute("ChqFr", GetType(SuiteEntreprise.SCTv4.NameAndAddress10), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqFr As SuiteEntreprise.SCTv4.NameAndAddress10
    <System.Xml.Serialization.XmlElementAttribute("DlvryMtd", GetType(SuiteEntreprise.SCTv4.ChequeDeliveryMethod1Choice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDlvryMtd As SuiteEntreprise.SCTv4.ChequeDeliveryMethod1Choice
    <System.Xml.Serialization.XmlElementAttribute("DlvrTo", GetType(SuiteEntreprise.SCTv4.NameAndAddress10), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDlvrTo As SuiteEntreprise.SCTv4.NameAndAddress10
    <System.Xml.Serialization.XmlElementAttribute("InstrPrty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInstrPrty As SuiteEntreprise.SCTv4.Priority2Code
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInstrPrtySpecified As Boolean
    ''' <summary>
    ''' Starts at the local clock value taken when the object is built. That default is never
    ''' written, because objChqMtrtyDtSpecified starts False. DataType date writes only the day
    ''' part, so any time of day is dropped on output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("ChqMtrtyDt", DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqMtrtyDt As Date = System.DateTime.Now
    <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChqMtrtyDtSpecified As Boolean
    <System.Xml.Serialization.XmlElementAttribute("FrmsCd", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrmsCd As String
    ''' <summary>
    ''' XmlElement on a collection writes each item as its own MemoFld element directly inside the
    ''' cheque, with no wrapping element. GetType(String) tells the serializer that the items are
    ''' strings.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("MemoFld", GetType(String), DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objMemoFldCollection As MemoFldCollection
    <System.Xml.Serialization.XmlElementAttribute("RgnlClrZone", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRgnlClrZone As String
    <System.Xml.Serialization.XmlElementAttribute("PrtLctn", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtLctn As String

    ''' <summary>
    ''' Until set, the getter returns the type's default value, and objChqTpSpecified is still
    ''' False, so nothing is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ChqTp() As SuiteEntreprise.SCTv4.ChequeType2Code
        Get
            Return Me.objChqTp
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.ChequeType2Code)
            objChqTp = Value
            objChqTpSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ChqNb() As String
        Get
            Return Me.objChqNb
        End Get
        Set(ByVal Value As String)
            objChqNb = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ChqFr() As SuiteEntreprise.SCTv4.NameAndAddress10
        Get
            ' ChqFr and DlvrTo are separate NameAndAddress10 instances, each created on its own
            ' first read.
            If (Me.objChqFr Is Nothing) Then
                Me.objChqFr = New SuiteEntreprise.SCTv4.NameAndAddress10
            End If
            Return Me.objChqFr
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.NameAndAddress10)
            objChqFr = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property DlvryMtd() As SuiteEntreprise.SCTv4.ChequeDeliveryMethod1Choice
        Get
            ' A freshly created choice has objCdSpecified False and Prtry Nothing, so a DlvryMtd
            ' that is read but never filled is written as an empty element.
            If (Me.objDlvryMtd Is Nothing) Then
                Me.objDlvryMtd = New SuiteEntreprise.SCTv4.ChequeDeliveryMethod1Choice
            End If
            Return Me.objDlvryMtd
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.ChequeDeliveryMethod1Choice)
            objDlvryMtd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property DlvrTo() As SuiteEntreprise.SCTv4.NameAndAddress10
        Get
            If (Me.objDlvrTo Is Nothing) Then
                Me.objDlvrTo = New SuiteEntreprise.SCTv4.NameAndAddress10
            End If
            Return Me.objDlvrTo
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.NameAndAddress10)
            objDlvrTo = Value
        End Set
    End Property

    ''' <summary>
    ''' Like ChqTp, the default value read here before any set is not written, because its flag is
    ''' still False.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property InstrPrty() As SuiteEntreprise.SCTv4.Priority2Code
        Get
            Return Me.objInstrPrty
        End Get
        Set(ByVal Value As SuiteEntreprise.SCTv4.Priority2Code)
            objInstrPrty = Value
            objInstrPrtySpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Local-time view of the maturity date; setting it marks the date for output.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ChqMtrtyDt() As System.DateTime
        Get
            Return Me.objChqMtrtyDt
        End Get
        Set(ByVal Value As System.DateTime)
            objChqMtrtyDt = Value
            objChqMtrtyDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' UTC view over the same field. The getter converts the stored value with ToUniversalTime, and
    ''' the setter stores the local-time form, so both properties read and write one value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property ChqMtrtyDtUtc() As System.DateTime
        Get
            ' ToUniversalTime treats a stored value of Unspecified kind as local time.
            Return Me.objChqMtrtyDt.ToUniversalTime
        End Get
        Set(ByVal Value As System.DateTime)
            ' Example: on a machine two hours ahead of UTC, setting 23:00 UTC stores 01:00 local
            ' on the next day, so the written date is one day after the UTC date passed in.
            ' ToLocalTime treats an Unspecified value as UTC.
            objChqMtrtyDt = Value.ToLocalTime
            objChqMtrtyDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property FrmsCd() As String
        Get
            Return Me.objFrmsCd
        End Get
        Set(ByVal Value As String)
            objFrmsCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property MemoFldCollection() As MemoFldCollection
        Get
            ' Created empty on first read. An empty collection writes no MemoFld elements, so
            ' unlike the single children, this read does not change the output.
            If (Me.objMemoFldCollection Is Nothing) Then
                Me.objMemoFldCollection = New MemoFldCollection
            End If
            Return Me.objMemoFldCollection
        End Get
        Set(ByVal Value As MemoFldCollection)
            objMemoFldCollection = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property RgnlClrZone() As String
        Get
            Return Me.objRgnlClrZone
        End Get
        Set(ByVal Value As String)
            objRgnlClrZone = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property PrtLctn() As String
        Get
            Return Me.objPrtLctn
        End Get
        Set(ByVal Value As String)
            objPrtLctn = Value
        End Set
    End Property
End Class

''' <summary>
''' Unlike ChequeDeliveryMethod1Choice, Cd here is a plain string, so it has no Specified flag and
''' is written whenever non-null.
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlTypeAttribute("LocalInstrument2Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class LocalInstrument2Choice

    <System.Xml.Serialization.XmlElementAttribute("Cd", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String
    <System.Xml.Serialization.XmlElementAttribute("Prtry", DataType:="string", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Cd() As String
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As String)
            objCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            objPrtry = Value
        End Set
    End Property
End Class
End Namespace
