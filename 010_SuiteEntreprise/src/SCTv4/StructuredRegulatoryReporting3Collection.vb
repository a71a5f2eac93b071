Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de StructuredRegulatoryReporting3
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class StructuredRegulatoryReporting3Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer builds the list through this parameterless constructor when reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type StructuredRegulatoryReporting3 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet StructuredRegulatoryReporting3.</param>
    ''' <returns>Un objet StructuredRegulatoryReporting3.</returns>
    Public Overloads Function Add(ByVal obj As StructuredRegulatoryReporting3) As StructuredRegulatoryReporting3
        ' Nothing and repeated instances are both stored without any check.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type StructuredRegulatoryReporting3 à la collection
    ''' </summary>
    ''' <returns>Un objet StructuredRegulatoryReporting3.</returns>
    Public Overloads Function Add() As StructuredRegulatoryReporting3
        ' The new element is part of the list once returned, so changes to it show in the output.
        Return Add (New StructuredRegulatoryReporting3)
    End Function

    ''' <summary>
    ''' Insère un élément de type StructuredRegulatoryReporting3 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet StructuredRegulatoryReporting3</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As StructuredRegulatoryReporting3)
        ' Later elements move up by one. An index below 0 or above Count throws
        ' ArgumentOutOfRangeException.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type StructuredRegulatoryReporting3 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet StructuredRegulatoryReporting3</param>
    Public Overloads Sub Remove(ByVal obj As StructuredRegulatoryReporting3)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As StructuredRegulatoryReporting3
        Get
            ' Throws InvalidCastException if an item of another type was put in through the base
            ' ArrayList members.
            Return CType(MyBase.Item(index),StructuredRegulatoryReporting3)
        End Get
        Set(ByVal Value As StructuredRegulatoryReporting3)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
