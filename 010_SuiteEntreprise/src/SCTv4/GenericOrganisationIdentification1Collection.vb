Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de GenericOrganisationIdentification1
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class GenericOrganisationIdentification1Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to create the list when reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type GenericOrganisationIdentification1 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet GenericOrganisationIdentification1.</param>
    ''' <returns>Un objet GenericOrganisationIdentification1.</returns>
    Public Overloads Function Add(ByVal obj As GenericOrganisationIdentification1) As GenericOrganisationIdentification1
        ' Nothing and duplicate identifications are stored as given.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type GenericOrganisationIdentification1 à la collection
    ''' </summary>
    ''' <returns>Un objet GenericOrganisationIdentification1.</returns>
    Public Overloads Function Add() As GenericOrganisationIdentification1
        ' The identification is in the list before it is returned, so the caller fills it in
        ' place.
        Return Add (New GenericOrganisationIdentification1)
    End Function

    ''' <summary>
    ''' Insère un élément de type GenericOrganisationIdentification1 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet GenericOrganisationIdentification1</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As GenericOrganisationIdentification1)
        ' An index outside 0 to Count throws ArgumentOutOfRangeException. Count appends.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type GenericOrganisationIdentification1 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet GenericOrganisationIdentification1</param>
    Public Overloads Sub Remove(ByVal obj As GenericOrganisationIdentification1)
        ' Only the first element equal by Equals is removed, and nothing happens when there is
        ' none.
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As GenericOrganisationIdentification1
        Get
            ' Throws InvalidCastException when an item of another type was stored through the
            ' untyped ArrayList members.
            Return CType(MyBase.Item(index),GenericOrganisationIdentification1)
        End Get
        Set(ByVal Value As GenericOrganisationIdentification1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
