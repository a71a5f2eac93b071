' Carries the mandate details of a pain.008.001.02 direct-debit transaction: mandate id, signature
' date, amendment indicator and details, electronic signature, first and final collection dates,
' and frequency. XmlSerializer writes the public fields. Each value-type field (the three dates,
' the amendment flag and the frequency enum) has a matching "Specified" Boolean that decides
' whether its element is emitted, and every setter of those properties raises that flag. The Utc
' variants share the same fields as their local counterparts and convert on the way in and out.
' AmdmntInfDtls is created empty on first read.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class MandateRelatedInformation6.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="MandateRelatedInformation6", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class MandateRelatedInformation6

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="MndtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objMndtId As String
        ''' <summary>
        ''' Starts as the moment the object was built, so DtOfSgntr returns that timestamp before
        ''' anything is assigned. It is written only once objDtOfSgntrSpecified is True. DataType
        ''' "date" keeps only the calendar day, so a value of 14:35 on some day is written as that
        ''' day alone.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="DtOfSgntr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtOfSgntr As Date = Date.Now
        ''' <summary>
        ''' XmlSerializer pairs this with objDtOfSgntr by name, field name plus "Specified". It is
        ''' False on a new object, so DtOfSgntr is omitted, and deserializing sets it True when the
        ''' element is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtOfSgntrSpecified As Boolean
        ''' <summary>
        ''' A Boolean has no Nothing state, so without its Specified flag a False value would always
        ''' be written. The flag below lets AmdmntInd be left out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="AmdmntInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="boolean", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmdmntInd As Boolean
        ''' <summary>
        ''' Raised by the AmdmntInd setter or by direct assignment. Writing objAmdmntInd directly
        ''' leaves this False, and the indicator is then not written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmdmntIndSpecified As Boolean
        ''' <summary>
        ''' Omitted while Nothing. The AmdmntInfDtls getter creates it, so read that property only
        ''' when amendment details are to be sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(AmendmentInformationDetails6), ElementName:="AmdmntInfDtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmdmntInfDtls As AmendmentInformationDetails6
        ''' <summary>
        ''' Written as ElctrncSgntr when non-Nothing. Reference-type fields need no Specified flag,
        ''' because Nothing already means absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ElctrncSgntr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objElctrncSgntr As String
        ''' <summary>
        ''' Same Now default and date-only output as objDtOfSgntr, gated by
        ''' objFrstColltnDtSpecified.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrstColltnDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrstColltnDt As Date = Date.Now
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrstColltnDtSpecified As Boolean
        ''' <summary>
        ''' Gated by objFnlColltnDtSpecified. Because of the Now default, FnlColltnDt and
        ''' FrstColltnDt read back nearly identical timestamps until they are set.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FnlColltnDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFnlColltnDt As Date = Date.Now
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFnlColltnDtSpecified As Boolean
        ''' <summary>
        ''' An enum written through the name or XmlEnum value of its member; like the dates, it
        ''' appears only while objFrqcySpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Frqcy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrqcy As Frequency1Code
        <System.Xml.Serialization.XmlIgnoreAttribute(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFrqcySpecified As Boolean

        ''' <summary>
        ''' Property MndtId.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property MndtId() As String
            Get
                Return objMndtId
            End Get
            Set(ByVal value As String)
                objMndtId = value
            End Set
        End Property

        ''' <summary>
        ''' Property DtOfSgntr.Type: date 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property DtOfSgntr() As Date
            Get
                Return objDtOfSgntr
            End Get
            Set(ByVal value As Date)
                ' Assigning any value, even the current one, marks the date as present. This
                ' property cannot clear the flag, so set objDtOfSgntrSpecified to False directly
                ' to drop the element.
                objDtOfSgntr = value
                objDtOfSgntrSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' A UTC view of the same field. It holds no state of its own and shares
        ''' objDtOfSgntrSpecified with DtOfSgntr.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public Property DtOfSgntrUtc() As Date
            Get
                ' ToUniversalTime treats a Local or Unspecified value as local time. The default
                ' from Date.Now is Local, so in a zone one hour ahead of UTC a stored 10:00 reads
                ' back as 09:00.
                Return objDtOfSgntr.ToUniversalTime
            End Get
            Set(ByVal value As Date)
                ' ToLocalTime treats an Unspecified value as UTC, so in that same zone passing
                ' 09:00 with no Kind stores 10:00, while a value already of Kind Local is stored
                ' unchanged. Only the day is serialized, so a UTC 23:30 becomes 00:30 local and
                ' the written date moves forward one day.
                objDtOfSgntr = value.ToLocalTime
                objDtOfSgntrSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Property AmdmntInd.Type: boolean 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AmdmntInd() As Boolean
            Get
                ' Returns False both when unset and when explicitly set to False; check
                ' objAmdmntIndSpecified to tell the two apart.
                Return objAmdmntInd
            End Get
            Set(ByVal value As Boolean)
                ' Setting False still raises the flag, so AmdmntInd is then written explicitly as
                ' false rather than omitted.
                objAmdmntInd = value
                objAmdmntIndSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Property AmdmntInfDtls.Type: SuiteEntreprise.SDD.AmendmentInformationDetails6
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property AmdmntInfDtls() As SuiteEntreprise.SDD.AmendmentInformationDetails6
            Get
                ' Creates and keeps an empty AmendmentInformationDetails6 on first read, and from
                ' then on the element is serialized even if empty. When only checking, test
                ' objAmdmntInfDtls instead.
                If objAmdmntInfDtls Is Nothing Then
                    objAmdmntInfDtls = New SuiteEntreprise.SDD.AmendmentInformationDetails6
                End If
                Return objAmdmntInfDtls
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.AmendmentInformationDetails6)
                objAmdmntInfDtls = value
            End Set
        End Property

        ''' <summary>
        ''' Property ElctrncSgntr.Type: string 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ElctrncSgntr() As String
            Get
                Return objElctrncSgntr
            End Get
            Set(ByVal value As String)
                objElctrncSgntr = value
            End Set
        End Property

        ''' <summary>
        ''' Property FrstColltnDt.Type: date 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FrstColltnDt() As Date
            Get
                Return objFrstColltnDt
            End Get
            Set(ByVal value As Date)
                ' Same rule as DtOfSgntr: any assignment marks FrstColltnDt as present, and only a
                ' direct write to objFrstColltnDtSpecified clears it.
                objFrstColltnDt = value
                objFrstColltnDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' A UTC view of objFrstColltnDt. It converts the same way DtOfSgntrUtc does and raises the
        ''' same flag on set.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public Property FrstColltnDtUtc() As Date
            Get
                Return objFrstColltnDt.ToUniversalTime
            End Get
            Set(ByVal value As Date)
                objFrstColltnDt = value.ToLocalTime
                objFrstColltnDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Property FnlColltnDt.Type: date 
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FnlColltnDt() As Date
            Get
                Return objFnlColltnDt
            End Get
            Set(ByVal value As Date)
                objFnlColltnDt = value
                objFnlColltnDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' A UTC view of objFnlColltnDt. The setter converts to local time before storing, so the
        ''' stored value and the written date follow the local zone.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public Property FnlColltnDtUtc() As Date
            Get
                Return objFnlColltnDt.ToUniversalTime
            End Get
            Set(ByVal value As Date)
                objFnlColltnDt = value.ToLocalTime
                objFnlColltnDtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Property Frqcy.Type: SuiteEntreprise.SDD.Frequency1Code
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Frqcy() As SuiteEntreprise.SDD.Frequency1Code
            Get
                Return objFrqcy
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.Frequency1Code)
                ' The flag is raised for every assignment, including the enum's default member, so
                ' once set through this property Frqcy is always written.
                objFrqcy = value
                objFrqcySpecified = True
            End Set
        End Property
    End Class
End Namespace
