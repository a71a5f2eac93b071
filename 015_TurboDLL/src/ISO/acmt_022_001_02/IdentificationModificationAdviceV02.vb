Imports System.Xml.Serialization

Namespace acmt_022_001_02

    ''' <summary>
    ''' The advice: who sends it to whom, then one modification per customer.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:acmt.022.001.02")>
    Public Class IdentificationModificationAdviceV02

        <XmlElement("Assgnmt")>
        Public objAssgnmt As IdentificationAssignment2

        <XmlElement("OrgnlTxRef")>
        Public objOrgnlTxRef As OriginalMessageInformation1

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
        Public Property OrgnlTxRef As OriginalMessageInformation1
            Get
                If objOrgnlTxRef Is Nothing Then objOrgnlTxRef = New OriginalMessageInformation1
                Return objOrgnlTxRef
            End Get
            Set(value As OriginalMessageInformation1)
                objOrgnlTxRef = value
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
