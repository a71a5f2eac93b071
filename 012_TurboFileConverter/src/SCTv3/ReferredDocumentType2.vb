Namespace SCTv3

    ''' <summary>
    ''' Both fields are reference types and are omitted while Nothing.
    ''' </summary>
    <System.Serializable(), _
   System.Xml.Serialization.XmlType(TypeName:="ReferredDocumentType2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
   System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredDocumentType2

        ''' Usage: Identifies the method by which the referred document- information is to be reqested.

        <System.Xml.Serialization.XmlElement("CdOrPrtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(ReferredDocumentType1Choice), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _CdOrPrtry As ReferredDocumentType1Choice

        ''' Usage: If CodePrtry is not used, then Issuer must be used to identify the
        ''' entity or organisation which defines the local proprietary code/name.

        <System.Xml.Serialization.XmlElement("Issr", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Issr As String

        ''' <summary>
        ''' No lazy creation here: the getter returns Nothing until assigned, so callers must set
        ''' CdOrPrtry before using its members.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property CdOrPrtry() As ReferredDocumentType1Choice
            Get
                Return _CdOrPrtry
            End Get
            Set(ByVal Value As ReferredDocumentType1Choice)
                _CdOrPrtry = Value
            End Set
        End Property


        ''' <summary>
        ''' Issr is passed through unchanged. Nothing here ties it to whether CdOrPrtry is used.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
     Public Property Issr() As String
            Get
                Return _Issr
            End Get
            Set(ByVal Value As String)
                _Issr = Value
            End Set
        End Property

    End Class

End Namespace
