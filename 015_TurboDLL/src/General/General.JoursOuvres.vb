Partial Public Module General

    ''' <summary>
    ''' The number of calendar days to add to a date to move it by intNbJoursOuvres working days
    ''' (Monday to Friday), forward or, with a negative number, backward: a Friday moved by one
    ''' working day goes to the Monday (3 days), a Monday moved back by one to the Friday (-3).
    ''' A date on a week-end first goes to the next working day forward (the previous one
    ''' backward), which counts as the first.
    ''' </summary>
    Public Function DecalageDateJourOuvre(ByVal dtDate As Date, ByVal intNbJoursOuvres As Integer) As Integer
        Dim intSens As Integer = If(intNbJoursOuvres < 0, -1, 1)
        Dim dtCible As Date = dtDate.Date
        Dim intReste As Integer = Math.Abs(intNbJoursOuvres)
        While intReste > 0
            dtCible = dtCible.AddDays(intSens)
            If dtCible.DayOfWeek <> DayOfWeek.Saturday AndAlso dtCible.DayOfWeek <> DayOfWeek.Sunday Then intReste -= 1
        End While
        Return CInt((dtCible - dtDate.Date).TotalDays)
    End Function

    ''' <summary>
    ''' The number of days that bring a date to the next working day: 0 from Monday to Friday, 2
    ''' from a Saturday, 1 from a Sunday.
    ''' </summary>
    Public Function DecalageProchaineDateOuvree(ByVal dtDate As Date) As Integer
        Select Case dtDate.DayOfWeek
            Case DayOfWeek.Saturday : Return 2
            Case DayOfWeek.Sunday : Return 1
        End Select
        Return 0
    End Function

End Module
