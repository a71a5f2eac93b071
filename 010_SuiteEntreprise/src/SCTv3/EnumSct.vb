Namespace SCTv3
''' <summary>
''' XmlEnum fixes the XML text of each member, so renaming a member does not change the output.
''' Unlike the SCT enums, no XmlType namespace is set. [HOME] is written as HOME.
''' </summary>
<System.SerializableAttribute()> _
Public Enum AddressType2Code
    <System.Xml.Serialization.XmlEnum("ADDR")> ADDR
    <System.Xml.Serialization.XmlEnum("PBOX")> PBOX
    <System.Xml.Serialization.XmlEnum("HOME")> [HOME]
    <System.Xml.Serialization.XmlEnum("BIZZ")> BIZZ
    <System.Xml.Serialization.XmlEnum("MLTO")> MLTO
    <System.Xml.Serialization.XmlEnum("DLVY")> DLVY
End Enum

''' <summary>
''' Same codes as SCT.CashAccountType4Code, but a distinct type, so a value must be converted by
''' name to move between them.
''' </summary>
<System.SerializableAttribute()> _
Public Enum CashAccountType4Code
    <System.Xml.Serialization.XmlEnum("CASH")> CASH
    <System.Xml.Serialization.XmlEnum("CHAR")> [CHAR]
    <System.Xml.Serialization.XmlEnum("COMM")> COMM
    <System.Xml.Serialization.XmlEnum("TAXE")> TAXE
    <System.Xml.Serialization.XmlEnum("CISH")> CISH
    <System.Xml.Serialization.XmlEnum("TRAS")> TRAS
    <System.Xml.Serialization.XmlEnum("SACC")> SACC
    <System.Xml.Serialization.XmlEnum("CACC")> CACC
    <System.Xml.Serialization.XmlEnum("SVGS")> SVGS
    <System.Xml.Serialization.XmlEnum("ONDP")> ONDP
    <System.Xml.Serialization.XmlEnum("MGLD")> MGLD
    <System.Xml.Serialization.XmlEnum("NREX")> NREX
    <System.Xml.Serialization.XmlEnum("MOMA")> MOMA
    <System.Xml.Serialization.XmlEnum("LOAN")> LOAN
    <System.Xml.Serialization.XmlEnum("SLRY")> SLRY
    <System.Xml.Serialization.XmlEnum("ODFT")> ODFT
End Enum

''' <summary>
''' SLEV is listed first here, so an unset field holds SLEV. Values are SLEV 0, DEBT 1, CRED 2, SHAR
''' 3.
''' </summary>
<System.SerializableAttribute()> _
Public Enum ChargeBearerType1Code
    ''' <summary>
    ''' Charges are to be applied following the rules agreed in the service level and/or scheme.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("SLEV")> SLEV
    ''' <summary>
    ''' Debtor pays all charges. ****
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("DEBT")> DEBT
    ''' <summary>
    ''' Creditor pays all charges.****
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("CRED")> CRED
    ''' <summary>
    ''' In a credit transfer context,
    ''' Debtor pays the debtor charges and the creditor pays the creditor charges.
    ''' In a debit transfer context,
    ''' Creditor pays the creditor charges and the debtor pays the debtor charges. ****
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("SHAR")> SHAR
End Enum

<System.SerializableAttribute()> _
Public Enum ChequeDelivery1Code
    <System.Xml.Serialization.XmlEnumAttribute("MLDB")> MLDB
    <System.Xml.Serialization.XmlEnumAttribute("MLCD")> MLCD
    <System.Xml.Serialization.XmlEnumAttribute("MLFA")> MLFA
    <System.Xml.Serialization.XmlEnumAttribute("CRDB")> CRDB
    <System.Xml.Serialization.XmlEnumAttribute("CRCD")> CRCD
    <System.Xml.Serialization.XmlEnumAttribute("CRFA")> CRFA
    <System.Xml.Serialization.XmlEnumAttribute("PUDB")> PUDB
    <System.Xml.Serialization.XmlEnumAttribute("PUCD")> PUCD
    <System.Xml.Serialization.XmlEnumAttribute("PUFA")> PUFA
    <System.Xml.Serialization.XmlEnumAttribute("RGDB")> RGDB
    <System.Xml.Serialization.XmlEnumAttribute("RGCD")> RGCD
    <System.Xml.Serialization.XmlEnumAttribute("RGFA")> RGFA
End Enum

''' <summary>
''' CCHQ is first, so an unset cheque type reads as CCHQ.
''' </summary>
<System.SerializableAttribute()> _
Public Enum ChequeType2Code
    <System.Xml.Serialization.XmlEnumAttribute("CCHQ")> CCHQ
    <System.Xml.Serialization.XmlEnumAttribute("CCCH")> CCCH
    <System.Xml.Serialization.XmlEnumAttribute("BCHQ")> BCHQ
    <System.Xml.Serialization.XmlEnumAttribute("DRFT")> DRFT
    <System.Xml.Serialization.XmlEnumAttribute("ELDR")> ELDR
End Enum

''' <summary>
''' Formats d'enregistrement sortant :   Payment Information Element : pain.001
'''                                     Customer Direct Debit Initiation
'''                                     CBI/ABI Interbank Implementation Guidelines
'''                                     19 Marzo 2004
'''Page 69/110
'''SDD pain.008.001.02
''' </summary>
<System.SerializableAttribute()> _
Public Enum ClearingChannel2Code
    ''' <summary>
    ''' RTGS is value 0 and is what an unset field holds.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("RTGS")> RTGS
    <System.Xml.Serialization.XmlEnumAttribute("RTNS")> RTNS
    <System.Xml.Serialization.XmlEnumAttribute("MPNS")> MPNS
    <System.Xml.Serialization.XmlEnumAttribute("BOOK")> BOOK
End Enum

''' <summary>
''' Formats d'enregistrement sortant :   Payment Information Element : pain.001
'''                                     Customer Direct Debit Initiation
'''                                     CBI/ABI Interbank Implementation Guidelines
'''                                     19 Marzo 2004
'''Page 68/110
'''SDD pain.008.001.02
''' </summary>
<System.SerializableAttribute()> _
Public Enum DocumentType2Code
    ''' <summary>
    ''' DISP appears in both DocumentType2Code and DocumentType3Code. The same text parses into
    ''' either type, depending on which one the field is declared as.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("MSIN")> MSIN
    <System.Xml.Serialization.XmlEnumAttribute("CNFA")> CNFA
    <System.Xml.Serialization.XmlEnumAttribute("DNFA")> DNFA
    <System.Xml.Serialization.XmlEnumAttribute("CINV")> CINV
    <System.Xml.Serialization.XmlEnumAttribute("CREN")> CREN
    <System.Xml.Serialization.XmlEnumAttribute("DEBN")> DEBN
    <System.Xml.Serialization.XmlEnumAttribute("HIRI")> HIRI
    <System.Xml.Serialization.XmlEnumAttribute("SBIN")> SBIN
    <System.Xml.Serialization.XmlEnumAttribute("CMCN")> CMCN
    <System.Xml.Serialization.XmlEnumAttribute("SOAC")> SOAC
    <System.Xml.Serialization.XmlEnumAttribute("DISP")> DISP
End Enum

<System.SerializableAttribute()> _
Public Enum DocumentType3Code
    <System.Xml.Serialization.XmlEnumAttribute("RADM")> RADM
    <System.Xml.Serialization.XmlEnumAttribute("RPIN")> RPIN
    <System.Xml.Serialization.XmlEnumAttribute("FXDR")> FXDR
    <System.Xml.Serialization.XmlEnumAttribute("DISP")> DISP
    <System.Xml.Serialization.XmlEnumAttribute("PUOR")> PUOR
    <System.Xml.Serialization.XmlEnumAttribute("SCOR")> SCOR
End Enum

''' <summary>
''' SPOT is value 0 and the value of an unset field.
''' </summary>
<System.SerializableAttribute()> _
Public Enum ExchangeRateType1Code
    <System.Xml.Serialization.XmlEnumAttribute("SPOT")> SPOT
    <System.Xml.Serialization.XmlEnumAttribute("SALE")> SALE
    <System.Xml.Serialization.XmlEnumAttribute("AGRD")> AGRD
End Enum

''' <summary>
''' SNGL is value 0, so an unset grouping reads as SNGL.
''' </summary>
<System.SerializableAttribute()> _
Public Enum Grouping1Code
    ''' <summary>
    ''' Each individual transaction is to be kept separately identifiable through the entire settlement chain.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("SNGL")> SNGL
    ''' <summary>
    ''' Individual transactions can be grouped together in one entry.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("GRPD")> GRPD
    ''' <summary>
    ''' The cash management solution of either bank is capable to manage mixed grouping information.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("MIXD")> MIXD
End Enum

''' <summary>
''' HOLD, PHOB and TELB go with CHQB, which the PaymentMethod3Code summary links to cheque payment.
''' </summary>
<System.SerializableAttribute()> _
Public Enum Instruction3Code
    ''' <remarks>
    ''' Formats d'enregistrement entrant :  Payment Status Report  : pain.002
    '''                                     CBI-ABI Payments Scenario and Formats
    '''                                     07 Octobre 2004
    ''' </remarks>
    <System.Xml.Serialization.XmlEnumAttribute("CHQB")> CHQB
    ''' <summary>
    ''' BIC : HOLD-HOLD
    ''' Check holded at Post office.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("HOLD")> HOLD
    <System.Xml.Serialization.XmlEnumAttribute("PHOB")> PHOB
    <System.Xml.Serialization.XmlEnumAttribute("TELB")> TELB
End Enum

''' <summary>
''' Same codes as SCT.PaymentCategoryPurpose1Code, but this copy sets the XML text through XmlEnum
''' rather than relying on member names.
''' </summary>
<System.SerializableAttribute()> _
Public Enum PaymentCategoryPurpose1Code
    <System.Xml.Serialization.XmlEnumAttribute("CORT")> CORT
    <System.Xml.Serialization.XmlEnumAttribute("SALA")> SALA
    <System.Xml.Serialization.XmlEnumAttribute("TREA")> TREA
    <System.Xml.Serialization.XmlEnumAttribute("CASH")> CASH
    <System.Xml.Serialization.XmlEnumAttribute("DIVI")> DIVI
    <System.Xml.Serialization.XmlEnumAttribute("GOVT")> GOVT
    <System.Xml.Serialization.XmlEnumAttribute("INTE")> INTE
    <System.Xml.Serialization.XmlEnumAttribute("LOAN")> LOAN
    <System.Xml.Serialization.XmlEnumAttribute("PENS")> PENS
    <System.Xml.Serialization.XmlEnumAttribute("SECU")> SECU
    <System.Xml.Serialization.XmlEnumAttribute("SSBE")> SSBE
    <System.Xml.Serialization.XmlEnumAttribute("SUPP")> SUPP
    <System.Xml.Serialization.XmlEnumAttribute("TAXS")> TAXS
    <System.Xml.Serialization.XmlEnumAttribute("TRAD")> TRAD
    <System.Xml.Serialization.XmlEnumAttribute("VATX")> VATX
    <System.Xml.Serialization.XmlEnumAttribute("HEDG")> HEDG
    <System.Xml.Serialization.XmlEnumAttribute("INTC")> INTC
    <System.Xml.Serialization.XmlEnumAttribute("WHLD")> WHLD
End Enum

''' <summary>
''' These codes are three letters long, unlike the four-letter codes elsewhere, and the XML text
''' must stay exactly CHK, TRF or TRA. CHK is value 0.
''' </summary>
<System.SerializableAttribute()> _
Public Enum PaymentMethod3Code
    ''' <summary>
    ''' Payment by cheque : CHQB ( HOLD - PHOB -TELB )
    ''' </summary>
    ''' <remarks>
    ''' Formats d'enregistrement sortant :   Payment Information Element : pain.001
    '''                                     Customer Direct Debit Initiation
    '''                                     CBI/ABI Interbank Implementation Guidelines
    '''                                     19 Marzo 2004
    '''Page 74/110
    '''SDD pain.008.001.02
    ''' </remarks>
    <System.Xml.Serialization.XmlEnumAttribute("CHK")> CHK
    <System.Xml.Serialization.XmlEnumAttribute("TRF")> TRF
    <System.Xml.Serialization.XmlEnumAttribute("TRA")> TRA
End Enum

''' <summary>
''' HIGH is value 0, so an unset priority reads as HIGH, not NORM.
''' </summary>
<System.SerializableAttribute()> _
Public Enum Priority2Code
    <System.Xml.Serialization.XmlEnumAttribute("HIGH")> HIGH
    <System.Xml.Serialization.XmlEnumAttribute("NORM")> NORM
End Enum

''' <summary>
''' CRED and DEBT also exist in ChargeBearerType1Code as separate types, so a string must be parsed
''' with the enum of the field it belongs to.
''' </summary>
<System.SerializableAttribute()> _
Public Enum RegulatoryReportingType1Code
    <System.Xml.Serialization.XmlEnumAttribute("CRED")> CRED
    <System.Xml.Serialization.XmlEnumAttribute("DEBT")> DEBT
    <System.Xml.Serialization.XmlEnumAttribute("BOTH")> BOTH
End Enum

<System.SerializableAttribute()> _
Public Enum RemittanceLocationMethod1Code
    <System.Xml.Serialization.XmlEnumAttribute("FAXI")> FAXI
    <System.Xml.Serialization.XmlEnumAttribute("EDIC")> EDIC
    <System.Xml.Serialization.XmlEnumAttribute("URID")> URID
    <System.Xml.Serialization.XmlEnumAttribute("EMAL")> EMAL
    <System.Xml.Serialization.XmlEnumAttribute("POST")> POST
End Enum

''' <summary>
''' SEPA is value 0 and the value of an unset service level.
''' </summary>
<System.SerializableAttribute()> _
Public Enum ServiceLevel1Code
    <System.Xml.Serialization.XmlEnumAttribute("SEPA")> SEPA
    <System.Xml.Serialization.XmlEnumAttribute("SDVA")> SDVA
    <System.Xml.Serialization.XmlEnumAttribute("PRPT")> PRPT
End Enum




End Namespace
