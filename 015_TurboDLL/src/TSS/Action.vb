Partial Public Module TSS

    ''' <summary>
    ''' The state of a file for a smartphone, as the server keeps it; SYNC_FILE_TSS.ETAT holds the
    ''' same names.
    ''' </summary>
    Public Enum Action
        PENDING
        ACCEPTED
        REFUSED
        DELETED
        SENT
        SIGNED
    End Enum

End Module
