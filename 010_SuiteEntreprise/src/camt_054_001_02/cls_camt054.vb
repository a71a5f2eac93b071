' Declares XML-serializable data classes for the camt.054.001.02 ISO 20022 namespace, each mapping
' one schema complex type onto a .NET class. Every class follows the same split. Public
' obj-prefixed fields carry the XmlElement attributes and are what XmlSerializer actually reads
' and writes, while same-named properties marked XmlIgnore give calling code a plainer surface
' over those same fields. Getters for class-typed members create an empty child on first read, so
' callers can assign deep into a message without null checks. Setters for enum and Decimal members
' also raise a paired Specified flag, and only a raised flag makes the serializer emit that
' optional element.
Imports System.Xml
Imports System.Xml.Serialization

Namespace camt_054_001_02
    ''' <summary>
    ''' Maps the GenericPersonIdentification1 schema type: an identifier string, an optional scheme
    ''' name and an optional issuer. The XmlType attribute fixes the type name and namespace the
    ''' serializer uses, whatever the .NET class is called.
    ''' </summary>
    <Serializable()> <System.Xml.Serialization.XmlType(TypeName:="GenericPersonIdentification1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class GenericPersonIdentification1
        ''' <summary>
        ''' Written as the namespace-qualified Id element. Because IsNullable is False, a Nothing
        ''' value makes the serializer leave the element out entirely rather than write it with
        ''' xsi:nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As String
        ''' <summary>
        ''' GetType in the attribute tells the serializer which concrete class the SchmeNm element
        ''' is read into and written from.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PersonIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSchmeNm As PersonIdentificationSchemeName1Choice
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objIssr As String
        ''' <summary>
        ''' XmlIgnore stops the serializer from also writing this property, which would duplicate
        ''' the Id element already produced from objId. Property and field share one storage slot,
        ''' so code may use either.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Id() As String
            Get
                Id = objId
            End Get
            Set(ByVal Value As String)
                objId = Value
            End Set
        End Property
        ''' <summary>
        ''' Maps to the same field as objSchmeNm but never returns Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property SchmeNm() As PersonIdentificationSchemeName1Choice
            Get
                ' On first read with no value set, a new empty object is stored in the field. A
                ' later serialization then writes an SchmeNm element even if nothing was assigned
                ' into it, so avoid reading this getter merely to test for presence; test
                ' objSchmeNm instead.
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New PersonIdentificationSchemeName1Choice
                End If
                SchmeNm = objSchmeNm
            End Get
            Set(ByVal Value As PersonIdentificationSchemeName1Choice)
                ' Assigning Nothing drops the element from the output until the getter is read
                ' again, which recreates an empty child.
                objSchmeNm = Value
            End Set
        End Property
        ''' <summary>
        ''' Plain pass-through to objIssr; a Nothing value leaves Issr out of the serialized XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Issr() As String
            Get
                Issr = objIssr
            End Get
            Set(ByVal Value As String)
                objIssr = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the AmountAndCurrencyExchangeDetails4 schema type: a free-text type label, an amount
    ''' and an optional currency exchange block. Both nested members use the lazy-creation getter
    ''' pattern shown below.
    ''' </summary>
    <Serializable()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlType(TypeName:="AmountAndCurrencyExchangeDetails4", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class AmountAndCurrencyExchangeDetails4
        ''' <summary>
        ''' DataType string serializes the value as text unchanged; a Nothing value omits the Tp
        ''' element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As String
        ''' <summary>
        ''' Amt and CcyXchg are class-typed, so presence in the XML is decided only by whether the
        ''' field is Nothing; they need no Specified flags.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmt As ActiveOrHistoricCurrencyAndAmount
        <System.Xml.Serialization.XmlElementAttribute(GetType(CurrencyExchange5), ElementName:="CcyXchg", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCcyXchg As CurrencyExchange5
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tp() As String
            Get
                Tp = objTp
            End Get
            Set(ByVal Value As String)
                objTp = Value
            End Set
        End Property
        ''' <summary>
        ''' Reading Amt on a fresh instance creates and keeps an empty
        ''' ActiveOrHistoricCurrencyAndAmount, so serializing right afterwards yields an Amt element
        ''' with whatever defaults that class carries.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objAmt Is Nothing Then
                    objAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                Amt = objAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = Value
            End Set
        End Property
        ''' <summary>
        ''' Same lazy pattern as Amt. Reading CcyXchg alone is enough to make a CcyXchg element
        ''' appear in later output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property CcyXchg() As CurrencyExchange5
            Get
                If objCcyXchg Is Nothing Then
                    objCcyXchg = New CurrencyExchange5
                End If
                CcyXchg = objCcyXchg
            End Get
            Set(ByVal Value As CurrencyExchange5)
                ' Setting the property replaces the stored child by reference, so later changes
                ' through either reference affect the same object.
                objCcyXchg = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the BranchData2 schema type: optional branch identifier, name and postal address. Id
    ''' and Nm are strings passed straight through, while PstlAdr is created on demand.
    ''' </summary>
    <Serializable()> <System.Xml.Serialization.XmlType(TypeName:="BranchData2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class BranchData2
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As String
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objNm As String
        ''' <summary>
        ''' PostalAddress6 is the type the serializer uses for the PstlAdr element; the element
        ''' appears only while objPstlAdr is not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PostalAddress6), ElementName:="PstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPstlAdr As PostalAddress6
        ''' <summary>
        ''' Getter and setter touch only objId; there is no validation of length or content here.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Id() As String
            Get
                Id = objId
            End Get
            Set(ByVal Value As String)
                objId = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Nm() As String
            Get
                Nm = objNm
            End Get
            Set(ByVal Value As String)
                objNm = Value
            End Set
        End Property
        ''' <summary>
        ''' First read of PstlAdr stores a new empty PostalAddress6, which then serializes as an
        ''' empty or near-empty PstlAdr element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property PstlAdr() As PostalAddress6
            Get
                If objPstlAdr Is Nothing Then
                    objPstlAdr = New PostalAddress6
                End If
                PstlAdr = objPstlAdr
            End Get
            Set(ByVal Value As PostalAddress6)
                objPstlAdr = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the GenericOrganisationIdentification1 schema type. It has the same shape as
    ''' GenericPersonIdentification1, but its scheme name is an
    ''' OrganisationIdentificationSchemeName1Choice, so the two classes are not interchangeable in
    ''' the object graph.
    ''' </summary>
    <Serializable()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlType(TypeName:="GenericOrganisationIdentification1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class GenericOrganisationIdentification1
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objId As String
        ''' <summary>
        ''' The organisation scheme-name choice type bound to SchmeNm. Its presence follows the
        ''' usual rule: written only when the field is not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(OrganisationIdentificationSchemeName1Choice), ElementName:="SchmeNm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objSchmeNm As OrganisationIdentificationSchemeName1Choice
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objIssr As String
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Id() As String
            Get
                Id = objId
            End Get
            Set(ByVal Value As String)
                objId = Value
            End Set
        End Property
        ''' <summary>
        ''' Lazy getter: reading SchmeNm when unset stores a new empty choice object, which will
        ''' then be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property SchmeNm() As OrganisationIdentificationSchemeName1Choice
            Get
                If objSchmeNm Is Nothing Then
                    objSchmeNm = New OrganisationIdentificationSchemeName1Choice
                End If
                SchmeNm = objSchmeNm
            End Get
            Set(ByVal Value As OrganisationIdentificationSchemeName1Choice)
                objSchmeNm = Value
            End Set
        End Property
        ''' <summary>
        ''' Issr is a plain string field; Nothing leaves the Issr element out.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Issr() As String
            Get
                Issr = objIssr
            End Get
            Set(ByVal Value As String)
                objIssr = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the ProprietaryParty2 schema type, which pairs a free-text party type with a full
    ''' PartyIdentification32 description of the party.
    ''' </summary>
    <Serializable()> <System.Xml.Serialization.XmlType(TypeName:="ProprietaryParty2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ProprietaryParty2
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As String
        ''' <summary>
        ''' The Pty element is bound to PartyIdentification32 and is written only when objPty is not
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(PartyIdentification32), ElementName:="Pty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPty As PartyIdentification32
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tp() As String
            Get
                Tp = objTp
            End Get
            Set(ByVal Value As String)
                objTp = Value
            End Set
        End Property
        ''' <summary>
        ''' Reading Pty on a new instance creates an empty PartyIdentification32, so callers can set
        ''' its members directly through this property.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Pty() As PartyIdentification32
            Get
                If objPty Is Nothing Then
                    objPty = New PartyIdentification32
                End If
                Pty = objPty
            End Get
            Set(ByVal Value As PartyIdentification32)
                objPty = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the ChargesInformation6 schema type, the richest class here. Class-typed members use
    ''' lazy getters. The CdtDbtInd, Rate and Br members are value types, so each has a companion
    ''' Specified flag that decides whether its element is written.
    ''' </summary>
    <Serializable()> <System.Xml.Serialization.XmlType(TypeName:="ChargesInformation6", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ChargesInformation6
        ''' <summary>
        ''' Total charges and tax amount. Like Amt below, it shares the
        ''' ActiveOrHistoricCurrencyAndAmount type but is a separate element and field.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlChrgsAndTaxAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlChrgsAndTaxAmt As ActiveOrHistoricCurrencyAndAmount
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objAmt As ActiveOrHistoricCurrencyAndAmount
        ''' <summary>
        ''' An enum field always holds some value; when nothing has been assigned it is the enum's
        ''' default, which would be written unless objCdtDbtIndSpecified gates it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdtDbtInd As CreditDebitCode
        ''' <summary>
        ''' XmlSerializer treats a Boolean member named after another member plus Specified as that
        ''' member's presence flag. It writes CdtDbtInd only when this is True and sets it to True
        ''' when the element is read. XmlIgnore keeps the flag itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCdtDbtIndSpecified As Boolean
        <System.Xml.Serialization.XmlElementAttribute(GetType(ChargeType2Choice), ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTp As ChargeType2Choice
        ''' <summary>
        ''' DataType decimal serializes as an xs:decimal string. The Decimal default of 0 is
        ''' indistinguishable from a real zero rate, which is why the flag below exists.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRate As Decimal
        ''' <summary>
        ''' Presence flag for Rate by the same naming rule; writing objRate directly does not raise
        ''' it, so only the Rate property setter or deserialization makes the element appear.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRateSpecified As Boolean
        ''' <summary>
        ''' Charge bearer code. As an enum it has no Nothing state, so objBrSpecified governs
        ''' whether Br is emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Br", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objBr As ChargeBearerType1Code
        ''' <summary>
        ''' Presence flag for Br. Nothing in this class resets it to False, so to drop Br again a
        ''' caller must clear this field directly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objBrSpecified As Boolean
        ''' <summary>
        ''' Pty here is a BranchAndFinancialInstitutionIdentification4, unlike the
        ''' PartyIdentification32 used by ProprietaryParty2, even though the element name matches.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(BranchAndFinancialInstitutionIdentification4), ElementName:="Pty", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPty As BranchAndFinancialInstitutionIdentification4
        <System.Xml.Serialization.XmlElementAttribute(GetType(TaxCharges2), ElementName:="Tax", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTax As TaxCharges2
        ''' <summary>
        ''' Lazy getter: first read stores a new empty amount, which will then serialize as a
        ''' TtlChrgsAndTaxAmt element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property TtlChrgsAndTaxAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objTtlChrgsAndTaxAmt Is Nothing Then
                    objTtlChrgsAndTaxAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                TtlChrgsAndTaxAmt = objTtlChrgsAndTaxAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objTtlChrgsAndTaxAmt = Value
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objAmt Is Nothing Then
                    objAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                Amt = objAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objAmt = Value
            End Set
        End Property
        ''' <summary>
        ''' Reading CdtDbtInd before any assignment returns the enum default without raising the
        ''' flag, so the getter alone cannot tell whether the value was ever set; check
        ''' objCdtDbtIndSpecified for that.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property CdtDbtInd() As CreditDebitCode
            Get
                CdtDbtInd = objCdtDbtInd
            End Get
            Set(ByVal Value As CreditDebitCode)
                objCdtDbtInd = Value
                ' Raising the flag in the setter is what makes assignment through the property
                ' enough to emit the element; without it the value would be held but silently left
                ' out of the XML.
                objCdtDbtIndSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Charge type choice object, created empty on first read like the other class-typed
        ''' members.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tp() As ChargeType2Choice
            Get
                If objTp Is Nothing Then
                    objTp = New ChargeType2Choice
                End If
                Tp = objTp
            End Get
            Set(ByVal Value As ChargeType2Choice)
                objTp = Value
            End Set
        End Property
        ''' <summary>
        ''' For example, on a new instance Rate reads 0 and objRateSpecified is False, so no Rate
        ''' element is written. After Rate = 0 the field is still 0 but the flag is True, so the
        ''' output gains a Rate element with value 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Rate() As Decimal
            Get
                Rate = objRate
            End Get
            Set(ByVal Value As Decimal)
                objRate = Value
                ' The flag stays True after any later assignment, including a reassignment to 0.
                objRateSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Getter returns objBr as stored; before any assignment that is the enum default with
        ''' objBrSpecified still False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Br() As ChargeBearerType1Code
            Get
                Br = objBr
            End Get
            Set(ByVal Value As ChargeBearerType1Code)
                objBr = Value
                ' Assigning any code, including the default one, marks Br for serialization.
                objBrSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Lazy getter for the charging party; reading it on an unset instance adds an empty Pty
        ''' element to later output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Pty() As BranchAndFinancialInstitutionIdentification4
            Get
                If objPty Is Nothing Then
                    objPty = New BranchAndFinancialInstitutionIdentification4
                End If
                Pty = objPty
            End Get
            Set(ByVal Value As BranchAndFinancialInstitutionIdentification4)
                objPty = Value
            End Set
        End Property
        ''' <summary>
        ''' Tax detail block, created empty on first read so callers can fill its members through
        ''' Tax directly.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Tax() As TaxCharges2
            Get
                If objTax Is Nothing Then
                    objTax = New TaxCharges2
                End If
                Tax = objTax
            End Get
            Set(ByVal Value As TaxCharges2)
                objTax = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the RemittanceLocation2 schema type: a remittance identifier plus an optional delivery
    ''' method with either an electronic address string or a postal name-and-address block.
    ''' </summary>
    <Serializable()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> <System.Xml.Serialization.XmlType(TypeName:="RemittanceLocation2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class RemittanceLocation2
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RmtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtId As String
        ''' <summary>
        ''' Delivery method enum, gated by objRmtLctnMtdSpecified following the serializer's
        ''' member-name-plus-Specified rule.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RmtLctnMtd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtLctnMtd As RemittanceLocationMethod2Code
        ''' <summary>
        ''' False on a new instance, so RmtLctnMtd is omitted until the property setter runs or an
        ''' incoming document contains the element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtLctnMtdSpecified As Boolean
        ''' <summary>
        ''' Electronic address held as plain text. Like other strings it needs no flag, because
        ''' Nothing already omits it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="RmtLctnElctrncAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtLctnElctrncAdr As String
        <System.Xml.Serialization.XmlElementAttribute(GetType(NameAndAddress10), ElementName:="RmtLctnPstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRmtLctnPstlAdr As NameAndAddress10
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property RmtId() As String
            Get
                RmtId = objRmtId
            End Get
            Set(ByVal Value As String)
                objRmtId = Value
            End Set
        End Property
        ''' <summary>
        ''' Returns the stored enum even when the flag is False, in which case the value is not part
        ''' of the serialized message.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property RmtLctnMtd() As RemittanceLocationMethod2Code
            Get
                RmtLctnMtd = objRmtLctnMtd
            End Get
            Set(ByVal Value As RemittanceLocationMethod2Code)
                objRmtLctnMtd = Value
                ' Raised on every assignment; there is no path in this class that lowers it again.
                objRmtLctnMtdSpecified = True
            End Set
        End Property
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property RmtLctnElctrncAdr() As String
            Get
                RmtLctnElctrncAdr = objRmtLctnElctrncAdr
            End Get
            Set(ByVal Value As String)
                objRmtLctnElctrncAdr = Value
            End Set
        End Property
        ''' <summary>
        ''' First read of RmtLctnPstlAdr creates an empty NameAndAddress10, so reading it to test
        ''' for a postal address adds one to later output.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property RmtLctnPstlAdr() As NameAndAddress10
            Get
                If objRmtLctnPstlAdr Is Nothing Then
                    objRmtLctnPstlAdr = New NameAndAddress10
                End If
                RmtLctnPstlAdr = objRmtLctnPstlAdr
            End Get
            Set(ByVal Value As NameAndAddress10)
                objRmtLctnPstlAdr = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the TaxAmount1 schema type: an optional rate, taxable base and total amounts, and a
    ''' repeating list of detail records.
    ''' </summary>
    <Serializable()> <System.Xml.Serialization.XmlType(TypeName:="TaxAmount1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class TaxAmount1
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRate As Decimal
        ''' <summary>
        ''' Presence flag for Rate. The serializer matches it to objRate by name, so renaming one
        ''' without the other breaks the pairing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objRateSpecified As Boolean
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TaxblBaseAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount
        <System.Xml.Serialization.XmlElementAttribute(GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="TtlAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlAmt As ActiveOrHistoricCurrencyAndAmount
        ''' <summary>
        ''' The attribute names TaxRecordDetails1 as the type of the Dtls element, so the
        ''' collection's items are written as repeated Dtls elements directly under the parent, with
        ''' no wrapper element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(GetType(TaxRecordDetails1), ElementName:="Dtls", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtlsCollection As TaxRecordDetails1Collection
        ''' <summary>
        ''' Rate setter raises objRateSpecified, so assigning through the property is enough to have
        ''' the Rate element written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property Rate() As Decimal
            Get
                Rate = objRate
            End Get
            Set(ByVal Value As Decimal)
                objRate = Value
                objRateSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Lazy getter: reading the taxable base amount stores and returns a new empty amount when
        ''' none is set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property TaxblBaseAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objTaxblBaseAmt Is Nothing Then
                    objTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                TaxblBaseAmt = objTaxblBaseAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objTaxblBaseAmt = Value
            End Set
        End Property
        ''' <summary>
        ''' Same lazy pattern for the total tax amount; the created instance persists and is
        ''' serialized from then on.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property TtlAmt() As ActiveOrHistoricCurrencyAndAmount
            Get
                If objTtlAmt Is Nothing Then
                    objTtlAmt = New ActiveOrHistoricCurrencyAndAmount
                End If
                TtlAmt = objTtlAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                objTtlAmt = Value
            End Set
        End Property
        ''' <summary>
        ''' DtlsCollection never returns Nothing, so callers can add items to it without creating
        ''' the collection first.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> Public Property DtlsCollection() As TaxRecordDetails1Collection
            Get
                If objDtlsCollection Is Nothing Then
                    objDtlsCollection = New TaxRecordDetails1Collection
                End If
                DtlsCollection = objDtlsCollection
            End Get
            Set(ByVal Value As TaxRecordDetails1Collection)
                ' Assigning Nothing removes all Dtls elements from the output until the getter
                ' recreates an empty collection.
                objDtlsCollection = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Maps the ImpliedCurrencyAmountRangeChoice schema type, describing an amount criterion as a
    ''' lower bound, an upper bound, a from-to range, an exact amount or an excluded amount. The
    ''' class does not itself limit how many alternatives are filled: each non-Nothing field and
    ''' each raised flag produces its own element.
    ''' </summary>
    <Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlTypeAttribute(TypeName:="ImpliedCurrencyAmountRangeChoice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public Class ImpliedCurrencyAmountRangeChoice
        ''' <summary>
        ''' Lower bound of the range. Presence is decided by whether the field is Nothing, like the
        ''' other boundary members.
        ''' </summary>
        <Xml.Serialization.XmlElement(GetType(AmountRangeBoundary1), ElementName:="FrAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFrAmt As AmountRangeBoundary1
        <Xml.Serialization.XmlElement(GetType(AmountRangeBoundary1), ElementName:="ToAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objToAmt As AmountRangeBoundary1
        ''' <summary>
        ''' Combined from-to range. It uses FromToAmountRange rather than two separate boundaries.
        ''' </summary>
        <Xml.Serialization.XmlElement(GetType(FromToAmountRange), ElementName:="FrToAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFrToAmt As FromToAmountRange
        ''' <summary>
        ''' Exact amount as xs:decimal. Because a Decimal cannot be Nothing, objEQAmtSpecified
        ''' decides whether EQAmt appears.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="EQAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objEQAmt As Decimal
        ''' <summary>
        ''' Paired presence flag for objEQAmt. The serializer sets it when EQAmt is read from XML
        ''' and honors it when writing.
        ''' </summary>
        <Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objEQAmtSpecified As Boolean
        ''' <summary>
        ''' Not-equal amount, gated by objNEQAmtSpecified in the same way as EQAmt.
        ''' </summary>
        <Xml.Serialization.XmlElement(ElementName:="NEQAmt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNEQAmt As Decimal
        <Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNEQAmtSpecified As Boolean

        ''' <summary>
        ''' Reading FrAmt creates and keeps an empty boundary, which then serializes as an FrAmt
        ''' element alongside any other alternative already set.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> Public Property FrAmt() As AmountRangeBoundary1
            Get
                If (Me.objFrAmt Is Nothing) Then
                    Me.objFrAmt = New AmountRangeBoundary1
                End If
                FrAmt = objFrAmt
            End Get
            Set(ByVal value As AmountRangeBoundary1)
                Me.objFrAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy creation for the upper bound; reading both FrAmt and ToAmt produces two
        ''' elements.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> Public Property ToAmt() As AmountRangeBoundary1
            Get
                If (Me.objToAmt Is Nothing) Then
                    Me.objToAmt = New AmountRangeBoundary1
                End If
                ToAmt = objToAmt
            End Get
            Set(ByVal value As AmountRangeBoundary1)
                Me.objToAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Lazy getter for the combined range; reading it on an instance that already has FrAmt set
        ''' leaves both filled.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> Public Property FrToAmt() As FromToAmountRange
            Get
                If (Me.objFrToAmt Is Nothing) Then
                    Me.objFrToAmt = New FromToAmountRange
                End If
                FrToAmt = objFrToAmt
            End Get
            Set(ByVal value As FromToAmountRange)
                Me.objFrToAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored Decimal, 0 when never set, without showing whether EQAmt will be
        ''' written; check objEQAmtSpecified for that.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> Public Property EQAmt() As Decimal
            Get
                EQAmt = objEQAmt
            End Get
            Set(ByVal value As Decimal)
                Me.objEQAmt = value
                ' For example, EQAmt = 150.25 stores the value and raises the flag, so the output
                ' gains EQAmt with that value. Setting NEQAmt afterwards does not clear this flag.
                Me.objEQAmtSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' Mirrors EQAmt: the getter returns the raw field, and only the setter or deserialization
        ''' makes NEQAmt part of the output.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> Public Property NEQAmt() As Decimal
            Get
                NEQAmt = objNEQAmt
            End Get
            Set(ByVal value As Decimal)
                Me.objNEQAmt = value
                ' Setting this flag marks NEQAmt for output without touching the other
                ' alternatives, so any EQAmt or range already set is written too.
                Me.objNEQAmtSpecified = True
            End Set
        End Property
    End Class
End Namespace
