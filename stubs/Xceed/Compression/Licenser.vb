' Stand-in for Xceed.Compression.Licenser: holds the licence key that the code assigns before using
' the library. Any value is accepted and nothing is checked.
Namespace Xceed.Compression
    Public NotInheritable Class Licenser
        Private Sub New()
        End Sub

        Public Shared Property LicenseKey As String
    End Class
End Namespace
