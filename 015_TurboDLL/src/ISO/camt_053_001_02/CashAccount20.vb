Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The account of a statement, its owner and the bank that keeps it.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class CashAccount20

        <XmlElement("Id")>
        Public objId As AccountIdentification4Choice

        <XmlElement("Ccy")>
        Public objCcy As String

        <XmlElement("Nm")>
        Public objNm As String

        <XmlElement("Ownr")>
        Public objOwnr As PartyIdentification32

        <XmlElement("Svcr")>
        Public objSvcr As BranchAndFinancialInstitutionIdentification4

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Id As AccountIdentification4Choice
            Get
                If objId Is Nothing Then objId = New AccountIdentification4Choice
                Return objId
            End Get
            Set(value As AccountIdentification4Choice)
                objId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Ccy As String
            Get
                Return objCcy
            End Get
            Set(value As String)
                objCcy = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Nm As String
            Get
                Return objNm
            End Get
            Set(value As String)
                objNm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Ownr As PartyIdentification32
            Get
                If objOwnr Is Nothing Then objOwnr = New PartyIdentification32
                Return objOwnr
            End Get
            Set(value As PartyIdentification32)
                objOwnr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Svcr As BranchAndFinancialInstitutionIdentification4
            Get
                If objSvcr Is Nothing Then objSvcr = New BranchAndFinancialInstitutionIdentification4
                Return objSvcr
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objSvcr = value
            End Set
        End Property

    End Class

End Namespace
