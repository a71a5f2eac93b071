' Declares classes that XmlSerializer maps to and from XML in the
' urn:iso:std:iso:20022:tech:xsd:camt.054.001.02 namespace. They cover transaction codes, amounts,
' charges, ranges, parties, institutions, remittance data, prices, document types, availability
' and periods. Public obj-prefixed fields carry the serialization attributes, while same-named
' properties marked XmlIgnore form the API callers use. Getters for nested objects create an empty
' child on first read. Setters of value-type members raise a matching Specified flag that decides
' whether the member is written. Classes compose by reference; TaxCharges2, ProprietaryPrice2 and
' CashBalanceAvailability2 each hold an ActiveOrHistoricCurrencyAndAmount.
Namespace camt_054_001_02
    
    ''' <summary>
    ''' Pairs a string code with a nested BankTransactionCodeStructure6 under Fmly. Both fields are
    ''' reference types, so XmlSerializer simply omits either one while it is Nothing, and no
    ''' Specified flag is needed.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BankTransactionCodeStructure5", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class BankTransactionCodeStructure5
        
        ''' <summary>
        ''' Written as the qualified Cd element. Because IsNullable is False, a Nothing value leaves
        ''' the element out instead of writing an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As String
        
        ''' <summary>
        ''' The EditorBrowsable Advanced marker hides this and the other obj fields from
        ''' IntelliSense under default settings, pointing callers to the properties. The fields must
        ''' stay public because the serializer reads and writes them directly.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BankTransactionCodeStructure6), ElementName:="Fmly", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFmly As BankTransactionCodeStructure6
        
        ''' <summary>
        ''' XmlIgnore keeps the property out of the serializer's mapping. The objCd field already
        ''' produces the Cd element, so mapping the property as well would give the type two members
        ''' for one element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Cd]() As String
            Get
                Dim e = Me.objCd
                Return e
            End Get
            Set(ByVal value As String)
                Me.objCd = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Fmly]() As BankTransactionCodeStructure6
            Get
                ' The first read on an instance without a Fmly stores a new empty
                ' BankTransactionCodeStructure6, so the next serialization writes a Fmly element
                ' even if the caller only looked. To test for presence without that side effect,
                ' compare objFmly with Nothing.
                If (Me.objFmly Is Nothing) Then
                    Me.objFmly = New SuiteEntreprise.camt_054_001_02.BankTransactionCodeStructure6
                End If
                Dim e = Me.objFmly
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.BankTransactionCodeStructure6)
                ' Assigning Nothing removes Fmly from the output, but the next read of the
                ' property recreates an empty one.
                Me.objFmly = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An amount whose currency travels as the Ccy attribute and whose number is the element's own
    ''' text content. When it is held under an Amt or Pric element, that element carries both the
    ''' attribute and the decimal text.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ActiveOrHistoricCurrencyAndAmount", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ActiveOrHistoricCurrencyAndAmount
        
        ''' <summary>
        ''' Written as an attribute of the enclosing element and omitted while Nothing. No check on
        ''' the currency string happens in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(AttributeName:="Ccy", DataType:="string"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCcy As String
        
        ''' <summary>
        ''' Decimal is a value type, so a new instance holds 0 here until Value is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute(DataType:="decimal"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objValue As Decimal
        
        ''' <summary>
        ''' Only the Value setter raises this flag. Assigning objValue directly leaves it False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objValueSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Ccy]() As String
            Get
                Dim e = Me.objCcy
                Return e
            End Get
            Set(ByVal value As String)
                Me.objCcy = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Value]() As Decimal
            Get
                Dim e = Me.objValue
                Return e
            End Get
            Set(ByVal value As Decimal)
                Me.objValue = value
                ' Setting Value to 0 still raises the flag, which is how an explicit zero is told
                ' apart from the untouched default of 0.
                Me.objValueSpecified = True
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a charge type either as an enumeration code under Cd or as a GenericIdentification3
    ''' under Prtry. Each alternative is written on its own condition, so a caller that wants only
    ''' one must leave the other unset. If objCdSpecified is True and objPrtry is non-Nothing, both
    ''' elements are written.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ChargeType2Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ChargeType2Choice
        
        ''' <summary>
        ''' An enumeration field always holds a value, its zero member by default. Without the flag
        ''' below, the serializer would emit Cd on every instance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As ChargeType1Code
        
        ''' <summary>
        ''' Follows the XmlSerializer convention of a Boolean named after a field plus Specified.
        ''' When it is False, objCd is skipped on write, and on read the serializer sets it True if
        ''' a Cd element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericIdentification3), ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtry As GenericIdentification3
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Cd]() As ChargeType1Code
            Get
                Dim e = Me.objCd
                Return e
            End Get
            Set(ByVal value As ChargeType1Code)
                Me.objCd = value
                ' Because the setter raises the flag, any assignment through Cd makes Cd appear in
                ' the output, even an assignment of the enum's zero member.
                Me.objCdSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Prtry]() As GenericIdentification3
            Get
                ' Like the other nested-object getters, this creates an empty
                ' GenericIdentification3 on first read. Prtry then appears on the next write,
                ' alongside Cd if that was also set.
                If (Me.objPrtry Is Nothing) Then
                    Me.objPrtry = New SuiteEntreprise.camt_054_001_02.GenericIdentification3
                End If
                Dim e = Me.objPrtry
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.GenericIdentification3)
                Me.objPrtry = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One tax or charge, described by an Id string, a decimal Rate and an Amt amount. Id and Amt
    ''' are omitted while Nothing, and Rate is omitted while objRateSpecified is False.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="TaxCharges2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class TaxCharges2
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Id", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objId As String
        
        ''' <summary>
        ''' Worked case: a new instance has objRate 0 and objRateSpecified False, so no Rate element
        ''' is written. After Rate = 0, the flag is True and a Rate element with 0 is written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Rate", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRate As Decimal
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objRateSpecified As Boolean
        
        ''' <summary>
        ''' Uses the shared ActiveOrHistoricCurrencyAndAmount type, so the Amt element carries a Ccy
        ''' attribute plus the decimal as its text.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Id]() As String
            Get
                Dim e = Me.objId
                Return e
            End Get
            Set(ByVal value As String)
                Me.objId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Rate]() As Decimal
            Get
                Dim e = Me.objRate
                Return e
            End Get
            Set(ByVal value As Decimal)
                Me.objRate = value
                ' Assigning objRate directly bypasses this line, and the rate is then dropped on
                ' write.
                Me.objRateSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Amt]() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading Amt to inspect it creates an amount with Ccy Nothing and
                ' objValueSpecified False. An Amt element is then serialized for that object.
                If (Me.objAmt Is Nothing) Then
                    Me.objAmt = New SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
                End If
                Dim e = Me.objAmt
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount)
                Me.objAmt = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Groups an ImpliedCurrencyAmountRangeChoice under Amt with a CreditDebitCode indicator and a
    ''' currency string. Here the currency is a Ccy child element, unlike the Ccy attribute used by
    ''' ActiveOrHistoricCurrencyAndAmount.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CurrencyAndAmountRange2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CurrencyAndAmountRange2
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ImpliedCurrencyAmountRangeChoice), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ImpliedCurrencyAmountRangeChoice
        
        ''' <summary>
        ''' CreditDebitCode is a value type, and its zero member is what an untouched instance
        ''' holds. objCdtDbtIndSpecified therefore decides whether CdtDbtInd appears at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtInd As CreditDebitCode
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtIndSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ccy", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCcy As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Amt]() As ImpliedCurrencyAmountRangeChoice
            Get
                ' A range created here is empty. Its Amt element is still written once the getter
                ' has run.
                If (Me.objAmt Is Nothing) Then
                    Me.objAmt = New SuiteEntreprise.camt_054_001_02.ImpliedCurrencyAmountRangeChoice
                End If
                Dim e = Me.objAmt
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.ImpliedCurrencyAmountRangeChoice)
                Me.objAmt = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [CdtDbtInd]() As CreditDebitCode
            Get
                Dim e = Me.objCdtDbtInd
                Return e
            End Get
            Set(ByVal value As CreditDebitCode)
                Me.objCdtDbtInd = value
                ' Only the property setter raises the flag. Code that writes objCdtDbtInd directly
                ' must also set objCdtDbtIndSpecified, or the value is not written.
                Me.objCdtDbtIndSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Ccy]() As String
            Get
                Dim e = Me.objCcy
                Return e
            End Get
            Set(ByVal value As String)
                Me.objCcy = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies a party through OrgId or PrvtId. Both are references, and each is written
    ''' whenever it is non-Nothing. To keep a single alternative, avoid reading the other's
    ''' property, which would create and emit an empty instance.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="Party6Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Party6Choice
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(OrganisationIdentification4), ElementName:="OrgId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOrgId As OrganisationIdentification4
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PersonIdentification5), ElementName:="PrvtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrvtId As PersonIdentification5
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [OrgId]() As OrganisationIdentification4
            Get
                ' Reading OrgId only to see whether the party is an organisation creates one if
                ' none exists. Compare objOrgId with Nothing instead.
                If (Me.objOrgId Is Nothing) Then
                    Me.objOrgId = New SuiteEntreprise.camt_054_001_02.OrganisationIdentification4
                End If
                Dim e = Me.objOrgId
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.OrganisationIdentification4)
                Me.objOrgId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [PrvtId]() As PersonIdentification5
            Get
                ' Same lazy creation for PrvtId. After a read, the party can carry both OrgId and
                ' PrvtId elements.
                If (Me.objPrvtId Is Nothing) Then
                    Me.objPrvtId = New SuiteEntreprise.camt_054_001_02.PersonIdentification5
                End If
                Dim e = Me.objPrvtId
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.PersonIdentification5)
                Me.objPrvtId = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries unstructured remittance text as repeated Ustrd strings and structured entries as
    ''' repeated Strd elements, each drawn from its own collection field.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RemittanceInformation5", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class RemittanceInformation5
        
        ''' <summary>
        ''' An XmlElement attribute on a collection field makes the serializer write one Ustrd
        ''' element per item directly inside the parent, with no wrapping element. Type String tells
        ''' it the items are strings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(String), ElementName:="Ustrd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objUstrdCollection As UstrdCollection
        
        ''' <summary>
        ''' Uses the same flat layout for StructuredRemittanceInformation7 items, each becoming its
        ''' own Strd element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(StructuredRemittanceInformation7), ElementName:="Strd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objStrdCollection As StructuredRemittanceInformation7Collection
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [UstrdCollection]() As UstrdCollection
            Get
                ' Creating an empty collection on first read lets callers add items without a
                ' Nothing check. An empty collection yields no Ustrd elements, so unlike single
                ' nested objects this read does not change the output.
                If (Me.objUstrdCollection Is Nothing) Then
                    Me.objUstrdCollection = New SuiteEntreprise.camt_054_001_02.UstrdCollection
                End If
                Dim e = Me.objUstrdCollection
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.UstrdCollection)
                ' Setting the property replaces the stored reference. Items added afterwards
                ' through a previously obtained collection no longer reach this object.
                Me.objUstrdCollection = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [StrdCollection]() As StructuredRemittanceInformation7Collection
            Get
                ' Same lazy creation for the structured entries. Add to the returned collection
                ' rather than replacing it, so the items stay attached.
                If (Me.objStrdCollection Is Nothing) Then
                    Me.objStrdCollection = New SuiteEntreprise.camt_054_001_02.StructuredRemittanceInformation7Collection
                End If
                Dim e = Me.objStrdCollection
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.StructuredRemittanceInformation7Collection)
                Me.objStrdCollection = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies an institution through any mix of BIC, clearing system membership, name, postal
    ''' address and an Othr identification. All five fields are references, each written only while
    ''' non-Nothing, and the class places no limit on how many are filled.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="FinancialInstitutionIdentification7", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class FinancialInstitutionIdentification7
        
        ''' <summary>
        ''' Stored as a plain string. No format or length check happens here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BIC", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objBIC As String
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ClearingSystemMemberIdentification2), ElementName:="ClrSysMmbId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objClrSysMmbId As ClearingSystemMemberIdentification2
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Nm", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNm As String
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(PostalAddress6), ElementName:="PstlAdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPstlAdr As PostalAddress6
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(GenericFinancialIdentification1), ElementName:="Othr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objOthr As GenericFinancialIdentification1
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [BIC]() As String
            Get
                Dim e = Me.objBIC
                Return e
            End Get
            Set(ByVal value As String)
                Me.objBIC = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [ClrSysMmbId]() As ClearingSystemMemberIdentification2
            Get
                ' Reading ClrSysMmbId creates an empty ClearingSystemMemberIdentification2, which
                ' is then included whenever the institution is serialized.
                If (Me.objClrSysMmbId Is Nothing) Then
                    Me.objClrSysMmbId = New SuiteEntreprise.camt_054_001_02.ClearingSystemMemberIdentification2
                End If
                Dim e = Me.objClrSysMmbId
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.ClearingSystemMemberIdentification2)
                Me.objClrSysMmbId = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Nm]() As String
            Get
                Dim e = Me.objNm
                Return e
            End Get
            Set(ByVal value As String)
                Me.objNm = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [PstlAdr]() As PostalAddress6
            Get
                ' A PostalAddress6 is created on first read. Check objPstlAdr when only testing
                ' whether an address was supplied.
                If (Me.objPstlAdr Is Nothing) Then
                    Me.objPstlAdr = New SuiteEntreprise.camt_054_001_02.PostalAddress6
                End If
                Dim e = Me.objPstlAdr
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.PostalAddress6)
                Me.objPstlAdr = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Othr]() As GenericFinancialIdentification1
            Get
                ' Lazy creation here likewise adds an Othr element to the output once the property
                ' has been read.
                If (Me.objOthr Is Nothing) Then
                    Me.objOthr = New SuiteEntreprise.camt_054_001_02.GenericFinancialIdentification1
                End If
                Dim e = Me.objOthr
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.GenericFinancialIdentification1)
                Me.objOthr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a code string Cd and an issuer string Issr, both omitted while Nothing. No property in
    ''' this class creates or validates anything.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ProprietaryBankTransactionCodeStructure1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ProprietaryBankTransactionCodeStructure1
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As String
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Issr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objIssr As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Cd]() As String
            Get
                Dim e = Me.objCd
                Return e
            End Get
            Set(ByVal value As String)
                Me.objCd = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Issr]() As String
            Get
                Dim e = Me.objIssr
                Return e
            End Get
            Set(ByVal value As String)
                Me.objIssr = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs a type string Tp with a Pric amount. Pric reuses ActiveOrHistoricCurrencyAndAmount, so
    ''' the price carries its currency in the Ccy attribute.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ProprietaryPrice2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ProprietaryPrice2
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objTp As String
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Pric", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPric As ActiveOrHistoricCurrencyAndAmount
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Tp]() As String
            Get
                Dim e = Me.objTp
                Return e
            End Get
            Set(ByVal value As String)
                Me.objTp = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Pric]() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' An empty price is created on first read, with Value 0 and objValueSpecified
                ' False until its Value setter runs.
                If (Me.objPric Is Nothing) Then
                    Me.objPric = New SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
                End If
                Dim e = Me.objPric
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount)
                Me.objPric = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Names a referred document type either by a DocumentType5Code under Cd or by a free string
    ''' under Prtry. Cd is gated by objCdSpecified and Prtry by being non-Nothing, so setting both
    ''' writes both.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="ReferredDocumentType1Choice", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentType1Choice
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As DocumentType5Code
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objPrtry As String
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Cd]() As DocumentType5Code
            Get
                Dim e = Me.objCd
                Return e
            End Get
            Set(ByVal value As DocumentType5Code)
                Me.objCd = value
                ' Any DocumentType5Code assigned through the property, including the enum's zero
                ' member, makes Cd appear on write.
                Me.objCdSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Prtry]() As String
            Get
                Dim e = Me.objPrtry
                Return e
            End Get
            Set(ByVal value As String)
                Me.objPrtry = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Expresses availability either as a NbOfDays string or as an actual date under ActlDt. ActlDt
    ''' is a value type gated by objActlDtSpecified, while NbOfDays is written whenever it is
    ''' non-Nothing.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashBalanceAvailabilityDate1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CashBalanceAvailabilityDate1
        
        ''' <summary>
        ''' Kept as a string, so any text is accepted and written verbatim. No numeric parsing or
        ''' range check happens in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfDays", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objNbOfDays As String
        
        ''' <summary>
        ''' Starts at the construction time, but that value is never written while
        ''' objActlDtSpecified is False. DataType date writes only the calendar day, so time of day
        ''' and offset are lost on write.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ActlDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objActlDt As Date = System.DateTime.Now
        
        ''' <summary>
        ''' Set by the serializer when ActlDt was present in the input, and by both the ActlDt and
        ''' ActlDtUtc setters.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objActlDtSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [NbOfDays]() As String
            Get
                Dim e = Me.objNbOfDays
                Return e
            End Get
            Set(ByVal value As String)
                Me.objNbOfDays = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [ActlDt]() As Date
            Get
                Dim e = Me.objActlDt
                Return e
            End Get
            Set(ByVal value As Date)
                Me.objActlDt = value
                Me.objActlDtSpecified = True
            End Set
        End Property
        
        ''' <summary>
        ''' A UTC view of the same stored field. The getter converts with ToUniversalTime and the
        ''' setter converts with ToLocalTime, so values set through it are stored in local terms and
        ''' share objActlDt with ActlDt.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [ActlDtUtc]() As Date
            Get
                ' ToUniversalTime treats a Local or Unspecified value as local time. In a zone at
                ' UTC+2, a deserialized date at 00:00 therefore reads back as 22:00 on the
                ' previous day.
                Dim e = Me.objActlDt.ToUniversalTime
                Return e
            End Get
            Set(ByVal value As Date)
                ' ToLocalTime treats a value of Kind Unspecified as UTC and returns a Local value
                ' unchanged. In a UTC+2 zone, 10:00 with Kind Utc is stored as 12:00.
                Me.objActlDt = value.ToLocalTime
                Me.objActlDtSpecified = True
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Combines an availability date Dt, an amount Amt and a CreditDebitCode indicator. Dt and Amt
    ''' are nested objects created on first read, while CdtDbtInd is written only after its setter
    ''' ran or after it was read from XML.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="CashBalanceAvailability2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CashBalanceAvailability2
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(CashBalanceAvailabilityDate1), ElementName:="Dt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objDt As CashBalanceAvailabilityDate1
        
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), ElementName:="Amt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount
        
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtInd As CreditDebitCode
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCdtDbtIndSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Dt]() As CashBalanceAvailabilityDate1
            Get
                ' Reading Dt creates a CashBalanceAvailabilityDate1 whose NbOfDays is Nothing and
                ' whose ActlDt is unspecified. The Dt element this adds to the output therefore
                ' has neither child.
                If (Me.objDt Is Nothing) Then
                    Me.objDt = New SuiteEntreprise.camt_054_001_02.CashBalanceAvailabilityDate1
                End If
                Dim e = Me.objDt
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.CashBalanceAvailabilityDate1)
                Me.objDt = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [Amt]() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' An amount created here has Ccy Nothing and an unspecified Value until the caller
                ' fills it.
                If (Me.objAmt Is Nothing) Then
                    Me.objAmt = New SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount
                End If
                Dim e = Me.objAmt
                Return e
            End Get
            Set(ByVal value As SuiteEntreprise.camt_054_001_02.ActiveOrHistoricCurrencyAndAmount)
                Me.objAmt = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [CdtDbtInd]() As CreditDebitCode
            Get
                Dim e = Me.objCdtDbtInd
                Return e
            End Get
            Set(ByVal value As CreditDebitCode)
                Me.objCdtDbtInd = value
                ' Raising the flag here is the only way, short of deserialization, that CdtDbtInd
                ' reaches the output.
                Me.objCdtDbtIndSpecified = True
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a period as FrDt and ToDt dates, each with its own Specified flag and a UTC view. The
    ''' class does not compare the two, so a FrDt later than ToDt is stored and written as given.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="DatePeriodDetails", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class DatePeriodDetails
        
        ''' <summary>
        ''' Initialised to the construction time but not written until FrDt or FrDtUtc is set,
        ''' because objFrDtSpecified starts False. Only the day part reaches the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFrDt As Date = System.DateTime.Now
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objFrDtSpecified As Boolean
        
        ''' <summary>
        ''' Same pattern as objFrDt. The two dates are flagged independently, so a period may be
        ''' written with only one end.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(ElementName:="ToDt", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objToDt As Date = System.DateTime.Now
        
        <System.Xml.Serialization.XmlIgnoreAttribute(), _
         System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objToDtSpecified As Boolean
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [FrDt]() As Date
            Get
                Dim e = Me.objFrDt
                Return e
            End Get
            Set(ByVal value As Date)
                Me.objFrDt = value
                ' Raised on every assignment through FrDt, even when it assigns the value already
                ' held, so FrDt is then written.
                Me.objFrDtSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [FrDtUtc]() As Date
            Get
                ' Converts the stored local value to UTC. In a UTC-5 zone, a stored 20:00 reads
                ' back as 01:00 the next day.
                Dim e = Me.objFrDt.ToUniversalTime
                Return e
            End Get
            Set(ByVal value As Date)
                ' Incoming UTC values are shifted to local time before storage. A value of Kind
                ' Local passes through unchanged, and one of Kind Unspecified is taken as UTC.
                Me.objFrDt = value.ToLocalTime
                Me.objFrDtSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [ToDt]() As Date
            Get
                Dim e = Me.objToDt
                Return e
            End Get
            Set(ByVal value As Date)
                Me.objToDt = value
                ' Without this flag, ToDt would keep its construction-time default and stay out of
                ' the output.
                Me.objToDtSpecified = True
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property [ToDtUtc]() As Date
            Get
                ' The UTC view of the period's end uses the same conversion as FrDtUtc, so both
                ' ends shift by the same offset.
                Dim e = Me.objToDt.ToUniversalTime
                Return e
            End Get
            Set(ByVal value As Date)
                ' Because the setter stores local time, reading ToDtUtc back returns the original
                ' instant only when the input had Kind Utc or Unspecified.
                Me.objToDt = value.ToLocalTime
                Me.objToDtSpecified = True
            End Set
        End Property
    End Class
End Namespace
