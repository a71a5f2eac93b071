' Maps a set of camt.054.001.02 message parts to XML through XmlSerializer. Each element lives in
' a public obj-prefixed field whose XmlElement attribute fixes its name, the camt.054.001.02
' namespace, qualified form and no xsi:nil output. The matching public property is marked
' XmlIgnore, so the serializer sees only the field. Properties of class or collection type create
' an empty instance on first read, so chained property access fills the object graph on the way
' down. Enum and date fields travel with a Specified flag that their setters raise, and the
' serializer uses that flag to decide whether to write those value-type elements.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace camt_054_001_02
	''' <summary>
	''' Pairs a free-text type label with a date-or-datetime value. The XmlType attribute gives the
	''' schema type name and namespace used wherever this class appears as an element's type.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="ProprietaryDate2", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class ProprietaryDate2
		
		''' <summary>
		''' Because IsNullable is false, a Nothing value leaves the Tp element out entirely instead
		''' of writing it with xsi:nil, while an empty string still produces an empty element.
		''' </summary>
		<System.Xml.Serialization.XmlElement(ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objTp As String
		
		''' <summary>
		''' Dt stays Nothing, and is left out of the output, until it is assigned or until the Dt
		''' property is read.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(DateAndDateTimeChoice), ElementName:="Dt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objDt As DateAndDateTimeChoice
		
		''' <summary>
		''' The property exists for callers, and XmlIgnore keeps the serializer from writing Tp a
		''' second time alongside objTp.
		''' </summary>
		<XmlIgnore()> Public Property Tp() As String
			Get
				Tp = objTp
			End Get
			Set
				objTp = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Dt() As DateAndDateTimeChoice
			Get
				' Reading Dt on a fresh object creates an empty DateAndDateTimeChoice, after which
				' the field is non-Nothing and a Dt element is written even if nothing was filled
				' in. Test objDt directly to check presence without that side effect.
				If objDt Is Nothing Then objDt = New DateAndDateTimeChoice
				Dt = objDt
			End Get
			Set
				objDt = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Carries a code (Cd) or a proprietary value (Prtry). Nothing here keeps the two exclusive, so
	''' if both are set, both elements are written, Cd first.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="ReportingSource1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class ReportingSource1Choice
		
		<System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCd As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objPrtry As String
		
		<XmlIgnore()> Public Property Cd() As String
			Get
				Cd = objCd
			End Get
			Set
				objCd = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Prtry() As String
			Get
				Prtry = objPrtry
			End Get
			Set
				objPrtry = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Describes one adjustment: an amount, an optional credit/debit direction, a reason and free
	''' text. RemittanceAmount1 holds a list of these.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="DocumentAdjustment1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class DocumentAdjustment1
		
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAmt As ActiveOrHistoricCurrencyAndAmount
		
		''' <summary>
		''' CdtDbtInd is an enum, a value type that can never be Nothing, so the serializer relies
		''' on the companion objCdtDbtIndSpecified field to decide whether to write it.
		''' </summary>
		<System.Xml.Serialization.XmlElement(ElementName:="CdtDbtInd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCdtDbtInd As CreditDebitCode
		
		''' <summary>
		''' Named as the field name plus Specified, which XmlSerializer treats as the presence flag
		''' for objCdtDbtInd. False suppresses the element on output, and the serializer sets it
		''' True when the element is read in. XmlIgnore keeps the flag itself out of the XML.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
		 XmlIgnore()> _
		Public objCdtDbtIndSpecified As Boolean
		
		<System.Xml.Serialization.XmlElement(ElementName:="Rsn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objRsn As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="AddtlInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAddtlInf As String
		
		<XmlIgnore()> Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
			Get
				' Creating the amount on demand lets callers reach its members without a Nothing
				' check. The cost is that a mere read leaves an empty Amt element in the output.
				If objAmt Is Nothing Then objAmt = New ActiveOrHistoricCurrencyAndAmount
				Amt = objAmt
			End Get
			Set
				objAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CdtDbtInd() As CreditDebitCode
			Get
				CdtDbtInd = objCdtDbtInd
			End Get
			Set
				objCdtDbtInd = Value
				' Any assignment, including the enum's zero value, marks the indicator as present.
				' Nothing here resets the flag, so removing the element means setting
				' objCdtDbtIndSpecified to False directly.
				objCdtDbtIndSpecified = True
			End Set
		End Property
		
		<XmlIgnore()> Public Property Rsn() As String
			Get
				Rsn = objRsn
			End Get
			Set
				objRsn = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property AddtlInf() As String
			Get
				AddtlInf = objAddtlInf
			End Get
			Set
				objAddtlInf = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Groups the amounts of a referred document. Every member is a reference type, so each element
	''' is written only when its field is non-Nothing, and each getter below creates an empty
	''' instance on demand.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="RemittanceAmount1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class RemittanceAmount1
		
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="DuePyblAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objDuePyblAmt As ActiveOrHistoricCurrencyAndAmount
		
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="DscntApldAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objDscntApldAmt As ActiveOrHistoricCurrencyAndAmount
		
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="CdtNoteAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCdtNoteAmt As ActiveOrHistoricCurrencyAndAmount
		
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TaxAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objTaxAmt As ActiveOrHistoricCurrencyAndAmount
		
		''' <summary>
		''' XmlElement, rather than XmlArray, on a collection field makes the serializer write each
		''' DocumentAdjustment1 item as its own AdjstmntAmtAndRsn element directly inside this one,
		''' with no wrapper. An empty but non-Nothing collection writes nothing.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(DocumentAdjustment1), ElementName:="AdjstmntAmtAndRsn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAdjstmntAmtAndRsnCollection As DocumentAdjustment1Collection
		
		''' <summary>
		''' RmtdAmt is declared last, so it is written after the adjustments. The serializer follows
		''' the order in which the fields are declared, and moving them would change the element
		''' sequence the schema expects.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="RmtdAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objRmtdAmt As ActiveOrHistoricCurrencyAndAmount
		
		<XmlIgnore()> Public Property DuePyblAmt() As ActiveOrHistoricCurrencyAndAmount
			Get
				If objDuePyblAmt Is Nothing Then objDuePyblAmt = New ActiveOrHistoricCurrencyAndAmount
				DuePyblAmt = objDuePyblAmt
			End Get
			Set
				objDuePyblAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property DscntApldAmt() As ActiveOrHistoricCurrencyAndAmount
			Get
				If objDscntApldAmt Is Nothing Then objDscntApldAmt = New ActiveOrHistoricCurrencyAndAmount
				DscntApldAmt = objDscntApldAmt
			End Get
			Set
				objDscntApldAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CdtNoteAmt() As ActiveOrHistoricCurrencyAndAmount
			Get
				If objCdtNoteAmt Is Nothing Then objCdtNoteAmt = New ActiveOrHistoricCurrencyAndAmount
				CdtNoteAmt = objCdtNoteAmt
			End Get
			Set
				objCdtNoteAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property TaxAmt() As ActiveOrHistoricCurrencyAndAmount
			Get
				If objTaxAmt Is Nothing Then objTaxAmt = New ActiveOrHistoricCurrencyAndAmount
				TaxAmt = objTaxAmt
			End Get
			Set
				objTaxAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property AdjstmntAmtAndRsnCollection() As DocumentAdjustment1Collection
			Get
				' Creating the collection on first read lets callers add adjustments through this
				' property directly. Unlike the amount getters, an empty collection created here
				' adds no elements to the output.
				If objAdjstmntAmtAndRsnCollection Is Nothing Then objAdjstmntAmtAndRsnCollection = New DocumentAdjustment1Collection
				AdjstmntAmtAndRsnCollection = objAdjstmntAmtAndRsnCollection
			End Get
			Set
				objAdjstmntAmtAndRsnCollection = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property RmtdAmt() As ActiveOrHistoricCurrencyAndAmount
			Get
				If objRmtdAmt Is Nothing Then objRmtdAmt = New ActiveOrHistoricCurrencyAndAmount
				RmtdAmt = objRmtdAmt
			End Get
			Set
				objRmtdAmt = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Holds a postal address as structured parts, as free address lines, or both. Every part is
	''' optional, and none is checked for length or format here.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="PostalAddress6", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class PostalAddress6
		
		<System.Xml.Serialization.XmlElement(ElementName:="AdrTp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAdrTp As AddressType2Code
		
		''' <summary>
		''' Presence flag for the address type enum, following the same Specified pattern. Until
		''' AdrTp is assigned or the element is read in, no AdrTp element is written, whatever
		''' objAdrTp holds.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
		 XmlIgnore()> _
		Public objAdrTpSpecified As Boolean
		
		<System.Xml.Serialization.XmlElement(ElementName:="Dept", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objDept As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="SubDept", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objSubDept As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="StrtNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objStrtNm As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="BldgNb", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objBldgNb As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="PstCd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objPstCd As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="TwnNm", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objTwnNm As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="CtrySubDvsn", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCtrySubDvsn As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="Ctry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCtry As String
		
		''' <summary>
		''' AdrLine items are plain strings, so GetType(String) with DataType string writes each
		''' line as a separate AdrLine element, in collection order and with no wrapper.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(String), ElementName:="AdrLine", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAdrLineCollection As AdrLineCollection
		
		<XmlIgnore()> Public Property AdrTp() As AddressType2Code
			Get
				AdrTp = objAdrTp
			End Get
			Set
				objAdrTp = Value
				objAdrTpSpecified = True
			End Set
		End Property
		
		<XmlIgnore()> Public Property Dept() As String
			Get
				Dept = objDept
			End Get
			Set
				objDept = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property SubDept() As String
			Get
				SubDept = objSubDept
			End Get
			Set
				objSubDept = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property StrtNm() As String
			Get
				StrtNm = objStrtNm
			End Get
			Set
				objStrtNm = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property BldgNb() As String
			Get
				BldgNb = objBldgNb
			End Get
			Set
				objBldgNb = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property PstCd() As String
			Get
				PstCd = objPstCd
			End Get
			Set
				objPstCd = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property TwnNm() As String
			Get
				TwnNm = objTwnNm
			End Get
			Set
				objTwnNm = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CtrySubDvsn() As String
			Get
				CtrySubDvsn = objCtrySubDvsn
			End Get
			Set
				objCtrySubDvsn = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Ctry() As String
			Get
				Ctry = objCtry
			End Get
			Set
				objCtry = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property AdrLineCollection() As AdrLineCollection
			Get
				' An empty AdrLineCollection created here contributes no elements, so reading this
				' property before serialization does not change the output.
				If objAdrLineCollection Is Nothing Then objAdrLineCollection = New AdrLineCollection
				AdrLineCollection = objAdrLineCollection
			End Get
			Set
				objAdrLineCollection = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Ties remittance data together: referred documents, their amounts through RemittanceAmount1,
	''' a creditor reference, invoicer and invoicee parties, and free-text lines.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="StructuredRemittanceInformation7", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class StructuredRemittanceInformation7
		
		''' <summary>
		''' Written as repeated RfrdDocInf elements, one per collection item, ahead of RfrdDocAmt
		''' because of declaration order.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(ReferredDocumentInformation3), ElementName:="RfrdDocInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objRfrdDocInfCollection As ReferredDocumentInformation3Collection
		
		<System.Xml.Serialization.XmlElement(GetType(RemittanceAmount1), ElementName:="RfrdDocAmt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objRfrdDocAmt As RemittanceAmount1
		
		<System.Xml.Serialization.XmlElement(GetType(CreditorReferenceInformation2), ElementName:="CdtrRefInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCdtrRefInf As CreditorReferenceInformation2
		
		''' <summary>
		''' Invcr and Invcee share the PartyIdentification32 type but are separate fields, so only
		''' the element name tells the two parties apart in the XML.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(PartyIdentification32), ElementName:="Invcr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objInvcr As PartyIdentification32
		
		<System.Xml.Serialization.XmlElement(GetType(PartyIdentification32), ElementName:="Invcee", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objInvcee As PartyIdentification32
		
		''' <summary>
		''' Free-text remittance lines, each string written as its own AddtlRmtInf element after the
		''' party elements.
		''' </summary>
		<System.Xml.Serialization.XmlElement(GetType(String), ElementName:="AddtlRmtInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objAddtlRmtInfCollection As AddtlRmtInfCollection
		
		<XmlIgnore()> Public Property RfrdDocInfCollection() As ReferredDocumentInformation3Collection
			Get
				If objRfrdDocInfCollection Is Nothing Then objRfrdDocInfCollection = New ReferredDocumentInformation3Collection
				RfrdDocInfCollection = objRfrdDocInfCollection
			End Get
			Set
				objRfrdDocInfCollection = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property RfrdDocAmt() As RemittanceAmount1
			Get
				' A single read creates a RemittanceAmount1 whose own getters then create amounts
				' on demand, so a chain such as RfrdDocAmt.RmtdAmt builds both levels. Each level
				' reached this way appears in the output as at least an empty element.
				If objRfrdDocAmt Is Nothing Then objRfrdDocAmt = New RemittanceAmount1
				RfrdDocAmt = objRfrdDocAmt
			End Get
			Set
				objRfrdDocAmt = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CdtrRefInf() As CreditorReferenceInformation2
			Get
				If objCdtrRefInf Is Nothing Then objCdtrRefInf = New CreditorReferenceInformation2
				CdtrRefInf = objCdtrRefInf
			End Get
			Set
				objCdtrRefInf = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Invcr() As PartyIdentification32
			Get
				If objInvcr Is Nothing Then objInvcr = New PartyIdentification32
				Invcr = objInvcr
			End Get
			Set
				objInvcr = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Invcee() As PartyIdentification32
			Get
				If objInvcee Is Nothing Then objInvcee = New PartyIdentification32
				Invcee = objInvcee
			End Get
			Set
				objInvcee = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property AddtlRmtInfCollection() As AddtlRmtInfCollection
			Get
				If objAddtlRmtInfCollection Is Nothing Then objAddtlRmtInfCollection = New AddtlRmtInfCollection
				AddtlRmtInfCollection = objAddtlRmtInfCollection
			End Get
			Set
				objAddtlRmtInfCollection = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' A typed reference given as two free-text strings, Tp and Ref, each left out of the XML when
	''' Nothing.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="ProprietaryReference1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class ProprietaryReference1
		
		<System.Xml.Serialization.XmlElement(ElementName:="Tp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objTp As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="Ref", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objRef As String
		
		<XmlIgnore()> Public Property Tp() As String
			Get
				Tp = objTp
			End Get
			Set
				objTp = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Ref() As String
			Get
				Ref = objRef
			End Get
			Set
				objRef = Value
			End Set
		End Property
	End Class

	''' <summary>
	''' Birth date plus place of birth. The date uses the Specified pattern and also has a UTC view
	''' through BirthDtUtc.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="DateAndPlaceOfBirth", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class DateAndPlaceOfBirth
		
		''' <summary>
		''' DataType date makes the serializer write only the calendar day of objBirthDt, dropping
		''' the time of day and any offset.
		''' </summary>
		<System.Xml.Serialization.XmlElement(ElementName:="BirthDt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objBirthDt As Date
		
		''' <summary>
		''' Presence flag for objBirthDt. The constructor fills the date with the current time but
		''' leaves this False, so a new object writes no BirthDt until one of the two date setters
		''' runs.
		''' </summary>
		<System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
		 XmlIgnore()> _
		Public objBirthDtSpecified As Boolean
		
		<System.Xml.Serialization.XmlElement(ElementName:="PrvcOfBirth", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objPrvcOfBirth As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="CityOfBirth", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCityOfBirth As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="CtryOfBirth", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCtryOfBirth As String
		
		''' <summary>
		''' Stores the value as given, Kind and time of day included, and marks the date present.
		''' </summary>
		<XmlIgnore()> Public Property BirthDt() As Date
			Get
				BirthDt = objBirthDt
			End Get
			Set
				objBirthDt = Value
				objBirthDtSpecified = True
			End Set
		End Property
		
		''' <summary>
		''' Converts at the boundary: the getter returns objBirthDt as universal time, and the
		''' setter stores the local equivalent.
		''' </summary>
		<XmlIgnore()> Public Property BirthDtUtc() As Date
			Get
				' ToUniversalTime treats a value of Unspecified kind as local, so the returned
				' value shifts by the local offset.
				BirthDtUtc = objBirthDt.ToUniversalTime()
			End Get
			Set
				' Example: in a zone at UTC+2, assigning 23:00 UTC stores 01:00 local on the next
				' day. Because BirthDt is written as a date only, the XML then shows the later
				' day, so set BirthDt directly to keep the day as given. A value whose Kind is
				' already Local is stored unchanged.
				objBirthDt = Value.ToLocalTime()
				objBirthDtSpecified = True
			End Set
		End Property
		
		<XmlIgnore()> Public Property PrvcOfBirth() As String
			Get
				PrvcOfBirth = objPrvcOfBirth
			End Get
			Set
				objPrvcOfBirth = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CityOfBirth() As String
			Get
				CityOfBirth = objCityOfBirth
			End Get
			Set
				objCityOfBirth = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property CtryOfBirth() As String
			Get
				CtryOfBirth = objCtryOfBirth
			End Get
			Set
				objCtryOfBirth = Value
			End Set
		End Property
		
		Public Sub New()
			MyBase.New()
			' Gives the value-type field a starting value of the current local time. This has no
			' effect on output, because objBirthDtSpecified stays False here.
			objBirthDt = Date.Now
		End Sub
	End Class

	''' <summary>
	''' A return reason given as a code (Cd) or a proprietary text (Prtry), with the same shape and
	''' behaviour as ReportingSource1Choice and no check that only one is set.
	''' </summary>
	<Serializable(), _
	 System.Xml.Serialization.XmlType(TypeName:="ReturnReason5Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
	 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
	Public Class ReturnReason5Choice
		
		<System.Xml.Serialization.XmlElement(ElementName:="Cd", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objCd As String
		
		<System.Xml.Serialization.XmlElement(ElementName:="Prtry", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
		 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public objPrtry As String
		
		<XmlIgnore()> Public Property Cd() As String
			Get
				Cd = objCd
			End Get
			Set
				objCd = Value
			End Set
		End Property
		
		<XmlIgnore()> Public Property Prtry() As String
			Get
				Prtry = objPrtry
			End Get
			Set
				objPrtry = Value
			End Set
		End Property
	End Class
End Namespace
