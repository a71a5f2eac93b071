' Data classes for parts of the camt.054.001.02 notification, mapped to XML by XmlSerializer with
' every element qualified in the urn:iso:std:iso:20022:tech:xsd:camt.054.001.02 namespace. Each
' class follows one pattern: a public obj field holds the XmlElement mapping and a same-named
' XmlIgnore property wraps it, so the fields alone decide the XML. Reference-typed children are
' created on first property read, which makes them appear as elements on the next write. Enum,
' Decimal and Boolean fields cannot be Nothing, so each is paired with an objXxxSpecified flag
' that its setter raises and the serializer consults. The fields are marked Advanced so that
' editors hiding advanced members steer callers to the properties.
Imports System.Xml.Serialization

Imports SuiteEntreprise.ISO_IEC_20022
Imports SuiteEntreprise.iso_20022_2013_schema_datatype
Namespace camt_054_001_02
#Region "camt_054"

#Region "CashAccountType2"
''' <summary>
''' Account type given either as an enum code in Cd or as a free-text Prtry value. The class does
''' not keep the two exclusive, so if both are filled both are written.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="CashAccountType2")> _
Public Class CashAccountType2

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As CashAccountType4Code
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As CashAccountType4Code
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As CashAccountType4Code)
            Me.objCd = Value
            ' Raising the flag here is what makes a code set through the property appear in the
            ' output. Assigning objCd directly leaves the flag unchanged, so the code is dropped
            ' on write unless the flag is set too. Setting Cd to the enum's first member still
            ' writes it, because output depends on the flag, not on the value.
            Me.objCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            Me.objPrtry = Value
        End Set
    End Property

End Class
#End Region

''' <summary>
''' Bank transaction code given as two independent strings, Cd and SubFmlyCd. Both are stored and
''' written exactly as given, with no format check. Either one left Nothing is omitted, and the
''' class creates nothing lazily.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="BankTransactionCodeStructure6")> _
Public Class BankTransactionCodeStructure6

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As String
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As String)
            Me.objCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="SubFmlyCd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSubFmlyCd As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property SubFmlyCd() As String
        Get
            Return Me.objSubFmlyCd
        End Get
        Set(ByVal Value As String)
            Me.objSubFmlyCd = Value
        End Set
    End Property

End Class

#Region "EntryDetails1"
''' <summary>
''' Details of one entry: an optional single batch block plus a repeated list of per-transaction
''' details. Both getters build empty instances on demand.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="EntryDetails1")> _
Public Class EntryDetails1


    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Btch", Type:=GetType(BatchInformation2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBtch As BatchInformation2

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Btch() As BatchInformation2
        Get
            ' A read of Btch that only tests for content still stores an empty BatchInformation2,
            ' which is then written as an empty Btch element. Test objBtch against Nothing to look
            ' without creating it.
            If Me.objBtch Is Nothing Then
                Me.objBtch = New BatchInformation2
            End If
            Return Me.objBtch
        End Get
        Set(ByVal Value As BatchInformation2)
            Me.objBtch = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TxDtls", Type:=GetType(EntryTransaction2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTxDtlsCollection As EntryTransaction2Collection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TxDtlsCollection() As EntryTransaction2Collection
        Get
            If Me.objTxDtlsCollection Is Nothing Then
                Me.objTxDtlsCollection = New EntryTransaction2Collection
            End If
            Return Me.objTxDtlsCollection
        End Get
        Set(ByVal Value As EntryTransaction2Collection)
            Me.objTxDtlsCollection = Value
        End Set
    End Property



End Class

#End Region

''' <summary>
''' Creditor reference text in Ref with an optional type block in Tp. The two are independent:
''' setting one neither creates nor clears the other.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="CreditorReferenceInformation2")> _
Public Class CreditorReferenceInformation2


    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", Type:=GetType(CreditorReferenceType2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTp As CreditorReferenceType2

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp() As CreditorReferenceType2
        Get
            ' Once the getter has created a CreditorReferenceType2, Tp is no longer Nothing. A Tp
            ' element therefore appears on the next write even if the caller only looked at it.
            If Me.objTp Is Nothing Then
                Me.objTp = New CreditorReferenceType2
            End If
            Return Me.objTp
        End Get
        Set(ByVal Value As CreditorReferenceType2)
            Me.objTp = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ref", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRef As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Ref() As String
        Get
            Return Me.objRef
        End Get
        Set(ByVal Value As String)
            Me.objRef = Value
        End Set
    End Property

End Class

''' <summary>
''' Purpose given as a code string or a proprietary string. Neither has a Specified flag, so
''' whichever fields are not Nothing are written. Keeping to one of the two is left to the caller.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="Purpose2Choice")> _
Public Class Purpose2Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As String
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As String)
            Me.objCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            Me.objPrtry = Value
        End Set
    End Property

End Class

#Region "OrganisationIdentification4"
''' <summary>
''' Organisation identifier as a BICOrBEI string, a list of Othr entries, or both. Only the list is
''' created lazily.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="OrganisationIdentification4")> _
Public Class OrganisationIdentification4

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BICOrBEI", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBICOrBEI As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BICOrBEI() As String
        Get
            Return Me.objBICOrBEI
        End Get
        Set(ByVal Value As String)
            Me.objBICOrBEI = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Othr", Type:=GetType(GenericOrganisationIdentification1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objOthrCollection As GenericOrganisationIdentification1Collection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property OthrCollection() As GenericOrganisationIdentification1Collection
        Get
            If Me.objOthrCollection Is Nothing Then
                Me.objOthrCollection = New GenericOrganisationIdentification1Collection
            End If
            Return Me.objOthrCollection
        End Get
        Set(ByVal Value As GenericOrganisationIdentification1Collection)
            Me.objOthrCollection = Value
        End Set
    End Property

End Class
#End Region

#Region "TotalsPerBankTransactionCode2"
''' <summary>
''' Totals for one bank transaction code: entry count, sum, net amount, credit/debit indicator,
''' forecast flag, the code itself and availability entries. Sum, TtlNetNtryAmt, CdtDbtInd and
''' FcstInd are value types, each with its own Specified flag raised only by its property setter.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TotalsPerBankTransactionCode2")> _
Public Class TotalsPerBankTransactionCode2

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="NbOfNtries", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNbOfNtries As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NbOfNtries() As String
        Get
            Return Me.objNbOfNtries
        End Get
        Set(ByVal Value As String)
            Me.objNbOfNtries = Value
        End Set
    End Property

    ''' <summary>
    ''' Mapped to xs:decimal, so the serializer writes the value in invariant form whatever the
    ''' thread's culture.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Sum", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSum As Decimal
    ''' <summary>
    ''' A new instance has objSum = 0 and this flag False, so no Sum element is written. After Sum =
    ''' 0D the flag is True and Sum is written as 0. This is how an explicit zero total is told
    ''' apart from an absent one.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objSumSpecified As Boolean


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Sum() As Decimal
        Get
            Return Me.objSum
        End Get
        Set(ByVal Value As Decimal)
            Me.objSum = Value
            Me.objSumSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TtlNetNtryAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="decimal", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTtlNetNtryAmt As Decimal
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTtlNetNtryAmtSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TtlNetNtryAmt() As Decimal
        Get
            Return Me.objTtlNetNtryAmt
        End Get
        Set(ByVal Value As Decimal)
            Me.objTtlNetNtryAmt = Value
            ' The amount and the indicator below have separate flags, so setting TtlNetNtryAmt
            ' does not put CdtDbtInd in the output. A caller who wants both written must assign
            ' both properties.
            Me.objTtlNetNtryAmtSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="CdtDbtInd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtInd As CreditDebitCode
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdtDbtIndSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property CdtDbtInd() As CreditDebitCode
        Get
            Return Me.objCdtDbtInd
        End Get
        Set(ByVal Value As CreditDebitCode)
            Me.objCdtDbtInd = Value
            ' Same rule as the other flags: an enum value assigned straight to objCdtDbtInd is not
            ' written until this flag is True.
            Me.objCdtDbtIndSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Written as the xs:boolean text true or false. Once the property has been set, False is
    ''' written too, since the flag and not the value controls output.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(ElementName:="FcstInd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="boolean", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFcstInd As Boolean
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFcstIndSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FcstInd() As Boolean
        Get
            Return Me.objFcstInd
        End Get
        Set(ByVal Value As Boolean)
            Me.objFcstInd = Value
            Me.objFcstIndSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="BkTxCd", Type:=GetType(BankTransactionCodeStructure4), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objBkTxCd As BankTransactionCodeStructure4

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property BkTxCd() As BankTransactionCodeStructure4
        Get
            ' The first read stores an empty BankTransactionCodeStructure4, which is then
            ' serialized as an empty BkTxCd element. Test objBkTxCd directly when only checking
            ' for presence.
            If Me.objBkTxCd Is Nothing Then
                Me.objBkTxCd = New BankTransactionCodeStructure4
            End If
            Return Me.objBkTxCd
        End Get
        Set(ByVal Value As BankTransactionCodeStructure4)
            Me.objBkTxCd = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Avlbty", Type:=GetType(CashBalanceAvailability2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAvlbtyCollection As CashBalanceAvailability2Collection

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property AvlbtyCollection() As CashBalanceAvailability2Collection
        Get
            If Me.objAvlbtyCollection Is Nothing Then
                Me.objAvlbtyCollection = New CashBalanceAvailability2Collection
            End If
            Return Me.objAvlbtyCollection
        End Get
        Set(ByVal Value As CashBalanceAvailability2Collection)
            Me.objAvlbtyCollection = Value
        End Set
    End Property


End Class
#End Region

#Region "ProprietaryQuantity1"
''' <summary>
''' Proprietary quantity: a type label in Tp and the amount in Qty, both as text. Qty is not a
''' number here, so it is written without formatting or validation.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="ProprietaryQuantity1")> _
Public Class ProprietaryQuantity1

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTp As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tp() As String
        Get
            Return Me.objTp
        End Get
        Set(ByVal Value As String)
            Me.objTp = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Qty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objQty As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Qty() As String
        Get
            Return Me.objQty
        End Get
        Set(ByVal Value As String)
            Me.objQty = Value
        End Set
    End Property

End Class
#End Region

#Region "TaxParty2"
''' <summary>
''' Tax party with three independent text identifiers, each omitted when Nothing, and an optional
''' authorisation block. Only Authstn is created lazily.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TaxParty2")> _
Public Class TaxParty2

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTaxId As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxId() As String
        Get
            Return Me.objTaxId
        End Get
        Set(ByVal Value As String)
            Me.objTaxId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="RegnId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objRegnId As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property RegnId() As String
        Get
            Return Me.objRegnId
        End Get
        Set(ByVal Value As String)
            Me.objRegnId = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="TaxTp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objTaxTp As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property TaxTp() As String
        Get
            Return Me.objTaxTp
        End Get
        Set(ByVal Value As String)
            Me.objTaxTp = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Authstn", Type:=GetType(TaxAuthorisation1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objAuthstn As TaxAuthorisation1

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Authstn() As TaxAuthorisation1
        Get
            ' Reading Authstn inserts an empty TaxAuthorisation1, which produces an Authstn
            ' element on the next write.
            If Me.objAuthstn Is Nothing Then
                Me.objAuthstn = New TaxAuthorisation1
            End If
            Return Me.objAuthstn
        End Get
        Set(ByVal Value As TaxAuthorisation1)
            Me.objAuthstn = Value
        End Set
    End Property

End Class
#End Region

#Region "TransactionQuantities1Choice"
''' <summary>
''' Quantity given as a FinancialInstrumentQuantityChoice under Qty or as a ProprietaryQuantity1
''' under Prtry. Both getters create on read, so reading Qty and then Prtry leaves both set and both
''' written.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="TransactionQuantities1Choice")> _
Public Class TransactionQuantities1Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Qty", Type:=GetType(FinancialInstrumentQuantityChoice), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objQty As FinancialInstrumentQuantityChoice

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Qty() As FinancialInstrumentQuantityChoice
        Get
            ' To learn which branch a deserialized message carried, test objQty and objPrtry
            ' against Nothing instead of reading the properties.
            If Me.objQty Is Nothing Then
                Me.objQty = New FinancialInstrumentQuantityChoice
            End If
            Return Me.objQty
        End Get
        Set(ByVal Value As FinancialInstrumentQuantityChoice)
            Me.objQty = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Type:=GetType(ProprietaryQuantity1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As ProprietaryQuantity1

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As ProprietaryQuantity1
        Get
            If Me.objPrtry Is Nothing Then
                Me.objPrtry = New ProprietaryQuantity1
            End If
            Return Me.objPrtry
        End Get
        Set(ByVal Value As ProprietaryQuantity1)
            Me.objPrtry = Value
        End Set
    End Property

End Class
#End Region

#Region "SecurityIdentification4Choice"
''' <summary>
''' Security identified by an ISIN string or by an AlternateSecurityIdentification2 under Prtry. The
''' ISIN is written exactly as stored.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="SecurityIdentification4Choice")> _
Public Class SecurityIdentification4Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ISIN", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objISIN As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ISIN() As String
        Get
            Return Me.objISIN
        End Get
        Set(ByVal Value As String)
            Me.objISIN = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Type:=GetType(AlternateSecurityIdentification2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As AlternateSecurityIdentification2

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As AlternateSecurityIdentification2
        Get
            ' Reading Prtry to find out whether a proprietary identifier exists creates an empty
            ' one, and that empty one is then written alongside any ISIN. Check objPrtry against
            ' Nothing instead.
            If Me.objPrtry Is Nothing Then
                Me.objPrtry = New AlternateSecurityIdentification2
            End If
            Return Me.objPrtry
        End Get
        Set(ByVal Value As AlternateSecurityIdentification2)
            Me.objPrtry = Value
        End Set
    End Property

End Class
#End Region

#Region "FromToAmountRange"
''' <summary>
''' Amount range with two bounds of the same type, AmountRangeBoundary1, told apart only by the
''' element names FrAmt and ToAmt. Nothing here compares or orders the two bounds.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="FromToAmountRange")> _
Public Class FromToAmountRange

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="FrAmt", Type:=GetType(AmountRangeBoundary1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objFrAmt As AmountRangeBoundary1

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property FrAmt() As AmountRangeBoundary1
        Get
            ' Each bound is created on its own. Reading FrAmt alone gives a range in which ToAmt
            ' is still Nothing and so is left out on write.
            If Me.objFrAmt Is Nothing Then
                Me.objFrAmt = New AmountRangeBoundary1
            End If
            Return Me.objFrAmt
        End Get
        Set(ByVal Value As AmountRangeBoundary1)
            Me.objFrAmt = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="ToAmt", Type:=GetType(AmountRangeBoundary1), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objToAmt As AmountRangeBoundary1

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ToAmt() As AmountRangeBoundary1
        Get
            If Me.objToAmt Is Nothing Then
                Me.objToAmt = New AmountRangeBoundary1
            End If
            Return Me.objToAmt
        End Get
        Set(ByVal Value As AmountRangeBoundary1)
            Me.objToAmt = Value
        End Set
    End Property

End Class
#End Region

#Region "CreditorReferenceType1Choice"
''' <summary>
''' Document type given as a DocumentType3Code enum in Cd or as a proprietary string. The enum uses
''' the same Specified flag handling as the other value-typed fields.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", TypeName:="CreditorReferenceType1Choice")> _
Public Class CreditorReferenceType1Choice

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCd As DocumentType3Code
    <System.Xml.Serialization.XmlIgnoreAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objCdSpecified As Boolean

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Cd() As DocumentType3Code
        Get
            Return Me.objCd
        End Get
        Set(ByVal Value As DocumentType3Code)
            Me.objCd = Value
            ' Without this line, a code set through the property would be dropped on write,
            ' because the serializer would still see the flag as False.
            Me.objCdSpecified = True
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, IsNullable:=False, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objPrtry As String

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Prtry() As String
        Get
            Return Me.objPrtry
        End Get
        Set(ByVal Value As String)
            Me.objPrtry = Value
        End Set
    End Property

End Class
#End Region

#End Region

End Namespace
