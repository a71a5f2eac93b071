Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The amount of a transfer, as instructed.
    ''' </summary>
    Public Class AmountType4Choice

        <XmlElement("InstdAmt")>
        Public __InstdAmt As ActiveOrHistoricCurrencyAndAmount

        ''' <summary>Created empty at the first read, so that its members can be filled at once.</summary>
        <XmlIgnore()>
        Public Property InstdAmt As ActiveOrHistoricCurrencyAndAmount
            Get
                If __InstdAmt Is Nothing Then __InstdAmt = New ActiveOrHistoricCurrencyAndAmount
                Return __InstdAmt
            End Get
            Set(value As ActiveOrHistoricCurrencyAndAmount)
                __InstdAmt = value
            End Set
        End Property

    End Class

End Namespace
