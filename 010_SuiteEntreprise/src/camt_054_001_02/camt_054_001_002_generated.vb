' Typed list wrappers for the repeating elements of the ISO 20022 camt.054.001.02 message, plus
' the schema namespace constant. Each collection derives from ArrayList and adds Add, Insert,
' Remove and a default Item property typed to one element class; most also offer a parameterless
' Add that creates, appends and returns a fresh element. The typed members are overloads, so the
' base Object members stay callable beside them, and any object can still be stored. Two
' collections hold plain strings. Order is insertion order, and duplicates and Nothing are kept.
Option Explicit On
Option Strict On

Imports System
Imports System.Xml.Serialization
Imports System.Collections
Imports System.Xml.Schema
Imports System.ComponentModel

Namespace camt_054_001_02


'''<summary>
'''Constants for the document
'''</summary>
Public Module Declarations

    ''' <summary>
    ''' ISO 20022 namespace URN for version 02 of the bank-to-customer debit/credit notification
    ''' (camt.054), held as a constant.
    ''' </summary>
    Public Const SchemaVersion As String = "urn:iso:std:iso:20022:tech:xsd:camt.054.001.02"

End Module 


'''<summary>
'''Collection class for ReportEntry2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ReportEntry2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends at index Count and returns the same reference, so a caller can fill the entry after
    ''' adding it; ArrayList accepts Nothing and duplicates here.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ReportEntry2) As ReportEntry2
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Creates a default ReportEntry2 and routes it through the typed Add, so Count grows by one
    ''' and the new empty entry comes back ready to fill.
    ''' </summary>
    Public Overloads Function Add() As ReportEntry2
        return Add(New ReportEntry2 )
    End Function

    ''' <summary>
    ''' The index must lie from 0 to Count: with Count 3, indexes 0 to 3 are valid and 3 appends;
    ''' anything else throws ArgumentOutOfRangeException. Items from the index onward shift up by
    ''' one.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ReportEntry2 )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removes only the first match found through Equals, and does nothing when there is none;
    ''' later items shift down by one.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As ReportEntry2 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Default property, so coll(i) returns a typed entry; the index must be from 0 to Count - 1.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As ReportEntry2
        Get
            ' CType throws InvalidCastException if the slot holds another type, which is possible
            ' because the base Add(Object) remains callable.
            return CType(MyBase.Item(index),ReportEntry2)
        End Get
        Set
            ' Replaces an existing slot only; it never grows the list, so an index equal to Count
            ' throws.
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for ProprietaryParty2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ProprietaryParty2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Typed append for ProprietaryParty2; the returned reference is the stored one, not a copy.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ProprietaryParty2) As ProprietaryParty2
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Shortcut that builds an empty ProprietaryParty2 and appends it at the end.
    ''' </summary>
    Public Overloads Function Add() As ProprietaryParty2
        return Add(New ProprietaryParty2 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ProprietaryParty2 )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' When the same party was added twice, one call removes only its earlier occurrence.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As ProprietaryParty2 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As ProprietaryParty2
        Get
            ' Typed read; an index of Count or more throws ArgumentOutOfRangeException before any
            ' cast.
            return CType(MyBase.Item(index),ProprietaryParty2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for ProprietaryAgent2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ProprietaryAgent2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends a ProprietaryAgent2 at the end, so agents keep the order in which they were added.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ProprietaryAgent2) As ProprietaryAgent2
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As ProprietaryAgent2
        return Add(New ProprietaryAgent2 )
    End Function

    ''' <summary>
    ''' Inserting at 0 puts the agent first and moves every existing one up by one index.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ProprietaryAgent2 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As ProprietaryAgent2 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As ProprietaryAgent2
        Get
            ' Casts the stored Object back to ProprietaryAgent2; a Nothing slot comes back as
            ' Nothing.
            return CType(MyBase.Item(index),ProprietaryAgent2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for Rate3
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class Rate3Collection
    Inherits ArrayList

    ''' <summary>
    ''' Rate3 entries are kept in insertion order; adding the same instance twice stores it twice.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As Rate3) As Rate3
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Appends a new default Rate3 and returns it, so its fields can be set afterward through the
    ''' returned reference.
    ''' </summary>
    Public Overloads Function Add() As Rate3
        return Add(New Rate3 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As Rate3 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As Rate3 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As Rate3
        Get
            ' Typed read of a rate; fails with InvalidCastException if a non-Rate3 object was
            ' stored through the base list.
            return CType(MyBase.Item(index),Rate3)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for StructuredRemittanceInformation7
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class StructuredRemittanceInformation7Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends one structured remittance block; the list puts no upper bound on Count.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As StructuredRemittanceInformation7) As StructuredRemittanceInformation7
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As StructuredRemittanceInformation7
        return Add(New StructuredRemittanceInformation7 )
    End Function

    ''' <summary>
    ''' Same index range as the other Insert overloads: 0 to Count inclusive.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As StructuredRemittanceInformation7 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As StructuredRemittanceInformation7 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As StructuredRemittanceInformation7
        Get
            ' Returns the block at the index, cast back to StructuredRemittanceInformation7.
            return CType(MyBase.Item(index),StructuredRemittanceInformation7)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for AdrLine
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class AdrLineCollection
    Inherits ArrayList

    ''' <summary>
    ''' Address lines are strings; there is no parameterless Add here, since String has no
    ''' parameterless constructor to call.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As String) As String
        MyBase.Add(obj)
        return obj
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Strings compare by value, so Remove("X") deletes the first line equal to "X" even when it is
    ''' a different instance.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As String )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As String
        Get
            ' Casting a Nothing slot to String gives Nothing rather than an empty string.
            return CType(MyBase.Item(index),String)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for ProprietaryPrice2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ProprietaryPrice2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Typed append for ProprietaryPrice2; callers index the result by its position, starting from
    ''' 0.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ProprietaryPrice2) As ProprietaryPrice2
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Adds an empty price entry at the end and returns it.
    ''' </summary>
    Public Overloads Function Add() As ProprietaryPrice2
        return Add(New ProprietaryPrice2 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ProprietaryPrice2 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As ProprietaryPrice2 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' With Count 2, valid indexes are 0 and 1; index 2 throws.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As ProprietaryPrice2
        Get
            return CType(MyBase.Item(index),ProprietaryPrice2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for TransactionInterest2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class TransactionInterest2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends an interest record and hands back the same object for further setup.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As TransactionInterest2) As TransactionInterest2
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As TransactionInterest2
        return Add(New TransactionInterest2 )
    End Function

    ''' <summary>
    ''' Shifts later interest records by one so the new one sits at the given index.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As TransactionInterest2 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As TransactionInterest2 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Typed indexer over the transaction interest records.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As TransactionInterest2
        Get
            return CType(MyBase.Item(index),TransactionInterest2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for GenericPersonIdentification1
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class GenericPersonIdentification1Collection
    Inherits ArrayList

    ''' <summary>
    ''' Adds a generic person identification; nothing stops two equal identifications from both
    ''' being kept.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As GenericPersonIdentification1) As GenericPersonIdentification1
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As GenericPersonIdentification1
        return Add(New GenericPersonIdentification1 )
    End Function

    ''' <summary>
    ''' Index 0 up to Count; e.g. with Count 0, only 0 is accepted.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As GenericPersonIdentification1 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As GenericPersonIdentification1 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As GenericPersonIdentification1
        Get
            ' Reads an identification back with a typed cast.
            return CType(MyBase.Item(index),GenericPersonIdentification1)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for EntryDetails1
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class EntryDetails1Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends one entry-detail block, keeping insertion order.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As EntryDetails1) As EntryDetails1
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Appends a new empty EntryDetails1 and returns it for filling.
    ''' </summary>
    Public Overloads Function Add() As EntryDetails1
        return Add(New EntryDetails1 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As EntryDetails1 )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' No error if the block is absent; the list is left unchanged.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As EntryDetails1 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Default indexer so coll(0) returns the first EntryDetails1.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As EntryDetails1
        Get
            return CType(MyBase.Item(index),EntryDetails1)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for TaxRecordDetails1
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class TaxRecordDetails1Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends a tax record and returns it.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As TaxRecordDetails1) As TaxRecordDetails1
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As TaxRecordDetails1
        return Add(New TaxRecordDetails1 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As TaxRecordDetails1 )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removes the first tax record that Equals the argument; later records move down one index.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As TaxRecordDetails1 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As TaxRecordDetails1
        Get
            ' Typed read of a tax record at a valid index from 0 to Count - 1.
            return CType(MyBase.Item(index),TaxRecordDetails1)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for AccountInterest2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class AccountInterest2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends account interest data at the end of the list.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As AccountInterest2) As AccountInterest2
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As AccountInterest2
        return Add(New AccountInterest2 )
    End Function

    ''' <summary>
    ''' Inserts at the given position; an index above Count throws.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As AccountInterest2 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As AccountInterest2 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As AccountInterest2
        Get
            ' Typed read; casting fails only if a foreign object was stored through the base list.
            return CType(MyBase.Item(index),AccountInterest2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for AccountNotification2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class AccountNotification2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends one account notification block.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As AccountNotification2) As AccountNotification2
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Creates an empty AccountNotification2, appends it and returns it.
    ''' </summary>
    Public Overloads Function Add() As AccountNotification2
        return Add(New AccountNotification2 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As AccountNotification2 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As AccountNotification2 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Indexer over the notifications in insertion order.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As AccountNotification2
        Get
            return CType(MyBase.Item(index),AccountNotification2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for DocumentAdjustment1
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class DocumentAdjustment1Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends a document adjustment; the same instance may appear more than once.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As DocumentAdjustment1) As DocumentAdjustment1
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Builds and appends a default DocumentAdjustment1.
    ''' </summary>
    Public Overloads Function Add() As DocumentAdjustment1
        return Add(New DocumentAdjustment1 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As DocumentAdjustment1 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As DocumentAdjustment1 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Typed indexer for the adjustments; setting a slot replaces it without shifting the others.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As DocumentAdjustment1
        Get
            return CType(MyBase.Item(index),DocumentAdjustment1)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for ProprietaryDate2
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ProprietaryDate2Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends a proprietary date entry.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ProprietaryDate2) As ProprietaryDate2
        MyBase.Add(obj)
        return obj
    End Function
    Public Overloads Function Add() As ProprietaryDate2
        return Add(New ProprietaryDate2 )
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ProprietaryDate2 )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removal finds the first match only, using Equals.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As ProprietaryDate2 )
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Typed read or replace of a date entry at an existing index.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As ProprietaryDate2
        Get
            return CType(MyBase.Item(index),ProprietaryDate2)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for AddtlRmtInf
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class AddtlRmtInfCollection
    Inherits ArrayList

    ''' <summary>
    ''' Additional remittance lines are plain strings, so only the typed string overload exists for
    ''' Add.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As String) As String
        MyBase.Add(obj)
        return obj
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String )
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Value comparison applies: the first string equal to the argument is removed.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As String )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As String
        Get
            ' A Nothing slot reads back as Nothing.
            return CType(MyBase.Item(index),String)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



'''<summary>
'''Collection class for ChargesInformation6
'''</summary>
<Serializable(),  _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class ChargesInformation6Collection
    Inherits ArrayList

    ''' <summary>
    ''' Appends a charges entry and returns it.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As ChargesInformation6) As ChargesInformation6
        MyBase.Add(obj)
        return obj
    End Function
    ''' <summary>
    ''' Shortcut that appends a new empty ChargesInformation6.
    ''' </summary>
    Public Overloads Function Add() As ChargesInformation6
        return Add(New ChargesInformation6 )
    End Function

    ''' <summary>
    ''' Index 0 to Count inclusive; later charges shift up by one.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ChargesInformation6 )
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As ChargesInformation6 )
        MyBase.Remove(obj)
    End Sub

    Default Public Overloads Property Item(ByVal index As Integer) As ChargesInformation6
        Get
            ' Typed read of the charges entry at the given index.
            return CType(MyBase.Item(index),ChargesInformation6)
        End Get
        Set
            MyBase.Item(index) = value
        End Set
    End Property
End Class



End Namespace
