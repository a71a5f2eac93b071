' Maps two camt.054.001.02 XML types, AccountNotification2 and TransactionDates2, onto classes for
' System.Xml.Serialization.XmlSerializer. The public obj-prefixed fields carry the element
' mappings and are what the serializer reads and writes; the matching properties are marked
' XmlIgnore and exist for callers. Each optional value-type field has a companion Specified
' Boolean that decides whether its element is written, and the property setters raise that flag,
' so assigning through a property is what makes a value appear in output. Getters for object-typed
' members create an empty instance on first read, and the Utc properties convert between local and
' universal time around the same stored field.
Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace camt_054_001_02

	''' <summary>
	''' Serialized as XML type AccountNotification2 in the camt.054.001.02 namespace; every mapped
	''' element is namespace-qualified with that same URI.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
	 System.Xml.Serialization.XmlTypeAttribute(TypeName:="AccountNotification2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
	Public Class AccountNotification2

		''' <summary>
		''' With IsNullable False, a Nothing value writes no Id element at all rather than one
		''' marked xsi:nil.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objId As String

		''' <summary>
		''' A Decimal always holds a value, so whether ElctrncSeqNb is written depends only on
		''' objElctrncSeqNbSpecified.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("ElctrncSeqNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objElctrncSeqNb As Decimal

		''' <summary>
		''' XmlSerializer pairs this with objElctrncSeqNb by the member name plus Specified: False
		''' suppresses the element on output, and the serializer sets it to True when the element is
		''' read. Assigning objElctrncSeqNb directly leaves it False, so the value would not be
		''' written.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objElctrncSeqNbSpecified As Boolean

		''' <summary>
		''' Same value-plus-flag arrangement as ElctrncSeqNb; LglSeqNb is written only while
		''' objLglSeqNbSpecified is True.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("LglSeqNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objLglSeqNb As Decimal

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objLglSeqNbSpecified As Boolean

		''' <summary>
		''' Starts as the local clock at construction, but objCreDtTmSpecified starts False, so this
		''' default is not written until a setter or the serializer marks it specified.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("CreDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objCreDtTm As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objCreDtTmSpecified As Boolean

		''' <summary>
		''' Object-typed, so no Specified flag is involved: XmlSerializer writes FrToDt whenever
		''' this field is non-null.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(DateTimePeriodDetails), ElementName:="FrToDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objFrToDt As DateTimePeriodDetails

		''' <summary>
		''' Written only while objCpyDplctIndSpecified is True, so the field's default value is
		''' never emitted on its own.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("CpyDplctInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objCpyDplctInd As CopyDuplicate1Code

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objCpyDplctIndSpecified As Boolean

		''' <summary>
		''' Like FrToDt, present in output exactly when the field is non-null.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReportingSource1Choice), ElementName:="RptgSrc", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objRptgSrc As ReportingSource1Choice

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount20), ElementName:="Acct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objAcct As CashAccount20

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount16), ElementName:="RltdAcct", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objRltdAcct As CashAccount16

		''' <summary>
		''' XmlElement on a collection makes each item its own Intrst element directly inside the
		''' parent, with no wrapping list element; a null or empty collection writes none.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(AccountInterest2), ElementName:="Intrst", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objIntrstCollection As AccountInterest2Collection

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(TotalTransactions2), ElementName:="TxsSummry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objTxsSummry As TotalTransactions2

		''' <summary>
		''' Flattened the same way as Intrst: each entry becomes a repeated Ntry element.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ReportEntry2), ElementName:="Ntry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objNtryCollection As ReportEntry2Collection

		''' <summary>
		''' Optional text; Nothing omits the element, while an empty string still writes an empty
		''' AddtlNtfctnInf element.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("AddtlNtfctnInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objAddtlNtfctnInf As String

		''' <summary>
		''' Plain pass-through; a string needs no Specified flag because Nothing already means
		''' absent.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Id() As String
			Get
				Return objId
			End Get
			Set(value As String)
				objId = value
			End Set
		End Property

		''' <summary>
		''' Any assigned value, 0 included, marks the element present; this property cannot clear it
		''' again, which takes setting objElctrncSeqNbSpecified back to False.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ElctrncSeqNb() As Decimal
			Get
				Return objElctrncSeqNb
			End Get
			Set(value As Decimal)
				objElctrncSeqNb = value
				objElctrncSeqNbSpecified = True
			End Set
		End Property

		''' <summary>
		''' Same rule as ElctrncSeqNb: assigning, even 0, makes LglSeqNb appear in output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LglSeqNb() As Decimal
			Get
				Return objLglSeqNb
			End Get
			Set(value As Decimal)
				objLglSeqNb = value
				objLglSeqNbSpecified = True
			End Set
		End Property

		''' <summary>
		''' Until assigned, the getter returns the construction-time default, even though that value
		''' is not serialized while unspecified.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CreDtTm() As Date
			Get
				Return objCreDtTm
			End Get
			Set(value As Date)
				objCreDtTm = value
				objCreDtTmSpecified = True
			End Set
		End Property

		''' <summary>
		''' Views the same field in UTC. In a UTC+01:00 zone, assigning a Utc-kind 10:00 stores
		''' 11:00 local, and reading returns 10:00 again. A value of Kind Unspecified is treated as
		''' UTC by ToLocalTime on set, and a stored Unspecified value is treated as local by
		''' ToUniversalTime on get.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CreDtTmUtc() As Date
			Get
				Return objCreDtTm.ToUniversalTime
			End Get
			Set(value As Date)
				objCreDtTm = value.ToLocalTime
				objCreDtTmSpecified = True
			End Set
		End Property

		''' <summary>
		''' Reading this property on a fresh object creates an empty DateTimePeriodDetails, which
		''' makes the field non-null and so puts an FrToDt element into output. Test objFrToDt to
		''' check presence without creating one; assigning Nothing removes the element.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property FrToDt() As DateTimePeriodDetails
			Get
				If (objFrToDt Is Nothing) Then
					objFrToDt = New DateTimePeriodDetails
				End If
				Return objFrToDt
			End Get
			Set(value As DateTimePeriodDetails)
				objFrToDt = value
			End Set
		End Property

		''' <summary>
		''' The setter raises the flag, so assigning even the enum's default value makes CpyDplctInd
		''' appear in output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CpyDplctInd() As CopyDuplicate1Code
			Get
				Return objCpyDplctInd
			End Get
			Set(value As CopyDuplicate1Code)
				objCpyDplctInd = value
				objCpyDplctIndSpecified = True
			End Set
		End Property

		''' <summary>
		''' Same lazy creation as FrToDt: a first read is enough to make RptgSrc present in
		''' serialized output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RptgSrc() As ReportingSource1Choice
			Get
				If (objRptgSrc Is Nothing) Then
					objRptgSrc = New ReportingSource1Choice
				End If
				Return objRptgSrc
			End Get
			Set(value As ReportingSource1Choice)
				objRptgSrc = value
			End Set
		End Property

		''' <summary>
		''' Lazy creation again: reading Acct on a fresh object adds an empty Acct element to
		''' output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Acct() As CashAccount20
			Get
				If (objAcct Is Nothing) Then
					objAcct = New CashAccount20
				End If
				Return objAcct
			End Get
			Set(value As CashAccount20)
				objAcct = value
			End Set
		End Property

		''' <summary>
		''' Reading RltdAcct also creates it, so a read-only check on an object without a related
		''' account adds an empty RltdAcct element.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RltdAcct() As CashAccount16
			Get
				If (objRltdAcct Is Nothing) Then
					objRltdAcct = New CashAccount16
				End If
				Return objRltdAcct
			End Get
			Set(value As CashAccount16)
				objRltdAcct = value
			End Set
		End Property

		''' <summary>
		''' Lazy creation lets callers Add straight onto the property; a created but still empty
		''' list writes no Intrst element, unlike the single-object members.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrstCollection() As AccountInterest2Collection
			Get
				If (objIntrstCollection Is Nothing) Then
					objIntrstCollection = New AccountInterest2Collection
				End If
				Return objIntrstCollection
			End Get
			Set(value As AccountInterest2Collection)
				objIntrstCollection = value
			End Set
		End Property

		''' <summary>
		''' A first read creates an empty TotalTransactions2, which is then written as a TxsSummry
		''' element.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TxsSummry() As TotalTransactions2
			Get
				If (objTxsSummry Is Nothing) Then
					objTxsSummry = New TotalTransactions2
				End If
				Return objTxsSummry
			End Get
			Set(value As TotalTransactions2)
				objTxsSummry = value
			End Set
		End Property

		''' <summary>
		''' Created on demand like IntrstCollection; entries added here become the Ntry elements in
		''' their list order.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property NtryCollection() As ReportEntry2Collection
			Get
				If (objNtryCollection Is Nothing) Then
					objNtryCollection = New ReportEntry2Collection
				End If
				Return objNtryCollection
			End Get
			Set(value As ReportEntry2Collection)
				objNtryCollection = value
			End Set
		End Property

		''' <summary>
		''' Pass-through; assign Nothing to drop the element from output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property AddtlNtfctnInf() As String
			Get
				Return objAddtlNtfctnInf
			End Get
			Set(value As String)
				objAddtlNtfctnInf = value
			End Set
		End Property
	End Class

	''' <summary>
	''' XML type TransactionDates2 in the camt.054.001.02 namespace; every element except Prtry is
	''' an optional date or date-time value guarded by its own Specified flag.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
	 System.Xml.Serialization.XmlTypeAttribute(TypeName:="TransactionDates2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
	Public Class TransactionDates2

		''' <summary>
		''' A full date-time element; the Now default is written only after objAccptncDtTmSpecified
		''' becomes True.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("AccptncDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objAccptncDtTm As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objAccptncDtTmSpecified As Boolean

		''' <summary>
		''' DataType date writes only the calendar date, so any time of day from the Now default or
		''' an assigned value is dropped on output, and a read-back value has zero time of day.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("TradActvtyCtrctlSttlmDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objTradActvtyCtrctlSttlmDt As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objTradActvtyCtrctlSttlmDtSpecified As Boolean

		''' <summary>
		''' Date-only like TradActvtyCtrctlSttlmDt, and written only while objTradDtSpecified is
		''' True.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("TradDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objTradDt As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objTradDtSpecified As Boolean

		''' <summary>
		''' Date-only and guarded by objIntrBkSttlmDtSpecified.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("IntrBkSttlmDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objIntrBkSttlmDt As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objIntrBkSttlmDtSpecified As Boolean

		''' <summary>
		''' Date-only start of a range; nothing here checks that it precedes objEndDt.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("StartDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objStartDt As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objStartDtSpecified As Boolean

		''' <summary>
		''' Date-only and guarded by objEndDtSpecified; it is written independently of StartDt.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("EndDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objEndDt As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objEndDtSpecified As Boolean

		''' <summary>
		''' Unlike the date-only fields, DataType dateTime keeps the time of day in output.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute("TxDtTm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="dateTime", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objTxDtTm As Date = System.DateTime.Now

		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public objTxDtTmSpecified As Boolean

		''' <summary>
		''' Flattened to repeated Prtry elements, the one collection member of this type.
		''' </summary>
		<System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
		 System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ProprietaryDate2), ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")>  _
		Public objPrtryCollection As ProprietaryDate2Collection

		''' <summary>
		''' The setter raises objAccptncDtTmSpecified, so assigning through the property is what
		''' makes AccptncDtTm appear in output.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property AccptncDtTm() As Date
			Get
				Return objAccptncDtTm
			End Get
			Set(value As Date)
				objAccptncDtTm = value
				objAccptncDtTmSpecified = True
			End Set
		End Property

		''' <summary>
		''' The same local and UTC conversion as CreDtTmUtc, over objAccptncDtTm.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property AccptncDtTmUtc() As Date
			Get
				Return objAccptncDtTm.ToUniversalTime
			End Get
			Set(value As Date)
				objAccptncDtTm = value.ToLocalTime
				objAccptncDtTmSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TradActvtyCtrctlSttlmDt() As Date
			Get
				Return objTradActvtyCtrctlSttlmDt
			End Get
			Set(value As Date)
				objTradActvtyCtrctlSttlmDt = value
				objTradActvtyCtrctlSttlmDtSpecified = True
			End Set
		End Property

		''' <summary>
		''' For this date-only element the conversion can move the calendar day: in a UTC+02:00
		''' zone, assigning a Utc-kind 23:00 stores 01:00 local on the next day, and that next day
		''' is the date serialized.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TradActvtyCtrctlSttlmDtUtc() As Date
			Get
				Return objTradActvtyCtrctlSttlmDt.ToUniversalTime
			End Get
			Set(value As Date)
				objTradActvtyCtrctlSttlmDt = value.ToLocalTime
				objTradActvtyCtrctlSttlmDtSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TradDt() As Date
			Get
				Return objTradDt
			End Get
			Set(value As Date)
				objTradDt = value
				objTradDtSpecified = True
			End Set
		End Property

		''' <summary>
		''' The same day-shift applies to TradDt when it is set through this UTC property.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TradDtUtc() As Date
			Get
				Return objTradDt.ToUniversalTime
			End Get
			Set(value As Date)
				objTradDt = value.ToLocalTime
				objTradDtSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrBkSttlmDt() As Date
			Get
				Return objIntrBkSttlmDt
			End Get
			Set(value As Date)
				objIntrBkSttlmDt = value
				objIntrBkSttlmDtSpecified = True
			End Set
		End Property

		''' <summary>
		''' Sets the interbank settlement date from UTC; near midnight the stored local date can
		''' differ from the UTC date passed in.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrBkSttlmDtUtc() As Date
			Get
				Return objIntrBkSttlmDt.ToUniversalTime
			End Get
			Set(value As Date)
				objIntrBkSttlmDt = value.ToLocalTime
				objIntrBkSttlmDtSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property StartDt() As Date
			Get
				Return objStartDt
			End Get
			Set(value As Date)
				objStartDt = value
				objStartDtSpecified = True
			End Set
		End Property

		''' <summary>
		''' The same conversion for StartDt; the day shown by the two properties can differ near
		''' midnight.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property StartDtUtc() As Date
			Get
				Return objStartDt.ToUniversalTime
			End Get
			Set(value As Date)
				objStartDt = value.ToLocalTime
				objStartDtSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property EndDt() As Date
			Get
				Return objEndDt
			End Get
			Set(value As Date)
				objEndDt = value
				objEndDtSpecified = True
			End Set
		End Property

		''' <summary>
		''' The same conversion for EndDt, with the same possible one-day difference from the UTC
		''' value.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property EndDtUtc() As Date
			Get
				Return objEndDt.ToUniversalTime
			End Get
			Set(value As Date)
				objEndDt = value.ToLocalTime
				objEndDtSpecified = True
			End Set
		End Property

		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TxDtTm() As Date
			Get
				Return objTxDtTm
			End Get
			Set(value As Date)
				objTxDtTm = value
				objTxDtTmSpecified = True
			End Set
		End Property

		''' <summary>
		''' TxDtTm keeps its time of day, so here the conversion changes only the clock value and
		''' offset, not the precision.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TxDtTmUtc() As Date
			Get
				Return objTxDtTm.ToUniversalTime
			End Get
			Set(value As Date)
				objTxDtTm = value.ToLocalTime
				objTxDtTmSpecified = True
			End Set
		End Property

		''' <summary>
		''' Created on demand so callers can Add proprietary dates directly; an empty list writes no
		''' Prtry element.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property PrtryCollection() As ProprietaryDate2Collection
			Get
				If (objPrtryCollection Is Nothing) Then
					objPrtryCollection = New ProprietaryDate2Collection
				End If
				Return objPrtryCollection
			End Get
			Set(value As ProprietaryDate2Collection)
				objPrtryCollection = value
			End Set
		End Property
	End Class
End Namespace
