Partial Public Module General

    ''' <summary>
    ''' A date in a request on a SQL Server base: CONVERT(DATETIME,'dd-mm-yyyy',105) (the day, the
    ''' time left out), as the Access requests write #m/d/yyyy# with FormaterDate.
    ''' </summary>
    Public Function SQLFormaterDate(ByVal dtDate As Date) As String
        Return "CONVERT(DATETIME," & SQLFormaterDateRaw(dtDate) & ",105)"
    End Function

    ''' <summary>A date as the text that CONVERT style 105 reads on SQL Server: 'dd-mm-yyyy', quotes included.</summary>
    Public Function SQLFormaterDateRaw(ByVal dtDate As Date) As String
        Return "'" & dtDate.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture) & "'"
    End Function

    ''' <summary>
    ''' The password of the SQL Server bases (the "sa" login that the connection strings of the
    ''' bases on SQL Server take).
    ''' </summary>
    Public Function getBddPassSQLServer() As String
        Return "<MOT_DE_PASSE_BASES_SQLSERVER>"
    End Function

End Module
