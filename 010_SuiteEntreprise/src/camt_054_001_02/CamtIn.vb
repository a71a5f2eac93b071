' Defines serializable data classes for a camt.054.001.02 XML document. Each class maps schema
' elements to public fields through XmlElementAttribute: the serializer reads and writes those
' fields, while code uses the XmlIgnore properties that wrap them. Repeated elements are held in
' typed wrappers over ArrayList, whose Add, Insert, Remove and Item members accept and cast to one
' element type. Reference-typed properties create an empty object the first time they are read, so
' a caller can fill nested parts without constructing them first. Value-typed elements are paired
' with a Specified flag that the property setter raises, and the serializer writes such an element
' only while its flag is True.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Security.Cryptography.X509Certificates
Imports Microsoft.VisualBasic

#Region "camt.054.001.02.V8"

Namespace camt_054_001_02

''' <summary>
''' Typed list of ReferredDocumentInformation3 items. It inherits ArrayList, so Count, Clear and
''' enumeration come from the base class, and the members below only narrow the element type that
''' callers see.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class ReferredDocumentInformation3Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends obj at the end and returns the same reference, so a caller can add an item and keep
    ''' filling it in one expression. Nothing is accepted and stored as an entry.
    ''' </summary>
    Public Function Add( _
     ByVal obj As ReferredDocumentInformation3) As ReferredDocumentInformation3
        MyBase.Add(obj)
        Return obj
    End Function

    ''' <summary>
    ''' Builds a new empty item, appends it through the typed overload and returns it for the caller
    ''' to fill in. Each call grows Count by one.
    ''' </summary>
    Public Function Add() As ReferredDocumentInformation3
        Return Add(New ReferredDocumentInformation3)
    End Function

    ''' <summary>
    ''' Index may range from 0 to Count inclusive, and inserting at Count appends. Any other value
    ''' makes ArrayList throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As ReferredDocumentInformation3)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removes only the first entry that ArrayList finds equal to obj. An item that is not in the
    ''' list leaves the list unchanged and raises no error.
    ''' </summary>
    Public Sub Remove(ByVal obj As ReferredDocumentInformation3)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Default property, so list(i) reads and writes entries. The index must be from 0 to Count -
    ''' 1, or ArrayList throws ArgumentOutOfRangeException.
    ''' </summary>
    Default Public Property Item( _
                           ByVal index As Integer) As ReferredDocumentInformation3
        Get
            ' The cast back to the item type succeeds for entries added through the typed members
            ' and for Nothing. An entry of another type stored through the base ArrayList would
            ' make CType throw InvalidCastException here.
            Return CType(MyBase.Item(index), ReferredDocumentInformation3)
        End Get
        Set(ByVal Value As ReferredDocumentInformation3)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed string list for repeated AddtlInf elements. Unlike the object lists, it has no
''' parameterless Add, because a new item is just a string value.
''' </summary>
<Serializable(),  _
EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class AddtlInfCollection
    Inherits ArrayList

    ''' <summary>
    ''' Returns the same string so the call can be used inline. Nothing is stored as an entry.
    ''' </summary>
    Public Function Add( _
     ByVal obj As String) As String
        MyBase.Add(obj)
        Return obj
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As String)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As String)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As String
        Get
            ' Strings are reference types, so a Nothing entry comes back as Nothing instead of
            ' throwing.
            Return CType(MyBase.Item(index), String)
        End Get
        Set(ByVal Value As String)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same typed ArrayList wrapper as above, for AmountAndCurrencyExchangeDetails4 items, with both
''' Add overloads.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class AmountAndCurrencyExchangeDetails4Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As AmountAndCurrencyExchangeDetails4) As AmountAndCurrencyExchangeDetails4
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As AmountAndCurrencyExchangeDetails4
        Return Add(New AmountAndCurrencyExchangeDetails4)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As AmountAndCurrencyExchangeDetails4)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As AmountAndCurrencyExchangeDetails4)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As AmountAndCurrencyExchangeDetails4
        Get
            Return CType(MyBase.Item(index), AmountAndCurrencyExchangeDetails4)
        End Get
        Set(ByVal Value As AmountAndCurrencyExchangeDetails4)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for TaxRecord1 items. TaxInformation3 holds one of these behind RcrdCollection.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class TaxRecord1Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As TaxRecord1) As TaxRecord1
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As TaxRecord1
        Return Add(New TaxRecord1)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As TaxRecord1)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As TaxRecord1)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As TaxRecord1
        Get
            Return CType(MyBase.Item(index), TaxRecord1)
        End Get
        Set(ByVal Value As TaxRecord1)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for CashBalanceAvailability2 items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class CashBalanceAvailability2Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As CashBalanceAvailability2) As CashBalanceAvailability2
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As CashBalanceAvailability2
        Return Add(New CashBalanceAvailability2)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As CashBalanceAvailability2)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As CashBalanceAvailability2)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As CashBalanceAvailability2
        Get
            Return CType(MyBase.Item(index), CashBalanceAvailability2)
        End Get
        Set(ByVal Value As CashBalanceAvailability2)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' String list built the same way as AddtlInfCollection, with no parameterless Add.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class UstrdCollection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As String) As String
        MyBase.Add(obj)
        Return obj
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As String)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As String)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As String
        Get
            Return CType(MyBase.Item(index), String)
        End Get
        Set(ByVal Value As String)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for TransactionQuantities1Choice items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class TransactionQuantities1ChoiceCollection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As TransactionQuantities1Choice) As TransactionQuantities1Choice
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As TransactionQuantities1Choice
        Return Add(New TransactionQuantities1Choice)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As TransactionQuantities1Choice)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As TransactionQuantities1Choice)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As TransactionQuantities1Choice
        Get
            Return CType(MyBase.Item(index), TransactionQuantities1Choice)
        End Get
        Set(ByVal Value As TransactionQuantities1Choice)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for TotalsPerBankTransactionCode2 items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class TotalsPerBankTransactionCode2Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As TotalsPerBankTransactionCode2) As TotalsPerBankTransactionCode2
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As TotalsPerBankTransactionCode2
        Return Add(New TotalsPerBankTransactionCode2)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As TotalsPerBankTransactionCode2)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As TotalsPerBankTransactionCode2)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As TotalsPerBankTransactionCode2
        Get
            Return CType(MyBase.Item(index), TotalsPerBankTransactionCode2)
        End Get
        Set(ByVal Value As TotalsPerBankTransactionCode2)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for EntryTransaction2 items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class EntryTransaction2Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As EntryTransaction2) As EntryTransaction2
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As EntryTransaction2
        Return Add(New EntryTransaction2)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As EntryTransaction2)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As EntryTransaction2)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As EntryTransaction2
        Get
            Return CType(MyBase.Item(index), EntryTransaction2)
        End Get
        Set(ByVal Value As EntryTransaction2)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for GenericOrganisationIdentification1 items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class GenericOrganisationIdentification1Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As GenericOrganisationIdentification1) As GenericOrganisationIdentification1
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As GenericOrganisationIdentification1
        Return Add(New GenericOrganisationIdentification1)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As GenericOrganisationIdentification1)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As GenericOrganisationIdentification1)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As GenericOrganisationIdentification1
        Get
            Return CType(MyBase.Item(index), GenericOrganisationIdentification1)
        End Get
        Set(ByVal Value As GenericOrganisationIdentification1)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Same wrapper for RemittanceLocation2 items.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
Public Class RemittanceLocation2Collection
    Inherits ArrayList

    Public Function Add( _
     ByVal obj As RemittanceLocation2) As RemittanceLocation2
        MyBase.Add(obj)
        Return obj
    End Function

    Public Function Add() As RemittanceLocation2
        Return Add(New RemittanceLocation2)
    End Function

    Public Sub Insert(ByVal index As Integer, _
              ByVal obj As RemittanceLocation2)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As RemittanceLocation2)
        MyBase.Remove(obj)
    End Sub

    Default Public Property Item( _
                           ByVal index As Integer) As RemittanceLocation2
        Get
            Return CType(MyBase.Item(index), RemittanceLocation2)
        End Get
        Set(ByVal Value As RemittanceLocation2)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Holds the two alternatives Cd and Prtry of a schema choice as plain string fields. Because
''' IsNullable is False, a field left as Nothing produces no element. Setting only one field
''' therefore yields a single alternative, while setting both writes both elements in field order.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="FinancialIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class FinancialIdentificationSchemeName1Choice

#Region "Implementation of FinancialIdentificationSchemeName1Choice"

    ''' <summary>
    ''' The serializer reads and writes this public field directly. The Cd property wraps it for
    ''' code and is marked XmlIgnore, so the element is not emitted a second time under the
    ''' property's name.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objCd As String

    <XmlIgnore()> _
    Public Property Cd() As String
        Get
            Return objCd
        End Get
        Set(ByVal Value As String)
            objCd = Value
        End Set
    End Property


    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objPrtry As String

    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return objPrtry
        End Get
        Set(ByVal Value As String)
            objPrtry = Value
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Carries BdryAmt and Incl as value types, which cannot be Nothing. Each one therefore has a
''' Specified flag that tells the serializer whether the element exists.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="AmountRangeBoundary1", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class AmountRangeBoundary1

#Region "Implementation of AmountRangeBoundary1"

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="BdryAmt", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objBdryAmt As Decimal

    ''' <summary>
    ''' Follows the serializer's member-name-plus-Specified convention for objBdryAmt. While the
    ''' flag is False, BdryAmt is left out on write; after a read, it is True only if the element
    ''' was present. Its own XmlIgnore keeps the flag itself out of the XML.
    ''' </summary>
    <XmlIgnore(), _
     EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public objBdryAmtSpecified As Boolean

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Incl", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="boolean", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objIncl As Boolean


    <XmlIgnore(), _
     EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public objInclSpecified As Boolean


    ''' <summary>
    ''' The getter returns the stored value even when it is unspecified, and that value defaults to
    ''' 0. Check objBdryAmtSpecified to tell an absent amount from a zero one.
    ''' </summary>
    <XmlIgnore()> _
    Public Property BdryAmt() As Decimal
        Get
            Return objBdryAmt
        End Get
        Set(ByVal Value As Decimal)
            objBdryAmt = Value
            ' Raising the flag here is what makes an assigned amount appear in output. Writing
            ' objBdryAmt directly leaves the flag unchanged, so a value set that way is not
            ' written while the flag is False.
            objBdryAmtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Incl defaults to False, which is the same as an explicit False, so objInclSpecified is the
    ''' only way to tell whether the element was given.
    ''' </summary>
    <XmlIgnore()> _
    Public Property Incl() As Boolean
        Get
            Return objIncl
        End Get
        Set(ByVal Value As Boolean)
            objIncl = Value
            objInclSpecified = True
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Same two-string choice layout as FinancialIdentificationSchemeName1Choice: an unset alternative
''' is simply left out of the XML.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="PersonIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class PersonIdentificationSchemeName1Choice

#Region "Implementation of PersonIdentificationSchemeName1Choice"

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objCd As String

    <XmlIgnore()> _
    Public Property Cd() As String
        Get
            Return objCd
        End Get
        Set(ByVal Value As String)
            objCd = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objPrtry As String


    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return objPrtry
        End Get
        Set(ByVal Value As String)
            objPrtry = Value
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Same two-string choice layout as the other SchemeName choice classes, with Cd and Prtry written
''' in that order when set.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="OrganisationIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class OrganisationIdentificationSchemeName1Choice

#Region "Implementation of OrganisationIdentificationSchemeName1Choice"



    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objCd As String


    <XmlIgnore()> _
    Public Property Cd() As String
        Get
            Return objCd
        End Get
        Set(ByVal Value As String)
            objCd = Value
        End Set
    End Property


    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objPrtry As String


    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return objPrtry
        End Get
        Set(ByVal Value As String)
            objPrtry = Value
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Same Cd and Prtry choice layout, applied to the input channel element.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="TechnicalInputChannel1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class TechnicalInputChannel1Choice

#Region "Implementation of TechnicalInputChannel1Choice"

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objCd As String

    <XmlIgnore()> _
    Public Property Cd() As String
        Get
            Return objCd
        End Get
        Set(ByVal Value As String)
            objCd = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Prtry", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objPrtry As String

    <XmlIgnore()> _
    Public Property Prtry() As String
        Get
            Return objPrtry
        End Get
        Set(ByVal Value As String)
            objPrtry = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Groups party, amount, date, sequence and record parts of a tax block. Nested objects are created
''' on the first read of their properties, and the value-typed Dt and SeqNb rely on Specified flags.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="TaxInformation3", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class TaxInformation3

#Region "Implementation of TaxInformation3"

    ''' <summary>
    ''' Type:=GetType(TaxParty1) tells the serializer which class to create when reading Cdtr. With
    ''' IsNullable False, a Nothing field writes no element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Cdtr", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(TaxParty1), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objCdtr As TaxParty1

    <XmlIgnore()> _
    Public Property Cdtr() As TaxParty1
        Get
            ' Creates an empty TaxParty1 on first read, so callers can set nested values without a
            ' null check. As a side effect, just reading the property makes objCdtr non-Nothing,
            ' and the serializer then writes a Cdtr element, empty or not. Test objCdtr directly
            ' to check whether the element is present.
            If objCdtr Is Nothing Then
                objCdtr = New TaxParty1
            End If
            Return objCdtr
        End Get
        Set(ByVal Value As TaxParty1)
            objCdtr = Value
        End Set
    End Property

    ''' <summary>
    ''' Dbtr uses TaxParty2, a different class from the TaxParty1 used by Cdtr, and follows the same
    ''' lazy-creation rule.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Dbtr", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(TaxParty2), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objDbtr As TaxParty2


    <XmlIgnore()> _
    Public Property Dbtr() As TaxParty2
        Get
            If objDbtr Is Nothing Then
                objDbtr = New TaxParty2
            End If
            Return objDbtr
        End Get
        Set(ByVal Value As TaxParty2)
            objDbtr = Value
        End Set
    End Property

    ''' <summary>
    ''' String elements carry no Specified flag. Nothing means the element is absent, while an empty
    ''' string writes an empty element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="AdmstnZn", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objAdmstnZn As String


    <XmlIgnore()> _
    Public Property AdmstnZn() As String
        Get
            Return objAdmstnZn
        End Get
        Set(ByVal Value As String)
            objAdmstnZn = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="RefNb", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objRefNb As String


    <XmlIgnore()> _
    Public Property RefNb() As String
        Get
            Return objRefNb
        End Get
        Set(ByVal Value As String)
            objRefNb = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Mtd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objMtd As String

    <XmlIgnore()> _
    Public Property Mtd() As String
        Get
            Return objMtd
        End Get
        Set(ByVal Value As String)
            objMtd = Value
        End Set
    End Property

    ''' <summary>
    ''' TtlTaxblBaseAmt and TtlTaxAmt share one amount type but are separate fields, so each lazily
    ''' created object is independent of the other.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="TtlTaxblBaseAmt", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objTtlTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount


    <XmlIgnore()> _
    Public Property TtlTaxblBaseAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If objTtlTaxblBaseAmt Is Nothing Then
                objTtlTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return objTtlTaxblBaseAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            objTtlTaxblBaseAmt = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="TtlTaxAmt", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objTtlTaxAmt As ActiveOrHistoricCurrencyAndAmount


    <XmlIgnore()> _
    Public Property TtlTaxAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If objTtlTaxAmt Is Nothing Then
                objTtlTaxAmt = New ActiveOrHistoricCurrencyAndAmount
            End If
            Return objTtlTaxAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            objTtlTaxAmt = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to the time the object was built, but objDtSpecified starts False, so this default
    ''' is written only once the flag is raised. Deserializing input with no Dt element also leaves
    ''' this construction-time value in place. DataType date means only the date part is written and
    ''' the time is dropped.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Dt", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="date", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objDt As DateTime = DateTime.Now

    ''' <summary>
    ''' Raised by both the Dt and DtUtc setters, and read by the serializer to decide whether Dt is
    ''' written.
    ''' </summary>
    <XmlIgnore(), _
     EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public objDtSpecified As Boolean

    <XmlIgnore()> _
    Public Property Dt() As DateTime
        Get
            Return objDt
        End Get
        Set(ByVal Value As DateTime)
            objDt = Value
            objDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' Converts between UTC and the machine's local time zone around the stored value, which is
    ''' kept in local terms.
    ''' </summary>
    <XmlIgnore()> _
    Public Property DtUtc() As DateTime
        Get
            ' ToUniversalTime treats a Local or Unspecified value as local time and shifts it by
            ' the zone offset. For example, in a UTC+2 zone a stored 01:00 reads back as 23:00 on
            ' the previous day.
            Return objDt.ToUniversalTime
        End Get
        Set(ByVal Value As DateTime)
            ' ToLocalTime treats an Unspecified value as UTC, so a local time passed here is
            ' shifted too. For example, 23:00 UTC set in a UTC+2 zone is stored as 01:00 the next
            ' day, and that later date is what the serializer writes.
            objDt = Value.ToLocalTime
            objDtSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' SeqNb is a decimal element with its own Specified flag, so 0 and absent stay distinct, just
    ''' as for BdryAmt.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="SeqNb", IsNullable:=False, Form:=XmlSchemaForm.Qualified, DataType:="decimal", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objSeqNb As Decimal

    <XmlIgnore(), _
     EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public objSeqNbSpecified As Boolean


    <XmlIgnore()> _
    Public Property SeqNb() As Decimal
        Get
            Return objSeqNb
        End Get
        Set(ByVal Value As Decimal)
            objSeqNb = Value
            objSeqNbSpecified = True
        End Set
    End Property

    ''' <summary>
    ''' XmlElementAttribute on a list field makes each TaxRecord1 a repeated Rcrd element directly
    ''' inside TaxInformation3, with no wrapping element. An empty or Nothing list writes nothing.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Rcrd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(TaxRecord1), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objRcrdCollection As TaxRecord1Collection

    ''' <summary>
    ''' Lazy creation lets callers use RcrdCollection.Add() without assigning a list first. Unlike
    ''' the single-object properties, an empty list created this way adds nothing to the output.
    ''' </summary>
    <XmlIgnore()> _
    Public Property RcrdCollection() As TaxRecord1Collection
        Get
            If objRcrdCollection Is Nothing Then
                objRcrdCollection = New TaxRecord1Collection
            End If
            Return objRcrdCollection
        End Get
        Set(ByVal Value As TaxRecord1Collection)
            objRcrdCollection = Value
        End Set
    End Property

#End Region
End Class

''' <summary>
''' Nests a BankTransactionCodeStructure4, a PartyIdentification32, a ReturnReason5Choice and a
''' repeated AddtlInf string list, each created on the first read of its property.
''' </summary>
<Serializable(),  _
 EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
 XmlTypeAttribute(TypeName:="ReturnReasonInformation10", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
Public Class ReturnReasonInformation10

#Region "Implementation of ReturnReasonInformation10"

    ''' <summary>
    ''' Reading OrgnlBkTxCd, Orgtr or Rsn creates the nested object, and the serializer then writes
    ''' the corresponding element even if it is empty.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="OrgnlBkTxCd", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(BankTransactionCodeStructure4), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objOrgnlBkTxCd As BankTransactionCodeStructure4

    <XmlIgnore()> _
    Public Property OrgnlBkTxCd() As BankTransactionCodeStructure4
        Get
            If objOrgnlBkTxCd Is Nothing Then
                objOrgnlBkTxCd = New BankTransactionCodeStructure4
            End If
            Return objOrgnlBkTxCd
        End Get
        Set(ByVal Value As BankTransactionCodeStructure4)
            objOrgnlBkTxCd = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Orgtr", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(PartyIdentification32), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objOrgtr As PartyIdentification32

    <XmlIgnore()> _
    Public Property Orgtr() As PartyIdentification32
        Get
            If objOrgtr Is Nothing Then
                objOrgtr = New PartyIdentification32
            End If
            Return objOrgtr
        End Get
        Set(ByVal Value As PartyIdentification32)
            objOrgtr = Value
        End Set
    End Property

    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="Rsn", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(ReturnReason5Choice), Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objRsn As ReturnReason5Choice

    <XmlIgnore()> _
    Public Property Rsn() As ReturnReason5Choice
        Get
            If objRsn Is Nothing Then
                objRsn = New ReturnReason5Choice
            End If
            Return objRsn
        End Get
        Set(ByVal Value As ReturnReason5Choice)
            objRsn = Value
        End Set
    End Property

    ''' <summary>
    ''' Each string in the list becomes its own AddtlInf text element, in list order and with no
    ''' surrounding element.
    ''' </summary>
    <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
     XmlElementAttribute(ElementName:="AddtlInf", IsNullable:=False, Form:=XmlSchemaForm.Qualified, Type:=GetType(String), DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02")> _
    Public objAddtlInfCollection As AddtlInfCollection

    ''' <summary>
    ''' Once created, the same list instance is returned on every read, so items added through this
    ''' property are kept in objAddtlInfCollection.
    ''' </summary>
    <XmlIgnore()> _
    Public Property AddtlInfCollection() As AddtlInfCollection
        Get
            If objAddtlInfCollection Is Nothing Then
                objAddtlInfCollection = New AddtlInfCollection
            End If
            Return objAddtlInfCollection
        End Get
        Set(ByVal Value As AddtlInfCollection)
            objAddtlInfCollection = Value
        End Set
    End Property

#End Region
End Class

End Namespace

#End Region
