Partial Module DataGrid1

#Region "VARIABLES"

#End Region

End Module
