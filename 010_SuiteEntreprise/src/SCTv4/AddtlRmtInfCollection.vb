Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de string
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class AddtlRmtInfCollection
    Inherits System.Collections.ArrayList

   ''' <summary>
   ''' XmlSerializer needs this parameterless constructor to rebuild the lines when reading.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Ajoute un élément de type string à la collection
   ''' </summary>
   ''' <param name="obj">Un objet string.</param>
   ''' <returns>Un objet string.</returns>
   Public Overloads Function Add(ByVal obj As String) As String
      ' Nothing is accepted and kept as an entry.
      MyBase.Add(obj)

      Return obj
   End Function

   ''' <summary>
   ''' Insère un élément de type string dans la collection
   ''' </summary>
   ''' <param name="index">Position d'insertion</param>
   ''' <param name="obj">Un objet string</param>
   Public Overloads Sub Insert(ByVal index As Integer, ByVal obj As String)
      MyBase.Insert(index, obj)
   End Sub

   ''' <summary>
   ''' Supprime un élément de type string de la collection
   ''' </summary>
   ''' <param name="obj">Un objet string</param>
   Public Overloads Sub Remove(ByVal obj As String)
      ' Strings compare by value, so the first equal string is removed, whatever its instance.
      ' Nothing happens if it is absent.
      MyBase.Remove(obj)
   End Sub

   ''' <summary>
   ''' Accède à un élément de la collection par son indice.
   ''' </summary>
   ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
   ''' <value>Valeur de la propriété.</value>
   Public Default Overloads Property Item(ByVal index As Integer) As String
      Get
         ' A Nothing entry comes back as Nothing. A non-string entry added through the base
         ' Add(Object) throws InvalidCastException.
         Return CType(MyBase.Item(index),String)
      End Get
      Set(ByVal Value As String)
         MyBase.Item(index) = value
      End Set
   End Property

End Class
End Namespace
