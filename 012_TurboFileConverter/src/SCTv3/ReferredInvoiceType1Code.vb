' Lists the invoice-type codes; with no XmlEnum attributes, each member is written by its own
' name.
Imports System.Xml.Serialization
Namespace SCTv3


#Region "Object"

    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="ReferredInvoiceType1Code", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
         Public Enum ReferredInvoiceType1Code
        ''' <summary>
        ''' Implicit values by position: CMCN is 0, which makes it the default of an unset field.
        ''' </summary>
        CMCN
        SBIN
    End Enum

#End Region

End Namespace
