' Holds the tax information block of a pain.001.001.03 message, which XmlSerializer maps to
' qualified elements. It covers the creditor and debtor tax parties, a zone, a reference, a
' method, two total amounts, a date, a sequence number and a list of tax records. The serializer
' works on the public obj fields, and the XmlIgnore properties in front of them add behaviour.
' Getters of the object-typed members (parties, amounts, record list) create an empty object on
' first read. Setters of the Date and Decimal members raise a matching Specified flag that the
' serializer checks before writing those elements, so reading a property or assigning a value can
' change what gets serialized.
Option Strict Off
Option Explicit On

Imports System
Imports System.Xml.Serialization
Namespace SCTv4
''' <summary>
''' <para>Rapporte les informations relatives aux taxes.</para>
''' </summary>
<System.Serializable(), System.Xml.Serialization.XmlType( TypeName:="TaxInformation3", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public Class TaxInformation3
  ''' <summary>
  ''' <para><Db>Non utilisé.</Db></para>
  ''' </summary>
  <System.Xml.Serialization.XmlElement(Type:=GetType(TaxParty1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="Cdtr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objCdtr As TaxParty1

''' <summary>
''' <para>
''' <Db>Non utilisé.</Db></para>
''' </summary>
<System.Xml.Serialization.XmlElement(Type:=GetType(TaxParty2), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="Dbtr", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objDbtr As TaxParty2

  <System.Xml.Serialization.XmlElement( IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="AdmstnZn", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objAdmstnZn As String

<System.Xml.Serialization.XmlElement(IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="RefNb", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objRefNb As String

  <System.Xml.Serialization.XmlElement( IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", ElementName:="Mtd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objMtd As string

<System.Xml.Serialization.XmlElement(Type:=GetType(ActiveOrHistoricCurrencyAndAmount), IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="TtlTaxblBaseAmt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
Public objTtlTaxblBaseAmt As ActiveOrHistoricCurrencyAndAmount

  <System.Xml.Serialization.XmlElement( Type:=GetType(ActiveOrHistoricCurrencyAndAmount), IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="TtlTaxAmt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objTtlTaxAmt As ActiveOrHistoricCurrencyAndAmount

  ''' <summary>
  ''' Serialized with the XML date type, so only the calendar day is written and the time of day
  ''' held in this Date field is dropped on output.
  ''' </summary>
  <System.Xml.Serialization.XmlElement( DataType:="date", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="Dt", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objDt As Date

  ''' <summary>
  ''' Following the serializer's Specified naming convention, objDt is written only while this flag
  ''' is True; the Dt and DtUtc setters set it, but assigning objDt directly does not.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objDtSpecified As Boolean

  <System.Xml.Serialization.XmlElement( DataType:="decimal", IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="SeqNb", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objSeqNb As Decimal
  ''' <summary>
  ''' Same convention for objSeqNb: once the flag is True, a sequence number of zero is still
  ''' written, and while the flag is False nothing is written whatever the value.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsableAttribute( System.ComponentModel.EditorBrowsableState.Advanced)> Public objSeqNbSpecified As Boolean

  ''' <summary>
  ''' Because XmlElement sits on a collection field, each TaxRecord1 item is written as its own
  ''' repeated Rcrd element with no wrapping element; an empty or Nothing collection writes no Rcrd
  ''' at all.
  ''' </summary>
  <System.Xml.Serialization.XmlElement(Type:=GetType(TaxRecord1), IsNullable:=false, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, ElementName:="Rcrd", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
  Public objRcrdCollection As TaxRecord1Collection


  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property Cdtr() As TaxParty1
    Get
      ' Any read of Cdtr, even one that only inspects it, leaves a non-Nothing TaxParty1 in the
      ' field, and that object is then serialized as a Cdtr element; test objCdtr directly to
      ' check whether a creditor was really supplied.
      If objCdtr Is Nothing Then
        objCdtr = New TaxParty1
      End If

      Return objCdtr
    End Get
    Set(ByVal Value As TaxParty1)
      objCdtr = Value
    End Set
  End Property

    ''' <value>Valeur de la propriété.</value>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property Dbtr() As TaxParty2
        Get
            ' Same lazy creation as Cdtr: reading Dbtr is enough to make a Dbtr element appear in
            ' the output.
            If objDbtr Is Nothing Then
                objDbtr = New TaxParty2
            End If

            Return objDbtr
        End Get
        Set(ByVal Value As TaxParty2)
            objDbtr = Value
        End Set
    End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property AdmstnZn() As String
    Get
        Return objAdmstnZn
    End Get
    Set(ByVal Value As String)
        objAdmstnZn = Value
    End Set
End Property

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property RefNb() As String
      Get
         Return objRefNb
      End Get
      Set(ByVal Value As String)
         objRefNb = Value
      End Set
  End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Mtd() As String
    Get
        Return objMtd
    End Get
    Set(ByVal Value As String)
        objMtd = Value
    End Set
End Property

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property TtlTaxblBaseAmt() As ActiveOrHistoricCurrencyAndAmount
    Get
      ' Lazy creation here too: reading TtlTaxblBaseAmt to look at its value is enough to make an
      ' empty TtlTaxblBaseAmt element appear in the output.
      If objTtlTaxblBaseAmt Is Nothing Then
        objTtlTaxblBaseAmt = New ActiveOrHistoricCurrencyAndAmount
      End If

      Return objTtlTaxblBaseAmt
    End Get
    Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
      objTtlTaxblBaseAmt = Value
    End Set
  End Property

    ''' <value>Valeur de la propriété.</value>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property TtlTaxAmt() As ActiveOrHistoricCurrencyAndAmount
        Get
            If objTtlTaxAmt Is Nothing Then
                objTtlTaxAmt = New ActiveOrHistoricCurrencyAndAmount
            End If

            Return objTtlTaxAmt
        End Get
        Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
            objTtlTaxAmt = Value
        End Set
    End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property Dt() As Date
    Get
        Return objDt
    End Get
    Set(ByVal Value As Date)
        objDt = Value
        ' Marks the date as present. Nothing in the class sets the flag back to False, so removing
        ' Dt from the output means clearing objDtSpecified directly.
        objDtSpecified = True
    End Set
End Property

  ''' <summary>
  ''' UTC view over the same stored value: the setter converts to local time before storing and the
  ''' getter converts back. For example, with a local offset of +01:00, assigning 23:30 UTC on one
  ''' day stores 00:30 local on the next day, so the date element written out shows the later day. A
  ''' value already of Local kind is stored unchanged.
  ''' </summary>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property DtUtc() As Date
    Get
      Return objDt.ToUniversalTime
    End Get
    Set(ByVal Value As Date)
      objDt = Value.ToLocalTime
      objDtSpecified = True
    End Set
  End Property

''' <value>Valeur de la propriété.</value>
<System.Xml.Serialization.XmlIgnore()> _
Public Property SeqNb() As Decimal
    Get
        Return objSeqNb
    End Get
    Set(ByVal Value As Decimal)
        objSeqNb = Value
        objSeqNbSpecified = True
    End Set
End Property

  ''' <value>Valeur de la propriété.</value>
  <System.Xml.Serialization.XmlIgnore()> _
  Public Property RcrdCollection() As TaxRecord1Collection
    Get
      ' Creates an empty TaxRecord1Collection on first read so callers can call Add on it
      ' directly; an empty list still writes no Rcrd elements.
      If objRcrdCollection Is Nothing Then
        objRcrdCollection = New TaxRecord1Collection
      End If

      Return objRcrdCollection
    End Get
    Set(ByVal Value As TaxRecord1Collection)
      objRcrdCollection = Value
    End Set
  End Property

    ''' <summary>
    ''' Constructeur de la classe
    ''' </summary>
    ''' <returns>Une nouvelle instance de TaxInformation3.</returns>
    Public Sub New()
        MyBase.New()
        ' Defaults the date to the current local time, but objDtSpecified stays False, so this
        ' default is not serialized unless a Dt or DtUtc setter runs or the flag is set directly.
        objDt = System.DateTime.Now
    End Sub

End Class
End Namespace
