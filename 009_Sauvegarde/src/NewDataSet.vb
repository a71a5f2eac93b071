' Defines the NewDataSet root element for XmlSerializer, holding CONFIG_SE entries written
' directly under the root. The class is a thin list wrapper whose operations all go through the
' CONFIG_SECollection property. That property creates an empty collection on first use, so a
' document with no CONFIG_SE elements still enumerates and counts as zero.
Option Strict On
Option Explicit On

Imports System
Imports System.Xml
Imports System.Xml.Serialization


''' <summary>
''' XmlRoot fixes the document element name, so serializing starts at &lt;NewDataSet&gt; and
''' deserializing expects that root.
''' </summary>
<System.SerializableAttribute(), _
System.Xml.Serialization.XmlRootAttribute(ElementName:="NewDataSet", IsNullable:=False)> _
Public Class NewDataSet

    <System.Xml.Serialization.XmlElementAttribute(GetType(CONFIG_SE), ElementName:="CONFIG_SE", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public objCONFIG_SECollection As CONFIG_SECollection


    <System.Runtime.InteropServices.DispIdAttribute(-4)> _
      Public Function GetEnumerator() As System.Collections.IEnumerator
        Return Me.CONFIG_SECollection.GetEnumerator
    End Function


    Public Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
        Return Me.CONFIG_SECollection.Add(obj)
    End Function


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Default Public ReadOnly Property Item(ByVal index As Integer) As CONFIG_SE
        Get
            Return CType(Me.CONFIG_SECollection.Item(index), CONFIG_SE)
        End Get
    End Property


    <System.Xml.Serialization.XmlIgnoreAttribute()> _
      Public ReadOnly Property Count() As Integer
        Get
            Return Me.CONFIG_SECollection.Count
        End Get
    End Property


    Public Sub Clear()
        Me.CONFIG_SECollection.Clear()
    End Sub


    Public Function Remove(ByVal index As Integer) As CONFIG_SE
        ' The entry is fetched by position, then that same object is removed by reference and
        ' returned.
        Dim objItem As CONFIG_SE = Me.CONFIG_SECollection.Item(index)
        Remove = objItem
        Me.CONFIG_SECollection.Remove(objItem)
    End Function


    Public Sub Remove(ByVal obj As Object)
        Me.CONFIG_SECollection.Remove(CType(obj, CONFIG_SE))
    End Sub

    <System.Xml.Serialization.XmlIgnoreAttribute()> _
      Public Property CONFIG_SECollection() As CONFIG_SECollection
        Get
            If objCONFIG_SECollection Is Nothing Then
                objCONFIG_SECollection = New CONFIG_SECollection()
            End If
            Return objCONFIG_SECollection
        End Get
        Set(ByVal Value As CONFIG_SECollection)
            objCONFIG_SECollection = Value
        End Set
    End Property
End Class
