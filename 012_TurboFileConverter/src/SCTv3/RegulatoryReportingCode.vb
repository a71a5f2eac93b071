Imports System.Xml.Serialization
Namespace SCTv3


#Region "Object"


    '    Usage: Reason for paying money overseas, like payment for consultancy,
    '    sftaware sales, goods, etc. and which maps to the reason code defined on the form of
    '    exchange.
    '    Code Institute.Registry
    '    Code Section: Purpose of (paying money abroad or paying money to non-resident)
    '    CBE.Registry: Code Section: Purpose of (Paymeny abroad - Receiving
    '    money form abroad)

    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="RegulatoryReportingCode", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
    Public Enum RegulatoryReportingCode
        '    Usage: Reason for paying money overseas, like payment for consultancy,
        '    sftaware sales, goods, etc. and which maps to the reason code defined on the form of
        '    exchange.
        '    Code Institute.Registry
        '    Code Section: Purpose of (paying money abroad or paying money to non-resident)
        '    CBE.Registry: Code Section: Purpose of (Paymeny abroad - Receiving
        '    money form abroad)
        <System.Xml.Serialization.XmlEnum("1")> _1

        ''' <summary>
        ''' Members take implicit values by position: _1 is 0, _101 is 1, and so on. VB names cannot
        ''' start with a digit, hence the underscore. XmlEnum gives the serializer the code without
        ''' the underscore, for example 101.
        ''' </summary>
        <System.Xml.Serialization.XmlEnum("101")> _101

        <System.Xml.Serialization.XmlEnum("102")> _102

        <System.Xml.Serialization.XmlEnum("103")> _103

        <System.Xml.Serialization.XmlEnum("104")> _104

        <System.Xml.Serialization.XmlEnum("105")> _105

        <System.Xml.Serialization.XmlEnum("106")> _106

        <System.Xml.Serialization.XmlEnum("107")> _107

        <System.Xml.Serialization.XmlEnum("109")> _109

        <System.Xml.Serialization.XmlEnum("110")> _110

        <System.Xml.Serialization.XmlEnum("111")> _111

        <System.Xml.Serialization.XmlEnum("112")> _112

        <System.Xml.Serialization.XmlEnum("113")> _113

        <System.Xml.Serialization.XmlEnum("114")> _114

        <System.Xml.Serialization.XmlEnum("115")> _115

        <System.Xml.Serialization.XmlEnum("116")> _116

        <System.Xml.Serialization.XmlEnum("117")> _117

        <System.Xml.Serialization.XmlEnum("120")> _120

        <System.Xml.Serialization.XmlEnum("121")> _121

        <System.Xml.Serialization.XmlEnum("122")> _122

        <System.Xml.Serialization.XmlEnum("123")> _123

        <System.Xml.Serialization.XmlEnum("129")> _129

        <System.Xml.Serialization.XmlEnum("130")> _130

        <System.Xml.Serialization.XmlEnum("131")> _131

        <System.Xml.Serialization.XmlEnum("132")> _132

        <System.Xml.Serialization.XmlEnum("133")> _133

        <System.Xml.Serialization.XmlEnum("134")> _134

        <System.Xml.Serialization.XmlEnum("139")> _139

        <System.Xml.Serialization.XmlEnum("140")> _140

        <System.Xml.Serialization.XmlEnum("141")> _141

        <System.Xml.Serialization.XmlEnum("142")> _142

        <System.Xml.Serialization.XmlEnum("143")> _143

        <System.Xml.Serialization.XmlEnum("144")> _144

        <System.Xml.Serialization.XmlEnum("145")> _145

        <System.Xml.Serialization.XmlEnum("146")> _146

        <System.Xml.Serialization.XmlEnum("147")> _147

        <System.Xml.Serialization.XmlEnum("148")> _148

        <System.Xml.Serialization.XmlEnum("149")> _149

        <System.Xml.Serialization.XmlEnum("150")> _150

        <System.Xml.Serialization.XmlEnum("151")> _151

        <System.Xml.Serialization.XmlEnum("152")> _152

        <System.Xml.Serialization.XmlEnum("153")> _153

        <System.Xml.Serialization.XmlEnum("154")> _154

        <System.Xml.Serialization.XmlEnum("155")> _155

        <System.Xml.Serialization.XmlEnum("159")> _159

        <System.Xml.Serialization.XmlEnum("160")> _160

        <System.Xml.Serialization.XmlEnum("161")> _161

        <System.Xml.Serialization.XmlEnum("162")> _162

        <System.Xml.Serialization.XmlEnum("163")> _163

        <System.Xml.Serialization.XmlEnum("164")> _164

        <System.Xml.Serialization.XmlEnum("165")> _165

        <System.Xml.Serialization.XmlEnum("166")> _166

        <System.Xml.Serialization.XmlEnum("167")> _167

        <System.Xml.Serialization.XmlEnum("168")> _168

        <System.Xml.Serialization.XmlEnum("169")> _169

        <System.Xml.Serialization.XmlEnum("170")> _170

        <System.Xml.Serialization.XmlEnum("171")> _171

        <System.Xml.Serialization.XmlEnum("172")> _172

        <System.Xml.Serialization.XmlEnum("173")> _173

        <System.Xml.Serialization.XmlEnum("174")> _174

        <System.Xml.Serialization.XmlEnum("175")> _175

        <System.Xml.Serialization.XmlEnum("176")> _176

        <System.Xml.Serialization.XmlEnum("177")> _177

        <System.Xml.Serialization.XmlEnum("178")> _178

        <System.Xml.Serialization.XmlEnum("179")> _179

        <System.Xml.Serialization.XmlEnum("180")> _180

        <System.Xml.Serialization.XmlEnum("181")> _181

        <System.Xml.Serialization.XmlEnum("182")> _182

        <System.Xml.Serialization.XmlEnum("183")> _183

        <System.Xml.Serialization.XmlEnum("184")> _184

        <System.Xml.Serialization.XmlEnum("185")> _185

        <System.Xml.Serialization.XmlEnum("186")> _186

        ''' <summary>
        ''' _89 is last and so has the value 72. Moving it into numeric order would renumber every
        ''' member after it.
        ''' </summary>
        <System.Xml.Serialization.XmlEnum("89")> _89

    End Enum
#End Region

End Namespace
