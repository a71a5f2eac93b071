Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de RemittanceLocation2
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class RemittanceLocation2Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer calls this parameterless constructor when reading locations back.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type RemittanceLocation2 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet RemittanceLocation2.</param>
    ''' <returns>Un objet RemittanceLocation2.</returns>
    Public Overloads Function Add(ByVal obj As RemittanceLocation2) As RemittanceLocation2
        ' Neither Nothing nor duplicates are rejected.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type RemittanceLocation2 à la collection
    ''' </summary>
    ''' <returns>Un objet RemittanceLocation2.</returns>
    Public Overloads Function Add() As RemittanceLocation2
        ' The new location is appended and returned for the caller to fill in.
        Return Add (New RemittanceLocation2)
    End Function

    ''' <summary>
    ''' Insère un élément de type RemittanceLocation2 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet RemittanceLocation2</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As RemittanceLocation2)
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type RemittanceLocation2 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet RemittanceLocation2</param>
    Public Overloads Sub Remove(ByVal obj As RemittanceLocation2)
        ' Removes the first equal element by Equals, and does nothing if it is absent.
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As RemittanceLocation2
        Get
            ' Throws InvalidCastException if a non-RemittanceLocation2 item got in through
            ' ArrayList's untyped members.
            Return CType(MyBase.Item(index),RemittanceLocation2)
        End Get
        Set(ByVal Value As RemittanceLocation2)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
