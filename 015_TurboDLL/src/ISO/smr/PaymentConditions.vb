Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The conditions of payment of a request: may the amount be changed, may it be paid at once.
    ''' </summary>
    Public Class PaymentConditions

        <XmlElement("PmtModifAccepted")>
        Public __PmtModifAccepted As Boolean

        <XmlElement("ImmPmtAccepted")>
        Public __ImmPmtAccepted As Boolean

        <XmlIgnore()>
        Public Property PmtModifAccepted As Boolean
            Get
                Return __PmtModifAccepted
            End Get
            Set(value As Boolean)
                __PmtModifAccepted = value
            End Set
        End Property

        <XmlIgnore()>
        Public Property ImmPmtAccepted As Boolean
            Get
                Return __ImmPmtAccepted
            End Get
            Set(value As Boolean)
                __ImmPmtAccepted = value
            End Set
        End Property

    End Class

End Namespace
