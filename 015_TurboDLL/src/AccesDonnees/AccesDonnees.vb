Namespace AccesDonnees

    ''' <summary>
    ''' TurboDLL.AccesDonnees: the kinds of data the suite reads in.
    ''' </summary>
    Public Module AccesDonnees

        ''' <summary>
        ''' The kind of a file waiting to be integrated (TYPE_FICHIER of the list of the statement
        ''' files to integrate): a bank statement, a statement of bills of exchange (LCR), or
        ''' accounting entries. The detail grid shown follows it.
        ''' </summary>
        Public Enum eTypeFichiersIntegres
            Releve = 0
            ReleveLCR = 1
            EcrituresComptables = 2
        End Enum

    End Module

End Namespace
