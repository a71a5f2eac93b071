' Maps the pain.008.001.02 CashAccountType2 element for XmlSerializer. The public fields carry the
' XmlElement mappings and are what the serializer reads and writes. The XmlIgnore properties Cd
' and Prtry only wrap those fields for code. Cd is written only while objCdSpecified is True, and
' that property stores its value in blnCdSpecified; Prtry is left out whenever it is Nothing.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="CashAccountType2", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class CashAccountType2
        <XmlElement("Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public objCd As CashAccountType4Code
        <XmlIgnore(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public blnCdSpecified As Boolean
        <XmlElement("Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public strPrtry As String

        <XmlIgnore(), _
        System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Property objCdSpecified() As Boolean
            Get
                Return Me.blnCdSpecified
            End Get
            Set(ByVal Value As Boolean)
                Me.blnCdSpecified = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Cd() As CashAccountType4Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As CashAccountType4Code)
                Me.objCd = Value
                ' This setter and objCdSpecified (set by the serializer when it reads a Cd) raise
                ' blnCdSpecified, so writing objCd directly leaves the flag False.
                Me.blnCdSpecified = True
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry() As String
            Get
                Return strPrtry
            End Get
            Set(ByVal Value As String)
                strPrtry = Value
            End Set
        End Property
    End Class

End Namespace
