Imports System.Xml.Serialization

Namespace camt_053_001_02

    ''' <summary>
    ''' The details of an entry: its batch and its transactions.
    ''' </summary>
    <XmlType([Namespace]:="urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")>
    Public Class EntryDetails1

        <XmlElement("Btch")>
        Public objBtch As BatchInformation2

        <XmlElement("TxDtls", GetType(EntryTransaction2))>
        Public objTxDtlsCollection As EntryTransaction2Collection

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property Btch As BatchInformation2
            Get
                If objBtch Is Nothing Then objBtch = New BatchInformation2
                Return objBtch
            End Get
            Set(value As BatchInformation2)
                objBtch = value
            End Set
        End Property

        ''' <summary>The TxDtls elements, one after the other without a wrapper.</summary>
        <XmlIgnore()>
        Public Property TxDtlsCollection As EntryTransaction2Collection
            Get
                If objTxDtlsCollection Is Nothing Then objTxDtlsCollection = New EntryTransaction2Collection
                Return objTxDtlsCollection
            End Get
            Set(value As EntryTransaction2Collection)
                objTxDtlsCollection = value
            End Set
        End Property

    End Class

End Namespace
