' Defines the shape of one user profile and its nested access flags as they appear in the XML
' configuration. It also defines a root type that lists configurations as repeated CONFIG_SE2005
' elements. All values are kept as strings, and Form Unqualified writes every element name without
' a namespace prefix.
Imports DevExpress.XtraEditors

Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' One entry of CONFIG_SE2005.PROFILS. NOM is the key that RecupIndexProfils and DeleteProfil match
''' on.
''' </summary>
Public Class CONFIG_SE2005_PROFILS
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public NOM As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public PASSWORD As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public DROITS_ADMINISTRATEUR As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public DROITS_MANAGER_RISQUE As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public CHEMINDONNEES As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public CHEMINAFB As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public CHEMINREMISES As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public SOCIETE_DEFAUT As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public RESTREINDRE_SOCIETE As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public LISTE_SOCIETES As String
    ''' <summary>
    ''' Starting with a new object means a fresh profile always has an AUTORISATIONS element to
    ''' write. When a file lacks that element, the empty default stays in place instead of Nothing.
    ''' </summary>
    <XmlElement("AUTORISATIONS", Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public AUTORISATIONS As CONFIG_SE2005_PROFILS_AUTORISATIONS = New CONFIG_SE2005_PROFILS_AUTORISATIONS
End Class

''' <summary>
''' String fields left as Nothing are not written to the XML at all.
''' </summary>
Public Class CONFIG_SE2005_PROFILS_AUTORISATIONS

    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_PORT As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_VIR As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_VIREUR As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_PREL As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_REL As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_TRANS As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_SOC As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_VIRINT As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_OPESWIFT As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_SCT As String
    <XmlElement(Form:=Xml.Schema.XmlSchemaForm.Unqualified)> Public ACCES_SDD As String

End Class

<XmlRoot(Namespace:="", IsNullable:=False)> _
Public Class NewDataSetSE2005
    ''' <summary>
    ''' Each CONFIG_SE2005 in Items becomes a sibling CONFIG_SE2005 element under the
    ''' NewDataSetSE2005 root.
    ''' </summary>
    <XmlElement("CONFIG_SE2005")> _
    Public Items As CONFIG_SE2005()
End Class
