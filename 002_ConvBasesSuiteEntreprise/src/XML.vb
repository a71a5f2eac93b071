' Provides typed list classes, each a thin wrapper over ArrayList for one element type. Every
' wrapper passes Add, Insert, Remove and the indexer straight to the base list, adding only typed
' signatures and a cast on read. The base ArrayList members stay callable, so the typing holds
' only by convention. The indexer casts each element it returns, and an element of any other type
' makes that cast fail.
Imports DevExpress.XtraEditors

Imports System.Xml
Imports System.Xml.Serialization

#Region "Config_SE V12 "
#End Region

''' <summary>
''' Serializable lets a list go through binary serialization along with its elements, which must
''' themselves be serializable. EditorBrowsable Advanced hides the class from IntelliSense unless
''' advanced members are shown.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class NAME_CERTCollection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' Returns the same object it appended, so a caller can add an element and keep configuring it
    ''' in one expression.
    ''' </summary>
    Public Overloads Function Add(ByVal obj As NAME_CERT) As NAME_CERT
        MyBase.Add(obj)
        Return obj
    End Function

    ''' <summary>
    ''' Creates a default NAME_CERT and appends it, for callers that fill in the fields afterwards.
    ''' </summary>
    Public Overloads Function Add() As NAME_CERT
        Return Add(New NAME_CERT)
    End Function

    ''' <summary>
    ''' The index may range from 0 to Count; any other value makes ArrayList throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As NAME_CERT)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Removes only the first element equal to obj. If no element matches, the list is left
    ''' unchanged.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As NAME_CERT)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Shadows, not Overrides: reading through an ArrayList reference returns Object, and only a
    ''' NAME_CERTCollection reference gets the typed value.
    ''' </summary>
    Default Public Shadows Property Item(ByVal index As Integer) As NAME_CERT
        Get
            Return CType(MyBase.Item(index), NAME_CERT)
        End Get
        Set(ByVal Value As NAME_CERT)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of VALUE_CERT objects. Add with no argument returns the new element so that it can be
''' filled in directly.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class VALUE_CERTCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As VALUE_CERT) As VALUE_CERT
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As VALUE_CERT
        Return Add(New VALUE_CERT)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As VALUE_CERT)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As VALUE_CERT)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException, on both get and set.
    ''' </summary>
    Default Public Shadows Property Item(ByVal index As Integer) As VALUE_CERT
        Get
            Return CType(MyBase.Item(index), VALUE_CERT)
        End Get
        Set(ByVal Value As VALUE_CERT)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' The element type is the class PROFILS, not CONFIG_SE2005_PROFILS. These are different types,
''' even though CONFIG_SE2005 has a field named PROFILS.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class PROFILSCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As PROFILS) As PROFILS
        MyBase.Add(obj)
        Return obj
    End Function

    ''' <summary>
    ''' Each call appends a new, separate object, so calling it twice gives two entries.
    ''' </summary>
    Public Overloads Function Add() As PROFILS
        Return Add(New PROFILS)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PROFILS)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As PROFILS)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As PROFILS
        Get
            Return CType(MyBase.Item(index), PROFILS)
        End Get
        Set(ByVal Value As PROFILS)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of CONF_CERT objects. Duplicates are allowed, because Add does not check for an
''' existing entry.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class CONF_CERTCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As CONF_CERT) As CONF_CERT
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As CONF_CERT
        Return Add(New CONF_CERT)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CONF_CERT)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As CONF_CERT)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As CONF_CERT
        Get
            Return CType(MyBase.Item(index), CONF_CERT)
        End Get
        Set(ByVal Value As CONF_CERT)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of EBICS objects, kept in insertion order except where Insert places one at a given
''' index.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class EBICSCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As EBICS) As EBICS
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As EBICS
        Return Add(New EBICS)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As EBICS)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Remove compares with Equals, so unless EBICS overrides it, only the very same instance is
    ''' removed.
    ''' </summary>
    Public Overloads Sub Remove(ByVal obj As EBICS)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As EBICS
        Get
            Return CType(MyBase.Item(index), EBICS)
        End Get
        Set(ByVal Value As EBICS)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of SOCIETE_COMPTE objects. The indexer's setter replaces an element in place and
''' never grows the list.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class SOCIETE_COMPTECollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SOCIETE_COMPTE) As SOCIETE_COMPTE
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SOCIETE_COMPTE
        Return Add(New SOCIETE_COMPTE)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As SOCIETE_COMPTE)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As SOCIETE_COMPTE)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As SOCIETE_COMPTE
        Get
            Return CType(MyBase.Item(index), SOCIETE_COMPTE)
        End Get
        Set(ByVal Value As SOCIETE_COMPTE)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of CONFIG_SE objects, a separate type from CONFIG_SE2005.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class CONFIG_SECollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As CONFIG_SE) As CONFIG_SE
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As CONFIG_SE
        Return Add(New CONFIG_SE)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CONFIG_SE)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As CONFIG_SE)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As CONFIG_SE
        Get
            Return CType(MyBase.Item(index), CONFIG_SE)
        End Get
        Set(ByVal Value As CONFIG_SE)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of AUTORISATIONS objects, a separate type from CONFIG_SE2005_PROFILS_AUTORISATIONS.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class AUTORISATIONSCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As AUTORISATIONS) As AUTORISATIONS
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As AUTORISATIONS
        Return Add(New AUTORISATIONS)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As AUTORISATIONS)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As AUTORISATIONS)
        MyBase.Remove(obj)
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As AUTORISATIONS
        Get
            Return CType(MyBase.Item(index), AUTORISATIONS)
        End Get
        Set(ByVal Value As AUTORISATIONS)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class

''' <summary>
''' Typed list of SERVER objects. Like the base ArrayList, it is not synchronized, so use across
''' threads needs outside locking.
''' </summary>
<System.Serializable(), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public Class SERVERCollection
    Inherits System.Collections.ArrayList

    Public Overloads Function Add(ByVal obj As SERVER) As SERVER
        MyBase.Add(obj)
        Return obj
    End Function

    Public Overloads Function Add() As SERVER
        Return Add(New SERVER)
    End Function

    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As SERVER)
        MyBase.Insert(index, obj)
    End Sub

    Public Overloads Sub Remove(ByVal obj As SERVER)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' The cast in the getter throws InvalidCastException for any element that is not a SERVER,
    ''' such as one added through the base Add(Object).
    ''' </summary>
    Default Public Shadows Property Item(ByVal index As Integer) As SERVER
        Get
            Return CType(MyBase.Item(index), SERVER)
        End Get
        Set(ByVal Value As SERVER)
            MyBase.Item(index) = Value
        End Set
    End Property
End Class
