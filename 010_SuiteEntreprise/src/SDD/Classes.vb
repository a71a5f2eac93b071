' Provides typed list classes for the SDD message model, each a thin wrapper over
' System.Collections.ArrayList. Each wrapper narrows Add, Insert, Remove and the default Item
' indexer to one element type, either a message class or String, and hands the call straight to
' the base list with no checks of its own. The wrappers for message classes also offer a
' parameterless Add that builds a default element, appends it and returns it, so the caller can
' fill it in place. The typed integer indexer is also what XmlSerializer reads to learn an
' ICollection's item type.
Imports System.Xml.Serialization
Namespace SDD
''' <summary>
''' Derives from the untyped ArrayList, so the typed members below apply only to references of this
''' class. Code holding the list as ArrayList or IList can still store any object.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class RegulatoryReporting3Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' Returns its argument rather than the index that ArrayList.Add gives, so the call can be
    ''' chained. Nothing is accepted and appended as a null slot.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.RegulatoryReporting3) As SuiteEntreprise.SDD.RegulatoryReporting3
        MyBase.Add(obj)
        Return obj
    End Function

    ''' <summary>
    ''' Builds the item with its parameterless constructor and routes it through the typed Add
    ''' above, so both overloads append at the end in the same way.
    ''' </summary>
    Public Overloads Function Add() As SuiteEntreprise.SDD.RegulatoryReporting3
        Return Me.Add(New SuiteEntreprise.SDD.RegulatoryReporting3)
    End Function

    ''' <summary>
    ''' Declared without Overloads, so VB treats this as hiding the inherited Insert by name on this
    ''' type. The index must lie between 0 and Count, or ArrayList throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.RegulatoryReporting3)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removes only the first element that Equals the argument, and does nothing when none matches;
    ''' an item added twice needs two calls.
    ''' </summary>
    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.RegulatoryReporting3)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Shadows replaces the base Object indexer on this type. The getter's DirectCast throws
    ''' InvalidCastException if an element of another type reached the list through the base class.
    ''' </summary>
    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.RegulatoryReporting3
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.RegulatoryReporting3)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.RegulatoryReporting3)
            ' Replaces the entry in place without changing Count; the index must be below Count.
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Same wrapper shape as RegulatoryReporting3Collection, for StructuredRemittanceInformation7
''' items.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class StructuredRemittanceInformation7Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.StructuredRemittanceInformation7) As SuiteEntreprise.SDD.StructuredRemittanceInformation7
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.StructuredRemittanceInformation7
        ' Each call builds a distinct instance, so two parameterless Adds give two independent
        ' entries.
        Return Me.Add(New SuiteEntreprise.SDD.StructuredRemittanceInformation7)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.StructuredRemittanceInformation7)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.StructuredRemittanceInformation7)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.StructuredRemittanceInformation7
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.StructuredRemittanceInformation7)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.StructuredRemittanceInformation7)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Typed list of Authorisation1Choice entries, with the same members and edge cases as the
''' collections above.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class Authorisation1ChoiceCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.Authorisation1Choice) As SuiteEntreprise.SDD.Authorisation1Choice
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.Authorisation1Choice
        Return Me.Add(New SuiteEntreprise.SDD.Authorisation1Choice)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.Authorisation1Choice)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.Authorisation1Choice)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.Authorisation1Choice
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.Authorisation1Choice)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.Authorisation1Choice)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' The list keeps insertion order, and that is the order in which its payment instructions are
''' enumerated.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class PaymentInstructionInformation4Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.PaymentInstructionInformation4) As SuiteEntreprise.SDD.PaymentInstructionInformation4
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.PaymentInstructionInformation4
        Return Me.Add(New SuiteEntreprise.SDD.PaymentInstructionInformation4)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.PaymentInstructionInformation4)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.PaymentInstructionInformation4)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.PaymentInstructionInformation4
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.PaymentInstructionInformation4)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.PaymentInstructionInformation4)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Same typed wrapper, for GenericPersonIdentification1 entries.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class GenericPersonIdentification1Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.GenericPersonIdentification1) As SuiteEntreprise.SDD.GenericPersonIdentification1
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.GenericPersonIdentification1
        Return Me.Add(New SuiteEntreprise.SDD.GenericPersonIdentification1)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.GenericPersonIdentification1)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.GenericPersonIdentification1)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.GenericPersonIdentification1
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.GenericPersonIdentification1)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.GenericPersonIdentification1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Same typed wrapper, for TaxRecordDetails1 entries.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class TaxRecordDetails1Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.TaxRecordDetails1) As SuiteEntreprise.SDD.TaxRecordDetails1
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.TaxRecordDetails1
        Return Me.Add(New SuiteEntreprise.SDD.TaxRecordDetails1)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.TaxRecordDetails1)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.TaxRecordDetails1)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.TaxRecordDetails1
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.TaxRecordDetails1)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.TaxRecordDetails1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' String variant with no parameterless Add, so every entry must be supplied by the caller.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class InfCollection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' Declared without Overloads, so this Add hides ArrayList.Add(Object) on this type by name,
    ''' unlike the Overloads Add of the typed object collections.
    ''' </summary>
    Public Function Add(ByVal obj As String) As String
        MyBase.Add(obj)
        Return obj
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As String)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As String)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As String
        Get
            ' CType to String uses VB conversion rules, so a non-string element such as a number
            ' comes back as its text instead of throwing; a null element comes back as Nothing.
            Return CType(MyBase.Item(index), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Same typed wrapper, for DocumentAdjustment1 entries.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class DocumentAdjustment1Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.DocumentAdjustment1) As SuiteEntreprise.SDD.DocumentAdjustment1
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.DocumentAdjustment1
        Return Me.Add(New SuiteEntreprise.SDD.DocumentAdjustment1)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.DocumentAdjustment1)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.DocumentAdjustment1)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.DocumentAdjustment1
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.DocumentAdjustment1)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.DocumentAdjustment1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' String list with the same members and conversion rules as InfCollection.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class AddtlRmtInfCollection
    Inherits System.Collections.ArrayList

    Public Function Add(ByVal obj As String) As String
        MyBase.Add(obj)
        Return obj
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As String)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As String)
        ' String equality compares values, so this removes the first entry with the same text,
        ' whichever string instance was added.
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As String
        Get
            Return CType(MyBase.Item(index), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' Same typed wrapper, for ReferredDocumentInformation3 entries.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ReferredDocumentInformation3Collection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SuiteEntreprise.SDD.ReferredDocumentInformation3) As SuiteEntreprise.SDD.ReferredDocumentInformation3
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SuiteEntreprise.SDD.ReferredDocumentInformation3
        Return Me.Add(New SuiteEntreprise.SDD.ReferredDocumentInformation3)
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As SuiteEntreprise.SDD.ReferredDocumentInformation3)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As SuiteEntreprise.SDD.ReferredDocumentInformation3)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SuiteEntreprise.SDD.ReferredDocumentInformation3
        Get
            Return DirectCast(MyBase.Item(index), SuiteEntreprise.SDD.ReferredDocumentInformation3)
        End Get
        Set(ByVal value As SuiteEntreprise.SDD.ReferredDocumentInformation3)
            MyBase.Item(index) = value
        End Set
    End Property

End Class

''' <summary>
''' String list with the same members as InfCollection; the list sets no limit on the number or
''' length of lines.
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public Class AdrLineCollection
    Inherits System.Collections.ArrayList

    Public Function Add(ByVal obj As String) As String
        MyBase.Add(obj)
        Return obj
    End Function

    Public Sub Insert(ByVal index As Integer, ByVal obj As String)
        MyBase.Insert(index, obj)
    End Sub

    Public Sub Remove(ByVal obj As String)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As String
        Get
            Return CType(MyBase.Item(index), String)
        End Get
        Set(ByVal value As String)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
