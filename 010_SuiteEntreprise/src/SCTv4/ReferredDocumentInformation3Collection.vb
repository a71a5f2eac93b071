Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de ReferredDocumentInformation3
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class ReferredDocumentInformation3Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to rebuild the list when reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type ReferredDocumentInformation3 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet ReferredDocumentInformation3.</param>
    ''' <returns>Un objet ReferredDocumentInformation3.</returns>
    Public Overloads Function Add(ByVal obj As ReferredDocumentInformation3) As ReferredDocumentInformation3
        ' No check is made, so Nothing and the same document twice are both stored.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type ReferredDocumentInformation3 à la collection
    ''' </summary>
    ''' <returns>Un objet ReferredDocumentInformation3.</returns>
    Public Overloads Function Add() As ReferredDocumentInformation3
        ' The new document is appended before being returned, and later changes to it are
        ' serialized.
        Return Add (New ReferredDocumentInformation3)
    End Function

    ''' <summary>
    ''' Insère un élément de type ReferredDocumentInformation3 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet ReferredDocumentInformation3</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As ReferredDocumentInformation3)
        ' index from 0 to Count is valid, and Count appends. Other values throw
        ' ArgumentOutOfRangeException.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type ReferredDocumentInformation3 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet ReferredDocumentInformation3</param>
    Public Overloads Sub Remove(ByVal obj As ReferredDocumentInformation3)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As ReferredDocumentInformation3
        Get
            ' Throws InvalidCastException if an item of another type entered through ArrayList's
            ' untyped members.
            Return CType(MyBase.Item(index),ReferredDocumentInformation3)
        End Get
        Set(ByVal Value As ReferredDocumentInformation3)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
