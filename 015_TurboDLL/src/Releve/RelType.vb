Partial Public Module Releve

    ''' <summary>The kind of a statement (RELEVE.REL_TYPE_RELEVE).</summary>
    Public Enum RelType
        ''' <summary>Being made by hand.</summary>
        EN_COURS = -1
        ''' <summary>Received from the bank and integrated.</summary>
        IMPORTE = 0
        ''' <summary>Checked and validated.</summary>
        VALIDE = 1
    End Enum

End Module
