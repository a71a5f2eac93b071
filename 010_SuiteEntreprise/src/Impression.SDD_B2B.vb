Imports TurboDLL.General

Partial Module Impression

    ''' <summary>
    ''' The report of the grouped B2B direct debits: the grid's table as for SEPA direct debits;
    ''' the special reports are B2B's (due for execution, automatic ones due, a recipient's
    ''' schedule, else the remittance being prepared).
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_GROUPES()
        If strEtatSpecial Is Nothing Then
            CreerReportDocumentSDD_GROUPES()
            Return
        End If
        Select Case strEtatSpecial
            Case "SDDAExecution"
                CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
            Case "SDDAutoEcheance"
                CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()
            Case "EcheancierDest"
                Rapport = New XR_SDD_EcheancierDestinataire(objTableDonnees)
            Case Else
                strEtatSpecial = "RemiseSDD_B2B"
                CreerReportDocumentSDD_B2B_EN_ATTENTE()
        End Select
    End Sub

    ''' <summary>
    ''' The report of the B2B direct debits generated automatically for the month chosen in B2B's
    ''' search box (next month when none is), or B2B's special reports.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_GENERATION_AUTOMATIQUE()
        If strEtatSpecial Is Nothing Then
            CreerReportDocumentSDD_GENERATION_AUTOMATIQUE(Recherche.cboselectionEuroPrel_B2BGenerationAutoMois)
            Return
        End If
        Select Case strEtatSpecial
            Case "SDDAExecution"
                CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
            Case "SDDAutoEcheance"
                CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()
            Case Else
                strEtatSpecial = "RemiseSDD_B2B"
                CreerReportDocumentSDD_B2B_EN_ATTENTE()
        End Select
    End Sub

    ''' <summary>
    ''' The report of the B2B direct debits in progress, read from the B2B base with the search's
    ''' query (the waiting report when an element is selected), or B2B's two reports of debits due.
    ''' </summary>
    Private Sub CreerReportDocumentSDD_B2B_EN_COURS()
        If strEtatSpecial Is Nothing Then
            If blnElementSelectionne Then
                CreerReportDocumentSDD_B2B_EN_ATTENTE()
            Else
                CreerReportDocumentSDD_EN_COURS(True)
            End If
            Return
        End If
        Select Case strEtatSpecial
            Case "SDDAExecution"
                CreerReportDocumentSDD_B2B_ARRIVANT_A_EXECUTION()
            Case "SDDAutoEcheance"
                CreerReportDocumentSDD_B2B_AUTO_ARRIVANT_A_EXECUTION()
        End Select
    End Sub

End Module
