Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The parties of a transaction and their accounts.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class TransactionParties3

        <XmlElement("Dbtr")>
        Public objDbtr As PartyIdentification43

        <XmlElement("DbtrAcct")>
        Public objDbtrAcct As CashAccount24

        <XmlElement("UltmtDbtr")>
        Public objUltmtDbtr As PartyIdentification43

        <XmlElement("Cdtr")>
        Public objCdtr As PartyIdentification43

        <XmlElement("CdtrAcct")>
        Public objCdtrAcct As CashAccount24

        <XmlElement("UltmtCdtr")>
        Public objUltmtCdtr As PartyIdentification43

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Dbtr As PartyIdentification43
            Get
                If objDbtr Is Nothing Then objDbtr = New PartyIdentification43
                Return objDbtr
            End Get
            Set(value As PartyIdentification43)
                objDbtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAcct As CashAccount24
            Get
                If objDbtrAcct Is Nothing Then objDbtrAcct = New CashAccount24
                Return objDbtrAcct
            End Get
            Set(value As CashAccount24)
                objDbtrAcct = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none: the party of the row is the first present of UltmtDbtr, Cdtr, UltmtCdtr.</summary>
        <XmlIgnore()>
        Public Property UltmtDbtr As PartyIdentification43
            Get
                Return objUltmtDbtr
            End Get
            Set(value As PartyIdentification43)
                objUltmtDbtr = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none.</summary>
        <XmlIgnore()>
        Public Property Cdtr As PartyIdentification43
            Get
                Return objCdtr
            End Get
            Set(value As PartyIdentification43)
                objCdtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAcct As CashAccount24
            Get
                If objCdtrAcct Is Nothing Then objCdtrAcct = New CashAccount24
                Return objCdtrAcct
            End Get
            Set(value As CashAccount24)
                objCdtrAcct = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none.</summary>
        <XmlIgnore()>
        Public Property UltmtCdtr As PartyIdentification43
            Get
                Return objUltmtCdtr
            End Get
            Set(value As PartyIdentification43)
                objUltmtCdtr = value
            End Set
        End Property

    End Class

End Namespace
