' Declares the fixed code lists that the camt_054_001_02 classes read from XML and write to it
' through XmlSerializer. The XmlEnumAttribute string on each member is the exact text matched in
' both directions. Members carry no explicit numbers, so each member's Integer value is its
' zero-based position, and the first member is the value of any enum field left unassigned. Many
' enums here share names and member lists with the SDD and SCTv4 namespaces, yet each remains a
' separate type. Values pass between namespaces only through a cast, which relies on matching
' declaration order, or through the member name.
Imports System.Xml.Serialization

#Region "Enums camt.054.001.02 EBICS 3"

Namespace camt_054_001_02

    ''' <summary>
    ''' There are six members, ADDR as 0 to DLVY as 5, in the same order as SDD.AddressType2Code.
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

    <System.Serializable()> _
    Public Enum CashAccountType4Code

        <System.Xml.Serialization.XmlEnumAttribute("CASH")> _
        CASH

        ''' <summary>
        ''' Visual Basic ignores case, so CHAR matches the Char keyword and needs brackets to
        ''' compile as a member name; the XML text set by the attribute is plain CHAR.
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

    ''' <summary>
    ''' COMM is 1 here, whereas COMM in CashAccountType4Code above is 2, so the shared XML text does
    ''' not make the two interchangeable as integers.
    ''' </summary>
    <System.Serializable()> _
    Public Enum ChargeType1Code

        <System.Xml.Serialization.XmlEnumAttribute("BRKF")> _
        BRKF

        <System.Xml.Serialization.XmlEnumAttribute("COMM")> _
        COMM
    End Enum

    ''' <summary>
    ''' CODU is 0, COPY is 1 and DUPL is 2; an incoming value that is not one of these three exact
    ''' strings makes XmlSerializer throw an InvalidOperationException.
    ''' </summary>
    <System.Serializable()> _
    Public Enum CopyDuplicate1Code

        <System.Xml.Serialization.XmlEnumAttribute("CODU")> _
        CODU

        <System.Xml.Serialization.XmlEnumAttribute("COPY")> _
        COPY

        <System.Xml.Serialization.XmlEnumAttribute("DUPL")> _
        DUPL
    End Enum

    ''' <summary>
    ''' CRDT is 0 and DBIT is 1, so a credit or debit field that was never set reads as CRDT rather
    ''' than as absent.
    ''' </summary>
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

    ''' <summary>
    ''' DISP is at position 10 here and at position 3 in DocumentType3Code, so mapping between the
    ''' two enums has to go by name, not by integer.
    ''' </summary>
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
    ''' BOOK is declared first and so is 0, the status held by an unassigned field. PDNG is 1 and
    ''' INFO is 2, and reordering the members would change that default.
    ''' </summary>
    <System.Serializable()> _
    Public Enum EntryStatus2Code

        <System.Xml.Serialization.XmlEnumAttribute("BOOK")> _
        BOOK

        <System.Xml.Serialization.XmlEnumAttribute("PDNG")> _
        PDNG

        <System.Xml.Serialization.XmlEnumAttribute("INFO")> _
        INFO
    End Enum

    ''' <summary>
    ''' INDY is 0 and OVRN is 1, and only these two exact strings are accepted when XML is read
    ''' back.
    ''' </summary>
    <System.Serializable()> _
    Public Enum InterestType1Code

        <System.Xml.Serialization.XmlEnumAttribute("INDY")> _
        INDY

        <System.Xml.Serialization.XmlEnumAttribute("OVRN")> _
        OVRN
    End Enum

    ''' <summary>
    ''' The same four members appear in the same order as NamePrefix1Code in SCTv4 and SDD, DOCT as
    ''' 0 to MADM as 3.
    ''' </summary>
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
    ''' There are six members, FAXI as 0 to SMSM as 5, in the same order as the SCTv4 and SDD enums
    ''' of the same name.
    ''' </summary>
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
    ''' There are eighteen members. MM01 to MM12 are 0 to 11, QTR1 to QTR4 are 12 to 15, and HLF1
    ''' and HLF2 are 16 and 17, so the digits in a name never give its Integer value.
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

End Namespace

#End Region
