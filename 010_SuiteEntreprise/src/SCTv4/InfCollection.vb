Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' Classe de collection spécialisée qui contient des instances de string
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class InfCollection
    Inherits System.Collections.ArrayList

   ''' <summary>
   ''' The public parameterless constructor is required by XmlSerializer when reading.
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
      ' Nothing and duplicate strings are both kept as entries.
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
      ' The first string equal by value is removed. If none matches, the list is unchanged.
      MyBase.Remove(obj)
   End Sub

   ''' <summary>
   ''' Accède à un élément de la collection par son indice.
   ''' </summary>
   ''' <param name="index">Indice de l'élément à lire ou modifier.</param>
   ''' <value>Valeur de la propriété.</value>
   Public Default Overloads Property Item(ByVal index As Integer) As String
      Get
         ' A Nothing entry comes back as Nothing. A non-string item stored through the base
         ' members throws InvalidCastException.
         Return CType(MyBase.Item(index),String)
      End Get
      Set(ByVal Value As String)
         MyBase.Item(index) = value
      End Set
   End Property

End Class
End Namespace
