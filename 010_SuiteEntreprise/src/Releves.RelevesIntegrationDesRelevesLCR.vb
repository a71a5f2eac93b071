' Turns fixed-width LCR statement lines into rows of the RELEVE_LCR database, and copies an
' existing ECRITURE row into complementary-text and comment rows. The line function is called once
' per file line, with the same ByRef variables each time. A "34" line inserts an LCR_A_PAYER row
' marked ID_RELEVE_LCR = -1 and sets blnEcriture34. The next "36" line inserts the RELEVE_LCR
' header, looks up its ID and moves every -1 row of the account onto it, while "31" and "39" lines
' only clear the flag. The second function builds its INSERT and DELETE statements as strings,
' returns them, and runs them only when asked.
Imports TurboDLL

Partial Module Releves

    ''' <summary>
    ''' Returns False when an insert, lookup or update reports failure, and True otherwise,
    ''' including for line codes other than 31, 34, 36 and 39, which are ignored. blnEcriture34
    ''' carries state between calls, so lines must come in file order with the same variable;
    ''' intIDReleve and intIDEcriture34 are outputs the caller reads back.
    ''' </summary>
    Private Function RelevesIntegrationDesRelevesLCR(ByVal strLigneFichier As String, ByVal intIDCompte As Integer, ByRef intIDReleve As Integer, _
                                                 ByRef intIDEcritureCourante As Integer, ByRef intIDEcriture34 As Integer, ByVal strCBTire As String, _
                                                 ByVal strCGTire As String, ByVal strCompteTire As String, ByVal strCleRIBTire As String, _
                                                 ByRef blnEcriture34 As Boolean, ByVal strNomFichierReleve As String) As Boolean
        Dim dt As New DataTable
        'Suivant le type de ligne
        Dim Code As Integer
        Dim strRequete As String
        ' The record type is the first two characters; the later Mid positions are 1-based, so
        ' Mid(line, 22, 5) reads characters 22 to 26.
        Select Case Left(strLigneFichier, 2)
            Case "31" 'LE DEBUT DE FICHIER
                'Rien à récupérer et rien à insérer
                blnEcriture34 = False
            Case "34" 'Ecriture LCR A PAYER
                ' With an account ID of 0 the line is skipped, blnEcriture34 is left unchanged,
                ' and the function still returns True.
                If IsNumeric(intIDCompte) And intIDCompte <> 0 Then

                    ' The flag is set before the insert, so it stays True even when the insert
                    ' below fails and the function returns False.
                    blnEcriture34 = True 'Donc, on va créer une écriture 34

                    ' ID_RELEVE_LCR is written as -1 because the statement header only arrives on
                    ' the later "36" line, whose UPDATE replaces -1 on every row with the same
                    ' DOS_CODE. Drawer fields come from positions 22–66 and drawee fields from
                    ' 78–122; each RIB key column is GeneralControlerRib over the bank, branch and
                    ' account codes followed by "00". The amount at 229–240 is in cents:
                    ' "000000012345" gives 123.45, used as both accepted and initial amount, with
                    ' 0 refused. A blank amount makes CDbl throw here, while the "36" branch maps
                    ' blank to 0. Empty texts at 204 and 123 become NULL.
                    strRequete = "INSERT INTO LCR_A_PAYER (DOS_CODE, ID_RELEVE_LCR, LCR_NOM_TIREUR, LCR_CB_TIREUR, LCR_CG_TIREUR, " & _
                                             "LCR_COMPTE_TIREUR, LCR_CLERIB_TIREUR, LCR_CODE_CHEF_FILE, LCR_NOM_TIRE, LCR_CB_TIRE, LCR_CG_TIRE, " & _
                                             "LCR_COMPTE_TIRE, LCR_CLERIB_TIRE, LCR_DATE_ECHEANCE, LCR_DATE_CREATION, LCR_REF_TIRE, LCR_REF_TIREUR, LCR_DATE_REGLEMENT, " & _
                                             "LCR_ACCEPTATION, LCR_MONTANT_ACC, LCR_MONTANT_REFUS, LCR_MONTANT_INITIAL, LCR_MOTIF_REFUS, LCR_NUM_ORDRE, LCR_REF_PRESENTATEUR, " & _
                                             "LCR_DATE_ENTREE, LCR_DEVISE, LCR_LIBELLE ) " & _
                                             "VALUES ( '" & intIDCompte.ToString & "', '-1', " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 43, 24))) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 22, 5)), False) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 27, 5)), False) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 32, 11)), False) & "', " & _
                                                     "'" & CleanSqlArgument(TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 22, 5)) & Trim(Mid(strLigneFichier, 27, 5)) & Trim(Mid(strLigneFichier, 32, 11)) & "00"), False) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 73, 5)), False) & "', " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 99, 24))) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 78, 5)), False) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 83, 5)), False) & "', " & _
                                                     "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 88, 11)), False) & "', " & _
                                                     "'" & CleanSqlArgument(TurboDLL.General.GeneralControlerRib(Trim(Mid(strLigneFichier, 78, 5)) & Trim(Mid(strLigneFichier, 83, 5)) & Trim(Mid(strLigneFichier, 88, 11)) & "00"), False) & "', " & _
                                                     "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 67, 6))), False) & ", " & _
                                                     "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 183, 6))), False) & ", " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 173, 10))) & "', " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 163, 10))) & "', " & _
                                                     "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6))), False) & ", " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid$(strLigneFichier, 162, 1))) & "', " & _
                                                     "" & General.TransformerMontant(CStr(CDbl(Mid(strLigneFichier, 229, 12)) / 100), False, 2) & ", " & _
                                                     "0, " & _
                                                     "" & General.TransformerMontant(CStr(CDbl(Mid(strLigneFichier, 229, 12)) / 100), False, 2) & ", " & _
                                                     "'', " & _
                                                     "" & IIf(TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 204, 8))) = "", "NULL", "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 204, 8))) & "'").ToString & ", " & _
                                                     "" & IIf(TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 123, 8))) = "", "NULL", "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 123, 8))) & "'").ToString & ", " & _
                                                     "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 155, 6))), False) & ", " & _
                                                     "'EUR', " & _
                                                     "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 131, 24))) & "');"

                    ' A result of 0 or -1 from ExecuterRequete counts as failure, and the function
                    ' returns False before any ID is read.
                    Code = BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, Nothing)
                    If Code = 0 Or Code = -1 Then Return False

                    'Attention : On ne doit insérer l'ID_ECRITURE que si c'est une lcr à payer, pas un effet à payer
                    If intIDEcritureCourante <> 0 Then
                        ' The new row's ID is fetched only when the caller passes a nonzero
                        ' current entry ID; otherwise intIDEcriture34 keeps its incoming value.
                        intIDEcriture34 = RelevesRecupererIDDerniereLCRInseree()
                    End If

                    ' The SELECT confirms that a row with this ID exists; a failed query or no row
                    ' fails the line. It also runs when intIDEcriture34 still holds a value from
                    ' an earlier call.
                    If intIDEcriture34 <> 0 Then
                        strRequete = "SELECT LCR_A_PAYER.ID_LCR_A_PAYER " & _
                                     "FROM LCR_A_PAYER " & _
                                     "WHERE LCR_A_PAYER.ID_LCR_A_PAYER=" & intIDEcriture34 & ";"

                        dt = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)
                        If dt Is Nothing Then Return False
                        If dt.Rows.Count = 0 Then Return False
                    End If
                End If

            Case "36" 'L enregistrement LCR écheance
                If IsNumeric(intIDCompte) And intIDCompte <> 0 Then

                    'S'il n'y a pas eu d'écriture 34 avant cette ligne, c'est qu'il n'y a pas d'écriture à récupérer dans ce relevé
                    'On doit donc ignorer cette ligne. Il ne faut pas la prendre en compte pour l'affichage sur le résumé de traitement
                    'Ceci est fait pour éviter l'émision de relevés avec des écritures qui ne concerne pas le compte en question
                    If Not blnEcriture34 Then
                        intNBRelevesLCRIntegres -= 1 'Moins un relevé intégré
                        Return True
                    End If
                    ' The flag is cleared before the insert, so a second "36" line without a new
                    ' "34" line is skipped, even if this header's insert fails.
                    blnEcriture34 = False

                    ' The header amount uses the same cents field as the "34" lines, but a blank
                    ' field gives 0.00. The drawee bank, branch, account and key come from the
                    ' caller's parameters, not from this line. Positions 17–24 hold the statement
                    ' number, which is also used to find the header again.
                    strRequete = "INSERT INTO RELEVE_LCR (DOS_CODE, REL_LCR_DATE_EXTRAIT, REL_LCR_DATE_LIMITE, " & _
                                 "REL_LCR_MONTANT_INITIAL, REL_LCR_DEVISE, REL_LCR_NUM_RELEVE, " & _
                                 "REL_LCR_CB_TIRE, REL_LCR_CG_TIRE, REL_LCR_COMPTE_TIRE, " & _
                                 "REL_LCR_CLERIB_TIRE, REL_LCR_CODE_CENTRE, REL_LCR_CODE_CHEF_FILE, " & _
                                 "REL_LCR_NOM_TIRE, REL_LCR_DATE_VALEUR, " & _
                                 "REL_LCR_MONTANT_ACC, REL_LCR_MONTANT_REFUS) " & _
                                 "VALUES ( '" & intIDCompte & "', " & _
                                         "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 11, 6))), False) & ", " & _
                                         "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 25, 6))), False) & ", " & _
                                         "" & General.TransformerMontant(CStr(If(Trim(Mid(strLigneFichier, 229, 12)) = "", 0.0, CDbl(Mid(strLigneFichier, 229, 12)) / 100)), False, 2) & ", " & _
                                         "'EUR', '" & CleanSqlArgument(Trim(Mid(strLigneFichier, 17, 8)), False) & "', " & _
                                         "'" & CleanSqlArgument(strCBTire, False) & "', " & _
                                         "'" & CleanSqlArgument(strCGTire, False) & "', " & _
                                         "'" & CleanSqlArgument(strCompteTire, False) & "', " & _
                                         "'" & CleanSqlArgument(strCleRIBTire, False) & "', " & _
                                         "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 123, 6))) & "', " & _
                                         "'" & CleanSqlArgument(Trim(Mid(strLigneFichier, 73, 5)), False) & "', " & _
                                         "'" & TurboDLL.Releve.RelevesFormaterTexte(Trim(Mid(strLigneFichier, 99, 24))) & "', " & _
                                         "" & TurboDLL.General.FormaterDate(TurboDLL.Releve.RelevesFormaterDates(Trim(Mid(strLigneFichier, 31, 6))), False) & ", " & _
                                         "" & General.TransformerMontant(CStr(If(Trim(Mid(strLigneFichier, 229, 12)) = "", 0.0, CDbl(Mid(strLigneFichier, 229, 12)) / 100)), False, 2) & ", " & _
                                         "0);"

                    Code = BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, Nothing)
                    If Code = 0 Or Code = -1 Then Return False

                    ' The new header is found again by account and statement number. A result of 0
                    ' means it was not found, which fails the line and leaves the LCR_A_PAYER rows
                    ' at -1.
                    intIDReleve = RecupererIdReleveLCR(intIDCompte, Trim(Mid(strLigneFichier, 17, 8)))

                    If intIDReleve = 0 Then Return False

                    'Il faut maintenant mettre à jour les écritures 34 avec ce ID_RELEVE
                    strRequete = "UPDATE LCR_A_PAYER SET ID_RELEVE_LCR=" & intIDReleve & " " & _
                                 "WHERE ID_RELEVE_LCR=-1 AND DOS_CODE=@P1;"
                    ' Every -1 row of this account is attached, so rows left at -1 by an earlier
                    ' failed statement are attached to this header too.
                    Code = BaseDeDonnees.ExecuterRequete(strRequete, BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", intIDCompte)})
                    If Code = 0 Or Code = -1 Then Return False

                    'Si le relevé de lettre de change relevé a bien été ajouté 
                    'alors ajout du code "Integration" pour le rapport d'intégration des relevés.
                    If General.gblnEditionRapportIntegration Then
                        ' This runs only after the header insert and the update have succeeded,
                        ' and only when the integration report is enabled.
                        ReleveRenseignerCodeIntegrationReleveLCR(strNomFichierReleve, Trim(Mid(strLigneFichier, 17, 8)))
                    End If
                End If

            Case "39" 'Fin de fichier
                ' Clearing the flag means a "36" line after the end record is skipped like one
                ' with no "34" line.
                blnEcriture34 = False
                'Rien à récupérer et rien à insérer

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Returns Nothing when the text is blank or any step throws. Returns an empty array when
    ''' strEcrNum is not a whole number or no ECRITURE row has that number. Otherwise it returns the
    ''' statements in the order they were built. With blnExecuterRequete False nothing is written,
    ''' so the caller can run the returned statements later.
    ''' </summary>
    Public Function AjouterEcritureComplementaire(strEcrNum As String, strTextComplementaire As String, Optional blnExecuterRequete As Boolean = True, Optional strCommentaire As String = "", Optional EcrNumCommentaire As Integer = -1) As String()
        If strTextComplementaire.Trim.Length = 0 Then Return Nothing
        Dim lstRequetes As New List(Of String)
        ' Boolean columns are written as 0/1 when IsBaseSQL holds and as False/True otherwise;
        ' strPourBaseSQLSigne holds the true value.
        Dim strPourBaseSQL As String = If(IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD), "0", "False")
        Dim strPourBaseSQLSigne As String = If(IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD), "1", "True")
        Dim lngEcrNum As Long
        If Not Long.TryParse(strEcrNum, lngEcrNum) Then Return lstRequetes.ToArray
        Dim drEcriture As DataRow = RecupererDonneesDataRow("SELECT * FROM ECRITURE WHERE ECR_NUM = " & lngEcrNum, AccesModules.ListeModule.ModuleReleve.BDD, Nothing, True, -1, Nothing, Nothing)
        If drEcriture Is Nothing Then Return lstRequetes.ToArray
        Try
            Dim strRequete As String = "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_05,ECR_NUM_04, ECR_COMPL, ECR_PREV, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS,ECR_NUMPIECE) "
            strRequete += "VALUES ({0},{1},{2},{3},'{4}',{5},{6},{7},'{8}','{9}',{10},'{11}')"
            ' The complementary row copies the source entry's DOS_CODE, REL_NUM (0 when not
            ' convertible), dates, operation code, label, amount and piece number. It sets ECR_05
            ' true and ECR_PREV false, links back through ECR_NUM_04 = the source ECR_NUM, and
            ' puts the text, cut to 70 characters and trimmed, in ECR_COMPL.
            strRequete = String.Format(strRequete, drEcriture("DOS_CODE"), TransformeCInt(drEcriture("REL_NUM"), 0),
                                       strPourBaseSQLSigne, drEcriture("ECR_NUM"), CleanSqlArgument(CutString(strTextComplementaire, 70).Trim, False),
                                       strPourBaseSQL, FormaterDate(drEcriture("ECR_DATEOPE"), False), FormaterDate(drEcriture("ECR_DATEVAL"), False),
                                       CleanSqlArgument(TransformeCStr(drEcriture("ECR_CODEOPE"), False, True), False),
                                       CleanSqlArgument(TransformeCStr(drEcriture("ECR_LIBELLE"), False, True), False),
                                       FormaterMontantSQL(drEcriture("ECR_MONTANT_TRANSMIS")),
                                       CleanSqlArgument(TransformeCStr(drEcriture("ECR_NUMPIECE"), False, True), False))
            lstRequetes.Add(strRequete)
            ' Statements already run stay written if a later step throws, even though the function
            ' then returns Nothing.
            If (blnExecuterRequete) Then ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
            ' The comment row follows the same copy rules, except that ECR_COMMENTAIRE is 1 on a
            ' SQL base and -1 otherwise, and ECR_05 is not set.
            If Not IsEmpty(strCommentaire, True) Then
                Dim requeteCom As New CLSRequeteInsert("ECRITURE")
                requeteCom.addInteger("DOS_CODE", TransformeCInt(drEcriture("DOS_CODE"), 0))
                requeteCom.addInteger("REL_NUM", TransformeCInt(drEcriture("REL_NUM"), 0))
                requeteCom.addInteger("ECR_COMMENTAIRE", If(IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD), 1, -1))
                requeteCom.addInteger("ECR_NUM_04", TransformeCInt(drEcriture("ECR_NUM"), 0))
                requeteCom.addBrut("ECR_COMPL", "'" & CleanSqlArgument(strCommentaire, False) & "'")
                requeteCom.addInteger("ECR_PREV", 0)
                requeteCom.addDate("ECR_DATEOPE", TransformeCDateTime(drEcriture("ECR_DATEOPE")))
                requeteCom.addDate("ECR_DATEVAL", TransformeCDateTime(drEcriture("ECR_DATEVAL")))
                requeteCom.addBrut("ECR_CODEOPE", "'" & CleanSqlArgument(TransformeCStr(drEcriture("ECR_CODEOPE"), False, True), False) & "'")
                requeteCom.addBrut("ECR_LIBELLE", "'" & CleanSqlArgument(TransformeCStr(drEcriture("ECR_LIBELLE"), False, True), False) & "'")
                requeteCom.addMontant("ECR_MONTANT_TRANSMIS", TransformeCStr(drEcriture("ECR_MONTANT_TRANSMIS"), False, True))
                requeteCom.addBrut("ECR_NUMPIECE", "'" & CleanSqlArgument(TransformeCStr(drEcriture("ECR_NUMPIECE"), False, True), False) & "'")
                Dim requeteCommentaire As String = requeteCom.ToRequeteString(False, False)
                lstRequetes.Add(requeteCommentaire)
                If (blnExecuterRequete) Then ExecuterRequete(requeteCommentaire, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
                ' The DELETE matches only rows with ECR_PREV true, so it does not hit the comment
                ' row just inserted with ECR_PREV 0. With the default EcrNumCommentaire of -1, it
                ' matches only rows whose ECR_NUM_04 is -1.
                Dim requeteSupp As String = "DELETE FROM ECRITURE WHERE ECR_PREV = " & strPourBaseSQLSigne & " AND ECR_NUM_04 = " & EcrNumCommentaire & " AND ECR_COMMENTAIRE = " & strPourBaseSQLSigne
                lstRequetes.Add(requeteSupp)
                If blnExecuterRequete Then ExecuterRequete(requeteSupp, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, True, -1, Nothing)
            End If
            Return lstRequetes.ToArray
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Module
