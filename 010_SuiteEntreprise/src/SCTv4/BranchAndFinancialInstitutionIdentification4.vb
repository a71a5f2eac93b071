' Holds a financial institution identification (FinInstnId) and branch data (BrnchId) as two child
' elements in the pain.001.001.03 namespace for XmlSerializer. The serializer reads and writes
' each public field. Each matching property is hidden from the serializer and creates an empty
' child object the first time it is read while the field is Nothing, so callers can fill nested
' members without null checks.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Xml.Schema

Namespace SCTv4


    <Serializable _
    , System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchAndFinancialInstitutionIdentification4", _
     [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), EditorBrowsableAttribute(EditorBrowsableState.Advanced)> _
    Public Class BranchAndFinancialInstitutionIdentification4

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="FinInstnId", IsNullable:=False, Type:=GetType(FinancialInstitutionIdentification7), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objFinInstnId As FinancialInstitutionIdentification7

        <System.Xml.Serialization.XmlElementAttribute(ElementName:="BrnchId", IsNullable:=False, Type:=GetType(BranchData2), Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"), _
         EditorBrowsableAttribute(EditorBrowsableState.Advanced) _
        > _
        Public objBrnchId As BranchData2


        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FinInstnId() As FinancialInstitutionIdentification7
            Get
                ' Once this getter has run the field is never Nothing, so the serializer writes a
                ' FinInstnId element even if none of its content was set.
                If objFinInstnId Is Nothing Then
                    objFinInstnId = New FinancialInstitutionIdentification7()
                End If
                Return Me.objFinInstnId
            End Get
            Set(ByVal Value As FinancialInstitutionIdentification7)
                Me.objFinInstnId = Value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BrnchId() As BranchData2
            Get
                ' Lazy creation works the same way here: just reading this property adds a BrnchId
                ' element to the output. Assign Nothing afterwards to leave it out, but any later
                ' read creates it again.
                If objBrnchId Is Nothing Then
                    objBrnchId = New BranchData2()
                End If
                Return Me.objBrnchId
            End Get
            Set(ByVal Value As BranchData2)
                Me.objBrnchId = Value
            End Set
        End Property
    End Class
End Namespace
