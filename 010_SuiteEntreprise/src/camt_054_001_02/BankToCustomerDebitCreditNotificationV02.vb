' Root body of a camt.054.001.02 notification for XmlSerializer. The serializer reads and writes
' only the public obj fields, which carry the element names and namespace. The same-named
' properties are marked XmlIgnore and exist for code access. Each getter builds its child on first
' read, so callers can chain into GrpHdr or NtfctnCollection without checking for Nothing.
Imports Newtonsoft

Namespace camt_054_001_02
<System.Serializable(), _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", _
 TypeName:="BankToCustomerDebitCreditNotificationV02")> _
Public Class BankToCustomerDebitCreditNotificationV02

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="GrpHdr", Type:=GetType(GroupHeader42), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objGrpHdr As GroupHeader42
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property GrpHdr() As GroupHeader42
        Get
            ' Even a read that only inspects GrpHdr stores a new empty GroupHeader42. Because the
            ' field is then no longer Nothing, the next write emits a GrpHdr element for it.
            If Me.objGrpHdr Is Nothing Then
                Me.objGrpHdr = New GroupHeader42
            End If
            Return Me.objGrpHdr
        End Get
        Set(ByVal Value As GroupHeader42)
            Me.objGrpHdr = Value
        End Set
    End Property

    <System.Xml.Serialization.XmlElementAttribute(ElementName:="Ntfctn", Type:=GetType(AccountNotification2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.054.001.02", IsNullable:=False), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public objNtfctnCollection As AccountNotification2Collection
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property NtfctnCollection() As AccountNotification2Collection
        Get
            If Me.objNtfctnCollection Is Nothing Then
                Me.objNtfctnCollection = New AccountNotification2Collection
            End If
            Return Me.objNtfctnCollection
        End Get
        Set(ByVal Value As AccountNotification2Collection)
            Me.objNtfctnCollection = Value
        End Set
    End Property

End Class
End Namespace
