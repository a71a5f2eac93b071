' Coded kinds of referred document; each member is written into the XML under its own name.
Imports System.Xml.Serialization

Namespace SCT

''' <summary>
''' Kinds of referred document.
''' </summary>
<XmlType(Namespace:="urn:iso:std:iso:20022:tech:xsd:pain.001.001.02")> _
Public Enum DocumentType2Code
    MSIN
    CNFA
    DNFA
    CINV
    CREN
    DEBN
    HIRI
    SBIN
    CMCN
    SOAC
    DISP
End Enum

End Namespace
