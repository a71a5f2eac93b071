Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de DocumentAdjustment1
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class DocumentAdjustment1Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to rebuild the list when a file is
    ''' read back.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type DocumentAdjustment1 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet DocumentAdjustment1.</param>
    ''' <returns>Un objet DocumentAdjustment1.</returns>
    Public Overloads Function Add(ByVal obj As DocumentAdjustment1) As DocumentAdjustment1
        ' ArrayList.Add accepts Nothing and duplicates, and neither is rejected here.
        MyBase.Add(obj)

        ' The same instance is returned so the caller can keep filling it after adding.
        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type DocumentAdjustment1 à la collection
    ''' </summary>
    ''' <returns>Un objet DocumentAdjustment1.</returns>
    Public Overloads Function Add() As DocumentAdjustment1
        ' The new element is already in the list when returned, so it is filled in place.
        Return Add (New DocumentAdjustment1)
    End Function

    ''' <summary>
    ''' Insère un élément de type DocumentAdjustment1 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet DocumentAdjustment1</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As DocumentAdjustment1)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type DocumentAdjustment1 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet DocumentAdjustment1</param>
    Public Overloads Sub Remove(ByVal obj As DocumentAdjustment1)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As DocumentAdjustment1
        Get
            ' Throws InvalidCastException if an item of another type came in through the untyped
            ' ArrayList members.
            Return CType(MyBase.Item(index),DocumentAdjustment1)
        End Get
        Set(ByVal Value As DocumentAdjustment1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
