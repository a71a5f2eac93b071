Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The assignment of the advice: its identification, its date and the parties (creator, first
    ''' agent, assigner, assignee).
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class IdentificationAssignment2

        <XmlElement("MsgId")>
        Public objMsgId As String

        <XmlElement("CreDtTm", DataType:="dateTime")>
        Public objCreDtTm As Date

        <XmlElement("Cretr")>
        Public objCretr As Party12Choice

        <XmlElement("FrstAgt")>
        Public objFrstAgt As BranchAndFinancialInstitutionIdentification5

        <XmlElement("Assgnr")>
        Public objAssgnr As Party12Choice

        <XmlElement("Assgne")>
        Public objAssgne As Party12Choice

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
        Public Property CreDtTm As Date
            Get
                Return objCreDtTm
            End Get
            Set(value As Date)
                objCreDtTm = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Cretr As Party12Choice
            Get
                If objCretr Is Nothing Then objCretr = New Party12Choice
                Return objCretr
            End Get
            Set(value As Party12Choice)
                objCretr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property FrstAgt As BranchAndFinancialInstitutionIdentification5
            Get
                If objFrstAgt Is Nothing Then objFrstAgt = New BranchAndFinancialInstitutionIdentification5
                Return objFrstAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification5)
                objFrstAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Assgnr As Party12Choice
            Get
                If objAssgnr Is Nothing Then objAssgnr = New Party12Choice
                Return objAssgnr
            End Get
            Set(value As Party12Choice)
                objAssgnr = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Assgne As Party12Choice
            Get
                If objAssgne Is Nothing Then objAssgne = New Party12Choice
                Return objAssgne
            End Get
            Set(value As Party12Choice)
                objAssgne = value
            End Set
        End Property

    End Class

End Namespace
