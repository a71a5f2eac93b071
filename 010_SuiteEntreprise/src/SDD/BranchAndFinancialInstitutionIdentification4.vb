' Identifies a financial institution, and optionally one of its branches, in pain.008.001.02 XML
' as two nested child objects. XmlSerializer writes the public fields objFinInstnId and objBrnchId
' as FinInstnId and BrnchId, skipping any that is Nothing. The XmlIgnore properties wrap these
' fields and create an empty child on first read. That first access therefore decides that the
' element will appear in the output, even if nothing is filled in afterwards.
Imports System
Imports System.Xml.Serialization

Namespace SDD
    ''' <summary>
    ''' Class BranchAndFinancialInstitutionIdentification4.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced), _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="BranchAndFinancialInstitutionIdentification4", Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> Public Class BranchAndFinancialInstitutionIdentification4

        ''' <summary>
        ''' Omitted while Nothing; it usually becomes non-Nothing through the FinInstnId getter, by
        ''' assignment or by deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(FinancialInstitutionIdentification7), ElementName:="FinInstnId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objFinInstnId As FinancialInstitutionIdentification7
        <System.Xml.Serialization.XmlElementAttribute(Type:=GetType(BranchData2), ElementName:="BrnchId", IsNullable:=False, Form:=System.Xml.Schema.XmlSchemaForm.Qualified, Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.008.001.02")> _
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> Public objBrnchId As BranchData2

        ''' <summary>
        ''' Property FinInstnId.Type: SuiteEntreprise.SDD.FinancialInstitutionIdentification7
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property FinInstnId() As SuiteEntreprise.SDD.FinancialInstitutionIdentification7
            Get
                ' This check lets a caller assign into members of FinInstnId on a fresh object
                ' without constructing the child first. Without it, such an assignment would fail
                ' with a NullReferenceException.
                If objFinInstnId Is Nothing Then
                    objFinInstnId = New SuiteEntreprise.SDD.FinancialInstitutionIdentification7
                End If
                Return objFinInstnId
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.FinancialInstitutionIdentification7)
                objFinInstnId = value
            End Set
        End Property

        ''' <summary>
        ''' Property BrnchId.Type: SuiteEntreprise.SDD.BranchData2
        ''' </summary>
        <Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property BrnchId() As SuiteEntreprise.SDD.BranchData2
            Get
                ' Same lazy creation as FinInstnId. Since a branch is optional, read BrnchId only
                ' when a branch is to be sent, because a read alone leaves an empty BrnchId
                ' element to be serialized. Setting the property to Nothing removes the element
                ' again.
                If objBrnchId Is Nothing Then
                    objBrnchId = New SuiteEntreprise.SDD.BranchData2
                End If
                Return objBrnchId
            End Get
            Set(ByVal value As SuiteEntreprise.SDD.BranchData2)
                objBrnchId = value
            End Set
        End Property
    End Class

End Namespace
