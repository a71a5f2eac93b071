Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' One modification: the former party, account and bank of a customer and the updated ones.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class IdentificationModification2

        <XmlElement("Id")>
        Public objId As String

        <XmlElement("OrgnlPtyAndAcctId")>
        Public objOrgnlPtyAndAcctId As IdentificationInformation2

        <XmlElement("UpdtdPtyAndAcctId")>
        Public objUpdtdPtyAndAcctId As IdentificationInformation2

        <XmlElement("AddtlInf")>
        Public objAddtlInf As String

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

    End Class

End Namespace
