' Holds the identifier and date of an account switch for XML serialization. The date is written
' only once it has been given through the property or read from XML.
Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The reference of the account switch (the mobility mandate).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class AccountSwitchingReference1

        <XmlElement("AcctSwtchngId")>
        Public objAcctSwtchngId As String

        ''' <summary>
        ''' The date data type writes the date alone, so a time of day on the value, such as 14:30,
        ''' is dropped.
        ''' </summary>
        <XmlElement("AcctSwtchngDt", DataType:="date")>
        Public objAcctSwtchngDt As Date

        <XmlIgnore()>
        Public objAcctSwtchngDtSpecified As Boolean

        <XmlIgnore()>
        Public Property AcctSwtchngId As String
            Get
                Return objAcctSwtchngId
            End Get
            Set(value As String)
                objAcctSwtchngId = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property AcctSwtchngDt As Date
            Get
                Return objAcctSwtchngDt
            End Get
            Set(value As Date)
                objAcctSwtchngDt = value
                objAcctSwtchngDtSpecified = True
            End Set
        End Property

    End Class

End Namespace
