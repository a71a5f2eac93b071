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
        _1

        ''' <summary>
        ''' Members take implicit values by position: _1 is 0, _101 is 1, and so on. VB names cannot
        ''' start with a digit, hence the underscore. With no XmlEnum attribute, the serializer
        ''' writes the name as it stands, for example _101.
        ''' </summary>
        _101

        _102

        _103

        _104

        _105

        _106

        _107

        _109

        _110

        _111

        _112

        _113

        _114

        _115

        _116

        _117

        _120

        _121

        _122

        _123

        _129

        _130

        _131

        _132

        _133

        _134

        _139

        _140

        _141

        _142

        _143

        _144

        _145

        _146

        _147

        _148

        _149

        _150

        _151

        _152

        _153

        _154

        _155

        _159

        _160

        _161

        _162

        _163

        _164

        _165

        _166

        _167

        _168

        _169

        _170

        _171

        _172

        _173

        _174

        _175

        _176

        _177

        _178

        _179

        _180

        _181

        _182

        _183

        _184

        _185

        _186

        ''' <summary>
        ''' _89 is last and so has the value 72. Moving it into numeric order would renumber every
        ''' member after it.
        ''' </summary>
        _89

    End Enum
#End Region

End Namespace
