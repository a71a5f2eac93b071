' Exposes the pain.008.001.02 ISO 20022 namespace URN as a shared constant.
Namespace SDD
Public Module Declarations
    Public Const SchemaVersion As String = "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02"
End Module
End Namespace
