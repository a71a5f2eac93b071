Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The message: its group header and the statements, one per account and period.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BankToCustomerStatementV02

        <XmlElement("GrpHdr")>
        Public objGrpHdr As GroupHeader42

        <XmlElement("Stmt", GetType(AccountStatement2))>
        Public objStmtCollection As AccountStatement2Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property GrpHdr As GroupHeader42
            Get
                If objGrpHdr Is Nothing Then objGrpHdr = New GroupHeader42
                Return objGrpHdr
            End Get
            Set(value As GroupHeader42)
                objGrpHdr = value
            End Set
        End Property

        ''' <summary>The Stmt elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property StmtCollection As AccountStatement2Collection
            Get
                If objStmtCollection Is Nothing Then objStmtCollection = New AccountStatement2Collection
                Return objStmtCollection
            End Get
            Set(value As AccountStatement2Collection)
                objStmtCollection = value
            End Set
        End Property

    End Class

End Namespace
