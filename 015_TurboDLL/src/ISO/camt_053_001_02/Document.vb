Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The root of a camt.053.001.02 file (bank to customer statement).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02"), XmlRoot("Document", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02", IsNullable:=False)>
    Public Class Document

        <XmlElement("BkToCstmrStmt")>
        Public objBkToCstmrStmt As BankToCustomerStatementV02

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property BkToCstmrStmt As BankToCustomerStatementV02
            Get
                If objBkToCstmrStmt Is Nothing Then objBkToCstmrStmt = New BankToCustomerStatementV02
                Return objBkToCstmrStmt
            End Get
            Set(value As BankToCustomerStatementV02)
                objBkToCstmrStmt = value
            End Set
        End Property

    End Class

End Namespace
