' Declares the fixed code lists that the SDD classes use when XmlSerializer writes them to XML or
' reads them back. The XmlEnumAttribute on each member gives the exact text written and the only
' text accepted back, and a string that matches no attribute makes deserialization fail with an
' InvalidOperationException. Members have no explicit numbers, so each has its zero-based
' declaration position as its Integer value, and the first member is what an unassigned field
' holds. Several enums repeat names and members found in the SCTv4 and camt_054_001_02 namespaces.
' Each namespace's enum is still a distinct type, and it converts to another only by name or by a
' cast whose result depends on both declaration orders.
Imports System.Xml.Serialization

#Region "Enums SDD v4 EBICS 3"

Namespace SDD

    ''' <summary>
    ''' There are six members, ADDR as 0 through DLVY as 5, so ADDR is the value of an address type
    ''' field that was never set.
    ''' </summary>
    <System.Serializable()> _
    Public Enum AddressType2Code

        <System.Xml.Serialization.XmlEnumAttribute("ADDR")> _
        ADDR

        <System.Xml.Serialization.XmlEnumAttribute("PBOX")> _
        PBOX

        <System.Xml.Serialization.XmlEnumAttribute("HOME")> _
        HOME

        <System.Xml.Serialization.XmlEnumAttribute("BIZZ")> _
        BIZZ

        <System.Xml.Serialization.XmlEnumAttribute("MLTO")> _
        MLTO

        <System.Xml.Serialization.XmlEnumAttribute("DLVY")> _
        DLVY
    End Enum

    ''' <summary>
    ''' AUTH is 0, FDET is 1, FSUM is 2 and ILEV is 3; adding a member anywhere but at the end
    ''' renumbers the members after it.
    ''' </summary>
    <System.Serializable()> _
    Public Enum Authorisation1Code

        <System.Xml.Serialization.XmlEnumAttribute("AUTH")> _
        AUTH

        <System.Xml.Serialization.XmlEnumAttribute("FDET")> _
        FDET

        <System.Xml.Serialization.XmlEnumAttribute("FSUM")> _
        FSUM

        <System.Xml.Serialization.XmlEnumAttribute("ILEV")> _
        ILEV
    End Enum

    ''' <summary>
    ''' The sixteen members are numbered 0 to 15 in the same order as
    ''' camt_054_001_02.CashAccountType4Code. An integer cast between those two types therefore maps
    ''' each member to the same name, but this stops holding if either list is reordered.
    ''' </summary>
    <System.Serializable()> _
    Public Enum CashAccountType4Code

        <System.Xml.Serialization.XmlEnumAttribute("CASH")> _
        CASH

        ''' <summary>
        ''' Visual Basic ignores case, so CHAR matches the Char keyword and needs brackets to
        ''' compile as a member name. The brackets are not part of the XML text, which the attribute
        ''' keeps as plain CHAR.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("CHAR")> _
        [CHAR]

        <System.Xml.Serialization.XmlEnumAttribute("COMM")> _
        COMM

        <System.Xml.Serialization.XmlEnumAttribute("TAXE")> _
        TAXE

        <System.Xml.Serialization.XmlEnumAttribute("CISH")> _
        CISH

        <System.Xml.Serialization.XmlEnumAttribute("TRAS")> _
        TRAS

        <System.Xml.Serialization.XmlEnumAttribute("SACC")> _
        SACC

        <System.Xml.Serialization.XmlEnumAttribute("CACC")> _
        CACC

        <System.Xml.Serialization.XmlEnumAttribute("SVGS")> _
        SVGS

        <System.Xml.Serialization.XmlEnumAttribute("ONDP")> _
        ONDP

        <System.Xml.Serialization.XmlEnumAttribute("MGLD")> _
        MGLD

        <System.Xml.Serialization.XmlEnumAttribute("NREX")> _
        NREX

        <System.Xml.Serialization.XmlEnumAttribute("MOMA")> _
        MOMA

        <System.Xml.Serialization.XmlEnumAttribute("LOAN")> _
        LOAN

        <System.Xml.Serialization.XmlEnumAttribute("SLRY")> _
        SLRY

        <System.Xml.Serialization.XmlEnumAttribute("ODFT")> _
        ODFT
    End Enum

    ''' <summary>
    ''' DEBT is 0 and CRED is 1 here, while RegulatoryReportingType1Code below declares CRED as 0
    ''' and DEBT as 1, so the same member name carries different integers in the two enums.
    ''' </summary>
    <System.Serializable()> _
    Public Enum ChargeBearerType1Code

        <System.Xml.Serialization.XmlEnumAttribute("DEBT")> _
        DEBT

        <System.Xml.Serialization.XmlEnumAttribute("CRED")> _
        CRED

        <System.Xml.Serialization.XmlEnumAttribute("SHAR")> _
        SHAR

        <System.Xml.Serialization.XmlEnumAttribute("SLEV")> _
        SLEV
    End Enum

    <System.Serializable()> _
    Public Enum CreditDebitCode

        <System.Xml.Serialization.XmlEnumAttribute("CRDT")> _
        CRDT

        <System.Xml.Serialization.XmlEnumAttribute("DBIT")> _
        DBIT
    End Enum

    <System.Serializable()> _
    Public Enum DocumentType3Code

        <System.Xml.Serialization.XmlEnumAttribute("RADM")> _
        RADM

        <System.Xml.Serialization.XmlEnumAttribute("RPIN")> _
        RPIN

        <System.Xml.Serialization.XmlEnumAttribute("FXDR")> _
        FXDR

        <System.Xml.Serialization.XmlEnumAttribute("DISP")> _
        DISP

        <System.Xml.Serialization.XmlEnumAttribute("PUOR")> _
        PUOR

        <System.Xml.Serialization.XmlEnumAttribute("SCOR")> _
        SCOR
    End Enum

    <System.Serializable()> _
    Public Enum DocumentType5Code

        <System.Xml.Serialization.XmlEnumAttribute("MSIN")> _
        MSIN

        <System.Xml.Serialization.XmlEnumAttribute("CNFA")> _
        CNFA

        <System.Xml.Serialization.XmlEnumAttribute("DNFA")> _
        DNFA

        <System.Xml.Serialization.XmlEnumAttribute("CINV")> _
        CINV

        <System.Xml.Serialization.XmlEnumAttribute("CREN")> _
        CREN

        <System.Xml.Serialization.XmlEnumAttribute("DEBN")> _
        DEBN

        <System.Xml.Serialization.XmlEnumAttribute("HIRI")> _
        HIRI

        <System.Xml.Serialization.XmlEnumAttribute("SBIN")> _
        SBIN

        <System.Xml.Serialization.XmlEnumAttribute("CMCN")> _
        CMCN

        <System.Xml.Serialization.XmlEnumAttribute("SOAC")> _
        SOAC

        <System.Xml.Serialization.XmlEnumAttribute("DISP")> _
        DISP

        <System.Xml.Serialization.XmlEnumAttribute("BOLD")> _
        BOLD

        <System.Xml.Serialization.XmlEnumAttribute("VCHR")> _
        VCHR

        <System.Xml.Serialization.XmlEnumAttribute("AROI")> _
        AROI

        <System.Xml.Serialization.XmlEnumAttribute("TSUT")> _
        TSUT
    End Enum

    ''' <summary>
    ''' There are eight members, YEAR as 0 through INDA as 7, so an unassigned frequency field holds
    ''' YEAR.
    ''' </summary>
    <System.Serializable()> _
    Public Enum Frequency1Code

        <System.Xml.Serialization.XmlEnumAttribute("YEAR")> _
        YEAR

        <System.Xml.Serialization.XmlEnumAttribute("MNTH")> _
        MNTH

        <System.Xml.Serialization.XmlEnumAttribute("QURT")> _
        QURT

        <System.Xml.Serialization.XmlEnumAttribute("MIAN")> _
        MIAN

        <System.Xml.Serialization.XmlEnumAttribute("WEEK")> _
        WEEK

        <System.Xml.Serialization.XmlEnumAttribute("DAIL")> _
        DAIL

        <System.Xml.Serialization.XmlEnumAttribute("ADHO")> _
        ADHO

        <System.Xml.Serialization.XmlEnumAttribute("INDA")> _
        INDA
    End Enum

    <System.Serializable()> _
    Public Enum NamePrefix1Code

        <System.Xml.Serialization.XmlEnumAttribute("DOCT")> _
        DOCT

        <System.Xml.Serialization.XmlEnumAttribute("MIST")> _
        MIST

        <System.Xml.Serialization.XmlEnumAttribute("MISS")> _
        MISS

        <System.Xml.Serialization.XmlEnumAttribute("MADM")> _
        MADM
    End Enum

    ''' <summary>
    ''' DD is the only member and is 0, so an unassigned field already holds DD and serializes as
    ''' DD. Any other integer cast into this type has no XML text, and XmlSerializer fails when
    ''' writing it.
    ''' </summary>
    <System.Serializable()> _
    Public Enum PaymentMethod2Code

        <System.Xml.Serialization.XmlEnumAttribute("DD")> _
        DD
    End Enum

    <System.Serializable()> _
    Public Enum Priority2Code

        <System.Xml.Serialization.XmlEnumAttribute("HIGH")> _
        HIGH

        <System.Xml.Serialization.XmlEnumAttribute("NORM")> _
        NORM
    End Enum

    <System.Serializable()> _
    Public Enum RegulatoryReportingType1Code

        <System.Xml.Serialization.XmlEnumAttribute("CRED")> _
        CRED

        <System.Xml.Serialization.XmlEnumAttribute("DEBT")> _
        DEBT

        <System.Xml.Serialization.XmlEnumAttribute("BOTH")> _
        BOTH
    End Enum

    <System.Serializable()> _
    Public Enum RemittanceLocationMethod2Code

        <System.Xml.Serialization.XmlEnumAttribute("FAXI")> _
        FAXI

        <System.Xml.Serialization.XmlEnumAttribute("EDIC")> _
        EDIC

        <System.Xml.Serialization.XmlEnumAttribute("URID")> _
        URID

        <System.Xml.Serialization.XmlEnumAttribute("EMAL")> _
        EMAL

        <System.Xml.Serialization.XmlEnumAttribute("POST")> _
        POST

        <System.Xml.Serialization.XmlEnumAttribute("SMSM")> _
        SMSM
    End Enum

    ''' <summary>
    ''' FRST is 0 and so is the value of a never-set field; RCUR is 1, FNAL is 2 and OOFF is 3, and
    ''' only these four exact strings are accepted on reading.
    ''' </summary>
    <System.Serializable()> _
    Public Enum SequenceType1Code

        <System.Xml.Serialization.XmlEnumAttribute("FRST")> _
        FRST

        <System.Xml.Serialization.XmlEnumAttribute("RCUR")> _
        RCUR

        <System.Xml.Serialization.XmlEnumAttribute("FNAL")> _
        FNAL

        <System.Xml.Serialization.XmlEnumAttribute("OOFF")> _
        OOFF
    End Enum

    ''' <summary>
    ''' This enum has the same eighteen members in the same order as SCTv4.TaxRecordPeriod1Code,
    ''' MM01 as 0 through HLF2 as 17. The two are still different types, so passing a value across
    ''' needs a cast or a name lookup.
    ''' </summary>
    <System.Serializable()> _
    Public Enum TaxRecordPeriod1Code

        <System.Xml.Serialization.XmlEnumAttribute("MM01")> _
        MM01

        <System.Xml.Serialization.XmlEnumAttribute("MM02")> _
        MM02

        <System.Xml.Serialization.XmlEnumAttribute("MM03")> _
        MM03

        <System.Xml.Serialization.XmlEnumAttribute("MM04")> _
        MM04

        <System.Xml.Serialization.XmlEnumAttribute("MM05")> _
        MM05

        <System.Xml.Serialization.XmlEnumAttribute("MM06")> _
        MM06

        <System.Xml.Serialization.XmlEnumAttribute("MM07")> _
        MM07

        <System.Xml.Serialization.XmlEnumAttribute("MM08")> _
        MM08

        <System.Xml.Serialization.XmlEnumAttribute("MM09")> _
        MM09

        <System.Xml.Serialization.XmlEnumAttribute("MM10")> _
        MM10

        <System.Xml.Serialization.XmlEnumAttribute("MM11")> _
        MM11

        <System.Xml.Serialization.XmlEnumAttribute("MM12")> _
        MM12

        <System.Xml.Serialization.XmlEnumAttribute("QTR1")> _
        QTR1

        <System.Xml.Serialization.XmlEnumAttribute("QTR2")> _
        QTR2

        <System.Xml.Serialization.XmlEnumAttribute("QTR3")> _
        QTR3

        <System.Xml.Serialization.XmlEnumAttribute("QTR4")> _
        QTR4

        <System.Xml.Serialization.XmlEnumAttribute("HLF1")> _
        HLF1

        <System.Xml.Serialization.XmlEnumAttribute("HLF2")> _
        HLF2
    End Enum

    ''' <summary>
    ''' SEPA is the only member and is 0, so a field of this type holds SEPA unless an undefined
    ''' integer is cast into it.
    ''' </summary>
    <System.Serializable()> _
    Public Enum objCd

        <System.Xml.Serialization.XmlEnumAttribute("SEPA")> _
        SEPA
    End Enum

End Namespace

#End Region
