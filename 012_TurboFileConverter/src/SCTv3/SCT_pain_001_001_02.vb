Imports System.ComponentModel
Imports System.Xml.serialization

Namespace SCTv3


''' <summary>
''' Holds a certificate identifier and a nested tax type, both serialized as qualified child
''' elements in the pain namespace.
''' </summary>
<Serializable(), System.Xml.serialization.XmlTypeAttribute(TypeName:="TaxDetails", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class TaxDetails
    
    ''' <summary>
    ''' Because IsNullable is False, a Nothing value is left out of the output rather than written
    ''' as xsi:nil.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("CertId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _CertId As String
    
    ''' <summary>
    ''' The element is named TaxTp and typed as TaxType, and the serializer binds to this field, not
    ''' to the property below.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(TaxType), ElementName:="TaxTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _TaxTp As TaxType
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property CertId() As String
        Get
            Return Me._CertId
        End Get
        Set
            Me._CertId = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property TaxTp() As TaxType
        Get
            ' The getter creates the object on first access, so callers can assign nested values
            ' without a null check. After that, the field is no longer Nothing and TaxTp is
            ' written, even if it stays empty.
            If (Me._TaxTp Is Nothing) Then
                Me._TaxTp = New TaxType
            End If
            Return Me._TaxTp
        End Get
        Set
            Me._TaxTp = value
        End Set
    End Property
End Class

''' <summary>
''' Every member is optional: the three enum codes are gated by their Specified flags, and the two
''' choice objects are omitted while their fields are Nothing.
''' </summary>
<Serializable(), System.Xml.serialization.XmlTypeAttribute(TypeName:="PaymentTypeInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class PaymentTypeInformation1
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _InstrPrty As Priority2Code
    
    ''' <summary>
    ''' An enum field cannot be Nothing, so this flag alone decides whether InstrPrty is emitted.
    ''' Setting _InstrPrty directly leaves the flag False and the value is dropped on output.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _InstrPrtySpecified As Boolean
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(ServiceLevel2Choice), ElementName:="SvcLvl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _SvcLvl As ServiceLevel2Choice
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("ClrChanl", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _ClrChanl As ClearingChannel2Code
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _ClrChanlSpecified As Boolean
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(LocalInstrument1Choice), ElementName:="LclInstrm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _LclInstrm As LocalInstrument1Choice
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("CtgyPurp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _CtgyPurp As PaymentCategoryPurpose1Code
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _CtgyPurpSpecified As Boolean
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property InstrPrty() As Priority2Code
        Get
            Return Me._InstrPrty
        End Get
        Set
            Me._InstrPrty = value
            ' Any assignment through the property marks the value as present, including the enum's
            ' default member. There is no way through the property to clear it again; reset the
            ' flag on the field instead.
            Me._InstrPrtySpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property SvcLvl() As ServiceLevel2Choice
        Get
            ' As with TaxTp, merely reading SvcLvl forces an SvcLvl element into the output from
            ' then on.
            If (Me._SvcLvl Is Nothing) Then
                Me._SvcLvl = New ServiceLevel2Choice
            End If
            Return Me._SvcLvl
        End Get
        Set
            Me._SvcLvl = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ClrChanl() As ClearingChannel2Code
        Get
            Return Me._ClrChanl
        End Get
        Set
            Me._ClrChanl = value
            ' This is the same pattern as InstrPrty, so ClrChanl appears in the XML only after
            ' being set through this property or read from an input that contained it.
            Me._ClrChanlSpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property LclInstrm() As LocalInstrument1Choice
        Get
            ' Reading LclInstrm to inspect it has the side effect of adding an empty LclInstrm
            ' element when the object is serialized.
            If (Me._LclInstrm Is Nothing) Then
                Me._LclInstrm = New LocalInstrument1Choice
            End If
            Return Me._LclInstrm
        End Get
        Set
            Me._LclInstrm = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property CtgyPurp() As PaymentCategoryPurpose1Code
        Get
            Return Me._CtgyPurp
        End Get
        Set
            Me._CtgyPurp = value
            ' The flag is set after the value, so a serialized object always carries the value
            ' most recently assigned through the property.
            Me._CtgyPurpSpecified = true
        End Set
    End Property
End Class

''' <summary>
''' Element order in output follows the field declaration order below, so reordering these fields
''' changes the sequence of child elements written.
''' </summary>
<Serializable(), System.Xml.serialization.XmlTypeAttribute(TypeName:="Cheque5", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class Cheque5
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("ChqTp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _ChqTp As ChequeType2Code
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _ChqTpSpecified As Boolean
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("ChqNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _ChqNb As String
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(NameAndAddress3), ElementName:="ChqFr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _ChqFr As NameAndAddress3
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(ChequeDeliveryMethod1Choice), ElementName:="DlvryMtd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _DlvryMtd As ChequeDeliveryMethod1Choice
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute(GetType(NameAndAddress3), ElementName:="DlvrTo", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _DlvrTo As NameAndAddress3

    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("InstrPrty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _InstrPrty As Priority2Code
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _InstrPrtySpecified As Boolean
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("ChqMtrtyDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _ChqMtrtyDt As DateTime = DateTime.Now
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _ChqMtrtyDtSpecified As Boolean
    
    ''' <summary>
    ''' String members with no Specified flag are controlled only by Nothing: they are omitted while
    ''' Nothing and written once assigned.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("FrmsCd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _FrmsCd As String

    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("MemoFld", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _MemoFld As String
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("RgnlClrZone", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _RgnlClrZone As String
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("PrtLctn", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _PrtLctn As String
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ChqTp() As ChequeType2Code
        Get
            Return Me._ChqTp
        End Get
        Set
            Me._ChqTp = value
            Me._ChqTpSpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ChqNb() As String
        Get
            Return Me._ChqNb
        End Get
        Set
            Me._ChqNb = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ChqFr() As NameAndAddress3
        Get
            ' Lazy creation here and in DlvryMtd and DlvrTo means that reading any of these
            ' parties makes the matching element appear in the output.
            If (Me._ChqFr Is Nothing) Then
                Me._ChqFr = New NameAndAddress3
            End If
            Return Me._ChqFr
        End Get
        Set
            Me._ChqFr = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property DlvryMtd() As ChequeDeliveryMethod1Choice
        Get
            If (Me._DlvryMtd Is Nothing) Then
                Me._DlvryMtd = New ChequeDeliveryMethod1Choice
            End If
            Return Me._DlvryMtd
        End Get
        Set
            Me._DlvryMtd = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property DlvrTo() As NameAndAddress3
        Get
            If (Me._DlvrTo Is Nothing) Then
                Me._DlvrTo = New NameAndAddress3
            End If
            Return Me._DlvrTo
        End Get
        Set
            Me._DlvrTo = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property InstrPrty() As Priority2Code
        Get
            Return Me._InstrPrty
        End Get
        Set
            Me._InstrPrty = value
            Me._InstrPrtySpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ChqMtrtyDt() As DateTime
        Get
            Return Me._ChqMtrtyDt
        End Get
        Set
            Me._ChqMtrtyDt = value
            ' Only this setter and ChqMtrtyDtUtc raise the flag; the default DateTime.Now in the
            ' field does not.
            Me._ChqMtrtyDtSpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property ChqMtrtyDtUtc() As DateTime
        Get
            ' The stored value is converted with ToUniversalTime, which treats a value of
            ' Unspecified kind as local time, so the result depends on the machine's time zone.
            Return Me._ChqMtrtyDt.ToUniversalTime
        End Get
        Set
            ' The value is stored as local time, while the field is written with DataType date,
            ' which keeps only the calendar day. On a machine at UTC+2, for example, 23:30 UTC on
            ' one day becomes 01:30 local and is serialized as the following day.
            Me._ChqMtrtyDt = value.ToLocalTime
            Me._ChqMtrtyDtSpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property FrmsCd() As String
        Get
            Return Me._FrmsCd
        End Get
        Set
            ' The value is written as given; the class applies no length or format check to
            ' FrmsCd, MemoFld, RgnlClrZone or PrtLctn.
            Me._FrmsCd = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property MemoFld() As String
        Get
            Return Me._MemoFld
        End Get
        Set
            Me._MemoFld = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property RgnlClrZone() As String
        Get
            Return Me._RgnlClrZone
        End Get
        Set
            Me._RgnlClrZone = value
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property PrtLctn() As String
        Get
            Return Me._PrtLctn
        End Get
        Set
            Me._PrtLctn = value
        End Set
    End Property
End Class

''' <summary>
''' Cd and Prtry are separate fields. Which of them is written depends only on _CdSpecified and on
''' whether _Prtry is Nothing, so assigning one does not clear the other.
''' </summary>
<Serializable(), System.Xml.serialization.XmlTypeAttribute(TypeName:="ChequeDeliveryMethod1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), EditorBrowsable(EditorBrowsableState.Advanced)>  _
Public Class ChequeDeliveryMethod1Choice
    
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified,  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _Cd As ChequeDelivery1Code
    
    ''' <summary>
    ''' Cd is written only when this flag is True, which the Cd setter arranges; deserializing an
    ''' input that contains Cd also sets it.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlIgnore()>  _
    Public _CdSpecified As Boolean
    
    ''' <summary>
    ''' Unlike Cd, this member has no flag: leaving it Nothing keeps Prtry out of the output.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Advanced), System.Xml.serialization.XmlElementAttribute("Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string",  Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")>  _
    Public _Prtry As String
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property Cd() As ChequeDelivery1Code
        Get
            Return Me._Cd
        End Get
        Set
            Me._Cd = value
            ' Setting the flag next to the value keeps the two in step for any caller that uses
            ' the property rather than the field.
            Me._CdSpecified = true
        End Set
    End Property
    
    <System.Xml.serialization.XmlIgnoreAttribute()>  _
    Public Property Prtry() As String
        Get
            Return Me._Prtry
        End Get
        Set
            Me._Prtry = value
        End Set
    End Property
End Class


End Namespace
