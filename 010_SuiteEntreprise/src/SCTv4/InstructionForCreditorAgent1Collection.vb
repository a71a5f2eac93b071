Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de InstructionForCreditorAgent1
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class InstructionForCreditorAgent1Collection
    Inherits System.Collections.ArrayList

    ''' <summary>
    ''' XmlSerializer needs this public parameterless constructor to recreate the list on reading.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Ajoute un élément de type InstructionForCreditorAgent1 à la collection
    ''' </summary>
    ''' <param name="obj">Un objet InstructionForCreditorAgent1.</param>
    ''' <returns>Un objet InstructionForCreditorAgent1.</returns>
    Public Overloads Function Add(ByVal obj As InstructionForCreditorAgent1) As InstructionForCreditorAgent1
        MyBase.Add(obj)

        Return obj
    End Function

    ''' <summary>
    ''' Crée et ajoute un élément de type InstructionForCreditorAgent1 à la collection
    ''' </summary>
    ''' <returns>Un objet InstructionForCreditorAgent1.</returns>
    Public Overloads Function Add() As InstructionForCreditorAgent1
        ' Appends a fresh instance and returns it, so the caller sets its values in place.
        Return Add (New InstructionForCreditorAgent1)
    End Function

    ''' <summary>
    ''' Insère un élément de type InstructionForCreditorAgent1 dans la collection
    ''' </summary>
    ''' <param name="index">Position d'insertion</param>
    ''' <param name="obj">Un objet InstructionForCreditorAgent1</param>
    Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As InstructionForCreditorAgent1)
        ' Inserting at Count appends. A negative index or one above Count throws
        ' ArgumentOutOfRangeException.
        MyBase.Insert(index, obj)
    End Sub

    ''' <summary>
    ''' Supprime un élément de type InstructionForCreditorAgent1 de la collection
    ''' </summary>
    ''' <param name="obj">Un objet InstructionForCreditorAgent1</param>
    Public Overloads Sub Remove(ByVal obj As InstructionForCreditorAgent1)
        ' Only the first element found by Equals is removed, and a missing element is ignored.
        MyBase.Remove(obj)
    End Sub

    ''' <summary>
    ''' Accède à un élément de la collection par son indice.
    ''' </summary>
    ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
    ''' <value>Valeur de la propriété.</value>
    Public Default Overloads Property Item(ByVal index As Integer) As InstructionForCreditorAgent1
        Get
            ' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException.
            Return CType(MyBase.Item(index),InstructionForCreditorAgent1)
        End Get
        Set(ByVal Value As InstructionForCreditorAgent1)
            MyBase.Item(index) = value
        End Set
    End Property

End Class
End Namespace
