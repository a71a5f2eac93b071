' Carries an instruction for the creditor agent as an Instruction3Code value (Cd) and free text
' (InstrInf), which XmlSerializer writes into the pain.001.001.03 namespace. The public fields
' carry the mapping. The properties are hidden from the serializer, and the Cd setter also raises
' objCdSpecified so the code is actually written.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
    , System.Xml.Serialization.XmlTypeAttribute( _
     TypeName:="InstructionForCreditorAgent1", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03")> _
    Public Class InstructionForCreditorAgent1

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="Cd", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objCd As Instruction3Code

        ''' <summary>
        ''' XmlSerializer matches this flag to objCd by its name. False suppresses the Cd element
        ''' even when objCd holds a value, and deserializing sets the flag True only if Cd was
        ''' present in the XML.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Advanced), _
         System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public objCdSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="InstrInf", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, DataType:="string", [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsable(EditorBrowsableState.Advanced)> _
        Public objInstrInf As [String]

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property Cd() As Instruction3Code
            Get
                Return Me.objCd
            End Get
            Set(ByVal Value As Instruction3Code)
                Me.objCd = Value
                Me.objCdSpecified = True
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property InstrInf() As [String]
            Get
                Return Me.objInstrInf
            End Get
            Set(ByVal Value As [String])
                ' InstrInf is independent of Cd, so both, either or neither may be written.
                Me.objInstrInf = Value
            End Set
        End Property
    End Class
End Namespace
