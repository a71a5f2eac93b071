' Declares the XML namespace constant for pain.001.001.02 and a set of strongly typed lists, each
' a thin wrapper over System.Collections.ArrayList that narrows Add, Insert, Remove and the
' default indexer to a single element type. Every wrapper forwards straight to the base list, so
' ordering, growth, bounds checks and equality rules are those of ArrayList. The base members stay
' public, so code holding a plain ArrayList reference can still store objects of other types, and
' the typed indexer then fails to cast them.
Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace SCTv3

	''' <summary>
	''' Module members can be used without the module name by code in the SCTv3 namespace.
	''' </summary>
	Public Module Declarations

		''' <summary>
		''' XML namespaces are compared as exact strings, so any change to this text, even case or a
		''' trailing character, names a different namespace from pain.001.001.02.
		''' </summary>
		Public Const SchemaVersion As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"

	End Module

	''' <summary>
	''' Serializable allows runtime serialization of the list, and EditorBrowsable Advanced hides
	''' the type from default editor completion lists without changing what it does.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class StructuredRemittanceInformation6Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Appends at the end and returns the same instance so a caller can add and fill it in one
		''' expression; Nothing is accepted because ArrayList allows null entries.
		''' </summary>
		Public Function Add(obj As StructuredRemittanceInformation6) As StructuredRemittanceInformation6
			MyBase.Add(obj)
			Return obj
		End Function

		''' <summary>
		''' Builds a default element, appends it through the typed Add and returns it for
		''' population; on a list with Count 2 the new element lands at index 2.
		''' </summary>
		Public Function Add() As StructuredRemittanceInformation6
			Return Add(New StructuredRemittanceInformation6)
		End Function

		''' <summary>
		''' Valid indexes run from 0 to Count inclusive, where Count appends; any other index makes
		''' ArrayList throw ArgumentOutOfRangeException.
		''' </summary>
		Public Sub Insert(index As Integer, obj As StructuredRemittanceInformation6)
			MyBase.Insert(index, obj)
		End Sub

		''' <summary>
		''' Removes only the first element that Object.Equals matches (reference equality unless the
		''' element type overrides Equals); a missing item is ignored without error.
		''' </summary>
		Public Sub Remove(obj As StructuredRemittanceInformation6)
			MyBase.Remove(obj)
		End Sub

		''' <summary>
		''' Shadows rather than overrides the base indexer, so the typed version applies only
		''' through a reference of this class type; through an ArrayList reference the untyped
		''' indexer is used. An index outside 0 to Count - 1 throws ArgumentOutOfRangeException.
		''' </summary>
		Public Shadows Default Property Item(index As Integer) As StructuredRemittanceInformation6
			Get
				' CType throws InvalidCastException for an element of another type stored through
				' the base ArrayList members; a Nothing entry comes back as Nothing.
				Return CType(MyBase.Item(index), StructuredRemittanceInformation6)
			End Get
			Set(value As StructuredRemittanceInformation6)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules as the list above, for PaymentInstructionInformation1 elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class PaymentInstructionInformation1Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As PaymentInstructionInformation1) As PaymentInstructionInformation1
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As PaymentInstructionInformation1
			Return Add(New PaymentInstructionInformation1)
		End Function

		Public Sub Insert(index As Integer, obj As PaymentInstructionInformation1)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As PaymentInstructionInformation1)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As PaymentInstructionInformation1
			Get
				Return CType(MyBase.Item(index), PaymentInstructionInformation1)
			End Get
			Set(value As PaymentInstructionInformation1)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for CreditTransferTransactionInformation1 elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class CreditTransferTransactionInformation1Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As CreditTransferTransactionInformation1) As CreditTransferTransactionInformation1
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As CreditTransferTransactionInformation1
			Return Add(New CreditTransferTransactionInformation1)
		End Function

		Public Sub Insert(index As Integer, obj As CreditTransferTransactionInformation1)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As CreditTransferTransactionInformation1)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As CreditTransferTransactionInformation1
			Get
				Return CType(MyBase.Item(index), CreditTransferTransactionInformation1)
			End Get
			Set(value As CreditTransferTransactionInformation1)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for TaxDetails elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class TaxDetailsCollection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As TaxDetails) As TaxDetails
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As TaxDetails
			Return Add(New TaxDetails)
		End Function

		Public Sub Insert(index As Integer, obj As TaxDetails)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As TaxDetails)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As TaxDetails
			Get
				Return CType(MyBase.Item(index), TaxDetails)
			End Get
			Set(value As TaxDetails)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for RegulatoryReporting2 elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class RegulatoryReporting2Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As RegulatoryReporting2) As RegulatoryReporting2
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As RegulatoryReporting2
			Return Add(New RegulatoryReporting2)
		End Function

		Public Sub Insert(index As Integer, obj As RegulatoryReporting2)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As RegulatoryReporting2)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As RegulatoryReporting2
			Get
				Return CType(MyBase.Item(index), RegulatoryReporting2)
			End Get
			Set(value As RegulatoryReporting2)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A list of String: it has no parameterless Add because no element needs constructing, and
	''' Remove compares strings by value, so removing "abc" drops the first equal string even if it
	''' is a different instance.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class AdrLineCollection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As String) As String
			MyBase.Add(obj)
			Return obj
		End Function

		Public Sub Insert(index As Integer, obj As String)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As String)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As String
			Get
				Return CType(MyBase.Item(index), String)
			End Get
			Set(value As String)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for RemittanceLocation1 elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class RemittanceLocation1Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As RemittanceLocation1) As RemittanceLocation1
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As RemittanceLocation1
			Return Add(New RemittanceLocation1)
		End Function

		Public Sub Insert(index As Integer, obj As RemittanceLocation1)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As RemittanceLocation1)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As RemittanceLocation1
			Get
				Return CType(MyBase.Item(index), RemittanceLocation1)
			End Get
			Set(value As RemittanceLocation1)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A list of String with the same rules as AdrLineCollection: value-equality Remove and no
	''' parameterless Add.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class AuthstnCollection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As String) As String
			MyBase.Add(obj)
			Return obj
		End Function

		Public Sub Insert(index As Integer, obj As String)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As String)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As String
			Get
				Return CType(MyBase.Item(index), String)
			End Get
			Set(value As String)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for InstructionForCreditorAgent1 elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class InstructionForCreditorAgent1Collection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As InstructionForCreditorAgent1) As InstructionForCreditorAgent1
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As InstructionForCreditorAgent1
			Return Add(New InstructionForCreditorAgent1)
		End Function

		Public Sub Insert(index As Integer, obj As InstructionForCreditorAgent1)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As InstructionForCreditorAgent1)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As InstructionForCreditorAgent1
			Get
				Return CType(MyBase.Item(index), InstructionForCreditorAgent1)
			End Get
			Set(value As InstructionForCreditorAgent1)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' Same typed-wrapper rules, for ReferredDocumentAmount1Choice elements.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class ReferredDocumentAmount1ChoiceCollection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As ReferredDocumentAmount1Choice) As ReferredDocumentAmount1Choice
			MyBase.Add(obj)
			Return obj
		End Function

		Public Function Add() As ReferredDocumentAmount1Choice
			Return Add(New ReferredDocumentAmount1Choice)
		End Function

		Public Sub Insert(index As Integer, obj As ReferredDocumentAmount1Choice)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As ReferredDocumentAmount1Choice)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As ReferredDocumentAmount1Choice
			Get
				Return CType(MyBase.Item(index), ReferredDocumentAmount1Choice)
			End Get
			Set(value As ReferredDocumentAmount1Choice)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class

	''' <summary>
	''' A list of String like AdrLineCollection; Insert and the indexer accept Nothing, and the
	''' getter returns it unchanged.
	''' </summary>
	<System.Serializable(),  _
	 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Public Class UstrdCollection
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Function Add(obj As String) As String
			MyBase.Add(obj)
			Return obj
		End Function

		Public Sub Insert(index As Integer, obj As String)
			MyBase.Insert(index, obj)
		End Sub

		Public Sub Remove(obj As String)
			MyBase.Remove(obj)
		End Sub

		Public Shadows Default Property Item(index As Integer) As String
			Get
				Return CType(MyBase.Item(index), String)
			End Get
			Set(value As String)
				MyBase.Item(index) = value
			End Set
		End Property
	End Class
End Namespace
