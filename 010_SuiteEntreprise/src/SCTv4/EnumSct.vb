Namespace SCTv4
''' <summary>
''' Same codes and XML text as SCTv3.AddressType2Code, but a distinct type. Values cross between
''' versions only by name.
''' </summary>
<System.SerializableAttribute()> _
Public Enum AddressType2Code
    <System.Xml.Serialization.XmlEnumAttribute("ADDR")> ADDR
    <System.Xml.Serialization.XmlEnumAttribute("PBOX")> PBOX
    <System.Xml.Serialization.XmlEnumAttribute("HOME")> [HOME]
    <System.Xml.Serialization.XmlEnumAttribute("BIZZ")> BIZZ
    <System.Xml.Serialization.XmlEnumAttribute("MLTO")> MLTO
    <System.Xml.Serialization.XmlEnumAttribute("DLVY")> DLVY
End Enum

''' <summary>
''' AUTH is value 0, so an unset authorisation reads as AUTH.
''' </summary>
<System.SerializableAttribute()> _
Public Enum Authorisation1Code
    <System.Xml.Serialization.XmlEnumAttribute("AUTH")> AUTH
    <System.Xml.Serialization.XmlEnumAttribute("FDET")> FDET
    <System.Xml.Serialization.XmlEnumAttribute("FSUM")> FSUM
    <System.Xml.Serialization.XmlEnumAttribute("ILEV")> ILEV
End Enum

''' <summary>
''' Identical in order and text to the SCTv3 type, so names and integers both match. They are still
''' different types.
''' </summary>
<System.SerializableAttribute()> _
Public Enum CashAccountType4Code
    <System.Xml.Serialization.XmlEnumAttribute("CASH")> CASH
    <System.Xml.Serialization.XmlEnumAttribute("CHAR")> [CHAR]
    <System.Xml.Serialization.XmlEnumAttribute("COMM")> COMM
    <System.Xml.Serialization.XmlEnumAttribute("TAXE")> TAXE
    <System.Xml.Serialization.XmlEnumAttribute("CISH")> CISH
    <System.Xml.Serialization.XmlEnumAttribute("TRAS")> TRAS
    <System.Xml.Serialization.XmlEnumAttribute("SACC")> SACC
    <System.Xml.Serialization.XmlEnumAttribute("CACC")> CACC
    <System.Xml.Serialization.XmlEnumAttribute("SVGS")> SVGS
    <System.Xml.Serialization.XmlEnumAttribute("ONDP")> ONDP
    <System.Xml.Serialization.XmlEnumAttribute("MGLD")> MGLD
    <System.Xml.Serialization.XmlEnumAttribute("NREX")> NREX
    <System.Xml.Serialization.XmlEnumAttribute("MOMA")> MOMA
    <System.Xml.Serialization.XmlEnumAttribute("LOAN")> LOAN
    <System.Xml.Serialization.XmlEnumAttribute("SLRY")> SLRY
    <System.Xml.Serialization.XmlEnumAttribute("ODFT")> ODFT
End Enum

''' <summary>
''' SLEV is last here, so values are DEBT 0, CRED 1, SHAR 2, SLEV 3, and an unset field holds DEBT.
''' SCTv3 puts SLEV first, where an unset field holds SLEV, so integers must not be copied between
''' versions.
''' </summary>
<System.SerializableAttribute()> _
Public Enum ChargeBearerType1Code
    ''' <summary>
    ''' All transaction charges are to be applied by the debtor
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("DEBT")> DEBT
    ''' <summary>
    ''' All transaction charges are to be applied by the creditor. ****
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("CRED")> CRED
    ''' <summary>
    ''' In a credit transfer context,
    ''' Debtor pays the debtor charges and the creditor pays the creditor charges.
    ''' In a debit transfer context,
    ''' Creditor pays the creditor charges and the debtor pays the debtor charges. ****
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("SHAR")> SHAR
    ''' <summary>
    ''' all transaction charges are to be applied following the rules agreed in the service level and/or scheme. When this code is used, no charges may be applied in addition by the debtor agent or the creditor agent for the credit transfer or the direct debit transaction.
    ''' </summary>
    <System.Xml.Serialization.XmlEnumAttribute("SLEV")> SLEV
End Enum
End Namespace
