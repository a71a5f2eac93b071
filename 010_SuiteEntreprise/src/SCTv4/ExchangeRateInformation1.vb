Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Décrit l'information conversion de devise.</para>
''' </summary>
<System.Serializable(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced), System.Xml.Serialization.XmlType( TypeName:="ExchangeRateInformation1", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> Public Class ExchangeRateInformation1
  ''' <summary>
  ''' <para>Taux de conversion de devise entre la devise du débit et la devise du crédit ou les deux devises du crédit en cas de crédit multiple.</para>
  ''' <para><Db>Lorsqu’utilisé, la conversion va convertir un montant multiplié par le taux à la devise spécifiée.</Db></para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="decimal", ElementName:="XchgRate", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objXchgRate As Decimal
  ''' <summary>
  ''' Paired by name with objXchgRate, so XchgRate is written only when this flag is True. This is
  ''' how a rate of 0 is told apart from no rate.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objXchgRateSpecified As Boolean

''' <summary>
''' <para><Db>En pratique, la valeur doit être dans le bon format de devise (avec le bon nombre de décimaux après la virgule) à la fois dans le message de paiement et 
'''		le message de reporting de remise.</Db></para>
''' 
''' <para>Exemple :</para>
''' 
''' <para><Db>EUR002000,00 est le montant de la devise Euro et 0000002000,00 est la forme non valide. De même, EUR002000 est une forme non valide.</Db></para>
''' </summary>
''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property XchgRate() As Decimal
    Get
        Return objXchgRate
    End Get
    Set(ByVal Value As Decimal)
        objXchgRate = Value
        ' Any assignment, even 0, marks the rate for output. Writing objXchgRate directly does
        ' not.
        objXchgRateSpecified = True
    End Set
End Property

''' <summary>
''' The enum field always holds a value, 0 by default, so only objRateTpSpecified decides whether
''' RateTp is written.
''' </summary>
<System.Xml.Serialization.XmlElement(IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="RateTp", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objRateTp As ExchangeRateType1Code
''' <summary>
''' The serializer matches this flag to objRateTp by name, and renaming either one breaks the
''' pairing.
''' </summary>
<System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objRateTpSpecified As Boolean

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property RateTp() As ExchangeRateType1Code
    Get
        Return objRateTp
    End Get
    Set(ByVal Value As ExchangeRateType1Code)
        objRateTp = Value
        ' Setting the type through this property is the only place in this class that marks it for
        ' output.
        objRateTpSpecified = True
    End Set
End Property

  ''' <summary>
  ''' <para>Référence contractuelle faisant référence aux termes de change négociés entre le débiteur et la banque.</para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="CtrctId", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objCtrctId As string

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property CtrctId() As string
      Get
         Return objCtrctId
      End Get
      Set(ByVal Value As string)
         ' The contract reference is written as given. Nothing leaves the CtrctId element out.
         objCtrctId = Value
      End Set
  End Property

''' <summary>
''' Constructeur de la classe
''' </summary>
''' <returns>Une nouvelle instance de ExchangeRateInformation1.</returns>
Public Sub New()
    ' Needed by XmlSerializer. Rate and type start unspecified and CtrctId starts as Nothing, so a
    ' new instance writes none of them.
    MyBase.New
End Sub

End Class
End Namespace
