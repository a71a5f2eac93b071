' Maps part of the pain.001.001.02 payment-initiation schema onto classes for XmlSerializer: a
' credit-transfer transaction, an amount choice, a service-level choice and an organisation
' identification. XmlSerializer reads and writes only the public underscore fields, which carry
' the element names and namespace. The same-named properties are marked XmlIgnore and serve as the
' surface for code. Each getter for a class-typed member creates and stores an empty instance on
' first read, so reading a property alone can make an element appear in later output. Each enum
' member is paired with a _…Specified flag, and its property setter raises that flag.
Namespace SCTv3
	
	''' <summary>
	''' One transaction entry of the message, with one public field per child element in the
	''' pain.001.001.02 namespace. The fields carry no Order value, so the order of child elements
	''' relies on the order in which the fields are declared here. Insert new fields at their schema
	''' position rather than at the end.
	''' </summary>
	<System.Xml.Serialization.XmlTypeAttribute(TypeName:="CreditTransferTransactionInformation1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
	 System.SerializableAttribute()>  _
	Public Class CreditTransferTransactionInformation1
		
		''' <summary>
		''' IsNullable:=false means a field left as Nothing is omitted from the output, not written
		''' as a nil element. The same holds for every element field in this file, so Nothing is how
		''' a member is marked absent.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PaymentIdentification1), ElementName:="PmtId", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _PmtId As PaymentIdentification1
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PaymentTypeInformation1), ElementName:="PmtTpInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _PmtTpInf As PaymentTypeInformation1
		
		''' <summary>
		''' Holds the amount choice wrapper. Which amount form is written depends on which child of
		''' AmountType2Choice is non-Nothing.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(AmountType2Choice), ElementName:="Amt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _Amt As AmountType2Choice
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ExchangeRateInformation1), ElementName:="XchgRateInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _XchgRateInf As ExchangeRateInformation1
		
		''' <summary>
		''' No Type argument is needed because the member is an enum and is written as element text.
		''' Being a value type it is never Nothing, so leaving it out depends entirely on
		''' _ChrgBrSpecified.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="ChrgBr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _ChrgBr As ChargeBearerType1Code
		
		''' <summary>
		''' XmlSerializer pairs this flag with _ChrgBr because its name is that field's name plus
		''' "Specified". While it is False the ChrgBr element is not written, whatever _ChrgBr
		''' holds, and on reading it is set True when the element is present. Renaming either field
		''' breaks the pairing.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _ChrgBrSpecified As Boolean
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(Cheque5), ElementName:="ChqInstr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _ChqInstr As Cheque5
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification8), ElementName:="UltmtDbtr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _UltmtDbtr As PartyIdentification8
		
		''' <summary>
		''' The three intermediary agents and their accounts are independent fields. This class does
		''' not check that an account is only filled when its matching agent is.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt1", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt1 As BranchAndFinancialInstitutionIdentification3
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount7), ElementName:="IntrmyAgt1Acct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt1Acct As CashAccount7
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt2", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt2 As BranchAndFinancialInstitutionIdentification3
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount7), ElementName:="IntrmyAgt2Acct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt2Acct As CashAccount7
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="IntrmyAgt3", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt3 As BranchAndFinancialInstitutionIdentification3
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount7), ElementName:="IntrmyAgt3Acct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _IntrmyAgt3Acct As CashAccount7
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchAndFinancialInstitutionIdentification3), ElementName:="CdtrAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _CdtrAgt As BranchAndFinancialInstitutionIdentification3
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount7), ElementName:="CdtrAgtAcct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _CdtrAgtAcct As CashAccount7
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification8), ElementName:="Cdtr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _Cdtr As PartyIdentification8
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashAccount7), ElementName:="CdtrAcct", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _CdtrAcct As CashAccount7
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PartyIdentification8), ElementName:="UltmtCdtr", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _UltmtCdtr As PartyIdentification8
		
		''' <summary>
		''' XmlElementAttribute on a collection field names the item type, so each entry is written
		''' as its own InstrForCdtrAgt element directly under the transaction, with no wrapping
		''' element.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(InstructionForCreditorAgent1), ElementName:="InstrForCdtrAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _InstrForCdtrAgtCollection As InstructionForCreditorAgent1Collection
		
		''' <summary>
		''' A plain string: Nothing omits the element, and any other value is written as its text.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrForDbtrAgt", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _InstrForDbtrAgt As String
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(Purpose1Choice), ElementName:="Purp", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _Purp As Purpose1Choice
		
		''' <summary>
		''' Like the creditor-agent instructions, each entry becomes a separate RgltryRptg element
		''' with no wrapper.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RegulatoryReporting2), ElementName:="RgltryRptg", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _RgltryRptgCollection As RegulatoryReporting2Collection
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(TaxInformation2), ElementName:="Tax", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _Tax As TaxInformation2
		
		''' <summary>
		''' Each entry is written as its own RltdRmtInf element placed straight under the
		''' transaction.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RemittanceLocation1), ElementName:="RltdRmtInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _RltdRmtInfCollection As RemittanceLocation1Collection
		
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(RemittanceInformation1), ElementName:="RmtInf", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"),  _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
		Public _RmtInf As RemittanceInformation1
		
		''' <summary>
		''' XmlIgnore keeps the property from being serialized a second time alongside _PmtId.
		''' Serialization uses the field only.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property PmtId() As PaymentIdentification1
			Get
				' The first read allocates and stores the instance, and later reads return that
				' same object, so chained assignments through the property persist. A read alone
				' still leaves an empty PmtId element to be written.
				If (Me._PmtId Is Nothing) Then
					Me._PmtId = New PaymentIdentification1()
				End If
				Return Me._PmtId
			End Get
			Set
				' Assigning Nothing drops the element from output, but the next read of the getter
				' recreates an empty one.
				Me._PmtId = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property PmtTpInf() As PaymentTypeInformation1
			Get
				If (Me._PmtTpInf Is Nothing) Then
					Me._PmtTpInf = New PaymentTypeInformation1()
				End If
				Return Me._PmtTpInf
			End Get
			Set
				Me._PmtTpInf = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Amt() As AmountType2Choice
			Get
				' Reading tx.Amt.InstdAmt creates both the Amt wrapper and its InstdAmt child, so
				' touching a branch commits to it.
				If (Me._Amt Is Nothing) Then
					Me._Amt = New AmountType2Choice()
				End If
				Return Me._Amt
			End Get
			Set
				Me._Amt = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property XchgRateInf() As ExchangeRateInformation1
			Get
				' Because the getter never returns Nothing, a test such as tx.XchgRateInf Is
				' Nothing is always False. To find whether exchange-rate data is present, test the
				' _XchgRateInf field instead.
				If (Me._XchgRateInf Is Nothing) Then
					Me._XchgRateInf = New ExchangeRateInformation1()
				End If
				Return Me._XchgRateInf
			End Get
			Set
				Me._XchgRateInf = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ChrgBr() As ChargeBearerType1Code
			Get
				' Returns the stored value even while _ChrgBrSpecified is False. For a new
				' instance that is the enum's zero value, which is then not written.
				Return Me._ChrgBr
			End Get
			Set
				Me._ChrgBr = value
				' Any assignment marks the value as present. For example, on a new instance
				' _ChrgBrSpecified is False and no ChrgBr element is written. After tx.ChrgBr =
				' tx.ChrgBr the stored value is unchanged, but the flag is True and the element is
				' written with that value. Clearing it again needs _ChrgBrSpecified set back to
				' False directly.
				Me._ChrgBrSpecified = true
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ChqInstr() As Cheque5
			Get
				If (Me._ChqInstr Is Nothing) Then
					Me._ChqInstr = New Cheque5()
				End If
				Return Me._ChqInstr
			End Get
			Set
				Me._ChqInstr = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property UltmtDbtr() As PartyIdentification8
			Get
				' Shares its type with Cdtr and UltmtCdtr, but each field holds its own instance.
				' Assigning one object to two of them makes both refer to it, so a change through
				' one shows in both.
				If (Me._UltmtDbtr Is Nothing) Then
					Me._UltmtDbtr = New PartyIdentification8()
				End If
				Return Me._UltmtDbtr
			End Get
			Set
				Me._UltmtDbtr = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt1() As BranchAndFinancialInstitutionIdentification3
			Get
				' Reading any nested member of an intermediary agent creates that agent here, so
				' an IntrmyAgt1 element is written even when only its account was meant to be set.
				If (Me._IntrmyAgt1 Is Nothing) Then
					Me._IntrmyAgt1 = New BranchAndFinancialInstitutionIdentification3()
				End If
				Return Me._IntrmyAgt1
			End Get
			Set
				Me._IntrmyAgt1 = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt1Acct() As CashAccount7
			Get
				If (Me._IntrmyAgt1Acct Is Nothing) Then
					Me._IntrmyAgt1Acct = New CashAccount7()
				End If
				Return Me._IntrmyAgt1Acct
			End Get
			Set
				Me._IntrmyAgt1Acct = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt2() As BranchAndFinancialInstitutionIdentification3
			Get
				If (Me._IntrmyAgt2 Is Nothing) Then
					Me._IntrmyAgt2 = New BranchAndFinancialInstitutionIdentification3()
				End If
				Return Me._IntrmyAgt2
			End Get
			Set
				Me._IntrmyAgt2 = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt2Acct() As CashAccount7
			Get
				If (Me._IntrmyAgt2Acct Is Nothing) Then
					Me._IntrmyAgt2Acct = New CashAccount7()
				End If
				Return Me._IntrmyAgt2Acct
			End Get
			Set
				Me._IntrmyAgt2Acct = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt3() As BranchAndFinancialInstitutionIdentification3
			Get
				If (Me._IntrmyAgt3 Is Nothing) Then
					Me._IntrmyAgt3 = New BranchAndFinancialInstitutionIdentification3()
				End If
				Return Me._IntrmyAgt3
			End Get
			Set
				Me._IntrmyAgt3 = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IntrmyAgt3Acct() As CashAccount7
			Get
				If (Me._IntrmyAgt3Acct Is Nothing) Then
					Me._IntrmyAgt3Acct = New CashAccount7()
				End If
				Return Me._IntrmyAgt3Acct
			End Get
			Set
				Me._IntrmyAgt3Acct = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CdtrAgt() As BranchAndFinancialInstitutionIdentification3
			Get
				' Creates the creditor agent on first read. This is the usual entry point for
				' filling in agent identification by chained property access.
				If (Me._CdtrAgt Is Nothing) Then
					Me._CdtrAgt = New BranchAndFinancialInstitutionIdentification3()
				End If
				Return Me._CdtrAgt
			End Get
			Set
				Me._CdtrAgt = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CdtrAgtAcct() As CashAccount7
			Get
				If (Me._CdtrAgtAcct Is Nothing) Then
					Me._CdtrAgtAcct = New CashAccount7()
				End If
				Return Me._CdtrAgtAcct
			End Get
			Set
				Me._CdtrAgtAcct = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Cdtr() As PartyIdentification8
			Get
				If (Me._Cdtr Is Nothing) Then
					Me._Cdtr = New PartyIdentification8()
				End If
				Return Me._Cdtr
			End Get
			Set
				Me._Cdtr = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CdtrAcct() As CashAccount7
			Get
				If (Me._CdtrAcct Is Nothing) Then
					Me._CdtrAcct = New CashAccount7()
				End If
				Return Me._CdtrAcct
			End Get
			Set
				Me._CdtrAcct = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property UltmtCdtr() As PartyIdentification8
			Get
				If (Me._UltmtCdtr Is Nothing) Then
					Me._UltmtCdtr = New PartyIdentification8()
				End If
				Return Me._UltmtCdtr
			End Get
			Set
				Me._UltmtCdtr = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property InstrForCdtrAgtCollection() As InstructionForCreditorAgent1Collection
			Get
				' Returns the same collection instance on every read, so items added to the
				' returned object stay on this transaction. Whether any InstrForCdtrAgt elements
				' appear depends on the entries it holds.
				If (Me._InstrForCdtrAgtCollection Is Nothing) Then
					Me._InstrForCdtrAgtCollection = New InstructionForCreditorAgent1Collection()
				End If
				Return Me._InstrForCdtrAgtCollection
			End Get
			Set
				Me._InstrForCdtrAgtCollection = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property InstrForDbtrAgt() As String
			Get
				' Unlike the class-typed members, this string is not created on read and stays
				' Nothing until assigned.
				Return Me._InstrForDbtrAgt
			End Get
			Set
				Me._InstrForDbtrAgt = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Purp() As Purpose1Choice
			Get
				If (Me._Purp Is Nothing) Then
					Me._Purp = New Purpose1Choice()
				End If
				Return Me._Purp
			End Get
			Set
				Me._Purp = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RgltryRptgCollection() As RegulatoryReporting2Collection
			Get
				' Created empty on first read; entries added through the returned collection are
				' the ones serialized.
				If (Me._RgltryRptgCollection Is Nothing) Then
					Me._RgltryRptgCollection = New RegulatoryReporting2Collection()
				End If
				Return Me._RgltryRptgCollection
			End Get
			Set
				Me._RgltryRptgCollection = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Tax() As TaxInformation2
			Get
				' Reading Tax to inspect it allocates an empty TaxInformation2, which is then
				' written as an empty Tax element.
				If (Me._Tax Is Nothing) Then
					Me._Tax = New TaxInformation2()
				End If
				Return Me._Tax
			End Get
			Set
				Me._Tax = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RltdRmtInfCollection() As RemittanceLocation1Collection
			Get
				If (Me._RltdRmtInfCollection Is Nothing) Then
					Me._RltdRmtInfCollection = New RemittanceLocation1Collection()
				End If
				Return Me._RltdRmtInfCollection
			End Get
			Set
				Me._RltdRmtInfCollection = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RmtInf() As RemittanceInformation1
			Get
				' Getting RmtInf to fill remittance text creates it once and keeps it for later
				' reads.
				If (Me._RmtInf Is Nothing) Then
					Me._RmtInf = New RemittanceInformation1()
				End If
				Return Me._RmtInf
			End Get
			Set
				Me._RmtInf = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Wraps the two alternative amount forms as separate fields. Nothing here enforces that only
	''' one is set, so the element written is whichever fields are non-Nothing, and both appear if
	''' both are.
	''' </summary>
	<System.Xml.Serialization.XmlTypeAttribute(TypeName:="AmountType2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
	System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
	 Serializable()> _
	Public Class AmountType2Choice
		
		''' <summary>
		''' Written as an InstdAmt child when non-Nothing.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CurrencyAndAmount), ElementName:="InstdAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _InstdAmt As CurrencyAndAmount
		
		''' <summary>
		''' Written as an EqvtAmt child when non-Nothing, independent of _InstdAmt.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(EquivalentAmount), ElementName:="EqvtAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _EqvtAmt As EquivalentAmount
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property InstdAmt() As CurrencyAndAmount
			Get
				' Reading this getter creates InstdAmt, so probing it through the property picks
				' that branch. Test _InstdAmt to check without side effects.
				If (Me._InstdAmt Is Nothing) Then
					Me._InstdAmt = New CurrencyAndAmount()
				End If
				Return Me._InstdAmt
			End Get
			Set
				Me._InstdAmt = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property EqvtAmt() As EquivalentAmount
			Get
				' Same lazy creation as InstdAmt. Reading both getters leaves both alternatives
				' set and both are serialized.
				If (Me._EqvtAmt Is Nothing) Then
					Me._EqvtAmt = New EquivalentAmount()
				End If
				Return Me._EqvtAmt
			End Get
			Set
				Me._EqvtAmt = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Offers a coded service level or a free-text one. The coded form is an enum gated by
	''' _CdSpecified, and the text form is omitted when Nothing.
	''' </summary>
	<System.Xml.Serialization.XmlTypeAttribute(TypeName:="ServiceLevel2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
	System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
	 Serializable()> _
	Public Class ServiceLevel2Choice
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _Cd As ServiceLevel1Code
		
		''' <summary>
		''' XmlSerializer matches this flag to _Cd by name. The Cd element is written only while it
		''' is True, and it is set True when Cd is read from input.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute(), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _CdSpecified As Boolean
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _Prtry As String
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property Cd() As ServiceLevel1Code
			Get
				' Returns the stored code even when unspecified, so callers must check
				' _CdSpecified to know whether a code was supplied or read.
				Return Me._Cd
			End Get
			Set
				Me._Cd = value
				' Setting any code, including the enum's zero value, marks it present. Only
				' assigning False to _CdSpecified removes it again.
				Me._CdSpecified = true
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property Prtry() As String
			Get
				' Plain string access with no lazy creation. It does not clear Cd, so setting both
				' leaves both elements in output.
				Return Me._Prtry
			End Get
			Set
				Me._Prtry = value
			End Set
		End Property
	End Class
	
	''' <summary>
	''' Holds the alternative identifiers of an organisation. Each is a separate optional element,
	''' and none is required by this class.
	''' </summary>
	<System.Xml.Serialization.XmlTypeAttribute(TypeName:="OrganisationIdentification2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
	System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
	 Serializable()> _
	Public Class OrganisationIdentification2
		
		''' <summary>
		''' DataType "string" writes the value as text unchanged. A Nothing value omits the element,
		''' and the same applies to the other string identifiers below.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _BIC As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="IBEI", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _IBEI As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="BEI", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _BEI As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="EANGLN", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _EANGLN As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="USCHU", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _USCHU As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="DUNS", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _DUNS As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="BkPtyId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _BkPtyId As String
		
		<System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxIdNb", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _TaxIdNb As String
		
		''' <summary>
		''' The only class-typed identifier in this type, and so the only one created on read.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericIdentification3), ElementName:="PrtryId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
		 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
		Public _PrtryId As GenericIdentification3
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property BIC() As String
			Get
				' Simple pass-through, so reading BIC never adds an element.
				Return Me._BIC
			End Get
			Set
				Me._BIC = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property IBEI() As String
			Get
				Return Me._IBEI
			End Get
			Set
				Me._IBEI = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property BEI() As String
			Get
				Return Me._BEI
			End Get
			Set
				Me._BEI = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property EANGLN() As String
			Get
				Return Me._EANGLN
			End Get
			Set
				Me._EANGLN = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property USCHU() As String
			Get
				Return Me._USCHU
			End Get
			Set
				Me._USCHU = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property DUNS() As String
			Get
				Return Me._DUNS
			End Get
			Set
				Me._DUNS = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property BkPtyId() As String
			Get
				Return Me._BkPtyId
			End Get
			Set
				Me._BkPtyId = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property TaxIdNb() As String
			Get
				Return Me._TaxIdNb
			End Get
			Set
				Me._TaxIdNb = value
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property PrtryId() As GenericIdentification3
			Get
				' Reading PrtryId creates a GenericIdentification3 and stores it, so a PrtryId
				' element is written afterwards even if none of its members were filled.
				If (Me._PrtryId Is Nothing) Then
					Me._PrtryId = New GenericIdentification3()
				End If
				Return Me._PrtryId
			End Get
			Set
				' Assigning Nothing removes the proprietary identifier from output until the
				' getter is read again.
				Me._PrtryId = value
			End Set
		End Property
	End Class
	
End Namespace
