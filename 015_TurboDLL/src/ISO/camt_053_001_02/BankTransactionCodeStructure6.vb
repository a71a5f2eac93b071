' Carries the family code and sub-family code of a bank transaction code as two string elements,
' Cd before SubFmlyCd in declaration order, with XmlIgnore'd properties that just read and write
' the fields.
Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The family and sub-family of a bank transaction code.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class BankTransactionCodeStructure6

        <XmlElement("Cd")>
        Public objCd As String

        ''' <summary>
        ''' Either string left Nothing is omitted from the output; nothing here checks that the two
        ''' codes fit each other.
        ''' </summary>
        <XmlElement("SubFmlyCd")>
        Public objSubFmlyCd As String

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
        Public Property SubFmlyCd As String
            Get
                Return objSubFmlyCd
            End Get
            Set(value As String)
                objSubFmlyCd = value
            End Set
        End Property

    End Class

End Namespace
