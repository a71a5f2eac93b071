Imports System.Xml.Serialization

Namespace pain_002_001_03

    ''' <summary>
    ''' The main elements of the original transaction.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.002.001.03")>
    Public Class OriginalTransactionReference13

        <XmlElement("Amt")>
        Public objAmt As AmountType3Choice

        <XmlElement("ReqdColltnDt", DataType:="date")>
        Public objReqdColltnDt As Date

        <XmlIgnore()>
        Public objReqdColltnDtSpecified As Boolean

        <XmlElement("CdtrSchmeId")>
        Public objCdtrSchmeId As PartyIdentification32

        <XmlElement("MndtRltdInf")>
        Public objMndtRltdInf As MandateRelatedInformation6

        <XmlElement("ReqdExctnDt", DataType:="date")>
        Public objReqdExctnDt As Date

        <XmlIgnore()>
        Public objReqdExctnDtSpecified As Boolean

        <XmlElement("RmtInf")>
        Public objRmtInf As RemittanceInformation5

        <XmlElement("Dbtr")>
        Public objDbtr As PartyIdentification32

        <XmlElement("DbtrAcct")>
        Public objDbtrAcct As CashAccount16

        <XmlElement("DbtrAgt")>
        Public objDbtrAgt As BranchAndFinancialInstitutionIdentification4

        <XmlElement("CdtrAgt")>
        Public objCdtrAgt As BranchAndFinancialInstitutionIdentification4

        <XmlElement("Cdtr")>
        Public objCdtr As PartyIdentification32

        <XmlElement("CdtrAcct")>
        Public objCdtrAcct As CashAccount16

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Amt As AmountType3Choice
            Get
                If objAmt Is Nothing Then objAmt = New AmountType3Choice
                Return objAmt
            End Get
            Set(value As AmountType3Choice)
                objAmt = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ReqdColltnDt As Date
            Get
                Return objReqdColltnDt
            End Get
            Set(value As Date)
                objReqdColltnDt = value
                objReqdColltnDtSpecified = True
            End Set
        End Property

        ''' <summary>Nothing when the file has none (a transfer has no creditor scheme).</summary>
        <XmlIgnore()>
        Public Property CdtrSchmeId As PartyIdentification32
            Get
                Return objCdtrSchmeId
            End Get
            Set(value As PartyIdentification32)
                objCdtrSchmeId = value
            End Set
        End Property

        ''' <summary>Nothing when the file has none (a transfer has no mandate).</summary>
        <XmlIgnore()>
        Public Property MndtRltdInf As MandateRelatedInformation6
            Get
                Return objMndtRltdInf
            End Get
            Set(value As MandateRelatedInformation6)
                objMndtRltdInf = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ReqdExctnDt As Date
            Get
                Return objReqdExctnDt
            End Get
            Set(value As Date)
                objReqdExctnDt = value
                objReqdExctnDtSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property RmtInf As RemittanceInformation5
            Get
                If objRmtInf Is Nothing Then objRmtInf = New RemittanceInformation5
                Return objRmtInf
            End Get
            Set(value As RemittanceInformation5)
                objRmtInf = value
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
        Public Property DbtrAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If objDbtrAgt Is Nothing Then objDbtrAgt = New BranchAndFinancialInstitutionIdentification4
                Return objDbtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objDbtrAgt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CdtrAgt As BranchAndFinancialInstitutionIdentification4
            Get
                If objCdtrAgt Is Nothing Then objCdtrAgt = New BranchAndFinancialInstitutionIdentification4
                Return objCdtrAgt
            End Get
            Set(value As BranchAndFinancialInstitutionIdentification4)
                objCdtrAgt = value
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

    End Class

End Namespace
