' Top-level pain.001.001.02 message for XmlSerializer: a group header followed by a list of
' payment information blocks. Each is mapped from a public field, while the XmlIgnore properties
' give code access. Both getters create their object on first read, so a fresh message can be
' filled in through GrpHdr and PmtInfCollection without creating either by hand.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml
Imports System.Text.RegularExpressions

Namespace SCTv3


<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute(TypeName:="pain_001_001_02", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Class pain_001_001_02

#Region "Group Header"

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlElement(ElementName:="GrpHdr", Type:=GetType(GroupHeader1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
     Public _GrpHdr As GroupHeader1
#End Region

#Region "Payments Informations"

    ''' <summary>
    ''' Each PaymentInstructionInformation1 in the list becomes one PmtInf element directly under
    ''' the message, with no wrapper; an empty list writes none.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="PmtInf", Type:=GetType(PaymentInstructionInformation1), IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public _PmtInfCollection As PaymentInstructionInformation1Collection
#End Region

#Region "Property"

    <XmlIgnore()> _
    Public Property GrpHdr() As GroupHeader1
        Get
            ' A read creates an empty GroupHeader1, which is then written as GrpHdr.
            If _GrpHdr Is Nothing Then _GrpHdr = New GroupHeader1
            Return _GrpHdr
        End Get
        Set(ByVal Value As GroupHeader1)
            _GrpHdr = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property PmtInfCollection() As PaymentInstructionInformation1Collection
        Get
            If _PmtInfCollection Is Nothing Then _PmtInfCollection = New PaymentInstructionInformation1Collection
            Return _PmtInfCollection
        End Get
        Set(ByVal Value As PaymentInstructionInformation1Collection)
            _PmtInfCollection = Value
        End Set
    End Property
#End Region

End Class
End Namespace
