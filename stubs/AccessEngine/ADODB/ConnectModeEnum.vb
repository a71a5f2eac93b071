' Stands in for ADODB.ConnectModeEnum: the Mode of an Access connection string ("Mode=3" reads and
' writes, "Mode=12" opens the file for one connection alone).
Namespace ADODB

    Public Enum ConnectModeEnum
        adModeReadWrite = 3
        adModeShareExclusive = 12
    End Enum

End Namespace
