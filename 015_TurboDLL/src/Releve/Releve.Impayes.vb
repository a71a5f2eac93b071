Imports System.Text.RegularExpressions

Partial Public Module Releve

    ''' <summary>
    ''' Integrates the unpaid-item files (.IMP, CFONB 240: the "34" records, as TurboFileConverter
    ''' writes them from a camt.054) of the AFB folder into the statement base (IMPAYE): for each
    ''' item the account of the company (bank, branch, account at 22), the date of settlement, the
    ''' operation code, the debtor (bank, branch, account at 78, name at 99), the references, the
    ''' date of clearing, the reason of the rejection (227) and the amount (229, in cents). The
    ''' accounts concerned are marked for the generation of their balances; a file integrated goes
    ''' to the archives. relevesTraites is set when there was a file; False when one failed.
    ''' </summary>
    Public Function RelevesIntegrationImpayes(ByRef relevesTraites As Boolean) As Boolean
        Dim blnOK As Boolean = True
        Dim bddReleve As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Dim dtComptes As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE", AccesModules.ListeModule.ModuleSociete.BDD, True)
        If dtComptes Is Nothing Then Return False
        Dim dvComptes As New DataView(dtComptes, "", "DOS_CB, DOS_CG, DOS_COMPTE", DataViewRowState.CurrentRows)

        For Each strFichier As String In FichiersAFB(".IMP")
            relevesTraites = True
            Dim strNom As String = Path.GetFileName(strFichier)
            Dim lstRequetes As New List(Of String)
            Dim lstParametres As New List(Of Object)
            Dim lstComptes As New List(Of Integer)
            Dim intRejetes As Integer = 0
            For Each strLigneLue As String In File.ReadAllLines(strFichier, Text.Encoding.GetEncoding(1252))
                If Not strLigneLue.StartsWith("34") Then Continue For
                Dim strData As String = strLigneLue.PadRight(240)
                Dim lignesCompte As DataRowView() = dvComptes.FindRows(New Object() {strData.Substring(21, 5), strData.Substring(26, 5), strData.Substring(31, 11)})
                If lignesCompte.Length = 0 Then
                    intRejetes += 1
                    AddEntreeRapportIntegration("Impayé '" & strData.Substring(152, 31).Trim() & "' rejeté : compte " & strData.Substring(21, 5) & " " & strData.Substring(26, 5) & " " & strData.Substring(31, 11) & " inconnu (" & strNom & ")", True)
                    Continue For
                End If
                Dim intDosCode As Integer = TransformeCInt(lignesCompte(0)("DOS_CODE"))
                If Not lstComptes.Contains(intDosCode) Then lstComptes.Add(intDosCode)
                lstRequetes.Add("INSERT INTO IMPAYE (DOS_CODE, DATE_REGLEMENT, CODE_OPERATION, RIB_DESTINATAIRE, NOM_DESTINATAIRE, REFERENCE, LIBELLE, DATE_COMPENSATION, MOTIF_REJET, MONTANT, NOM_FICHIER) VALUES (@P1, @P2, @P3, @P4, @P5, @P6, @P7, @P8, @P9, @P10, @P11)")
                lstParametres.Add(ParametresReleve(intDosCode, RelevesFormaterDates(strData.Substring(10, 6)), strData.Substring(8, 2).Trim(),
                                                   strData.Substring(77, 21), strData.Substring(98, 24).Trim(), strData.Substring(152, 31).Trim(), strData.Substring(183, 31).Trim(),
                                                   RelevesFormaterDates(strData.Substring(214, 6)), strData.Substring(226, 2).Trim(),
                                                   CDbl(TransformeCDec(Regex.Replace(strData.Substring(228, 12), "[^0-9]", "")) / 100), strNom))
            Next
            If lstRequetes.Count = 0 Then
                AddEntreeRapportIntegration("Fichier d'impayés '" & strNom & "' : aucun impayé intégré (" & intRejetes & " rejeté" & Pluriel(intRejetes) & ")")
                blnOK = False
                Continue For
            End If
            If BaseDeDonnees.ExecuterTransaction(lstRequetes, bddReleve, lstParametres) < 0 Then
                AddEntreeRapportIntegration("Fichier d'impayés '" & strNom & "' rejeté : erreur d'écriture", True)
                blnOK = False
                Continue For
            End If
            ReleveActiverCalculSoldes(lstComptes)
            Dim strMsgErreur As String = ArchiverReleve(strFichier)
            If strMsgErreur <> "OK" Then
                AddEntreeRapportIntegration("Erreur lors de l'archivage du fichier d'impayés '" & strNom & "' : " & strMsgErreur, True)
                blnOK = False
                Continue For
            End If
            AddEntreeRapportIntegration("Fichier d'impayés '" & strNom & "' intégré : " & lstRequetes.Count & " impayé" & Pluriel(lstRequetes.Count) & ", " & intRejetes & " rejeté" & Pluriel(intRejetes))
        Next
        Return blnOK
    End Function

End Module
