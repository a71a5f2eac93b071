Imports System.Xml.Serialization

Namespace CoursDevise

''' <summary>
''' No member has an explicit value, so the numbers are positions from 0: AED is 0, AFA is 1, ALL is
''' 2, and so on in listed order.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise")> _
Public Enum IntituleCoursDevise
    ''' <summary>
    ''' UAE Dirham - UNITED ARAB EMIRATES
    ''' </summary>
    AED
    ''' <summary>
    ''' Afghani - AFGHANISTAN
    ''' </summary>
    AFA
    ''' <summary>
    ''' Lek - ALBANIA
    ''' </summary>
    ALL
    ''' <summary>
    ''' Armenian Dram - ARMENIA
    ''' </summary>
    AMD
    ''' <summary>
    ''' Netherlands Antilles Guilder - NETHERLANDS ANTILLES (CW)
    ''' </summary>
    ANG
    ''' <summary>
    ''' Kwanza - ANGOLA
    ''' </summary>
    AOR
    ''' <summary>
    ''' Argentine Peso - ARGENTINA
    ''' </summary>
    ARS
    ''' <summary>
    ''' Australian Dollar - AUSTRALIA (THE)
    ''' </summary>
    AUD
    ''' <summary>
    ''' Aruban Guilder - ARUBA (AW)
    ''' </summary>
    AWG
    ''' <summary>
    ''' Azerbaijanian Manat - AZERBAIJAN
    ''' </summary>
    AZM
    ''' <summary>
    ''' Convertible Marks - BOSNIA AND HERZEGOVINA
    ''' </summary>
    BAM
    ''' <summary>
    ''' Barbados Dollar - BARBADOS (BB)
    ''' </summary>
    BBD
    ''' <summary>
    ''' Taka - BANGLADESH
    ''' </summary>
    BDT
    ''' <summary>
    ''' Bulgarian Lev - BULGARIA
    ''' </summary>
    BGN
    ''' <summary>
    ''' Bahraini Dinar - BAHRAIN
    ''' </summary>
    BHD
    ''' <summary>
    ''' Burundi Franc - BURUNDI
    ''' </summary>
    BIF
    ''' <summary>
    ''' Bermudian Dollar (customarily known as Bermuda Dollar) - BERMUDA (BM)
    ''' </summary>
    BMD
    ''' <summary>
    ''' Brunei Dollar - BRUNEI DARUSSALAM
    ''' </summary>
    BND
    ''' <summary>
    ''' Boliviano - BOLIVIA
    ''' </summary>
    BOB
    ''' <summary>
    ''' Brazilian Real - BRAZIL
    ''' </summary>
    BRL
    ''' <summary>
    ''' Bahamian Dollar - BAHAMAS (THE)
    ''' </summary>
    BSD
    ''' <summary>
    ''' Ngultrum - BHUTAN
    ''' </summary>
    BTN
    ''' <summary>
    ''' Pula - BOTSWANA
    ''' </summary>
    BWP
    ''' <summary>
    ''' Belarussian Ruble - BELARUS
    ''' </summary>
    BYR
    ''' <summary>
    ''' Belize Dollar - BELIZE
    ''' </summary>
    BZD
    ''' <summary>
    ''' Canadian Dollar - CANADA
    ''' </summary>
    CAD
    ''' <summary>
    ''' Swiss Franc - LIECHTENSTEIN
    ''' </summary>
    CHF
    ''' <summary>
    ''' Chilean Peso - CHILE
    ''' </summary>
    CLP
    ''' <summary>
    ''' Yuan Renminbi - CHINA
    ''' </summary>
    CNY
    ''' <summary>
    ''' Colombian Peso - COLOMBIA
    ''' </summary>
    COP
    ''' <summary>
    ''' Costa Rican Colon - COSTA RICA
    ''' </summary>
    CRC
    ''' <summary>
    ''' Serbian Dinar - SERBIA AND MONTENEGRO
    ''' </summary>
    CSD
    ''' <summary>
    ''' Cuban Peso - CUBA
    ''' </summary>
    CUP
    ''' <summary>
    ''' Cape Verde Escudo - CAPE VERDE
    ''' </summary>
    CVE
    ''' <summary>
    ''' Cyprus Pound - CYPRUS
    ''' </summary>
    CYP
    ''' <summary>
    ''' Czech Koruna - CZECH REPUBLIC (THE)
    ''' </summary>
    CZK
    ''' <summary>
    ''' Djibouti Franc - DJIBOUTI
    ''' </summary>
    DJF
    ''' <summary>
    ''' Danish Krone - DENMARK
    ''' </summary>
    DKK
    ''' <summary>
    ''' Dominican Peso - SANTO DOMINGO (Dominican Republic)
    ''' </summary>
    DOP
    ''' <summary>
    ''' Algerian Dinar - ALGERIA
    ''' </summary>
    DZD
    ''' <summary>
    ''' Kroon - ESTONIA
    ''' </summary>
    EEK
    ''' <summary>
    ''' Egyptian Pound - EGYPT
    ''' </summary>
    EGP
    ''' <summary>
    ''' Ethiopian Birr - ETHIOPIA
    ''' </summary>
    ETB
    ''' <summary>
    ''' Euro — Monetary unit of the European Monetary Union.
    ''' </summary>
    EUR
    '''<summary>
    ''' Fiji Dollar - FIJI
    '''</summary>
    FJD
    ''' <summary>
    ''' Falkland Islands Pound - FALKLAND ISLANDS (MALVINAS)
    ''' </summary>
    FKP
    ''' <summary>
    ''' Great Britain Pound - UNITED KINGDOM
    ''' </summary>
    GBP
    ''' <summary>
    ''' Lari - GEORGIA
    ''' </summary>
    GEL
    ''' <summary>
    ''' Cedi - GHANA
    ''' </summary>
    GHC
    ''' <summary>
    ''' Gibraltar Pound - GIBRALTAR
    ''' </summary>
    GIP
    ''' <summary>
    ''' Dalasi - GAMBIA (THE)
    ''' </summary>
    GMD
    ''' <summary>
    ''' Guinea Franc - GUINEA
    ''' </summary>
    GNF
    ''' <summary>
    ''' Quetzal - GUATEMALA
    ''' </summary>
    GTQ
    ''' <summary>
    ''' Guyana Dollar - GUYANA
    ''' </summary>
    GYD
    ''' <summary>
    ''' Hong Kong Dollar - HONG KONG (CN)
    ''' </summary>
    HKD
    ''' <summary>
    ''' Lempira - HONDURAS
    ''' </summary>
    HNL
    ''' <summary>
    ''' Kuna - CROATIA
    ''' </summary>
    HRK
    ''' <summary>
    ''' Gourde - HAITI
    ''' </summary>
    HTG
    ''' <summary>
    ''' Forint - HUNGARY
    ''' </summary>
    HUF
    ''' <summary>
    ''' Rupiah - INDONESIA
    ''' </summary>
    IDR
    ''' <summary>
    ''' New Israeli Sheqel - ISRAEL
    ''' </summary>
    ILS
    ''' <summary>
    ''' Indian Rupee - INDIA
    ''' </summary>
    INR
    ''' <summary>
    ''' Iraqi Dinar - IRAQ
    ''' </summary>
    IQD
    ''' <summary>
    ''' Iranian Rial - IRAN (ISLAMIC REPUBLIC OF)
    ''' </summary>
    IRR
    ''' <summary>
    ''' Iceland Krona - ICELAND
    ''' </summary>
    ISK
    ''' <summary>
    ''' Jamaican Dollar - JAMAICA
    ''' </summary>
    JMD
    ''' <summary>
    ''' Jordanian Dinar - JORDAN
    ''' </summary>
    JOD
    ''' <summary>
    ''' Yen - JAPAN
    ''' </summary>
    JPY
    ''' <summary>
    ''' Kenyan Shilling - KENYA
    ''' </summary>
    KES
    ''' <summary>
    ''' Som - KYRGYZSTAN
    ''' </summary>
    KGS
    ''' <summary>
    ''' Riel - CAMBODIA
    ''' </summary>
    KHR
    ''' <summary>
    ''' Comoro Franc - COMOROS (THE)
    ''' </summary>
    KMF
    ''' <summary>
    ''' North Korean Won - KOREA (NORTH KOREA)
    ''' </summary>
    KPW
    ''' <summary>
    ''' Won - KOREA (SOUTH KOREA)
    ''' </summary>
    KRW
    ''' <summary>
    ''' Kuwaiti Dinar - KUWAIT
    ''' </summary>
    KWD
    ''' <summary>
    ''' Cayman Islands Dollar - CAYMAN ISLANDS (KY)
    ''' </summary>
    KYD
    ''' <summary>
    ''' Tenge - KAZAKHSTAN
    ''' </summary>
    KZT
    ''' <summary>
    ''' Kip - LAOS
    ''' </summary>
    LAK
    ''' <summary>
    ''' Lebanese Pound - LEBANON
    ''' </summary>
    LBP
    ''' <summary>
    ''' Sri Lanka Rupee - SRI LANKA
    ''' </summary>
    LKR
    ''' <summary>
    ''' Liberian Dollar - LIBERIA
    ''' </summary>
    LRD
    ''' <summary>
    ''' Loti - LESOTHO
    ''' </summary>
    LSL
    ''' <summary>
    ''' Lithuanian Litas - LITHUANIA
    ''' </summary>
    LTL
    ''' <summary>
    ''' Latvian Lats - LATVIA
    ''' </summary>
    LVL
    ''' <summary>
    ''' Libyan Dinar - LIBYAN ARAB JAMAHIRIYA (THE)
    ''' </summary>
    LYD
    ''' <summary>
    ''' Moroccan Dirham - MOROCCO
    ''' </summary>
    MAD
    ''' <summary>
    ''' Moldovan Leu - MOLDOVA (THE REPUBLIC OF)
    ''' </summary>
    MDL
    ''' <summary>
    ''' Malagasy Franc - MADAGASCAR
    ''' </summary>
    MGF
    ''' <summary>
    ''' Denar - MACEDONIA (THE FORMER YUGOSLAV REPUBLIC OF)
    ''' </summary>
    MKD
    ''' <summary>
    ''' Kyat - MYANMAR
    ''' </summary>
    MMK
    ''' <summary>
    ''' Tugrik - MONGOLIA
    ''' </summary>
    MNT
    ''' <summary>
    ''' Pataca - MACAO
    ''' </summary>
    MOP
    ''' <summary>
    ''' Ouguiya - MAURITANIA
    ''' </summary>
    MRO
    ''' <summary>
    ''' Maltese Lira - MALTA
    ''' </summary>
    MTL
    ''' <summary>
    ''' Mauritius Rupee - MAURITIUS
    ''' </summary>
    MUR
    ''' <summary>
    ''' Rufiyaa - MALDIVES
    ''' </summary>
    MVR
    ''' <summary>
    ''' Kwacha - MALAWI
    ''' </summary>
    MWK
    ''' <summary>
    ''' Mexican Peso - MEXICO
    ''' </summary>
    MXN
    ''' <summary>
    ''' Malaysian Ringgit - MALAYSIA
    ''' </summary>
    MYR
    ''' <summary>
    ''' Metical - MOZAMBIQUE
    ''' </summary>
    MZM
    ''' <summary>
    ''' Namibian Dollar - NAMIBIA
    ''' </summary>
    NAD
    ''' <summary>
    ''' Naira - NIGERIA
    ''' </summary>
    NGN
    ''' <summary>
    ''' Cordoba Oro - NICARAGUA
    ''' </summary>
    NIO
    ''' <summary>
    ''' Norwegian Krone - NORWAY
    ''' </summary>
    NOK
    ''' <summary>
    ''' Nepalese Rupee - NEPAL
    ''' </summary>
    NPR
    ''' <summary>
    ''' New Zealand Dollar - NEW ZEALAND
    ''' </summary>
    NZD
    ''' <summary>
    ''' Rial Omani - OMAN
    ''' </summary>
    OMR
    ''' <summary>
    ''' Balboa - PANAMA
    ''' </summary>
    PAB
    ''' <summary>
    ''' Nuevo Sol - PERU
    ''' </summary>
    PEN
    ''' <summary>
    ''' Kina - PAPUA NEW GUINEA
    ''' </summary>
    PGK
    ''' <summary>
    ''' Philippine Peso - PHILIPPINES (THE)
    ''' </summary>
    PHP
    ''' <summary>
    ''' Pakistan Rupee - PAKISTAN
    ''' </summary>
    PKR
    ''' <summary>
    ''' Zloty - POLAND
    ''' </summary>
    PLN
    ''' <summary>
    ''' Guarani - PARAGUAY
    ''' </summary>
    PYG
    ''' <summary>
    ''' Qatari Rial - QATAR
    ''' </summary>
    QAR
    ''' <summary>
    ''' Romanian Leu - ROMANIA
    ''' </summary>
    ROL
    ''' <summary>
    ''' Serbian Dinar - SERBIA AND MONTENEGRO
    ''' </summary>
    RSD
    ''' <summary>
    ''' Russian Ruble - RUSSIAN FEDERATION (THE)
    ''' </summary>
    RUB
    ''' <summary>
    ''' Rwanda Franc - RWANDA
    ''' </summary>
    RWF
    ''' <summary>
    ''' Saudi Riyal - SAUDI ARABIA
    ''' </summary>
    SAR
    ''' <summary>
    ''' Solomon Islands Dollar - SOLOMON ISLANDS (SB)
    ''' </summary>
    SBD
    ''' <summary>
    ''' Seychelles Rupee - SEYCHELLES
    ''' </summary>
    SCR
    ''' <summary>
    ''' Sudanese Dinar - SUDAN (THE)
    ''' </summary>
    SDD
    ''' <summary>
    ''' Swedish Krona - SWEDEN
    ''' </summary>
    SEK
    ''' <summary>
    ''' Singapore Dollar - SINGAPORE
    ''' </summary>
    SGD
    ''' <summary>
    ''' St Helena Pound - SAINT HELENA (SH)
    ''' </summary>
    SHP
    ''' <summary>
    ''' Tolar - SLOVENIA
    ''' </summary>
    SIT
    ''' <summary>
    ''' Slovak Koruna - SLOVAKIA (SK)
    ''' </summary>
    SKK
    ''' <summary>
    ''' Leone - SIERRA LEONE
    ''' </summary>
    SLL
    ''' <summary>
    ''' Somalian Shilling - SOMALIA
    ''' </summary>
    SOS
    ''' <summary>
    ''' Surinam Guilder - SURINAME
    ''' </summary>
    SRG
    ''' <summary>
    ''' Dobra - SAO TOME AND PRINCIPE
    ''' </summary>
    STD
    ''' <summary>
    ''' El Salvador Colon - EL SALVADOR
    ''' </summary>
    SVC
    ''' <summary>
    ''' Syrian Pound - Syria
    ''' </summary>
    SYP
    ''' <summary>
    ''' Lilangeni - SWAZILAND
    ''' </summary>
    SZL
    ''' <summary>
    ''' Baht - THAILAND
    ''' </summary>
    THB
    ''' <summary>
    ''' Somoni - TAJIKISTAN
    ''' </summary>
    TJR
    ''' <summary>
    ''' Manat - TURKMENISTAN
    ''' </summary>
    TMM
    ''' <summary>
    ''' Tunisian Dinar - TUNISIA
    ''' </summary>
    TND
    ''' <summary>
    ''' paanga - TONGA
    ''' </summary>
    TOP
    ''' <summary>
    ''' Turkish Lira - TURKEY
    ''' </summary>
    TRL
    ''' <summary>
    ''' Trinidad and Tobago Dollar - TRINIDAD AND TOBAGO
    ''' </summary>
    TTD
    ''' <summary>
    ''' New Taiwan Dollar - TAIWAN (PROVINCE OF CHINA)
    ''' </summary>
    TWD
    ''' <summary>
    ''' Tanzanian Shilling - TANZANIA, UNITED REPUBLIC OF
    ''' </summary>
    TZS
    ''' <summary>
    ''' Hryvnia - UKRAINE
    ''' </summary>
    UAH
    ''' <summary>
    ''' Uganda Shilling - UGANDA
    ''' </summary>
    UGX
    ''' <summary>
    ''' US Dollar - AMERICAN SAMOA (AS)
    ''' </summary>
    USD
    ''' <summary>
    ''' Peso Uruguayo - URUGUAY
    ''' </summary>
    UYU
    ''' <summary>
    ''' Uzbekistan Sum - UZBEKISTAN
    ''' </summary>
    UZS
    ''' <summary>
    ''' Bolivar - VENEZUELA
    ''' </summary>
    VEB
    ''' <summary>
    ''' Dong - VIET NAM
    ''' </summary>
    VND
    ''' <summary>
    ''' Vatu - VANUATU
    ''' </summary>
    VUV
    ''' <summary>
    ''' CFA Franc BEAC - CAMEROON
    ''' </summary>
    XAF
    ''' <summary>
    ''' East Caribbean Dollar - ANGUILLA (AI)
    ''' </summary>
    XCD
    ''' <summary>
    ''' CFA Franc BCEAO - BENIN
    ''' </summary>
    XOF
    ''' <summary>
    ''' CFP Franc - FRENCH POLYNESIA
    ''' </summary>
    XPF
    ''' <summary>
    ''' Yemeni Rial - YEMEN
    ''' </summary>
    YER
    ''' <summary>
    ''' Rand - SOUTH AFRICA
    ''' </summary>
    ZAR
    ''' <summary>
    ''' Zambian Kwacha - ZAMBIA
    ''' </summary>
    ZMK
    ''' <summary>
    '''Zimbabwe Dollar - ZIMBABWE
    ''' </summary>
    ZWD

End Enum

End Namespace
