' Option Strict Off lets the file rely on implicit narrowing and late binding. The classes model
' part of an ISO 20022 pain.001.001.02 credit transfer message, and XmlSerializer maps them to and
' from XML in that schema's namespace. Each element lives in a public field that carries the
' XmlElement mapping; the serializer reads and writes only these fields. A same-named property
' marked XmlIgnore gives code access to each field. Repeating elements sit in ArrayList subclasses
' whose typed Add, Insert, Remove and indexer cast to and from Object. Optional value elements
' pair with a Specified flag that their setter raises, and many object getters create an empty
' child on first read.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Collections

Namespace SCTv3

    ''' <summary>
    ''' StructuredRemittanceInformation6 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class StructuredRemittanceInformation6Collection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Appends obj and returns the same reference, so a caller can build an entry and keep
        ''' using it in one expression. This overload only narrows the parameter type.
        ''' ArrayList.Add(Object) can still be reached through a base-typed reference, and an entry
        ''' of another type added that way fails later in the typed indexer's cast.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As StructuredRemittanceInformation6) As StructuredRemittanceInformation6
            MyBase.Add(obj)
            Return obj
        End Function
        ''' <summary>
        ''' Creates a default StructuredRemittanceInformation6, appends it through the typed Add,
        ''' and returns it so the caller can fill its fields in place. For example, when Count was
        ''' 2, the new entry lands at index 2 and Count becomes 3.
        ''' </summary>
        Public Overloads Function Add() As StructuredRemittanceInformation6
            Return Add(New StructuredRemittanceInformation6)
        End Function
        ''' <summary>
        ''' index must lie between 0 and Count inclusive, or ArrayList throws
        ''' ArgumentOutOfRangeException. Inserting at Count acts like Add. Later entries shift up by
        ''' one, which changes the order in which they are written as XML elements.
        ''' </summary>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As StructuredRemittanceInformation6)
            MyBase.Insert(index, obj)
        End Sub
        ''' <summary>
        ''' Removes only the first entry equal to obj under Object.Equals, which for a class without
        ''' an override means the same reference. If nothing matches, the list is left unchanged and
        ''' no error is raised.
        ''' </summary>
        Public Overloads Sub Remove(ByVal obj As StructuredRemittanceInformation6)
            MyBase.Remove(obj)
        End Sub
        ''' <summary>
        ''' As the default property, coll(i) reads and writes entries directly. An index below 0 or
        ''' at or above Count throws ArgumentOutOfRangeException from ArrayList.
        ''' </summary>
        Default Public Overloads Property Item(ByVal index As Integer) As StructuredRemittanceInformation6
            Get
                ' CType of a Nothing entry yields Nothing. An entry of any other type raises
                ' InvalidCastException here, on read, rather than when it was stored.
                Return CType(MyBase.Item(index), StructuredRemittanceInformation6)
            End Get
            Set(ByVal value As StructuredRemittanceInformation6)
                ' Replaces the entry at index with value, which may be Nothing; the list does no
                ' null check of its own.
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' PaymentInstructionInformation1 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class PaymentInstructionInformation1Collection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Backs pain_001_001_02.PmtInfCollection, so the order of Add calls is the order in which
        ''' PmtInf elements appear in the serialized document.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As PaymentInstructionInformation1) As PaymentInstructionInformation1
            MyBase.Add(obj)
            Return obj
        End Function
        ''' <summary>
        ''' The returned PaymentInstructionInformation1 is already in the list. The list holds its
        ''' reference, so changes made to it afterwards show up when the document is serialized.
        ''' </summary>
        Public Overloads Function Add() As PaymentInstructionInformation1
            Return Add(New PaymentInstructionInformation1)
        End Function
        ''' <summary>
        ''' Accepts 0 through Count; any other index throws ArgumentOutOfRangeException, and the
        ''' entry at index and those after it move up one place.
        ''' </summary>
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PaymentInstructionInformation1)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As PaymentInstructionInformation1)
            ' Matches by Equals and removes only the first match. A reference that is not in the
            ' list is ignored silently.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As PaymentInstructionInformation1
            Get
                ' Casts the stored Object back to PaymentInstructionInformation1. A foreign entry
                ' put in through the untyped base members throws InvalidCastException at this
                ' point.
                Return CType(MyBase.Item(index), PaymentInstructionInformation1)
            End Get
            Set(ByVal value As PaymentInstructionInformation1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' CreditTransferTransactionInformation1 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class CreditTransferTransactionInformation1Collection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Returns the argument unchanged after appending it, so the same transaction object can be
        ''' added and then configured by the caller.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As CreditTransferTransactionInformation1) As CreditTransferTransactionInformation1
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As CreditTransferTransactionInformation1
            ' Adds a fresh CreditTransferTransactionInformation1 at the end, at index Count minus
            ' one after the call, and returns it for filling.
            Return Add(New CreditTransferTransactionInformation1)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CreditTransferTransactionInformation1)
            MyBase.Insert(index, obj)
        End Sub
        ''' <summary>
        ''' A reference that is not in the list leaves the list unchanged, and no exception is
        ''' raised.
        ''' </summary>
        Public Overloads Sub Remove(ByVal obj As CreditTransferTransactionInformation1)
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As CreditTransferTransactionInformation1
            Get
                ' Returns Nothing for a null entry, and throws InvalidCastException for an entry
                ' of another type.
                Return CType(MyBase.Item(index), CreditTransferTransactionInformation1)
            End Get
            Set(ByVal value As CreditTransferTransactionInformation1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' TaxDetails collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class TaxDetailsCollection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Backs TaxInformation2.TaxTpInfCollection; each TaxDetails entry is written as one
        ''' TaxTpInf element, in list order.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As TaxDetails) As TaxDetails
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As TaxDetails
            ' Creates, appends and returns a default TaxDetails, so a tax line can be added and
            ' filled without a separate constructor call.
            Return Add(New TaxDetails)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As TaxDetails)
            ' Insert at 0 puts the new entry first among the TaxTpInf elements; an index past
            ' Count throws ArgumentOutOfRangeException.
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As TaxDetails)
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As TaxDetails
            Get
                ' Casts back from Object, so the list can only be read safely if every entry came
                ' in through the typed members.
                Return CType(MyBase.Item(index), TaxDetails)
            End Get
            Set(ByVal value As TaxDetails)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RegulatoryReporting2 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class RegulatoryReporting2Collection
        Inherits System.Collections.ArrayList
        Public Overloads Function Add(ByVal obj As RegulatoryReporting2) As RegulatoryReporting2
            ' Same Add-and-return pattern as the other collections: the stored reference is
            ' returned, so the caller can go on editing the same RegulatoryReporting2.
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As RegulatoryReporting2
            ' Appends a new default RegulatoryReporting2 and returns it.
            Return Add(New RegulatoryReporting2)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As RegulatoryReporting2)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As RegulatoryReporting2)
            ' Removes the first entry equal to obj by Equals, which here is reference identity
            ' unless RegulatoryReporting2 overrides it.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As RegulatoryReporting2
            Get
                ' An index outside 0 to Count minus one throws ArgumentOutOfRangeException before
                ' the cast is reached.
                Return CType(MyBase.Item(index), RegulatoryReporting2)
            End Get
            Set(ByVal value As RegulatoryReporting2)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' AdrLine collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class AdrLineCollection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Holds plain strings, so no parameterless Add exists. Adding Nothing stores a null entry,
        ''' and the indexer's CType then returns Nothing for it.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As String) As String
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
            MyBase.Insert(index, obj)
        End Sub
        ''' <summary>
        ''' String.Equals compares by value, so Remove("x") deletes the first entry whose text is x,
        ''' even if it is a different string instance.
        ''' </summary>
        Public Overloads Sub Remove(ByVal obj As String)
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As String
            Get
                ' Converts the stored Object with CType. Under Option Strict Off, a non-string
                ' entry that VB can convert, such as a number, comes back as its text rather than
                ' throwing.
                Return CType(MyBase.Item(index), String)
            End Get
            Set(ByVal value As String)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' RemittanceLocation1 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class RemittanceLocation1Collection
        Inherits System.Collections.ArrayList
        Public Overloads Function Add(ByVal obj As RemittanceLocation1) As RemittanceLocation1
            ' Keeps the reference that was passed in and hands it back, so a RemittanceLocation1
            ' built elsewhere can be added and then adjusted.
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As RemittanceLocation1
            ' Uses the RemittanceLocation1 class declared further down. Its enum and flag start at
            ' their defaults, so no RmtLctnMtd is written until the caller sets it.
            Return Add(New RemittanceLocation1)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As RemittanceLocation1)
            ' Positions run from 0 to Count; inserting at Count appends.
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As RemittanceLocation1)
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As RemittanceLocation1
            Get
                ' Returns the RemittanceLocation1 reference itself, so changing the returned
                ' object changes the list entry.
                Return CType(MyBase.Item(index), RemittanceLocation1)
            End Get
            Set(ByVal value As RemittanceLocation1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Authstn collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class AuthstnCollection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' A string list with no parameterless Add, because a new String would carry no content;
        ''' each call appends one text value.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As String) As String
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As String)
            ' Value comparison applies: two equal texts are indistinguishable here, and only the
            ' earliest one is removed.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As String
            Get
                ' A null entry returns Nothing, and a convertible non-string entry is converted,
                ' not rejected.
                Return CType(MyBase.Item(index), String)
            End Get
            Set(ByVal value As String)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' InstructionForCreditorAgent1 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class InstructionForCreditorAgent1Collection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Appends and returns the InstructionForCreditorAgent1 unchanged; duplicates are allowed,
        ''' and the same reference added twice appears twice.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As InstructionForCreditorAgent1) As InstructionForCreditorAgent1
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As InstructionForCreditorAgent1
            ' Returns a new default instance that is already stored at the end of the list.
            Return Add(New InstructionForCreditorAgent1)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As InstructionForCreditorAgent1)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As InstructionForCreditorAgent1)
            ' When the same reference was added twice, one call removes only the first occurrence.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As InstructionForCreditorAgent1
            Get
                ' Typed read of the entry at index; Nothing entries come back as Nothing.
                Return CType(MyBase.Item(index), InstructionForCreditorAgent1)
            End Get
            Set(ByVal value As InstructionForCreditorAgent1)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' ReferredDocumentAmount1Choice collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentAmount1ChoiceCollection
        Inherits System.Collections.ArrayList
        Public Overloads Function Add(ByVal obj As ReferredDocumentAmount1Choice) As ReferredDocumentAmount1Choice
            ' Stores the ReferredDocumentAmount1Choice reference as given; the list does no check
            ' on which member of the choice is filled.
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As ReferredDocumentAmount1Choice
            ' Creates a default ReferredDocumentAmount1Choice, appends it, and returns it for the
            ' caller to fill.
            Return Add(New ReferredDocumentAmount1Choice)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ReferredDocumentAmount1Choice)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As ReferredDocumentAmount1Choice)
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As ReferredDocumentAmount1Choice
            Get
                ' Throws InvalidCastException if an untyped base call stored something other than
                ' a ReferredDocumentAmount1Choice.
                Return CType(MyBase.Item(index), ReferredDocumentAmount1Choice)
            End Get
            Set(ByVal value As ReferredDocumentAmount1Choice)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Ustrd collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class UstrdCollection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Each string appended here is one entry of a text list; the order of Add calls is the
        ''' list order.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As String) As String
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As String)
            ' Removes the first entry with equal text; a missing value leaves the list as it was.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As String
            Get
                ' CType on a null entry gives Nothing, so callers reading this list should expect
                ' null strings if Nothing was ever added.
                Return CType(MyBase.Item(index), String)
            End Get
            Set(ByVal value As String)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' PersonIdentification3 collection
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class PersonIdentification3Collection
        Inherits System.Collections.ArrayList
        ''' <summary>
        ''' Backs Party2Choice.PrvtIdCollection; each PersonIdentification3 becomes one PrvtId
        ''' element, in list order.
        ''' </summary>
        Public Overloads Function Add(ByVal obj As PersonIdentification3) As PersonIdentification3
            MyBase.Add(obj)
            Return obj
        End Function
        Public Overloads Function Add() As PersonIdentification3
            ' Appends a fresh PersonIdentification3 and returns it, so a private identification
            ' can be added and filled in two steps.
            Return Add(New PersonIdentification3)
        End Function
        Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PersonIdentification3)
            MyBase.Insert(index, obj)
        End Sub
        Public Overloads Sub Remove(ByVal obj As PersonIdentification3)
            ' Matches by Equals and removes at most one entry.
            MyBase.Remove(obj)
        End Sub
        Default Public Overloads Property Item(ByVal index As Integer) As PersonIdentification3
            Get
                ' Returns the stored PersonIdentification3; an index outside 0 to Count minus one
                ' throws ArgumentOutOfRangeException.
                Return CType(MyBase.Item(index), PersonIdentification3)
            End Get
            Set(ByVal value As PersonIdentification3)
                MyBase.Item(index) = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This component implement SimpleIdentification PaymentInformationInstruction Id specific Pain001001002
    ''' </summary>
    <System.Serializable(), _
     XmlType("SimpleIdentificationInformation2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
           System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class SimpleIdentificationInformation2


        ''' <summary>
        ''' Define the Id data element
        ''' </summary>
        <XmlElement(ElementName:="Id", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _Id As String
        ''' <summary>
        ''' Provide access property to the Id data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property Id() As String
            Get
                ' Returns the public _Id field, the member XmlSerializer maps; the property is
                ' XmlIgnore, so Id is written once. A Nothing Id is left out of the output, while
                ' an empty string is written as an empty Id element.
                Return _Id
            End Get
            Set(ByVal value As String)
                _Id = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Specific PaymentInstructionInformation (PaymentInformation in iso) Pain00100102
    ''' </summary>
    <System.Serializable(), _
    XmlType("pain_001_001_02", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
   Public Class pain_001_001_02

        ''' <summary>
        ''' Define the Grouph Header Information data element (pointed to Specific GrouphHeader)
        ''' </summary>
        <XmlElement(Type:=GetType(GroupHeader1), ElementName:="GrpHdr", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
                EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
                Public _GrpHdr As GroupHeader1

        ''' <summary>
        ''' Provide access property to the GrpHdr data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property GrpHdr() As GroupHeader1
            Get
                ' Creates an empty GroupHeader1 on first read, so merely reading GrpHdr makes
                ' _GrpHdr non-null, and a GrpHdr element is then written. To test whether a header
                ' is present without this effect, check _GrpHdr directly.
                If _GrpHdr Is Nothing Then
                    _GrpHdr = New GroupHeader1
                End If
                Return _GrpHdr
            End Get
            Set(ByVal Value As GroupHeader1)
                ' Assigning Nothing makes the serializer omit GrpHdr, but the next read of the
                ' property recreates an empty header.
                _GrpHdr = Value
            End Set
        End Property

        ''' <summary>
        ''' Define the PaymentInstructionInformation (PaymentInformation in iso) collection
        ''' </summary>
        <XmlElement(Type:=GetType(PaymentInstructionInformation1), ElementName:="PmtInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _PmtInfCollection As PaymentInstructionInformation1Collection

        ''' <summary>
        ''' Provide access property to the PmtInfCollection data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property PmtInfCollection() As PaymentInstructionInformation1Collection
            Get
                ' With XmlElement on a list, each entry is written directly under the parent
                ' without a wrapper. An empty collection therefore produces no PmtInf element, so
                ' creating it on read does not change the output.
                If _PmtInfCollection Is Nothing Then
                    _PmtInfCollection = New PaymentInstructionInformation1Collection
                End If
                Return _PmtInfCollection
            End Get
            Set(ByVal Value As PaymentInstructionInformation1Collection)
                ' Swaps in another collection object; entries held only by the previous collection
                ' no longer belong to this document.
                _PmtInfCollection = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Specific TaxType (without Dbtr) Pain00100102
    ''' </summary>
    <System.Serializable(), _
    XmlType("TaxType", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
   Public Class TaxType

        ''' <summary>
        ''' Define the CtgyDesc data element
        ''' </summary>
        <XmlElement(ElementName:="CtgyDesc", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _CtgyDesc As String
        ''' <summary>
        ''' Provide access property to the CtgyDesc data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property CtgyDesc() As String
            Get
                ' A Nothing value omits CtgyDesc on write, and an empty string writes an empty
                ' element.
                Return _CtgyDesc
            End Get
            Set(ByVal value As String)
                _CtgyDesc = value
            End Set
        End Property

        ''' <summary>
        ''' Define the Rate data element
        ''' </summary>
        <XmlElement(ElementName:="Rate", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="decimal"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _Rate As Decimal
        ''' <summary>
        ''' Provide access property to the Rate data element (RateSpecified also available)
        ''' </summary>
        <XmlIgnore()> _
        Public Property Rate() As Decimal
            Get
                ' _Rate is 0 until set, and it is written only when _RateSpecified is True, so an
                ' untouched Rate produces no element.
                Return _Rate
            End Get
            Set(ByVal value As Decimal)
                ' Setting Rate, even to 0, raises the flag, so an explicit 0 is written. No member
                ' here lowers the flag; dropping Rate again means setting _RateSpecified to False
                ' directly.
                _Rate = value
                _RateSpecified = True
            End Set
        End Property

        ''' <summary>
        ''' XmlSerializer pairs this with _Rate because the name is _Rate plus Specified. When it is
        ''' False, Rate is skipped on write; on read, the serializer sets it True when a Rate
        ''' element is present.
        ''' </summary>
        <XmlIgnore(), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public _RateSpecified As Boolean

        ''' <summary>
        ''' Define the TaxblBaseAmt data element
        ''' </summary>
        <XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TaxblBaseAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _TaxblBaseAmt As CurrencyAndAmount
        ''' <summary>
        ''' Provide access property to the TaxblBaseAmt data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TaxblBaseAmt() As CurrencyAndAmount
            Get
                ' Creating the CurrencyAndAmount on first read means a read alone makes
                ' _TaxblBaseAmt non-null, so a TaxblBaseAmt element appears in the output.
                If _TaxblBaseAmt Is Nothing Then
                    _TaxblBaseAmt = New CurrencyAndAmount
                End If
                Return _TaxblBaseAmt
            End Get
            Set(ByVal value As CurrencyAndAmount)
                _TaxblBaseAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Define the Amt data element
        ''' </summary>
        <XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="Amt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
      EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public _Amt As CurrencyAndAmount
        ''' <summary>
        ''' Provide access property to the Amt data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property Amt() As CurrencyAndAmount
            Get
                ' Works like TaxblBaseAmt: the first read creates an empty CurrencyAndAmount that
                ' is then serialized as Amt.
                If _Amt Is Nothing Then
                    _Amt = New CurrencyAndAmount
                End If
                Return _Amt
            End Get
            Set(ByVal value As CurrencyAndAmount)
                _Amt = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Specific TaxInformation (v2 without Dbtr) Pain00100102
    ''' </summary>
    <System.Serializable(), _
    XmlType("TaxInformation2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
   Public Class TaxInformation2

        ''' <summary>
        ''' Define the CdtrTaxId data element
        ''' </summary>
        <XmlElement(ElementName:="CdtrTaxId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _CdtrTaxId As String
        ''' <summary>
        ''' Provide access property to the CdtrTaxId data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property CdtrTaxId() As String
            Get
                ' Nothing omits CdtrTaxId; any non-null string, empty included, is written.
                Return _CdtrTaxId
            End Get
            Set(ByVal value As String)
                _CdtrTaxId = value
            End Set
        End Property

        ''' <summary>
        ''' Define the CdtrTaxTp data element
        ''' </summary>
        <XmlElement(ElementName:="CdtrTaxTp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _CdtrTaxTp As String
        ''' <summary>
        ''' Provide access property to the CdtrTaxTp data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property CdtrTaxTp() As String
            Get
                ' Plain field access; XmlSerializer reads and writes _CdtrTaxTp, not this
                ' property.
                Return _CdtrTaxTp
            End Get
            Set(ByVal value As String)
                _CdtrTaxTp = value
            End Set
        End Property

        ''' <summary>
        ''' Define the DbtrTaxId data element
        ''' </summary>
        <XmlElement(ElementName:="DbtrTaxId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _DbtrTaxId As String
        ''' <summary>
        ''' Provide access property to the DbtrTaxId data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property DbtrTaxId() As String
            Get
                ' A Nothing value leaves DbtrTaxId out of the XML.
                Return _DbtrTaxId
            End Get
            Set(ByVal value As String)
                _DbtrTaxId = value
            End Set
        End Property

        ''' <summary>
        ''' Define the TaxRefNb data element
        ''' </summary>
        <XmlElement(ElementName:="TaxRefNb", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _TaxRefNb As String
        ''' <summary>
        ''' Provide access property to the TaxRefNb data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property TaxRefNb() As String
            Get
                ' Plain field access for TaxRefNb, with the same null-omits rule as the other
                ' string elements.
                Return _TaxRefNb
            End Get
            Set(ByVal value As String)
                _TaxRefNb = value
            End Set
        End Property

        ''' <summary>
        ''' Define the TtlTaxblBaseAmt data element
        ''' </summary>
        <XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TtlTaxblBaseAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _TtlTaxblBaseAmt As CurrencyAndAmount
        ''' <summary>
        ''' Provide access property to the TtlTaxblBaseAmt data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TtlTaxblBaseAmt() As CurrencyAndAmount
            Get
                ' The first read creates an empty CurrencyAndAmount, which makes TtlTaxblBaseAmt
                ' appear on write even if nothing is filled in.
                If _TtlTaxblBaseAmt Is Nothing Then
                    _TtlTaxblBaseAmt = New CurrencyAndAmount
                End If
                Return _TtlTaxblBaseAmt
            End Get
            Set(ByVal value As CurrencyAndAmount)
                _TtlTaxblBaseAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Define the TtlTaxAmt data element
        ''' </summary>
        <XmlElement(Type:=GetType(CurrencyAndAmount), ElementName:="TtlTaxAmt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _TtlTaxAmt As CurrencyAndAmount
        ''' <summary>
        ''' Provide access property to the TtlTaxAmt data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TtlTaxAmt() As CurrencyAndAmount
            Get
                ' The first read creates an empty CurrencyAndAmount, so TtlTaxAmt is written as
                ' soon as anything has read this property.
                If _TtlTaxAmt Is Nothing Then
                    _TtlTaxAmt = New CurrencyAndAmount
                End If
                Return _TtlTaxAmt
            End Get
            Set(ByVal value As CurrencyAndAmount)
                _TtlTaxAmt = value
            End Set
        End Property

        ''' <summary>
        ''' Define the TaxDt data element
        ''' </summary>
        <XmlElement(ElementName:="TaxDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="date"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _TaxDt As DateTime = DateTime.Now
        ''' <summary>
        ''' Provide access property to the TaxDt data element (Local DateTime)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TaxDt() As DateTime
            Get
                ' _TaxDt starts as DateTime.Now at construction, but that value is written only
                ' once _TaxDtSpecified is True. Because the mapping uses DataType date, only the
                ' date part reaches the XML and the time of day is dropped.
                Return _TaxDt
            End Get
            Set(ByVal value As DateTime)
                ' Raising the flag here means any assignment through TaxDt, including one that
                ' repeats the current value, causes TaxDt to be written.
                _TaxDt = value
                _TaxDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Provide access property to the TaxDt data element (UTC DateTime)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TaxDtUtc() As DateTime
            Get
                ' Converts on each read. ToUniversalTime treats a Local or Unspecified value as
                ' local time, so in a UTC+2 zone a stored 12:00 reads back as 10:00.
                Return _TaxDt.ToUniversalTime()
            End Get
            Set(ByVal value As DateTime)
                ' ToLocalTime treats an Unspecified value as UTC. Setting 10:00 UTC in a UTC+2
                ' zone stores 12:00 local, and TaxDt then reads 12:00. This setter also marks the
                ' date as specified.
                _TaxDt = value.ToLocalTime()
                _TaxDtSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Named _TaxDt plus Specified, so XmlSerializer uses it to decide whether TaxDt is
        ''' written, and sets it True when TaxDt is read from XML.
        ''' </summary>
        <XmlIgnore(), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> Public _TaxDtSpecified As Boolean

        ''' <summary>
        ''' Define the TaxTpInf data element collection
        ''' </summary>
        <XmlElement(Type:=GetType(TaxDetails), ElementName:="TaxTpInf", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _TaxTpInfCollection As TaxDetailsCollection
        ''' <summary>
        ''' Provide access property to the TaxTpInf data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property TaxTpInfCollection() As TaxDetailsCollection
            Get
                ' An empty list writes no TaxTpInf element, so creating the collection on read has
                ' no effect on the output.
                If _TaxTpInfCollection Is Nothing Then
                    _TaxTpInfCollection = New TaxDetailsCollection
                End If
                Return _TaxTpInfCollection
            End Get
            Set(ByVal value As TaxDetailsCollection)
                _TaxTpInfCollection = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Specific RemittanceLocation1 (without Dbtr) Pain00100102
    ''' </summary>
    <System.Serializable(), _
    XmlType("RemittanceLocation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
   Public Class RemittanceLocation1

        ''' <summary>
        ''' Define the RmtId data element
        ''' </summary>
        <XmlElement(ElementName:="RmtId", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _RmtId As String
        ''' <summary>
        ''' Provide access property to the RmtId data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property RmtId() As String
            Get
                ' A Nothing RmtId is omitted from the output, and an empty string is written as an
                ' empty element.
                Return _RmtId
            End Get
            Set(ByVal value As String)
                _RmtId = value
            End Set
        End Property

        ''' <summary>
        ''' Define the RmtLctnMtd data element
        ''' </summary>
        <XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, ElementName:="RmtLctnMtd"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _RmtLctnMtd As RemittanceLocationMethod1Code
        ''' <summary>
        ''' Provide access property to the RmtLctnMtd data element (RmtLctnMtdSpecified also available)
        ''' </summary>
        <XmlIgnore()> _
        Public Property RmtLctnMtd() As RemittanceLocationMethod1Code
            Get
                ' The enum field defaults to its zero value. Without the flag below, that default
                ' would be written on every serialization, even when never chosen.
                Return _RmtLctnMtd
            End Get
            Set(ByVal value As RemittanceLocationMethod1Code)
                ' Any assignment, including the zero value, raises _RmtLctnMtdSpecified so that
                ' RmtLctnMtd is written.
                _RmtLctnMtd = value
                _RmtLctnMtdSpecified = True
            End Set
        End Property
        ''' <summary>
        ''' Pairs with _RmtLctnMtd by name: when False, RmtLctnMtd is left out on write; on read,
        ''' the serializer sets it True if RmtLctnMtd is present.
        ''' </summary>
        <XmlIgnore(), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _RmtLctnMtdSpecified As Boolean

        ''' <summary>
        ''' Define the RmtLctnElctrncAdr data element
        ''' </summary>
        <XmlElement(ElementName:="RmtLctnElctrncAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", _
          IsNullable:=False, DataType:="string"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
         Public _RmtLctnElctrncAdr As String
        ''' <summary>
        ''' Provide access property to the RmtLctnElctrncAdr data element
        ''' </summary>
        <XmlIgnore()> _
        Public Property RmtLctnElctrncAdr() As String
            Get
                ' String element; Nothing omits RmtLctnElctrncAdr, and an empty string writes an
                ' empty element.
                Return _RmtLctnElctrncAdr
            End Get
            Set(ByVal value As String)
                _RmtLctnElctrncAdr = value
            End Set
        End Property

        ''' <summary>
        ''' Define the RmtLctnPstlAdr data element
        ''' </summary>
        <XmlElement(Type:=GetType(NameAndAddress3), ElementName:="RmtLctnPstlAdr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", IsNullable:=False), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _RmtLctnPstlAdr As NameAndAddress3
        ''' <summary>
        ''' Provide access property to the RmtLctnPstlAdr data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property RmtLctnPstlAdr() As NameAndAddress3
            Get
                ' Reading RmtLctnPstlAdr, even just to inspect it, creates an empty
                ' NameAndAddress3, and an RmtLctnPstlAdr element then appears in the output.
                If _RmtLctnPstlAdr Is Nothing Then
                    _RmtLctnPstlAdr = New NameAndAddress3
                End If
                Return _RmtLctnPstlAdr
            End Get
            Set(ByVal value As NameAndAddress3)
                _RmtLctnPstlAdr = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Specific Party (without Dbtr) Pain00100102
    ''' </summary>
    <System.Serializable(), _
    XmlType("Party2Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
   Public Class Party2Choice

        ''' <summary>
        ''' Define the OrgId data element
        ''' </summary>
        <XmlElement(Type:=GetType(OrganisationIdentification2), ElementName:="OrgId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _OrgId As OrganisationIdentification2
        ''' <summary>
        ''' Provide access property to the OrgId data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property OrgId() As OrganisationIdentification2
            Get
                ' Reading OrgId creates and keeps an empty OrganisationIdentification2, which is
                ' then serialized. Nothing in the class keeps OrgId and PrvtId exclusive, so
                ' filling PrvtIdCollection after OrgId has been read yields both elements.
                If _OrgId Is Nothing Then
                    _OrgId = New OrganisationIdentification2
                End If
                Return _OrgId
            End Get
            Set(ByVal Value As OrganisationIdentification2)
                ' Assigning Nothing leaves OrgId out of the XML until the next read of OrgId
                ' creates it again.
                _OrgId = Value
            End Set
        End Property

        ''' <summary>
        ''' Define the PrvtId data element
        ''' </summary>
        <XmlElement(Type:=GetType(PersonIdentification3), ElementName:="PrvtId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
          EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public _PrvtIdCollection As PersonIdentification3Collection
        ''' <summary>
        ''' Provide access property to the PrvtId data element (Auto creation)
        ''' </summary>
        <XmlIgnore()> _
        Public Property PrvtIdCollection() As PersonIdentification3Collection
            Get
                ' Each PersonIdentification3 in the list is written as its own PrvtId element, in
                ' list order. An empty list writes none, so creating it here does not add output.
                If _PrvtIdCollection Is Nothing Then
                    _PrvtIdCollection = New PersonIdentification3Collection
                End If
                Return _PrvtIdCollection
            End Get
            Set(ByVal Value As PersonIdentification3Collection)
                ' Replaces the whole list; an empty or Nothing value leaves no PrvtId in the
                ' output.
                _PrvtIdCollection = Value
            End Set
        End Property

    End Class

End Namespace
