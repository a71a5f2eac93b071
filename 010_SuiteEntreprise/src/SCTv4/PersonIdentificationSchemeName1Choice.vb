' Carries the scheme name of a private person identification as either a code or a proprietary
' string, which XmlSerializer writes as the qualified Cd and Prtry elements of the pain.001.001.03
' namespace. The serializer sees only the public obj fields. The Cd and Prtry properties are
' XmlIgnore wrappers over the same storage, so writing either the field or the property gives the
' same output. Which of the two to fill is left to the caller, and any one left Nothing is
' omitted.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Choix entre un code et une valeur propriétaire pour le schéma d'identification d'une personne.</para>
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType( TypeName:="PersonIdentificationSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class PersonIdentificationSchemeName1Choice
  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Cd</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/DrctDbtTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Cd</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String

  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/Dbtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/CdtTrfTxInf/Dbtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/DrctDbtTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Cd</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/DrctDbtTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Cd</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Cd() As String
    Get
      ' Returns the field as is, so it stays Nothing until a value is set here, on the field, or
      ' by deserializing a Cd element.
      Return objCd
    End Get
    Set(ByVal Value As String)
      ' No trimming or validation happens on assignment; assigning Nothing later removes the Cd
      ' element from the next serialization.
      objCd = Value
    End Set
  End Property

  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/Dbtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/CdtTrfTxInf/Dbtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  '''  <DataDictionaryPath>/Document/CstmrDrctDbtInitn/PmtInf/DrctDbtTxInf/Cdtr/Id/PrvtId/Othr/SchmeNm/Prtry</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Prtry() As String
    Get
      Return objPrtry
    End Get
    Set(ByVal Value As String)
      ' Setting Prtry does not clear Cd, so if both hold values both elements are written side by
      ' side; when switching from one to the other, the caller must reset the old one to Nothing.
      objPrtry = Value
    End Set
  End Property

  ''' <summary>
  ''' Constructeur de la classe
  ''' </summary>
  ''' <returns>Une nouvelle instance de PersonIdentificationSchemeName1Choice.</returns>
  Public Sub New()
    ' Only the base constructor runs, leaving both strings Nothing and the serialized element
    ' without children.
    MyBase.New()
  End Sub

End Class
End Namespace
