Imports System.Xml.Serialization

Namespace CoursDevise

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise"), _
     System.Xml.Serialization.XmlRootAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise", IsNullable:=False)> _
    Public Class Document

        <System.Xml.Serialization.XmlElementAttribute("cours.devise")> _
        Public CoursDevise As CoursDevise
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(TypeName:="cours.devise", Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise")> _
    Public Class CoursDevise

        Public EnTete As EnTete1

        ''' <summary>
        ''' Without an XmlElement attribute, the array is written as a LesDevises wrapper element,
        ''' and each child element is named UneDevise after the item type.
        ''' </summary>
        Public LesDevises() As UneDevise
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise")> _
    Public Class EnTete1

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
        Public DateDeCreationDuFichier As Date
    End Class

    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:iso:std:iso:20022:tech:xsd:cours.devise")> _
    Public Class UneDevise

        <System.Xml.Serialization.XmlElementAttribute(DataType:="date")> _
        Public Date1 As Date

        Public Intitule As IntituleCoursDevise

        Public Cours As Decimal
    End Class

End Namespace
