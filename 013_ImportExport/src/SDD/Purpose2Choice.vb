' Holds a payment purpose in pain.008.001.02, either as a Cd string or as a Prtry string.
' XmlSerializer reads and writes the public fields, and the XmlIgnore properties wrap them one to
' one.
Imports System.Xml.Serialization

Namespace SDD

    <Serializable(), _
    XmlType(TypeName:="Purpose2Choice", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), _
    System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Public Class Purpose2Choice
        <XmlElement("Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objCd As String
        ''' <summary>
        ''' Neither field is defaulted, and nothing here keeps them exclusive. Each one that is not
        ''' Nothing is written, Cd before Prtry, so set only one of them to express a single choice.
        ''' </summary>
        <XmlElement("Prtry", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> Public objPrtry As String

        <XmlIgnore()> _
        Public Property Cd() As String
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As String)
                Me.objCd = Value
            End Set
        End Property

        <XmlIgnore()> _
        Public Property Prtry() As String
            Get
                Return objPrtry
            End Get
            Set(ByVal Value As String)
                objPrtry = Value
            End Set
        End Property
    End Class

End Namespace
