Imports System.Xml.Serialization

Namespace acmt_02z_001_01

    ''' <summary>
    ''' The report: who sends it to whom, then one modification per customer account that moved.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.02z.001.01")>
    Public Class AccountSwitchingInformationServiceReportV01

        <XmlElement("Assgnmt")>
        Public objAssgnmt As IdentificationAssignment2

        <XmlElement("Mod", GetType(IdentificationModification2))>
        Public objModCollection As IdentificationModification2Collection = New IdentificationModification2Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Assgnmt As IdentificationAssignment2
            Get
                If objAssgnmt Is Nothing Then objAssgnmt = New IdentificationAssignment2
                Return objAssgnmt
            End Get
            Set(value As IdentificationAssignment2)
                objAssgnmt = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property ModCollection As IdentificationModification2Collection
            Get
                If objModCollection Is Nothing Then objModCollection = New IdentificationModification2Collection
                Return objModCollection
            End Get
            Set(value As IdentificationModification2Collection)
                objModCollection = value
            End Set
        End Property

    End Class

End Namespace
