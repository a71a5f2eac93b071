Partial Public Module TSS

    ''' <summary>The kinds of message exchanged with the TSS server.</summary>
    Public Enum Type_Message_TSS
        ''' <summary>The users: with Synchro, the suite's profiles against the server's smartphones; without, the flux and validations known to the server.</summary>
        USERS
        ''' <summary>A file waiting for validation, for its smartphones.</summary>
        USERS_ORDER
        ''' <summary>What happened to a file (DELETED, ACCEPTED, REFUSED, SENT, SIGNED).</summary>
        USERS_ACK
        ''' <summary>The dates up to which each smartphone received its statements.</summary>
        GET_SYNC_DATES
        ''' <summary>The statements of accounts, for their smartphones.</summary>
        USERS_RELEVE
        ''' <summary>The history of the messages (the connection test of the suite).</summary>
        historique_msg_ota
    End Enum

End Module
