Imports System.Xml.Serialization

Namespace pain013

    ''' <summary>
    ''' The amount of a transfer, as instructed.
    ''' </summary>
    Public Class AmountType4Choice

        Public Property InstdAmt As ActiveOrHistoricCurrencyAndAmount

    End Class

End Namespace
