' Holds a proprietary bank transaction code and the name of its issuer as two optional strings,
' serialized through the public fields in Cd and Issr elements.
Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' A proprietary bank transaction code and its issuer.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class ProprietaryBankTransactionCodeStructure1

        <XmlElement("Cd")>
        Public objCd As String

        <XmlElement("Issr")>
        Public objIssr As String

        ''' <summary>
        ''' Passes the field through without creating a value, so it is Nothing when the file has no
        ''' Cd element.
        ''' </summary>
        <XmlIgnore()>
        Public Property Cd As String
            Get
                Return objCd
            End Get
            Set(value As String)
                objCd = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property Issr As String
            Get
                Return objIssr
            End Get
            Set(value As String)
                objIssr = value
            End Set
        End Property

    End Class

End Namespace
