Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de PaymentInstructionInformation3
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class PaymentInstructionInformation3Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer creates the list through this parameterless constructor when reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type PaymentInstructionInformation3 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet PaymentInstructionInformation3.</param>
    ''' <returns>Un objet PaymentInstructionInformation3.</returns>
    Public Overloads Function Add(ByVal obj As PaymentInstructionInformation3) As PaymentInstructionInformation3
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type PaymentInstructionInformation3 à la collection
    ''' </summary>
    ''' <returns>Un objet PaymentInstructionInformation3.</returns>
    Public Overloads Function Add() As PaymentInstructionInformation3
        ' The new instance goes at the end of the list, and the caller fills it in afterwards.
        Return Add (New PaymentInstructionInformation3)
    End Function

    ''' <summary>
    ''' Insère un élément de type PaymentInstructionInformation3 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet PaymentInstructionInformation3</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As PaymentInstructionInformation3)
        ' index may equal Count to append. Anything outside 0 to Count throws
        ' ArgumentOutOfRangeException, and later items shift up by one.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type PaymentInstructionInformation3 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet PaymentInstructionInformation3</param>
    Public Overloads Sub Remove(ByVal obj As PaymentInstructionInformation3)
        ' Removes only the first element equal to obj by Equals, and does nothing if none matches.
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As PaymentInstructionInformation3
        Get
            ' Also throws ArgumentOutOfRangeException when index is not below Count.
            Return CType(MyBase.Item(index),PaymentInstructionInformation3)
        End Get
        Set(ByVal Value As PaymentInstructionInformation3)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
