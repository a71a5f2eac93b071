' Gives a referred document's type and a related date for pain.001.001.02 serialization. Tp is
' written only when not Nothing and, unlike most types here, its getter does not create an
' instance. RltdDt is a Date with no Specified flag, so it is always written as a date-only value.
Namespace SCTv3

    ''' <summary>
    ''' The implicit parameterless constructor is the one used for deserialization.
    ''' </summary>
    <System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="ReferredDocumentInformation2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentInformation2

        ''' Type of the referred document.

        <System.Xml.Serialization.XmlElement("Tp", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ReferredDocumentType2), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Tp As ReferredDocumentType2

        ''' Usage: Date associated or referred to the referred document.
        ''' Usage: Date usually indicated on the remittance advice.
        <System.Xml.Serialization.XmlElement("RltdDt", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="date", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _RltdDt As Date

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Tp() As ReferredDocumentType2
            Get
                ' This getter can return Nothing, so callers must assign a ReferredDocumentType2
                ' before using its members.
                Return _Tp
            End Get
            Set(ByVal Value As ReferredDocumentType2)
                _Tp = Value
            End Set
        End Property

        ''' <summary>
        ''' Any time of day is lost on output because the element's DataType is date.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
     Public Property RltdDt() As Date
            Get
                Return _RltdDt
            End Get
            Set(ByVal Value As Date)
                _RltdDt = Value
            End Set
        End Property

    End Class

End Namespace
