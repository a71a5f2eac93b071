Partial Public Module ParapheurValideur

    ''' <summary>
    ''' The operations that the rules of the signing book and of the validation name
    ''' (SIGN_SERVICE.TYPE_OPERATION, VALID_SERVICE.TYPE_OPERATION): the two groups (all the
    ''' operations at the debit, all at the credit of the company's account), then each operation.
    ''' A rule may also name "0": every operation.
    ''' </summary>
    Public ReadOnly losOperationsDuParapheur As New List(Of String) From {
        "TOUSDEBIT", "TOUSCREDIT", "VIR", "VSOT", "VCOM", "VMO", "ETR", "MT101", "SCT", "SALA", "INST", "SALA_INST", "RLC", "AVP", "SDD", "SDD B2B", "LCR", "SMRP13"}

    ''' <summary>The operations that debit the company's account (TOUSDEBIT): its transfers and the LCR it pays.</summary>
    Friend ReadOnly OperationsAuDebit As String() = {"VIR", "VSOT", "VCOM", "VMO", "ETR", "MT101", "SCT", "SALA", "INST", "SALA_INST", "RLC"}

    ''' <summary>The operations that credit it (TOUSCREDIT): its direct debits, LCR and payment requests.</summary>
    Friend ReadOnly OperationsAuCredit As String() = {"AVP", "SDD", "SDD B2B", "LCR", "SMRP13"}

    ''' <summary>
    ''' The operation of the signing book of a kind of file. For a CFONB transfer file the CFONB
    ''' operation code tells its kind (76 treasury, 77 and 78 commercial), for a SEPA transfer file
    ''' the category purpose (SALA salaries, TREA and CASH treasury). "" for a kind the signing book
    ''' doesn't know.
    ''' </summary>
    Public Function TypeFichierToOperationParapheur(ByVal objTypeFichier As General.TypeFichier, Optional ByVal intCodeOperationCFONB As Integer = 0, Optional ByVal strCategoriePurpose As String = "") As String
        Dim strCategorie As String = TransformeCStr(strCategoriePurpose).ToUpperInvariant()
        Select Case objTypeFichier
            Case General.TypeFichier.Virement160
                If intCodeOperationCFONB = 76 Then Return "VSOT"
                If intCodeOperationCFONB = 77 OrElse intCodeOperationCFONB = 78 Then Return "VCOM"
                Return "VIR"
            Case General.TypeFichier.VirementTresorerie, General.TypeFichier.Tresorerie, General.TypeFichier.VirementTresorerieXML, General.TypeFichier.VirementTresorerieXMLv4, General.TypeFichier.VirementNivellementXML, General.TypeFichier.VirementNivellementXMLv4
                Return "VSOT"
            Case General.TypeFichier.VirementCommercial
                Return "VCOM"
            Case General.TypeFichier.Domestique
                Return "VIR"
            Case General.TypeFichier.VirementMultiOrdonnateur
                Return "VMO"
            Case General.TypeFichier.Virement320, General.TypeFichier.Etranger, General.TypeFichier.VirementInternationalXML
                Return "ETR"
            Case General.TypeFichier.MT101
                Return "MT101"
            Case General.TypeFichier.VirementInternational, General.TypeFichier.VirementSEPA, General.TypeFichier.VirementSEPAv4
                If strCategorie = "SALA" Then Return "SALA"
                If strCategorie = "TREA" OrElse strCategorie = "CASH" Then Return "VSOT"
                Return "SCT"
            Case General.TypeFichier.VirementInternationalSalaire, General.TypeFichier.VirementSEPAv3Salaire, General.TypeFichier.VirementSEPAv4Salaire
                Return "SALA"
            Case General.TypeFichier.InstantVirSalaireXML_PainV4
                Return "SALA_INST"
            Case General.TypeFichier.InstantVirXML_PainV4, General.TypeFichier.InstantVirTreaXML_PainV4, General.TypeFichier.InstantVirCashXML_PainV4, General.TypeFichier.InstantVirAdminXML_PainV4, General.TypeFichier.InstantVirFournXML_PainV4
                Return "INST"
            Case General.TypeFichier.ReponseLCR
                Return "RLC"
            Case General.TypeFichier.SDD, General.TypeFichier.PrelevementAccelere, General.TypeFichier.Prelevement
                Return "AVP"
            Case General.TypeFichier.DomiciliationRemboursement, General.TypeFichier.PrelevementSEPA
                Return "SDD"
            Case General.TypeFichier.PrelSEPAB2B, General.TypeFichier.PrelevementSDD_B2B
                Return "SDD B2B"
            Case General.TypeFichier.LCR
                Return "LCR"
            Case General.TypeFichier.DemandeReglementSEPAMail
                Return "SMRP13"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' True when a rule naming strTypeOperation covers the operation: "0" (or empty) covers every
    ''' operation, TOUSDEBIT and TOUSCREDIT their group, another code itself.
    ''' </summary>
    Friend Function RegleCouvreOperation(ByVal strTypeOperation As String, ByVal strOperation As String) As Boolean
        Select Case TransformeCStr(strTypeOperation)
            Case "", "0", "*", "TOUS" : Return True
            Case "TOUSDEBIT" : Return OperationsAuDebit.Contains(strOperation)
            Case "TOUSCREDIT" : Return OperationsAuCredit.Contains(strOperation)
            Case Else : Return String.Equals(TransformeCStr(strTypeOperation), strOperation, StringComparison.OrdinalIgnoreCase)
        End Select
    End Function

End Module
