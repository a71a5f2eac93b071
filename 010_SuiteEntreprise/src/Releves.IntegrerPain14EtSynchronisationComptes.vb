' Filters the in-memory supplementary-information table by the current user's account profile,
' loads a SEPAmail pain 14 file, and keeps DOMICILIATION_SOCIETE's first/last statement numbers,
' last date and balances in line with the RELEVE table. The table filter works on the shared
' TableDetailFichierInfoComplementaire. The import stores its path in Releve.strFilePath and
' appends Releve.lstRapportFormate to a log file. SynchronisationCompte rewrites one account at
' once. SynchronisationComptes compares every linked account, collects only the differing ones as
' UPDATE statements and runs them in a single transaction.
Imports TurboDLL

Partial Module Releves

#Region "Variables"

#End Region

#Region "Méthodes en lecture seule sur les variables"

#End Region

#Region "Analyse"


    ''' <summary>
    ''' Flags record-31 rows whose RIB does not resolve to an account of the current profile, then
    ''' deletes every row of each file whose record-31 rows were all flagged; does nothing unless
    ''' profile management is enabled ("oui" after decryption).
    ''' </summary>
    Public Sub CleanDataTableFichierInfoComplementaire()
        Dim col_Dos_Code As New List(Of Integer)
        Dim col_Soc_Code As New List(Of Integer)

        If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) <> "oui" Then Return

        ' Looks up the profile entry of the user currently logged in by name.
        Dim utilisateur = GestionFichierXML.ConfigXMLSe.PROFILSCollection.Item(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))

        ' Collects the distinct codes from the profile's company/account pairs; Contains keeps
        ' each code once.
        For Each societeCompte As GestionFichierXML.SOCIETE_COMPTE In utilisateur.LISTE_SOCIETES_COMPTES
            If Not col_Soc_Code.Contains(societeCompte.SOC_CODE) Then col_Soc_Code.Add(societeCompte.SOC_CODE)
            If Not col_Dos_Code.Contains(societeCompte.DOS_CODE) Then col_Dos_Code.Add(societeCompte.DOS_CODE)
        Next

        BaseDeDonnees.PurgeBddMemoire(AccesModules.ListeModule.ModuleSociete.BDD)
        Dim dicResDat As New Dictionary(Of String, Boolean)
        For Each drInfoCompl As DataRow In TableDetailFichierInfoComplementaire.Rows
            ' Only record code 31 is examined; other rows are neither flagged nor counted in
            ' dicResDat.
            If DirectCast(drInfoCompl("CODE_ENREGISTREMENT"), String) <> "31" Then Continue For
            ' The lookup key concatenates DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB in that order,
            ' and is resolved for the EUR currency on the next line.
            Dim strRib As String = TurboDLL.General.TransformeCStr(drInfoCompl.Item("DOS_CB"), False, True) & _
               TurboDLL.General.TransformeCStr(drInfoCompl.Item("DOS_CG"), False, True) & _
               TurboDLL.General.TransformeCStr(drInfoCompl.Item("DOS_COMPTE"), False, True) & _
               TurboDLL.General.TransformeCStr(drInfoCompl.Item("DOS_CLERIB"), False, True)
            Dim DOS_CODE As String = TurboDLL.General.GetDosCodeFromRibIbanMemoire(strRib, "EUR")

            ' An unresolved RIB (Nothing) counts the same as an account outside the user's
            ' profile.
            If DOS_CODE Is Nothing OrElse Not col_Dos_Code.Contains(DOS_CODE) Then
                drInfoCompl("RESTRICTION") = True
                ' A flagged row only adds True when its file is not yet known, so it never
                ' overrides a False already set for that file.
                If Not (dicResDat.ContainsKey(CStr(drInfoCompl.Item("Nom_Fichier")))) Then
                    dicResDat.Add(CStr(drInfoCompl.Item("Nom_Fichier")), True)
                End If
            Else
                ' Any allowed row forces its file to False. Example: file A has row 1 unknown
                ' (True) then row 2 allowed (False), so file A is kept, but row 1 stays flagged
                ' RESTRICTION.
                If Not (dicResDat.ContainsKey(CStr(drInfoCompl.Item("Nom_Fichier")))) Then
                    dicResDat.Add(CStr(drInfoCompl.Item("Nom_Fichier")), False)
                Else
                    dicResDat.Item(CStr(drInfoCompl.Item("Nom_Fichier"))) = False
                End If
            End If
        Next

        Dim kPReldat As String
        ' Deletion happens in a second pass over the dictionary because removing rows while
        ' enumerating TableDetailFichierInfoComplementaire.Rows would throw.
        For Each kPReldat In dicResDat.Keys
            If dicResDat.Item(kPReldat) Then
                ' Single quotes are doubled so a file name containing a quote stays a valid filter
                ' literal.
                Dim detailInfoCompl() As DataRow = General.SelectionTable(TableDetailFichierInfoComplementaire, "Nom_Fichier = '" & kPReldat.Replace("'", "''") & "'", "")
                For Each drInfoCompl As DataRow In detailInfoCompl
                    TableDetailFichierInfoComplementaire.Rows.Remove(drInfoCompl)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True once the file deserializes and the report is written; on any failure returns
    ''' False with the message and stack trace in strMessageErreur.
    ''' </summary>
    Public Function RelevesIntegrerPain14(ByVal strFilePath As String, ByRef strMessageErreur As String) As Boolean
        Try
            Dim xmlSerializer As System.Xml.Serialization.XmlSerializer = Nothing
            Dim fsReadFile As System.IO.FileStream = Nothing
            Dim ParamsFromXMLReader As System.Xml.XmlTextReader = Nothing
            Dim SEPAmailFile As SEPAMAIL.SEPAMAIL_Fichier = Nothing


            ' The inner Try isolates deserialization errors so they get their own message,
            ' distinct from the outer "blocking" error.
            Try
                xmlSerializer = New System.Xml.Serialization.XmlSerializer(GetType(SEPAMAIL.SEPAMAIL_Fichier))

                fsReadFile = New System.IO.FileStream(strFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                ParamsFromXMLReader = New System.Xml.XmlTextReader(fsReadFile)
                SEPAmailFile = xmlSerializer.Deserialize(ParamsFromXMLReader)
            Catch ex As Exception
                strMessageErreur = "Erreur lors de la désérialisation de la missive SEPAmail : " & ex.Message & ex.StackTrace
                Return False
            Finally
                ' Runs on success and failure alike; the XML reader is closed before the stream it
                ' wraps.
                If ParamsFromXMLReader IsNot Nothing Then
                    ParamsFromXMLReader.Close()
                End If
                If fsReadFile IsNot Nothing Then
                    fsReadFile.Close()
                End If
            End Try

            ' Report entry and path are recorded only after a successful deserialization.
            TurboDLL.General.AddEntreeRapport("Fichier " & strFilePath & " de type SEPAmail pain 14", Nothing, False, False, False)
            Releve.strFilePath = strFilePath

            If Releve.lstRapportFormate.Count > 0 Then
                ' Opens in append mode, so each import adds to earlier lines; if the log folder is
                ' missing, the exception reaches the outer Catch and the import returns False.
                Using streamWriter As New IO.StreamWriter(My.Application.Info.DirectoryPath & "\log\RapportFormate.txt", True)
                    For Each strRap As String In Releve.lstRapportFormate
                        streamWriter.WriteLine(strRap)
                    Next
                End Using
            End If
            Return True
        Catch ex As Exception
            strMessageErreur = "Erreur bloquante lors de l'intégration de la missive SEPAmail pain 14 " & strFilePath & " : " & ex.Message & ex.StackTrace
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Recomputes one account's summary from its statements of type 3 or lower. Example: statements
    ''' 5, 6, 7 ordered by start date give DOS_NUM_PREM_RLV=5, DOS_NUM_DERN_RLV=7, DOS_SOLDE_INI
    ''' from statement 5's opening balance and DOS_SOLDE_DERN_RLV and DOS_DATE_DERN_RLV from
    ''' statement 7.
    ''' </summary>
    Public Sub SynchronisationCompte(ByVal intIdCompte As Integer)
        Dim dtResult As DataTable
        Dim strCommande As String

        strCommande = "SELECT REL_DATE_DEBUT, REL_DATE_FIN, REL_NUM, REL_SOLDE_DEBUT FROM RELEVE WHERE DOS_CODE = " & intIdCompte & " AND REL_TYPE_RELEVE<=3 ORDER BY REL_DATE_DEBUT ASC;"
        dtResult = BaseDeDonnees.RecupererDonneesBase(strCommande, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        If dtResult.Rows.Count = 0 Then
            ' Si il n'y a pas de relevé, ça veut dire qu'il a été supprimé et il faut mettre à jour la date de init compte à NULL dans la table DOMICILIATION_SOCIETE
            ReleveInitCompte(intIdCompte, False)
            Exit Sub
        End If
        ' Row 0 of the ascending query is the statement with the earliest start date.
        Dim RelNumPremReleve As Integer = dtResult.Rows(0).Item("REL_NUM")
        Dim RelSoldeInitial As Double = dtResult.Rows(0).Item("REL_SOLDE_DEBUT")

        ' Same WHERE clause as the first query, which just returned rows, so row 0 is read without
        ' checking for an empty result.
        strCommande = "SELECT TOP 1 REL_DATE_DEBUT, REL_DATE_FIN,REL_NUM, REL_SOLDE_FIN FROM RELEVE WHERE DOS_CODE = " & intIdCompte & " AND REL_TYPE_RELEVE<=3 ORDER BY REL_DATE_DEBUT DESC;"
        dtResult = BaseDeDonnees.RecupererDonneesBase(strCommande, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        Dim RelNumDernReleve As Integer = dtResult.Rows(0).Item("REL_NUM")
        Dim RelDateDernReleve As Date = dtResult.Rows(0).Item("REL_DATE_FIN")
        Dim RelSoldeFinal As Double = dtResult.Rows(0).Item("REL_SOLDE_FIN")

        ' Amounts go through TransformerMontant with 2 decimals and the date through FormaterDate
        ' so they can be inlined in the SQL text; DOS_GEN_SOLDE is set to -1.
        Dim strCommandeUpdate As String = "UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE=-1, DOS_NUM_PREM_RLV=" + CStr(RelNumPremReleve) + ", DOS_NUM_DERN_RLV=" + CStr(RelNumDernReleve) + ", DOS_DATE_DERN_RLV=" + TurboDLL.General.FormaterDate(RelDateDernReleve, False) + ", DOS_SOLDE_DERN_RLV=" + General.TransformerMontant(RelSoldeFinal.ToString(), False, 2) + ", DOS_SOLDE_INI=" + General.TransformerMontant(CStr(RelSoldeInitial), False, 2) + " WHERE DOS_CODE=" & intIdCompte & ";"
        BaseDeDonnees.ExecuterRequete(strCommandeUpdate, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, True, -1, Nothing)
    End Sub

    ''' <summary>
    ''' Checks every account linked to an NO_EMETTEUR row with APPL_CODE 'TRVW'. It rewrites only
    ''' accounts whose stored values differ from their statements, or clears accounts that have no
    ''' statements left.
    ''' </summary>
    Public Sub SynchronisationComptes()
        Dim dt_ComptesASync As DataTable

        Dim liste_req As New List(Of String)

        ' Both joined tables carry DOS_CODE, so the account code is read below through the
        ' qualified name DOMICILIATION_SOCIETE.DOS_CODE.
        dt_ComptesASync = BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE AND NO_EMETTEUR.APPL_CODE = 'TRVW'", AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)


        For Each dr_CompteASync As DataRow In dt_ComptesASync.Rows
            Dim dr_PremReleve As DataRow
            Dim dr_DernReleve As DataRow

            ' The first statement comes from ascending start-date order and the last one from
            ' descending order, both limited to types 3 or lower, as in SynchronisationCompte.
            dr_PremReleve = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM RELEVE WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(dr_CompteASync.Item("DOMICILIATION_SOCIETE.DOS_CODE"), False, True) & " AND REL_TYPE_RELEVE<=3 ORDER BY REL_DATE_DEBUT ASC", AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)


            dr_DernReleve = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM RELEVE WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(dr_CompteASync.Item("DOMICILIATION_SOCIETE.DOS_CODE"), False, True) & " AND REL_TYPE_RELEVE<=3  ORDER BY REL_DATE_DEBUT DESC", AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)

            ' Both statements are required to recompute; if either is missing, the stored values
            ' are cleared instead.
            If Not dr_DernReleve Is Nothing AndAlso Not dr_PremReleve Is Nothing Then

                ' Si les valeurs ne sont pas synchro avec le premier et le dernier relevé de compte, alors on recalcule les infos de la table DOMICILIATION_SOCIETE
                If TurboDLL.General.TransformeCInt(dr_CompteASync.Item("DOS_NUM_PREM_RLV"), 0D) = TurboDLL.General.TransformeCInt(dr_PremReleve.Item("REL_NUM"), 0D) AndAlso TurboDLL.General.TransformeCInt(dr_CompteASync.Item("DOS_NUM_DERN_RLV"), 0D) = TurboDLL.General.TransformeCInt(dr_DernReleve.Item("REL_NUM"), 0D) _
                 AndAlso TurboDLL.General.TransformeCDateTime(dr_CompteASync.Item("DOS_DATE_DERN_RLV")) = TurboDLL.General.TransformeCDateTime(dr_DernReleve.Item("REL_DATE_FIN")) _
                 AndAlso TurboDLL.General.TransformeCDec(dr_CompteASync.Item("DOS_SOLDE_DERN_RLV"), 0D) = TurboDLL.General.TransformeCDec(dr_DernReleve.Item("REL_SOLDE_FIN"), 0D) _
                 AndAlso TurboDLL.General.TransformeCDec(dr_CompteASync.Item("DOS_SOLDE_INI"), 0D) = TurboDLL.General.TransformeCDec(dr_PremReleve.Item("REL_SOLDE_DEBUT"), 0D) Then

                    ' All five stored values already match, compared after
                    ' TransformeCInt/CDec/CDateTime conversion with a 0 default, so no update is
                    ' queued.
                    Continue For

                End If

                ' Builds the same five-field update as SynchronisationCompte, but queues it for
                ' the shared transaction instead of executing it immediately.
                liste_req.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE=-1, DOS_NUM_PREM_RLV=" & CStr(TurboDLL.General.TransformeCInt(dr_PremReleve.Item("REL_NUM"), 0D)) & _
                    ", DOS_NUM_DERN_RLV=" & CStr(TurboDLL.General.TransformeCInt(dr_DernReleve.Item("REL_NUM"), 0D)) & _
                    ", DOS_DATE_DERN_RLV=" & TurboDLL.General.FormaterDate(TurboDLL.General.TransformeCDateTime(dr_DernReleve.Item("REL_DATE_FIN")), False) & _
                    ", DOS_SOLDE_DERN_RLV=" & General.TransformerMontant(CStr(TurboDLL.General.TransformeCDec(dr_DernReleve.Item("REL_SOLDE_FIN"), 0D)), False, 2) & _
                    ", DOS_SOLDE_INI=" & General.TransformerMontant(CStr(TurboDLL.General.TransformeCDec(dr_PremReleve.Item("REL_SOLDE_DEBUT"), 0D)), False, 2) & _
                    " WHERE DOS_CODE=" & TurboDLL.General.TransformeCStr(dr_CompteASync.Item("DOMICILIATION_SOCIETE.DOS_CODE"), False, True) & ";")

            Else

                ' S'il n'y a pas de derniers OU de premier relevé, alors si les valeurs existent dans la table DOMICILIATION_SOCIETE, nous les supprimons
                If dr_CompteASync.Item("DOS_NUM_PREM_RLV") IsNot DBNull.Value OrElse _
                dr_CompteASync.Item("DOS_NUM_DERN_RLV") IsNot DBNull.Value OrElse _
                dr_CompteASync.Item("DOS_DATE_DERN_RLV") IsNot DBNull.Value OrElse _
                dr_CompteASync.Item("DOS_SOLDE_DERN_RLV") IsNot DBNull.Value Then
                Else
                    ' Skips accounts whose four statement columns are already NULL; DOS_SOLDE_INI
                    ' is not part of this check.
                    Continue For
                End If

                ' Clears the statement references to NULL and resets the opening balance to 0
                ' rather than NULL.
                liste_req.Add("UPDATE DOMICILIATION_SOCIETE SET DOS_GEN_SOLDE=-1, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL, DOS_DATE_DERN_RLV=NULL, DOS_SOLDE_DERN_RLV=NULL, DOS_SOLDE_INI=0 WHERE DOS_CODE=" & TurboDLL.General.TransformeCStr(dr_CompteASync.Item("DOMICILIATION_SOCIETE.DOS_CODE"), False, True) & ";")

            End If

        Next

        ' TSS.ActiverUpdateReleveTSS and the transaction run only when at least one account
        ' changed, and all queued updates are applied together.
        If liste_req.Count > 0 Then
            TSS.ActiverUpdateReleveTSS()
            Call BaseDeDonnees.ExecuterTransaction(liste_req, AccesModules.ListeModule.ModuleSociete.BDD, Nothing)
        End If
    End Sub


#End Region

End Module
