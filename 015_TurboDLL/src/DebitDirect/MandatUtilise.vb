''' <summary>
''' TurboDLL.DebitDirect: what the SEPA direct debits share between the parts.
''' </summary>
Partial Public Module DebitDirect

    ''' <summary>
    ''' A mandate met while a direct debit file is built: whether it is used for a first debit
    ''' (FRST, with the date of that first debit, written back to MANDAT.DATE_EMISSION_FIRST) and
    ''' whether it is used for a recurrent one (RCUR).
    ''' </summary>
    Public Class MandatUtilise
        Public Property ReferenceMandat As String
        Public Property DateEmissionFirst As Date
        Public Property FirstPresent As Boolean
        Public Property RcurPresent As Boolean

        Public Sub New(ByVal strReferenceMandat As String, Optional ByVal dtEmissionFirst As Date = Nothing, Optional ByVal blnFirstPresent As Boolean = False)
            ReferenceMandat = strReferenceMandat
            DateEmissionFirst = dtEmissionFirst
            FirstPresent = blnFirstPresent
        End Sub
    End Class

End Module
