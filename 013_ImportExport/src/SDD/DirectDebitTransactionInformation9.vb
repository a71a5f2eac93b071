' Models one pain.008.001.02 direct debit transaction as XmlSerializer data. The public fields
' hold the values and carry every XmlElement mapping, and each XmlIgnore property wraps one field
' for code. Most reference-typed getters create an empty child object on first read and store it,
' so a chain such as DrctDbtTx or Dbtr followed by a member builds the nested tree that is later
' serialized. InstrForCdtrAgt is the only plain passthrough of that kind. The serializer writes
' the fields in declared order and leaves out any that is Nothing. ChrgBr is written only while
' objChrgBrSpecified is True.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="DirectDebitTransactionInformation9", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class DirectDebitTransactionInformation9
        ''' <summary>
        ''' The order of this field list sets the order of the elements the serializer emits, from
        ''' PmtId down to RmtInf, so inserting or moving a field changes where its element appears
        ''' in the document.
        ''' </summary>
        <XmlElement("PmtId", GetType(PaymentIdentification1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPmtId As PaymentIdentification1
        <XmlElement("PmtTpInf", GetType(PaymentTypeInformation20), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPmtTpInf As PaymentTypeInformation20
        <XmlElement("InstdAmt", GetType(ActiveOrHistoricCurrencyAndAmount), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInstdAmt As ActiveOrHistoricCurrencyAndAmount
        ''' <summary>
        ''' The serializer pairs this field by name with objChrgBrSpecified. It writes ChrgBr only
        ''' while that flag is True and sets the flag True when it reads a ChrgBr element.
        ''' </summary>
        <XmlElement("ChrgBr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChrgBr As ChargeBearerType1Code
        ''' <summary>
        ''' This is a public field, so code that assigns objChrgBr directly must also set the flag
        ''' or the value is left out of the output. The ChrgBr property setter does both steps.
        ''' </summary>
        <XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objChrgBrSpecified As Boolean
        <XmlElement("DrctDbtTx", GetType(DirectDebitTransaction6), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDrctDbtTx As DirectDebitTransaction6
        ''' <summary>
        ''' UltmtCdtr, Dbtr and UltmtDbtr share PartyIdentification32, and DbtrAgtAcct and DbtrAcct
        ''' share CashAccount16. On reading, only the element name decides which of these fields
        ''' receives a parsed value, so the names in these attributes must stay distinct.
        ''' </summary>
        <XmlElement("UltmtCdtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objUltmtCdtr As PartyIdentification32
        <XmlElement("DbtrAgt", GetType(BranchAndFinancialInstitutionIdentification4), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4
        <XmlElement("DbtrAgtAcct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtrAgtAcct As CashAccount16
        <XmlElement("Dbtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtr As PartyIdentification32
        <XmlElement("DbtrAcct", GetType(CashAccount16), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDbtrAcct As CashAccount16
        <XmlElement("UltmtDbtr", GetType(PartyIdentification32), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objUltmtDbtr As PartyIdentification32
        ''' <summary>
        ''' Plain string with no lazy default. Nothing omits InstrForCdtrAgt, and any other stored
        ''' text is written as given, with no check made here.
        ''' </summary>
        <XmlElement("InstrForCdtrAgt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objInstrForCdtrAgt As String
        <XmlElement("Purp", GetType(Purpose2Choice), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPurp As Purpose2Choice
        ''' <summary>
        ''' The attribute gives the item type RegulatoryReporting3 rather than the field's
        ''' collection type. The serializer therefore writes one RgltryRptg element per item,
        ''' directly inside the transaction with no wrapper element, and on reading it collects
        ''' every RgltryRptg element into this field.
        ''' </summary>
        <XmlElement("RgltryRptg", GetType(RegulatoryReporting3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRgltryRptgCollection As RegulatoryReporting3Collection
        <XmlElement("Tax", GetType(TaxInformation3), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTax As TaxInformation3
        ''' <summary>
        ''' Same unwrapped item mapping as RgltryRptg: each RemittanceLocation2 item becomes its own
        ''' RltdRmtInf element.
        ''' </summary>
        <XmlElement("RltdRmtInf", GetType(RemittanceLocation2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRltdRmtInfCollection As RemittanceLocation2Collection
        <XmlElement("RmtInf", GetType(RemittanceInformation5), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtInf As RemittanceInformation5

        <XmlIgnore()> _
        Public Property PmtId() As PaymentIdentification1
            Get
                ' Reading PmtId creates and keeps an empty PaymentIdentification1, so callers can
                ' set its members without assigning one first. Once read, the PmtId element is
                ' serialized even if it was left empty.
                If objPmtId Is Nothing Then
                    objPmtId = New PaymentIdentification1
                End If

                Return objPmtId
            End Get
            Set(ByVal Value As PaymentIdentification1)
                ' Assigning Nothing drops PmtId from the output until the next read through the
                ' getter creates a fresh empty one.
                objPmtId = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property PmtTpInf() As PaymentTypeInformation20
            Get
                ' Same create-on-read rule. Reading PmtTpInf to inspect the payment type adds a
                ' PmtTpInf element to the output.
                If objPmtTpInf Is Nothing Then
                    objPmtTpInf = New PaymentTypeInformation20
                End If

                Return objPmtTpInf
            End Get
            Set(ByVal Value As PaymentTypeInformation20)
                objPmtTpInf = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property InstdAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Creates an empty amount object on first read, so InstdAmt is always written once
                ' this getter has run. Its contents are not checked here.
                If objInstdAmt Is Nothing Then
                    objInstdAmt = New ActiveOrHistoricCurrencyAndAmount
                End If

                Return objInstdAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objInstdAmt = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property ChrgBr() As ChargeBearerType1Code
            Get
                ' Returns the stored code whether or not objChrgBrSpecified is set. The result
                ' alone can't tell an unset ChrgBr from one that holds the type's default value.
                Return objChrgBr
            End Get
            Set(ByVal Value As ChargeBearerType1Code)
                objChrgBr = Value
                ' Raised on every assignment, even when the value equals the default, so ChrgBr is
                ' written from then on. Set objChrgBrSpecified back to False to omit it again.
                objChrgBrSpecified = True
            End Set
        End Property

        <XmlIgnore()> _
        Public Property DrctDbtTx() As DirectDebitTransaction6
            Get
                ' Lazy creation here lets code write to the direct debit details through DrctDbtTx
                ' without first building a DirectDebitTransaction6.
                If objDrctDbtTx Is Nothing Then
                    objDrctDbtTx = New DirectDebitTransaction6
                End If

                Return objDrctDbtTx
            End Get
            Set(ByVal Value As DirectDebitTransaction6)
                objDrctDbtTx = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property UltmtCdtr() As PartyIdentification32
            Get
                ' Each party getter creates its own PartyIdentification32. UltmtCdtr, Dbtr and
                ' UltmtDbtr therefore never share an instance unless code assigns the same object
                ' to more than one of them.
                If objUltmtCdtr Is Nothing Then
                    objUltmtCdtr = New PartyIdentification32
                End If

                Return objUltmtCdtr
            End Get
            Set(ByVal Value As PartyIdentification32)
                objUltmtCdtr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property DbtrAgt() As BranchAndFinancialInstitutionIdentification4
            Get
                ' Reading DbtrAgt creates an empty agent identification, and the DbtrAgt element
                ' is written from then on.
                If objDbtrAgt Is Nothing Then
                    objDbtrAgt = New BranchAndFinancialInstitutionIdentification4
                End If

                Return objDbtrAgt
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objDbtrAgt = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property DbtrAgtAcct() As CashAccount16
            Get
                ' DbtrAgtAcct and DbtrAcct each get their own CashAccount16 on first read. Filling
                ' one leaves the other unchanged.
                If objDbtrAgtAcct Is Nothing Then
                    objDbtrAgtAcct = New CashAccount16
                End If

                Return objDbtrAgtAcct
            End Get
            Set(ByVal Value As CashAccount16)
                objDbtrAgtAcct = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Dbtr() As PartyIdentification32
            Get
                ' Same lazy pattern as UltmtCdtr. Setting Dbtr to Nothing removes the Dbtr element
                ' until the getter is called again.
                If objDbtr Is Nothing Then
                    objDbtr = New PartyIdentification32
                End If

                Return objDbtr
            End Get
            Set(ByVal Value As PartyIdentification32)
                objDbtr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property DbtrAcct() As CashAccount16
            Get
                ' Reading DbtrAcct builds the debtor account node that callers fill in through the
                ' returned CashAccount16.
                If objDbtrAcct Is Nothing Then
                    objDbtrAcct = New CashAccount16
                End If

                Return objDbtrAcct
            End Get
            Set(ByVal Value As CashAccount16)
                objDbtrAcct = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property UltmtDbtr() As PartyIdentification32
            Get
                ' Reading UltmtDbtr only to test for an ultimate debtor creates one; compare
                ' objUltmtDbtr with Nothing instead.
                If objUltmtDbtr Is Nothing Then
                    objUltmtDbtr = New PartyIdentification32
                End If

                Return objUltmtDbtr
            End Get
            Set(ByVal Value As PartyIdentification32)
                objUltmtDbtr = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property InstrForCdtrAgt() As String
            Get
                ' Returns exactly what was stored, Nothing included. Unlike the object-typed
                ' properties, this getter creates no default.
                Return objInstrForCdtrAgt
            End Get
            Set(ByVal Value As String)
                objInstrForCdtrAgt = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Purp() As Purpose2Choice
            Get
                ' Reading Purp creates an empty Purpose2Choice with neither Cd nor Prtry set, and
                ' it is still written as an empty Purp element.
                If objPurp Is Nothing Then
                    objPurp = New Purpose2Choice
                End If

                Return objPurp
            End Get
            Set(ByVal Value As Purpose2Choice)
                objPurp = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RgltryRptgCollection() As RegulatoryReporting3Collection
            Get
                ' Creates an empty collection on first read and keeps it, so callers can add
                ' regulatory reporting items without assigning a collection first.
                If objRgltryRptgCollection Is Nothing Then
                    objRgltryRptgCollection = New RegulatoryReporting3Collection
                End If

                Return objRgltryRptgCollection
            End Get
            Set(ByVal Value As RegulatoryReporting3Collection)
                objRgltryRptgCollection = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Tax() As TaxInformation3
            Get
                ' Same create-on-read rule. Reading Tax adds a Tax element holding whatever
                ' TaxInformation3 contains.
                If objTax Is Nothing Then
                    objTax = New TaxInformation3
                End If

                Return objTax
            End Get
            Set(ByVal Value As TaxInformation3)
                objTax = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RltdRmtInfCollection() As RemittanceLocation2Collection
            Get
                ' Lazily creates the collection that holds the RltdRmtInf items, so items can be
                ' added straight through this property.
                If objRltdRmtInfCollection Is Nothing Then
                    objRltdRmtInfCollection = New RemittanceLocation2Collection
                End If

                Return objRltdRmtInfCollection
            End Get
            Set(ByVal Value As RemittanceLocation2Collection)
                objRltdRmtInfCollection = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property RmtInf() As RemittanceInformation5
            Get
                ' RmtInf is the last field in the element sequence. Reading it creates an empty
                ' RemittanceInformation5 that is serialized from then on.
                If objRmtInf Is Nothing Then
                    objRmtInf = New RemittanceInformation5
                End If

                Return objRmtInf
            End Get
            Set(ByVal Value As RemittanceInformation5)
                objRmtInf = Value
            End Set
        End Property
    End Class

End Namespace
