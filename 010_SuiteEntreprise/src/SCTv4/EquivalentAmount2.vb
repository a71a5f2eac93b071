' Pairs an amount (Amt, an ActiveOrHistoricCurrencyAndAmount) with a transfer currency string
' (CcyOfTrf) for XmlSerializer in the pain.001.001.03 namespace. The public fields carry the XML
' mapping. The Amt property creates an empty amount object the first time it is read while unset,
' and CcyOfTrf passes its string through unchecked.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="EquivalentAmount2", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class EquivalentAmount2

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Amt", IsNullable:=False, Type:=GetType(ActiveOrHistoricCurrencyAndAmount), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objAmt As ActiveOrHistoricCurrencyAndAmount

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="CcyOfTrf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
        Public objCcyOfTrf As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Amt() As ActiveOrHistoricCurrencyAndAmount
            Get
                ' Reading Amt is enough to make an Amt element appear on serialization, holding
                ' whatever the newly created object has by default.
                If objAmt Is Nothing Then
                    objAmt = New ActiveOrHistoricCurrencyAndAmount()
                End If
                Return Me.objAmt
            End Get
            Set(ByVal Value As ActiveOrHistoricCurrencyAndAmount)
                Me.objAmt = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property CcyOfTrf() As [String]
            Get
                Return Me.objCcyOfTrf
            End Get
            Set(ByVal Value As [String])
                ' The value is stored as given, with no length or format check before it is
                ' written as CcyOfTrf.
                Me.objCcyOfTrf = Value
            End Set
        End Property
    End Class
End Namespace
