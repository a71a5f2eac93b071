Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' One account that moved: the reference of the switch, the former party, account and bank and
    ''' the new ones, then the reports of the transactions made on the former account.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class IdentificationModification2

        <XmlElement("Id")>
        Public objId As String

        <XmlElement("AcctSwtchngRef")>
        Public objAcctSwtchngRef As AccountSwitchingReference1

        <XmlElement("OrgnlPtyAndAcctId")>
        Public objOrgnlPtyAndAcctId As IdentificationInformation2

        <XmlElement("UpdtdPtyAndAcctId")>
        Public objUpdtdPtyAndAcctId As IdentificationInformation2

        <XmlElement("AddtlInf")>
        Public objAddtlInf As String

        <XmlElement("TxRprt")>
        Public objTxRprt() As TransactionReport

        <XmlIgnore()>
        Public Property Id As String
            Get
                Return objId
            End Get
            Set(value As String)
                objId = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property AcctSwtchngRef As AccountSwitchingReference1
            Get
                If objAcctSwtchngRef Is Nothing Then objAcctSwtchngRef = New AccountSwitchingReference1
                Return objAcctSwtchngRef
            End Get
            Set(value As AccountSwitchingReference1)
                objAcctSwtchngRef = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property OrgnlPtyAndAcctId As IdentificationInformation2
            Get
                If objOrgnlPtyAndAcctId Is Nothing Then objOrgnlPtyAndAcctId = New IdentificationInformation2
                Return objOrgnlPtyAndAcctId
            End Get
            Set(value As IdentificationInformation2)
                objOrgnlPtyAndAcctId = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property UpdtdPtyAndAcctId As IdentificationInformation2
            Get
                If objUpdtdPtyAndAcctId Is Nothing Then objUpdtdPtyAndAcctId = New IdentificationInformation2
                Return objUpdtdPtyAndAcctId
            End Get
            Set(value As IdentificationInformation2)
                objUpdtdPtyAndAcctId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AddtlInf As String
            Get
                Return objAddtlInf
            End Get
            Set(value As String)
                objAddtlInf = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none.</summary>
        <XmlIgnore()>
        Public Property TxRprt As TransactionReport()
            Get
                Return objTxRprt
            End Get
            Set(value As TransactionReport())
                objTxRprt = value
            End Set
        End Property

    End Class

End Namespace
