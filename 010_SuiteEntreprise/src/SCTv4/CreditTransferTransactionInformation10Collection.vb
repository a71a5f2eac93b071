Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de CreditTransferTransactionInformation10
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class CreditTransferTransactionInformation10Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' The public parameterless constructor is what XmlSerializer calls when it reads transactions
    ''' back.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type CreditTransferTransactionInformation10 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet CreditTransferTransactionInformation10.</param>
    ''' <returns>Un objet CreditTransferTransactionInformation10.</returns>
    Public Overloads Function Add(ByVal obj As CreditTransferTransactionInformation10) As CreditTransferTransactionInformation10
        ' Duplicates are allowed, so adding the same transaction twice puts it in the list twice.
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type CreditTransferTransactionInformation10 à la collection
    ''' </summary>
    ''' <returns>Un objet CreditTransferTransactionInformation10.</returns>
    Public Overloads Function Add() As CreditTransferTransactionInformation10
        ' The transaction is appended before it is returned, so fields set afterwards are the ones
        ' serialized.
        Return Add (New CreditTransferTransactionInformation10)
    End Function

    ''' <summary>
    ''' Insère un élément de type CreditTransferTransactionInformation10 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet CreditTransferTransactionInformation10</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As CreditTransferTransactionInformation10)
        ' index must be between 0 and Count. Other values throw ArgumentOutOfRangeException.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type CreditTransferTransactionInformation10 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet CreditTransferTransactionInformation10</param>
    Public Overloads Sub Remove(ByVal obj As CreditTransferTransactionInformation10)
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As CreditTransferTransactionInformation10
        Get
            ' Throws InvalidCastException if something other than this type was stored through
            ' ArrayList's untyped members.
            Return CType(MyBase.Item(index),CreditTransferTransactionInformation10)
        End Get
        Set(ByVal Value As CreditTransferTransactionInformation10)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
