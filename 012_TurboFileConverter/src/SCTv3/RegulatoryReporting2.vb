Namespace SCTv3

    ''' <summary>
    ''' Regulatory reporting block. DbtCdtRptgInd is a value type guarded by its Specified flag. The
    ''' two object fields are written whenever they are not Nothing.
    ''' </summary>
    <System.Serializable(), _
    System.Xml.Serialization.XmlType(TypeName:="RegulatoryReporting2", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class RegulatoryReporting2

        '<xs:element name="DbtCdtRptgInd" type="pain.001.001.02:RegulatoryReportingType1Code"/>
        '<xs:element name="Authrty" type="pain.001.001.02:RegulatoryAuthority1" minOccurs="0"/>
        '<xs:element name="Dtls" type="pain.001.001.02:StructuredRegulatoryReporting2" minOccurs="0" maxOccurs="unbounded"/>

        '    Usage: Indicates whether the reporting is a debit reporting or a credit reporting. 

        <System.Xml.Serialization.XmlElement("DbtCdtRptgInd", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _DbtCdtRptgInd As RegulatoryReportingType1Code
        ''' <summary>
        ''' Only the DbtCdtRptgInd setter turns this on. While it is False the element is omitted,
        ''' even if the field holds a meaningful value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore(), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public _DbtCdtRptgIndSpecified As Boolean

        ''' Institute.Registry
        ''' Code section: Debit and/or Credit
        ''' Value section: True : Debit 
        '''                False : Credit
        ''' Default section: true
        ''' CBE.Registry
        ''' Code section: Debit and/or Credit
        ''' Value section: True : Debit 
        '''                False : Credit
        ''' Default section: true
        <System.Xml.Serialization.XmlElement("Authrty", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(RegulatoryAuthority), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _Authrty As RegulatoryAuthority


        '    Free text to be used in accordance with local regulatory
        '    requirements.
        <System.Xml.Serialization.XmlElement("RgltryDtls", Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Type:=GetType(StructuredRegulatoryReporting2), _
                                             IsNullable:=False, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"), _
     System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
     Public _RgltryDtls As StructuredRegulatoryReporting2

        ''' <summary>
        ''' Assigning through this property, including the enum's first member, is what makes the
        ''' element appear.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property DbtCdtRptgInd() As RegulatoryReportingType1Code
            Get
                Return _DbtCdtRptgInd
            End Get
            Set(ByVal Value As RegulatoryReportingType1Code)
                _DbtCdtRptgInd = Value
                _DbtCdtRptgIndSpecified = True
            End Set
        End Property

        '    Usage: Institute.Registry
        '           Code Section: Debit and/or Credit
        '           Value Section: True : Debit 
        '                          False : Credit
        '           Default Section: true
        '           CBE.Registry
        '           Code Section: Debit and/or Credit
        '           Value Section: True : Debit 
        '                          False : Credit
        '           Default Section: true


        <System.Xml.Serialization.XmlIgnore()> _
        Public Property Authrty() As RegulatoryAuthority
            Get
                ' Reading Authrty creates an empty RegulatoryAuthority, and from then on an
                ' Authrty element is written even if nothing in it was set. To check whether one
                ' was supplied, test the field, not the property.
                If _Authrty Is Nothing Then _Authrty = New RegulatoryAuthority
                Return _Authrty
            End Get
            Set(ByVal Value As RegulatoryAuthority)
                _Authrty = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnore()> _
        Public Property RgltryDtls() As StructuredRegulatoryReporting2
            Get
                ' Same rule as Authrty: after any read, an RgltryDtls element is emitted.
                If _RgltryDtls Is Nothing Then _RgltryDtls = New StructuredRegulatoryReporting2
                Return _RgltryDtls
            End Get
            Set(ByVal Value As StructuredRegulatoryReporting2)
                _RgltryDtls = Value
            End Set
        End Property

    End Class

End Namespace
