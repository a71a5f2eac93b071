Partial Public Class XR_SDD_EnCours

    ''' <summary>
    ''' The sections of the in-progress direct-debit report, as in the transfer and SEPA transfer
    ''' reports: pending, remitted and not yet executed, remitted and executed. Sections print in
    ''' the order of lstAffichageAEffectuer.
    ''' </summary>
    Private Enum SelectionEnCoursDeTraitement
        EnAttente = 0
        RemiseEtNonExecute = 1
        RemiseEtExecute = 2
    End Enum

End Class
