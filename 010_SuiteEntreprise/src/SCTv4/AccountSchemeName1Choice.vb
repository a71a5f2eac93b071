Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Choix entre un code et une valeur propriétaire pour le schéma d'identification d'un compte.</para>
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType( TypeName:="AccountSchemeName1Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class AccountSchemeName1Choice
  ''' <summary>
  ''' <para>
  ''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/DbtrAcct/Id/Othr/SchmeNm/Cd</DataDictionaryPath>
  ''' </para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Cd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objCd As String

  ''' <summary>
  ''' Written only when not Nothing. Nothing here clears objCd when this is set, so the caller keeps
  ''' only one of the two filled, because both would be written.
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Prtry", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objPrtry As String

''' <summary>
''' <para>
''' <DataDictionaryPath>/Document/CstmrCdtTrfInitn/PmtInf/DbtrAcct/Id/Othr/SchmeNm/Cd</DataDictionaryPath>
''' </para>
''' </summary>
''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Cd() As String
    Get
        Return objCd
    End Get
    Set(ByVal Value As String)
        ' Setting the code leaves Prtry as it was. Set Prtry to Nothing to keep only the code
        ' form.
        objCd = Value
    End Set
End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Prtry() As String
    Get
        Return objPrtry
    End Get
    Set(ByVal Value As String)
        ' Setting Prtry does not clear Cd, and both elements are written if both hold values.
        objPrtry = Value
    End Set
End Property

  ''' <summary>
  ''' Constructeur de la classe
  ''' </summary>
  ''' <returns>Une nouvelle instance de AccountSchemeName1Choice.</returns>
  Public Sub New()
    ' Required by XmlSerializer. Both members start as Nothing.
    MyBase.New
  End Sub

End Class
End Namespace
