Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The parties of a transaction.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class TransactionParty2

        <XmlElement("InitgPty")>
        Public objInitgPty As PartyIdentification32

        <XmlElement("Dbtr")>
        Public objDbtr As PartyIdentification32

        <XmlElement("DbtrAcct")>
        Public objDbtrAcct As CashAccount16

        <XmlElement("UltmtDbtr")>
        Public objUltmtDbtr As PartyIdentification32

        <XmlElement("Cdtr")>
        Public objCdtr As PartyIdentification32

        <XmlElement("CdtrAcct")>
        Public objCdtrAcct As CashAccount16

        <XmlElement("UltmtCdtr")>
        Public objUltmtCdtr As PartyIdentification32

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InitgPty As PartyIdentification32
            Get
                If objInitgPty Is Nothing Then objInitgPty = New PartyIdentification32
                Return objInitgPty
            End Get
            Set(value As PartyIdentification32)
                objInitgPty = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Dbtr As PartyIdentification32
            Get
                If objDbtr Is Nothing Then objDbtr = New PartyIdentification32
                Return objDbtr
            End Get
            Set(value As PartyIdentification32)
                objDbtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property DbtrAcct As CashAccount16
            Get
                If objDbtrAcct Is Nothing Then objDbtrAcct = New CashAccount16
                Return objDbtrAcct
            End Get
            Set(value As CashAccount16)
                objDbtrAcct = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property UltmtDbtr As PartyIdentification32
            Get
                If objUltmtDbtr Is Nothing Then objUltmtDbtr = New PartyIdentification32
                Return objUltmtDbtr
            End Get
            Set(value As PartyIdentification32)
                objUltmtDbtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Cdtr As PartyIdentification32
            Get
                If objCdtr Is Nothing Then objCdtr = New PartyIdentification32
                Return objCdtr
            End Get
            Set(value As PartyIdentification32)
                objCdtr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAcct As CashAccount16
            Get
                If objCdtrAcct Is Nothing Then objCdtrAcct = New CashAccount16
                Return objCdtrAcct
            End Get
            Set(value As CashAccount16)
                objCdtrAcct = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property UltmtCdtr As PartyIdentification32
            Get
                If objUltmtCdtr Is Nothing Then objUltmtCdtr = New PartyIdentification32
                Return objUltmtCdtr
            End Get
            Set(value As PartyIdentification32)
                objUltmtCdtr = value
            End Set
        End Property

    End Class

End Namespace
