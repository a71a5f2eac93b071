' Holds the references that identify one transaction in an ISO 20022 camt.053 statement, for
' XmlSerializer to read and write. Each reference lives in a public field that carries its element
' name. The matching property is marked XmlIgnore, so the value is not written twice, and code may
' use either the field or the property. The serializer writes the fields in the order they are
' declared, which fixes the order of the elements. A String field left as Nothing produces no
' element, and Prtry is the only nested object.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The references of a transaction.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class TransactionReferences2

        ''' <summary>
        ''' Each String field here is optional on output: Nothing writes no element, while an empty
        ''' string still writes an empty element.
        ''' </summary>
        <XmlElement("MsgId")>
        Public objMsgId As String

        <XmlElement("AcctSvcrRef")>
        Public objAcctSvcrRef As String

        <XmlElement("PmtInfId")>
        Public objPmtInfId As String

        <XmlElement("InstrId")>
        Public objInstrId As String

        <XmlElement("EndToEndId")>
        Public objEndToEndId As String

        <XmlElement("TxId")>
        Public objTxId As String

        <XmlElement("MndtId")>
        Public objMndtId As String

        <XmlElement("ChqNb")>
        Public objChqNb As String

        <XmlElement("ClrSysRef")>
        Public objClrSysRef As String

        ''' <summary>
        ''' Reading the Prtry property puts a new empty object in this field, so that object is
        ''' written afterwards even if nothing was filled in; test this field directly to see
        ''' whether a proprietary reference is present.
        ''' </summary>
        <XmlElement("Prtry")>
        Public objPrtry As ProprietaryReference1

        <XmlIgnore()>
        Public Property MsgId As String
            Get
                Return objMsgId
            End Get
            Set(value As String)
                objMsgId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property AcctSvcrRef As String
            Get
                Return objAcctSvcrRef
            End Get
            Set(value As String)
                objAcctSvcrRef = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property PmtInfId As String
            Get
                Return objPmtInfId
            End Get
            Set(value As String)
                objPmtInfId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property InstrId As String
            Get
                Return objInstrId
            End Get
            Set(value As String)
                objInstrId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property EndToEndId As String
            Get
                Return objEndToEndId
            End Get
            Set(value As String)
                objEndToEndId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property TxId As String
            Get
                Return objTxId
            End Get
            Set(value As String)
                objTxId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property MndtId As String
            Get
                Return objMndtId
            End Get
            Set(value As String)
                objMndtId = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ChqNb As String
            Get
                Return objChqNb
            End Get
            Set(value As String)
                objChqNb = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ClrSysRef As String
            Get
                Return objClrSysRef
            End Get
            Set(value As String)
                objClrSysRef = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Prtry As ProprietaryReference1
            Get
                ' The object made here stays in the field, so later reads return the same instance
                ' and changes made through it are kept.
                If objPrtry Is Nothing Then objPrtry = New ProprietaryReference1
                Return objPrtry
            End Get
            Set(value As ProprietaryReference1)
                objPrtry = value
            End Set
        End Property

    End Class

End Namespace
