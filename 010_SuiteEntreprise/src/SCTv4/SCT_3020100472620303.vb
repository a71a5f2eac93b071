' Declares the fixed code lists that the SCTv4 classes use when XmlSerializer writes them to XML
' or reads them back. Each member carries an XmlEnumAttribute whose string is the exact text
' written on output and required on input. The XML text therefore follows the attribute, not the
' member name. No member has an explicit number, so each takes its zero-based position as its
' Integer value. That value is what an unassigned field holds, and it is what any numeric cast or
' binary serialization through Serializable depends on. Enums with the same names in the SDD and
' camt_054_001_02 namespaces are separate types.
Imports System.Xml.Serialization

#Region "Enums SCT v4 EBICS 3 (20100429_4062010)"

Namespace SCTv4

    ''' <summary>
    ''' Twelve members are numbered by position, so MLDB is 0, MLFA is 2 and RGFA is 11. Inserting a
    ''' member before another shifts every later number, which changes stored or cast integers even
    ''' though the XML text stays the same.
    ''' </summary>
    <System.Serializable()> _
    Public Enum ChequeDelivery1Code

        <System.Xml.Serialization.XmlEnumAttribute("MLDB")> _
        MLDB

        <System.Xml.Serialization.XmlEnumAttribute("MLCD")> _
        MLCD

        <System.Xml.Serialization.XmlEnumAttribute("MLFA")> _
        MLFA

        <System.Xml.Serialization.XmlEnumAttribute("CRDB")> _
        CRDB

        <System.Xml.Serialization.XmlEnumAttribute("CRCD")> _
        CRCD

        <System.Xml.Serialization.XmlEnumAttribute("CRFA")> _
        CRFA

        <System.Xml.Serialization.XmlEnumAttribute("PUDB")> _
        PUDB

        <System.Xml.Serialization.XmlEnumAttribute("PUCD")> _
        PUCD

        <System.Xml.Serialization.XmlEnumAttribute("PUFA")> _
        PUFA

        <System.Xml.Serialization.XmlEnumAttribute("RGDB")> _
        RGDB

        <System.Xml.Serialization.XmlEnumAttribute("RGCD")> _
        RGCD

        <System.Xml.Serialization.XmlEnumAttribute("RGFA")> _
        RGFA
    End Enum

    ''' <summary>
    ''' A field of this type that is never assigned holds 0, which is CCHQ, so it serializes as
    ''' CCHQ; moving another member to the top would silently change that default.
    ''' </summary>
    <System.Serializable()> _
    Public Enum ChequeType2Code

        <System.Xml.Serialization.XmlEnumAttribute("CCHQ")> _
        CCHQ

        <System.Xml.Serialization.XmlEnumAttribute("CCCH")> _
        CCCH

        <System.Xml.Serialization.XmlEnumAttribute("BCHQ")> _
        BCHQ

        <System.Xml.Serialization.XmlEnumAttribute("DRFT")> _
        DRFT

        <System.Xml.Serialization.XmlEnumAttribute("ELDR")> _
        ELDR
    End Enum

    ''' <summary>
    ''' On reading, a value that is not exactly CRDT or DBIT, including one that differs only in
    ''' letter case, makes XmlSerializer throw an InvalidOperationException instead of falling back
    ''' to CRDT.
    ''' </summary>
    <System.Serializable()> _
    Public Enum CreditDebitCode

        <System.Xml.Serialization.XmlEnumAttribute("CRDT")> _
        CRDT

        <System.Xml.Serialization.XmlEnumAttribute("DBIT")> _
        DBIT
    End Enum

    ''' <summary>
    ''' DISP is at position 3 here but at position 10 in DocumentType5Code, so an integer cast
    ''' between the two enums lands on a different member; converting through the member name, for
    ''' example with [Enum].Parse on ToString(), keeps DISP as DISP.
    ''' </summary>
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
    ''' There are three members, SPOT as 0, SALE as 1 and AGRD as 2, and SPOT is the value of an
    ''' unassigned field.
    ''' </summary>
    <System.Serializable()> _
    Public Enum ExchangeRateType1Code

        <System.Xml.Serialization.XmlEnumAttribute("SPOT")> _
        SPOT

        <System.Xml.Serialization.XmlEnumAttribute("SALE")> _
        SALE

        <System.Xml.Serialization.XmlEnumAttribute("AGRD")> _
        AGRD
    End Enum

    <System.Serializable()> _
    Public Enum Instruction3Code

        <System.Xml.Serialization.XmlEnumAttribute("CHQB")> _
        CHQB

        <System.Xml.Serialization.XmlEnumAttribute("HOLD")> _
        HOLD

        <System.Xml.Serialization.XmlEnumAttribute("PHOB")> _
        PHOB

        <System.Xml.Serialization.XmlEnumAttribute("TELB")> _
        TELB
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
    ''' The XML strings here are three characters long (CHK, TRF and TRA), unlike the four-character
    ''' strings elsewhere in this file, so a length check on serialized codes has to allow both.
    ''' </summary>
    <System.Serializable()> _
    Public Enum PaymentMethod3Code

        <System.Xml.Serialization.XmlEnumAttribute("CHK")> _
        CHK

        <System.Xml.Serialization.XmlEnumAttribute("TRF")> _
        TRF

        <System.Xml.Serialization.XmlEnumAttribute("TRA")> _
        TRA
    End Enum

    <System.Serializable()> _
    Public Enum Priority2Code

        <System.Xml.Serialization.XmlEnumAttribute("HIGH")> _
        HIGH

        <System.Xml.Serialization.XmlEnumAttribute("NORM")> _
        NORM
    End Enum

    ''' <summary>
    ''' CRED is 0 and DEBT is 1 here, the reverse of SDD.ChargeBearerType1Code, so equal member
    ''' names across these enums do not mean equal integers.
    ''' </summary>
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
    ''' There are eighteen members. MM01 to MM12 take 0 to 11, QTR1 to QTR4 take 12 to 15, and HLF1
    ''' and HLF2 take 16 and 17, so the digits in a member name never equal its Integer value.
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
