' Holds the scheme name of a financial institution identification as either a code or a
' proprietary string, which XmlSerializer maps to the qualified Cd and Prtry elements of the
' pain.001.001.03 namespace. The serializer reads and writes the public obj fields, since they
' carry the XmlElement attributes. The Cd and Prtry properties are marked XmlIgnore and only pass
' through to those same fields. The class does not check which of the two is filled, and any one
' left Nothing is left out of the XML.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Choix entre un code et une valeur propriétaire pour le schéma d'identification d'un établissement financier.</para>
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType( TypeName:="FinancialIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class FinancialIdentificationSchemeName1Choice
  ''' <summary>
  ''' With IsNullable set to False, a Nothing value here produces no Cd element at all rather than a
  ''' nil one, so an unset code is omitted without notice.
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String

  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/CdtrAgt/FinInstnId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/OrgId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/CdtrAgt/FinInstnId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Cd() As String
    Get
      Return objCd
    End Get
    Set(ByVal Value As String)
      ' Stored as given, with no length or code-list check; an empty string is not Nothing and
      ' still produces an empty Cd element.
      objCd = Value
    End Set
  End Property

  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/CdtrAgt/FinInstnId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/OrgId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/CdtrAgt/FinInstnId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Prtry() As String
    Get
      Return objPrtry
    End Get
    Set(ByVal Value As String)
      objPrtry = Value
    End Set
  End Property

  ''' <summary>
  ''' Constructeur de la classe
  ''' </summary>
  ''' <returns>Une nouvelle instance de FinancialIdentificationSchemeName1Choice.</returns>
  Public Sub New()
    ' Both fields start as Nothing, so a fresh instance serializes with no child elements until Cd
    ' or Prtry is assigned.
    MyBase.New()
  End Sub

End Class
End Namespace
