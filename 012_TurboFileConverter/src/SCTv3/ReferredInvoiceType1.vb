' Gives an invoice type either as a code from ReferredInvoiceType1Code or as proprietary text. The
' ShouldSerialize_Cd method makes the two mutually exclusive in the output: any non-null Prtry
' suppresses Cd.
Imports System.Xml.Serialization
Namespace SCTv3

    <System.Serializable(), _
 System.Xml.Serialization.XmlType(TypeName:="ReferredInvoiceType1", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
 System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class ReferredInvoiceType1

        ''' ReferredInvoiceTypeCode
        '''   Commercial Invoice
        '''   Sales Invoice

        '         :> Cd
        '     :> Prtry
        <System.Xml.Serialization.XmlElement("Cd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                  IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
         Public _Cd As ReferredInvoiceType1Code

        ''' <summary>
        ''' XmlSerializer finds this method by the ShouldSerialize-plus-member-name convention, and
        ''' here the member name is the field _Cd.
        ''' </summary>
        <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function ShouldSerialize_Cd() As Boolean
            ' Example: with Cd set to SBIN and Prtry Nothing, Cd is written; once Prtry holds any
            ' string, only Prtry is written and Cd is skipped.
            Return _Prtry Is Nothing
        End Function
        <System.Xml.Serialization.XmlIgnore()> _
       Public Property Cd() As ReferredInvoiceType1Code
            Get
                Return _Cd
            End Get
            Set(ByVal Value As ReferredInvoiceType1Code)
                _Cd = Value
            End Set
        End Property


        ''' <summary>
        ''' Because Prtry is a string, it is written whenever it is not Nothing, regardless of Cd.
        ''' </summary>
        <System.Xml.Serialization.XmlElement("Prtry", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
         System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
         Public _Prtry As String

        <System.Xml.Serialization.XmlIgnore()> _
          Public Property Prtry() As String
            Get
                Return _Prtry
            End Get
            Set(ByVal Value As String)
                _Prtry = Value
            End Set
        End Property

    End Class

End Namespace
