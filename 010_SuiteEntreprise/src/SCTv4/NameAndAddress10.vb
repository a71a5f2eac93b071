Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Identifie un nom et une adresse.</para>
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType( TypeName:="NameAndAddress10", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public Class NameAndAddress10
  ''' <summary>
  ''' <para><Db>La longueur de la donnée peut être réduite au maximum à 70.</Db></para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Nm", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objNm As String

''' <summary>
''' Written whenever objAdr is not Nothing, which includes after a simple read of the Adr property.
''' </summary>
<System.Xml.Serialization.XmlElement(Type:=GetType(PostalAddress6), IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="Adr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objAdr As PostalAddress6

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Nm() As String
      Get
         Return objNm
      End Get
      Set(ByVal Value As String)
         objNm = Value
      End Set
  End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Adr() As PostalAddress6
    Get
        ' Reading Adr creates an empty PostalAddress6, and from then on an Adr element is
        ' serialized. Assign Nothing to omit it.
        If objAdr Is Nothing Then
            objAdr = New PostalAddress6
        End If

        Return objAdr
    End Get
    Set(ByVal Value As PostalAddress6)
        objAdr = Value
    End Set
End Property

  ''' <summary>
  ''' Constructeur de la classe
  ''' </summary>
  ''' <returns>Une nouvelle instance de NameAndAddress10.</returns>
  Public Sub New()
    ' XmlSerializer needs this parameterless constructor. Both the name and the address start as
    ' Nothing.
    MyBase.New
  End Sub

End Class
End Namespace
