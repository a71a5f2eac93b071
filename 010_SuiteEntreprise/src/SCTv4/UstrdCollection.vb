Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de string
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class UstrdCollection
    Inherits System.Collections.ArrayList

   ''' <summary>
   ''' XmlSerializer needs this parameterless constructor to rebuild the list on reading.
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
      ' Nothing is stored as an entry, and duplicates are kept.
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
      ' Matching is by string value, so the first equal string goes even if it is another
      ' instance. An absent value is ignored.
      MyBase.Remove(obj)
   End Sub

   ''' <summary>
   ''' Accède à un élément de la collection par son indice.
   ''' </summary>
   ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
   ''' <value>Valeur de la propriété.</value>
   Public Default Overloads Property Item(ByVal index As Integer) As String
      Get
         ' Returns Nothing for a Nothing entry. A non-string entry throws InvalidCastException.
         Return CType(MyBase.Item(index),String)
      End Get
      Set(ByVal Value As String)
         MyBase.Item(index) = value
      End Set
   End Property

End Class
End Namespace
