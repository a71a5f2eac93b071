' Holds the pain.001.001.03 namespace string for the SCTv4 message classes, plus typed list
' classes for their repeating elements. Each list derives from ArrayList and adds Add, Insert,
' Remove and a default Item property for one element type. Callers work with typed values, while
' storage, growth and Count come from ArrayList.
Option Strict On
Option Explicit On 
Option Infer Off

Imports TurboAPP.Global.Logger
Imports System.Collections
Imports System.Collections.Generic
Imports SuiteEntreprise.XMLgénérichelp


Namespace SCTv4
    ''' <summary>
    ''' Members of a module can be used without qualification inside SCTv4. SchemaVersion carries
    ''' the XML namespace string for the pain.001.001.03 message version.
    ''' </summary>
    Public Module Declarations

        'PAIN.1 SCTv4
        Public Const SchemaVersion As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"


    End Module
End Namespace

Namespace SCTv4

#Region "Collections"
    ''' <summary>
    ''' Typed list of RegulatoryReporting3. The collections below repeat this same pattern for their
    ''' own element types.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class RegulatoryReporting3Collection
        Inherits ArrayList

        ''' <summary>
        ''' Appends the given object and returns that same reference, so a caller can add and keep
        ''' filling it in one expression. Nothing is accepted and stored as an empty entry.
        ''' </summary>
        Public Function Add(ByVal obj As RegulatoryReporting3) _
        As RegulatoryReporting3
            MyBase.Add(obj)
            Return obj
        End Function 'Add

        ''' <summary>
        ''' Creates a new element, appends it through the typed Add and returns it. For example, on
        ''' an empty list it returns the new item, now at index 0, and Count becomes 1.
        ''' </summary>
        Public Function Add() As RegulatoryReporting3
            Return Add(New RegulatoryReporting3)
        End Function 'Add

        ''' <summary>
        ''' Typed wrapper over ArrayList.Insert. An index below 0 or above Count raises
        ''' ArgumentOutOfRangeException, and an index equal to Count appends.
        ''' </summary>
        Public Sub Insert(ByVal index As Integer, ByVal obj As RegulatoryReporting3)
            MyBase.Insert(index, obj)
        End Sub 'Insert

        ''' <summary>
        ''' Removes the first element that is equal to obj under Equals. An object not in the list
        ''' leaves the list unchanged.
        ''' </summary>
        Public Sub Remove(ByVal obj As RegulatoryReporting3)
            MyBase.Remove(obj)
        End Sub 'Remove

        ''' <summary>
        ''' Shadows the Object-typed indexer so that reads return RegulatoryReporting3. The CType
        ''' cast throws InvalidCastException if another type was stored through an ArrayList
        ''' reference, and an out-of-range index throws ArgumentOutOfRangeException.
        ''' </summary>
        Default Public Shadows Property Item(ByVal index As Integer) As RegulatoryReporting3
            Get
                Return CType(MyBase.Item(index), RegulatoryReporting3)
            End Get
            Set(ByVal Value As RegulatoryReporting3)
                MyBase.Item(index) = Value
            End Set
        End Property 'Item

    End Class 'RegulatoryReporting3Collection

    ''' <summary>
    ''' Same typed-list pattern, for StructuredRemittanceInformation7 elements.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class StructuredRemittanceInformation7Collection
        Inherits ArrayList

        Public Function Add(ByVal obj As StructuredRemittanceInformation7) _
        As StructuredRemittanceInformation7
            MyBase.Add(obj)
            Return obj
        End Function 'Add

        Public Function Add() As StructuredRemittanceInformation7
            Return Add(New StructuredRemittanceInformation7)
        End Function 'Add

        Public Sub Insert(ByVal index As Integer, ByVal obj As StructuredRemittanceInformation7)
            MyBase.Insert(index, obj)
        End Sub 'Insert

        Public Sub Remove(ByVal obj As StructuredRemittanceInformation7)
            MyBase.Remove(obj)
        End Sub 'Remove

        Default Public Shadows Property Item(ByVal index As Integer) As StructuredRemittanceInformation7
            Get
                Return CType(MyBase.Item(index), StructuredRemittanceInformation7)
            End Get
            Set(ByVal Value As StructuredRemittanceInformation7)
                MyBase.Item(index) = Value
            End Set
        End Property 'Item

    End Class 'StructuredRemittanceInformation7Collection

    ''' <summary>
    ''' Same typed-list pattern, for Authorisation1Choice elements.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Authorisation1ChoiceCollection
        Inherits ArrayList

        Public Function Add(ByVal obj As Authorisation1Choice) _
        As Authorisation1Choice
            MyBase.Add(obj)
            Return obj
        End Function 'Add

        Public Function Add() As Authorisation1Choice
            Return Add(New Authorisation1Choice)
        End Function 'Add

        Public Sub Insert(ByVal index As Integer, ByVal obj As Authorisation1Choice)
            MyBase.Insert(index, obj)
        End Sub 'Insert

        Public Sub Remove(ByVal obj As Authorisation1Choice)
            MyBase.Remove(obj)
        End Sub 'Remove

        Default Public Shadows Property Item(ByVal index As Integer) As Authorisation1Choice
            Get
                Return CType(MyBase.Item(index), Authorisation1Choice)
            End Get
            Set(ByVal Value As Authorisation1Choice)
                MyBase.Item(index) = Value
            End Set
        End Property 'Item

    End Class 'Authorisation1ChoiceCollection

    ''' <summary>
    ''' Same typed-list pattern, for GenericPersonIdentification1 elements.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class GenericPersonIdentification1Collection
        Inherits ArrayList

        Public Function Add(ByVal obj As GenericPersonIdentification1) _
        As GenericPersonIdentification1
            MyBase.Add(obj)
            Return obj
        End Function ' Add

        Public Function Add() As GenericPersonIdentification1
            Return Add(New GenericPersonIdentification1)
        End Function 'Add

        Public Sub Insert(ByVal index As Integer, ByVal obj As GenericPersonIdentification1)
            MyBase.Insert(index, obj)
        End Sub 'Insert

        Public Sub Remove(ByVal obj As GenericPersonIdentification1)
            MyBase.Remove(obj)
        End Sub 'Remove

        Default Public Shadows Property Item(ByVal index As Integer) As GenericPersonIdentification1
            Get
                Return CType(MyBase.Item(index), GenericPersonIdentification1)
            End Get
            Set(ByVal Value As GenericPersonIdentification1)
                MyBase.Item(index) = Value
            End Set
        End Property 'Item

    End Class 'GenericPersonIdentification1Collection

    ''' <summary>
    ''' Same pattern for TaxRecordDetails1; Add() appends a fresh, empty record at the end.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class TaxRecordDetails1Collection
        Inherits ArrayList

        Public Function Add(ByVal obj As TaxRecordDetails1) _
        As TaxRecordDetails1
            MyBase.Add(obj)
            Return obj
        End Function ' Add

        Public Function Add() As TaxRecordDetails1
            Return Add(New TaxRecordDetails1)
        End Function 'Add

        Public Sub Insert(ByVal index As Integer, ByVal obj As TaxRecordDetails1)
            MyBase.Insert(index, obj)
        End Sub 'Insert

        Public Sub Remove(ByVal obj As TaxRecordDetails1)
            MyBase.Remove(obj)
        End Sub 'Remove

        Default Public Shadows Property Item(ByVal index As Integer) As TaxRecordDetails1
            Get
                Return CType(MyBase.Item(index), TaxRecordDetails1)
            End Get
            Set(ByVal Value As TaxRecordDetails1)
                MyBase.Item(index) = Value
            End Set
        End Property 'Item

    End Class 'TaxRecordDetails1Collection


#End Region


End Namespace
