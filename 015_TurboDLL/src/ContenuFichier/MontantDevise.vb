''' <summary>An amount with its currency (ISO code), as the contents of a bank file give it.</summary>
Public Class MontantDevise
    Public Property Value As Decimal
    Public Property Currency As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal decValeur As Decimal, ByVal strDevise As String)
        Value = decValeur
        Currency = TransformeCStr(strDevise)
    End Sub
End Class
