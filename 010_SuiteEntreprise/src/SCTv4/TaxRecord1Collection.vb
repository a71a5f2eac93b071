Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de TaxRecord1
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class TaxRecord1Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer calls this public parameterless constructor to recreate the records on
    ''' reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type TaxRecord1 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet TaxRecord1.</param>
    ''' <returns>Un objet TaxRecord1.</returns>
    Public Overloads Function Add(ByVal obj As TaxRecord1) As TaxRecord1
        ' Nothing and duplicates are stored as given.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type TaxRecord1 à la collection
    ''' </summary>
    ''' <returns>Un objet TaxRecord1.</returns>
    Public Overloads Function Add() As TaxRecord1
        ' The record is in the list before being returned, so the caller fills it in place.
        Return Add (New TaxRecord1)
    End Function

    ''' <summary>
    ''' Insère un élément de type TaxRecord1 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet TaxRecord1</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As TaxRecord1)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type TaxRecord1 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet TaxRecord1</param>
    Public Overloads Sub Remove(ByVal obj As TaxRecord1)
        ' Removes the first record equal by Equals, and is silent when it is absent.
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As TaxRecord1
        Get
            ' Throws InvalidCastException if a non-TaxRecord1 item was added through the untyped
            ' ArrayList members.
            Return CType(MyBase.Item(index),TaxRecord1)
        End Get
        Set(ByVal Value As TaxRecord1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
