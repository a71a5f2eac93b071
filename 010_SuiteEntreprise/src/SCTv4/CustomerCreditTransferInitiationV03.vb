' Models a customer credit transfer initiation: one group header (GrpHdr) and a collection of
' payment information blocks written as PmtInf elements, all in the pain.001.001.03 namespace.
' XmlSerializer reads and writes the two public fields. Both properties create an empty object on
' first read while their field is Nothing, so a caller can fetch the header and add payment blocks
' without setting anything up first.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema
Imports system.xml




Namespace SCTv4

    <Serializable _
    , System.ComponentModel.EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
   , System.Xml.Serialization.XmlTypeAttribute(TypeName:="CustomerCreditTransferInitiationV03", _
    [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
Public Class CustomerCreditTransferInitiationV03

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="GrpHdr", IsNullable:=False, Type:=GetType(GroupHeader32), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objGrpHdr As GroupHeader32


        <System.Xml.Serialization.XmlElementAttribute(ElementName:="PmtInf", IsNullable:=False, Type:=GetType(PaymentInstructionInformation3), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objPmtInfCollection As PaymentInstructionInformation3Collection

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property GrpHdr() As GroupHeader32
            Get
                If objGrpHdr Is Nothing Then
                    objGrpHdr = New GroupHeader32()
                End If
                Return Me.objGrpHdr
            End Get
            Set(ByVal Value As GroupHeader32)
                Me.objGrpHdr = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PmtInfCollection() As PaymentInstructionInformation3Collection
            Get
                ' Each later read returns this same collection instance, so items added through it
                ' end up in objPmtInfCollection and are serialized. Assigning Nothing drops them
                ' all, and the next read starts a new empty collection.
                If objPmtInfCollection Is Nothing Then
                    objPmtInfCollection = New PaymentInstructionInformation3Collection
                End If
                Return objPmtInfCollection
            End Get
            Set(ByVal Value As PaymentInstructionInformation3Collection)
                Me.objPmtInfCollection = Value
            End Set
        End Property

    End Class
End Namespace
