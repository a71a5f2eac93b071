Partial Public Module SEPAmailRUBIS

    ''' <summary>The payment requests (memory of DEMANDE_REGLEMENT) whose field has the value.</summary>
    Private Function Demandes(ByVal strChamp As String, ByVal strValeur As String) As DataRowView()
        If IsEmpty(strValeur) Then Return New DataRowView() {}
        Return BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {strValeur}, New String() {strChamp}, BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
    End Function

    ''' <summary>The requests of the batch (REMISE_DRE) whose field has the value; empty when there is no such batch.</summary>
    Private Function DemandesDeLaRemise(ByVal strChamp As String, ByVal strValeur As String) As DataRowView()
        If IsEmpty(strValeur) Then Return New DataRowView() {}
        Dim remises As DataRowView() = BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {strValeur}, New String() {strChamp}, BaseDeDonnees.ListeBDDMemoire.SMR_REMISE_DRE)
        If remises.Length = 0 Then Return New DataRowView() {}
        Return BaseDeDonnees.RecupererDonneesBaseMemoire(New Object() {remises(0)("REDRE_NUM")}, New String() {"REDRE_NUM"}, BaseDeDonnees.ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)
    End Function

    ''' <summary>
    ''' The payment request of a missive id: the request sent as that message (DEMANDE_REGLEMENT.MSGID),
    ''' else the first of the batch sent in that missive (REMISE_DRE.REDRE_MISSIVE_ID); typeRetour
    ''' tells whether one, several or no request goes with it. Nothing when none does.
    ''' </summary>
    Public Function SMRGetDemandeReglementFromMissiveId(ByVal strMissiveId As String, Optional ByRef typeRetour As enumTypeSMRACK = enumTypeSMRACK.Indetermine) As DataRowView
        Dim lignes As DataRowView() = Demandes("MSGID", strMissiveId)
        If lignes.Length = 0 Then lignes = DemandesDeLaRemise("REDRE_MISSIVE_ID", strMissiveId)
        typeRetour = If(lignes.Length = 0, enumTypeSMRACK.SMR_PAS_DE_DEMANDE_REGLEMENT_ASSOCIEE, If(lignes.Length = 1, enumTypeSMRACK.SMR_UNE_DEMANDE_REGLEMENT, enumTypeSMRACK.SMR_DEMANDES_REGLEMENT_MULTIPLES))
        Return lignes.FirstOrDefault()
    End Function

    ''' <summary>
    ''' The payment request of the message id of a file sent (the original message id of a status
    ''' report): the first request of the batch of that reference (REMISE_DRE.REDRE_REF_ID,
    ''' SEPA_MAIL), else the request sent as that message (HAC); NONE and Nothing otherwise.
    ''' </summary>
    Public Function SMRGetDemandeReglementFromFileId(ByVal strMsgId As String, Optional ByRef typeRetour As enumTypeSMRACK = enumTypeSMRACK.Indetermine) As DataRowView
        Dim lignes As DataRowView() = DemandesDeLaRemise("REDRE_REF_ID", strMsgId)
        If lignes.Length > 0 Then
            typeRetour = enumTypeSMRACK.SEPA_MAIL
            Return lignes(0)
        End If
        lignes = Demandes("MSGID", strMsgId)
        typeRetour = If(lignes.Length > 0, enumTypeSMRACK.HAC, enumTypeSMRACK.NONE)
        Return lignes.FirstOrDefault()
    End Function

    ''' <summary>
    ''' The payment request of an order sent through EBICS to the bank's SEPAmail gateway (the
    ''' reference of its batch, REMISE_DRE.REDRE_REF_ID): the first request of the batch, typeRetour
    ''' RUBIS; Nothing, typeRetour left as it was, when no batch has that reference.
    ''' </summary>
    Public Function SMRGetDemandeReglementFromOrderIDEBICS(ByVal strOrderId As String, Optional ByRef typeRetour As enumTypeSMRACK = enumTypeSMRACK.Indetermine) As DataRowView
        Dim lignes As DataRowView() = DemandesDeLaRemise("REDRE_REF_ID", strOrderId)
        If lignes.Length = 0 Then Return Nothing
        typeRetour = enumTypeSMRACK.RUBIS
        Return lignes(0)
    End Function

End Module
