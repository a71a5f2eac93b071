Imports System.Xml.Serialization

Namespace smr

    ''' <summary>
    ''' The SEPAmail complements of a request or of its report: the title, the conditions of
    ''' payment, the other means of payment, the nature of the transfer, the customer's references
    ''' and the relation; in a report, the date of the decision, the amounts changed, whether it is
    ''' paid at once, guaranteed by the bank, and the rebate for paying at once.
    ''' </summary>
    Public Class Complements

        <XmlElement("Title")>
        Public __Title As String

        <XmlElement("PmtCond")>
        Public __PmtCond As PaymentConditions

        <XmlElement("DecisionDate", DataType:="dateTime")>
        Public __DecisionDate As Date

        <XmlIgnore()>
        Public __DecisionDateSpecified As Boolean

        <XmlElement("PmtModif")>
        Public __PmtModifCollection As List(Of PaymentModification) = New List(Of PaymentModification)

        <XmlElement("ImmPmt")>
        Public __ImmPmt As Boolean

        <XmlIgnore()>
        Public __ImmPmtSpecified As Boolean

        <XmlElement("PmtGuarantee")>
        Public __PmtGuarantee As PmtGuarantee

        <XmlIgnore()>
        Public __PmtGuaranteeSpecified As Boolean

        <XmlElement("OtherPmtMtd")>
        Public __OtherPmtMtd As PaymentMethod

        <XmlIgnore()>
        Public __OtherPmtMtdSpecified As Boolean

        <XmlElement("TrfNature")>
        Public __TrfNature As TransferNature

        <XmlIgnore()>
        Public __TrfNatureSpecified As Boolean

        <XmlElement("ImmPmtRebate", DataType:="decimal")>
        Public __ImmPmtRebate As Decimal

        <XmlIgnore()>
        Public __ImmPmtRebateSpecified As Boolean

        <XmlElement("CustRef")>
        Public __CustRefCollection As List(Of CustRef) = New List(Of CustRef)

        <XmlElement("RltnType")>
        Public __RltnType As RelationType

        <XmlIgnore()>
        Public __RltnTypeSpecified As Boolean

        <XmlIgnore()>
        Public Property Title As String
            Get
                Return __Title
            End Get
            Set(value As String)
                __Title = value
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PmtCond As PaymentConditions
            Get
                If __PmtCond Is Nothing Then __PmtCond = New PaymentConditions
                Return __PmtCond
            End Get
            Set(value As PaymentConditions)
                __PmtCond = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property DecisionDate As Date
            Get
                Return __DecisionDate
            End Get
            Set(value As Date)
                __DecisionDate = value
                __DecisionDateSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property PmtModifCollection As List(Of PaymentModification)
            Get
                If __PmtModifCollection Is Nothing Then __PmtModifCollection = New List(Of PaymentModification)
                Return __PmtModifCollection
            End Get
            Set(value As List(Of PaymentModification))
                __PmtModifCollection = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ImmPmt As Boolean
            Get
                Return __ImmPmt
            End Get
            Set(value As Boolean)
                __ImmPmt = value
                __ImmPmtSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property PmtGuarantee As PmtGuarantee
            Get
                Return __PmtGuarantee
            End Get
            Set(value As PmtGuarantee)
                __PmtGuarantee = value
                __PmtGuaranteeSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property OtherPmtMtd As PaymentMethod
            Get
                Return __OtherPmtMtd
            End Get
            Set(value As PaymentMethod)
                __OtherPmtMtd = value
                __OtherPmtMtdSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property TrfNature As TransferNature
            Get
                Return __TrfNature
            End Get
            Set(value As TransferNature)
                __TrfNature = value
                __TrfNatureSpecified = True
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property ImmPmtRebate As Decimal
            Get
                Return __ImmPmtRebate
            End Get
            Set(value As Decimal)
                __ImmPmtRebate = value
                __ImmPmtRebateSpecified = True
            End Set
        End Property

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property CustRefCollection As List(Of CustRef)
            Get
                If __CustRefCollection Is Nothing Then __CustRefCollection = New List(Of CustRef)
                Return __CustRefCollection
            End Get
            Set(value As List(Of CustRef))
                __CustRefCollection = value
            End Set
        End Property

        ''' <summary>Written only once set.</summary>
        <XmlIgnore()>
        Public Property RltnType As RelationType
            Get
                Return __RltnType
            End Get
            Set(value As RelationType)
                __RltnType = value
                __RltnTypeSpecified = True
            End Set
        End Property

    End Class

End Namespace
