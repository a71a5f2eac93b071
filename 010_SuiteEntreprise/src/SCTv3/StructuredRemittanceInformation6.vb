' Models structured remittance details for the pain.001.001.02 schema: a referred document, its
' related date, a list of amounts, a creditor reference, invoicer and invoicee parties, and free
' additional text. XmlSerializer works on the attributed public fields, and the XmlIgnore
' properties wrap them, creating empty child objects or an empty amount collection on first read.
' The date is a non-nullable Date, so a Specified flag decides whether it is written. Both date
' setters raise that flag: one stores the value as given, and the other converts it from universal
' to local time first.
Option Strict Off
Option Explicit On

Namespace SCTv3
<System.Serializable(), _
System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
System.Xml.Serialization.XmlTypeAttribute(TypeName:="StructuredRemittanceInformation6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class StructuredRemittanceInformation6

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentInformation1), ElementName:="RfrdDocInf", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _RfrdDocInf As ReferredDocumentInformation1

    ''' <summary>
    ''' DataType date writes only the calendar day in xs:date form, so any time of day held in the
    ''' field is dropped from the output.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="RfrdDocRltdDt", IsNullable:=False, _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _RfrdDocRltdDt As Date

    ''' <summary>
    ''' The name is the field name plus Specified, so XmlSerializer omits RfrdDocRltdDt while this
    ''' is False. It sets this True when it reads a document that contains the element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public _RfrdDocRltdDtSpecified As Boolean

    ''' <summary>
    ''' Type gives the item class, not the field's own type. Each collection entry is therefore
    ''' written as its own RfrdDocAmt element directly inside this one, with no wrapper element.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReferredDocumentAmount1Choice), ElementName:="RfrdDocAmt", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _RfrdDocAmtCollection As ReferredDocumentAmount1ChoiceCollection

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CreditorReferenceInformation1), ElementName:="CdtrRefInf", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _CdtrRefInf As CreditorReferenceInformation1

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification8), ElementName:="Invcr", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Invcr As PartyIdentification8

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification8), ElementName:="Invcee", _
    IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _Invcee As PartyIdentification8

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
    System.Xml.Serialization.XmlElementAttribute(ElementName:="AddtlRmtInf", IsNullable:=False, _
    Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public _AddtlRmtInf As String

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocInf() As ReferredDocumentInformation1
        Get
            If _RfrdDocInf Is Nothing Then
                _RfrdDocInf = New ReferredDocumentInformation1
            End If
            Return _RfrdDocInf
        End Get
        Set(ByVal value As ReferredDocumentInformation1)
            _RfrdDocInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocRltdDt() As Date
        Get
            Return _RfrdDocRltdDt
        End Get
        Set(ByVal value As Date)
            _RfrdDocRltdDt = value
            ' Raising the flag is what makes the date appear in the output. A value placed only by
            ' the constructor is never written.
            _RfrdDocRltdDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocRltdDtUtc() As Date
        Get
            ' ToUniversalTime treats a stored value of Local or Unspecified kind as local time.
            ' The result is the field shifted by the machine's UTC offset.
            Return _RfrdDocRltdDt.ToUniversalTime()
        End Get
        Set(ByVal value As Date)
            ' ToLocalTime treats Unspecified input as UTC. For example, at UTC+1, setting 23:30
            ' UTC stores 00:30 local time on the next day. Only the date is serialized, so the
            ' output carries the next day's date.
            _RfrdDocRltdDt = value.ToLocalTime()
            _RfrdDocRltdDtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property RfrdDocAmtCollection() As ReferredDocumentAmount1ChoiceCollection
        Get
            ' A newly created collection has no entries, so it adds no RfrdDocAmt elements.
            ' Callers can add items without checking for Nothing.
            If _RfrdDocAmtCollection Is Nothing Then
                _RfrdDocAmtCollection = New ReferredDocumentAmount1ChoiceCollection
            End If
            Return _RfrdDocAmtCollection
        End Get
        Set(ByVal value As ReferredDocumentAmount1ChoiceCollection)
            _RfrdDocAmtCollection = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property CdtrRefInf() As CreditorReferenceInformation1
        Get
            ' As with the other object properties, reading CdtrRefInf stores an empty
            ' CreditorReferenceInformation1, which then appears as an element in the output.
            If _CdtrRefInf Is Nothing Then
                _CdtrRefInf = New CreditorReferenceInformation1
            End If
            Return _CdtrRefInf
        End Get
        Set(ByVal value As CreditorReferenceInformation1)
            _CdtrRefInf = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Invcr() As PartyIdentification8
        Get
            If _Invcr Is Nothing Then
                _Invcr = New PartyIdentification8
            End If
            Return _Invcr
        End Get
        Set(ByVal value As PartyIdentification8)
            _Invcr = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Invcee() As PartyIdentification8
        Get
            If _Invcee Is Nothing Then
                _Invcee = New PartyIdentification8
            End If
            Return _Invcee
        End Get
        Set(ByVal value As PartyIdentification8)
            _Invcee = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnore()> _
    Public Property AddtlRmtInf() As String
        Get
            Return _AddtlRmtInf
        End Get
        Set(ByVal value As String)
            _AddtlRmtInf = value
        End Set
    End Property

    Public Sub New()
        ' Until a setter runs, the getter returns the construction time. The Specified flag stays
        ' False, though, so that value is not written. XmlSerializer also runs this constructor
        ' before it fills the fields from input.
        _RfrdDocRltdDt = Date.Now
    End Sub
End Class
End Namespace
