Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Définit un organisme de régulation.</para>
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType( TypeName:="RegulatoryAuthority2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class RegulatoryAuthority2
  ''' <summary>
  ''' <para>Nom de l’organisme de régulation.</para>
  ''' <para><Db>Loi Suisse est nécessaire que pour les paiements en dehors de la Suisse.</Db></para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Nm", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objNm As string

''' <summary>
''' <para>Pays auquel l'organisme de régulation est assigné.</para>
''' </summary>
<System.Xml.Serialization.XmlElement(IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Ctry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objCtry As String

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Nm() As string
      Get
         ' Returns Nothing when no name is set, and then no Nm element is written.
         Return objNm
      End Get
      Set(ByVal Value As string)
         ' Because IsNullable is false, a Nothing name leaves the Nm element out entirely rather
         ' than writing it empty.
         objNm = Value
      End Set
  End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Ctry() As String
    Get
        Return objCtry
    End Get
    Set(ByVal Value As String)
        ' The country value is stored and written exactly as given, with no length or format check
        ' here.
        objCtry = Value
    End Set
End Property

  ''' <summary>
  ''' Constructeur de la classe
  ''' </summary>
  ''' <returns>Une nouvelle instance de RegulatoryAuthority2.</returns>
  Public Sub New()
    ' Required by XmlSerializer. Both fields start as Nothing, so an instance written without
    ' values yields an element with no children.
    MyBase.New
  End Sub

End Class
End Namespace
