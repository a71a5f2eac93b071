' Serializes a list of CONFIG_SE entries under a NewDataSet XML root and exposes collection-style
' members that forward to the underlying CONFIG_SECollection.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Collections
Imports System.ComponentModel

#Region " class NewDataSet "

<System.Serializable(), _
XmlRoot(elementname:="NewDataSet", isnullable:=False)> _
Public Class NewDataSet


#Region " Member Variables "
    ''' <summary>
    ''' Only this public field is serialized, with each entry becoming a CONFIG_SE element. The
    ''' property below is XmlIgnore, so the list is not written twice.
    ''' </summary>
    <XmlElement(ElementName:="CONFIG_SE", IsNullable:=False, Type:=GetType(CONFIG_SE)), EditorBrowsable(ComponentModel.EditorBrowsableState.Advanced)> Public objCONFIG_SECollection As CONFIG_SECollection
#End Region

#Region " Methods "
    <System.Runtime.InteropServices.DispId(-4)> _
    Public Function GetEnumerator() As System.Collections.IEnumerator
        GetEnumerator = Me.CONFIG_SECollection.GetEnumerator
    End Function
    Public Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
        Add = Me.CONFIG_SECollection.Add(obj)
    End Function
#End Region

#Region " Properties "
    <XmlIgnore()> Default ReadOnly Property Item(ByVal index As Integer) As CONFIG_SE
        Get
            Item = Me.CONFIG_SECollection.Item(index)
        End Get
    End Property

    <XmlIgnore()> Public ReadOnly Property Count() As Integer
        Get
            Count = Me.CONFIG_SECollection.Count
        End Get
    End Property
    Public Sub Clear()
        Me.CONFIG_SECollection.Clear()
    End Sub

    ''' <summary>
    ''' Looks up the entry by position, then removes that same object by reference and returns it.
    ''' </summary>
    Public Function Remove(ByVal index As Integer) As CONFIG_SE
        Dim Item As CONFIG_SE
        Item = Me.CONFIG_SECollection.Item(index)
        Remove = Item
        Me.CONFIG_SECollection.Remove(Item)
    End Function

    Public Sub Remove(ByVal obj As Object)
        ' An argument that is not a CONFIG_SE fails the CType with an InvalidCastException.
        Me.CONFIG_SECollection.Remove(CType(obj, CONFIG_SE))
    End Sub
    ''' <summary>
    ''' Creates the collection on first access, so every member above works on an instance that is
    ''' never Nothing, even before deserialization fills the field.
    ''' </summary>
    <XmlIgnore()> Public Property CONFIG_SECollection() As CONFIG_SECollection
        Get
            If objCONFIG_SECollection Is Nothing Then objCONFIG_SECollection = New CONFIG_SECollection()
            CONFIG_SECollection = objCONFIG_SECollection
        End Get
        Set(ByVal Value As CONFIG_SECollection)
            objCONFIG_SECollection = Value
        End Set
    End Property
#End Region

End Class

#End Region
