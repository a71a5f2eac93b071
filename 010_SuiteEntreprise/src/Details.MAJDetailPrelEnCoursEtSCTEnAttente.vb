Partial Module Details

    '************************************************************************************************************************************************
    '* Calcul d'un nombre de prélèvements, pério, nb prélèvements en cours
    '* @class impression
    '* @method CalculNBPrelevementsRestantOuDeLaDuree
    '* @param blnCalcul                   {Boolean}         Récupère True pour un calcul ou False pour la durée
    '* @param DatePremierPrelevementAEffectue              {Date?}           Date auquel le premier prélèvement doit être effectué
    '* @param DateDernierPrelevementEffectue               {Date?}           Date du dernier prélèvement déjà effectué
    '* @param DateDernierPrelevement              {Date}           Date du dernier prélèvement souhaité
    '* @param intNBPrelevementsAEffectuer  {Integer}         Nombre de prélèvement à effectuer
    '* @param intPeriodicite  {Integer}         Périodicité demandée
    '* @return {Integer}          Nombre de prélèvement rstant à déduire ou durée
    '************************************************************************************************************************************************
    Private Function CalculNBPrelevementsRestantOuDeLaDuree(ByVal blnCalcul As Boolean, ByVal DatePremierPrelevementAEffectue As Date, ByVal DateDernierPrelevementEffectue As Date, ByVal DateDernierPrelevement As Date, ByVal intNBPrelevementsAEffectuer As Integer, ByVal intPeriodicite As Integer) As Integer

        '1 Déclaration des variables
        Dim DateVide As Date         'Date vide
        ' When blnCalcul is False the result is a type code, not a duration. It is 2 when
        ' DateDernierPrelevement is set, 1 when only intNBPrelevementsAEffectuer is non-zero, and
        ' 0 when neither is given. A date counts as empty when it equals Nothing, the default Date
        ' value.
        Dim intRetour As Integer     'Retour de la fonction

        '2 Initialisation des variables
        DateVide = Nothing
        ' Counts use DateDiff in months, which counts calendar month boundaries and ignores the
        ' day, and Fix then drops any fraction. With no debit done yet, a first debit in March, a
        ' last wanted debit in August and a periodicity of 2 give Fix(5 / 2) + 1 = 3. With a
        ' last debit done in January, the same end in December and a periodicity of 3, the result
        ' is Fix(11 / 3) = 3. A computed count below zero is always returned as 0. intPeriodicite
        ' must not be zero, because the Double result of the division by zero cannot be converted
        ' back to Integer and throws an OverflowException.
        intRetour = 0

        '3 Vérification de la date du dernier prélèvement
        'Si la date du dernier prélèvement est différente de la date vide,
        'Alors c'est un prélevements Atout
        If DateDernierPrelevement <> DateVide Then

            'Si c'est un calcul, alors on retourne nb prélèvements restant
            If blnCalcul = True Then

                'Si la date du dernier prélèvement effectué est différente de la date vide
                If DateDernierPrelevementEffectue <> DateVide Then

                    'On calcule le nombre de prélèvements restant (Attention Fix = partie entière, ABS = Valeur absolue)
                    intRetour = Fix(DateDiff(DateInterval.Month, DateDernierPrelevementEffectue, DateDernierPrelevement) / intPeriodicite)

                    'Vérification du résultat
                    If intRetour <= 0 Then intRetour = 0

                    'La fonction retourne la valeur
                    Return intRetour

                Else

                    'On calcule le nombre de prélèvements restant (Attention Fix = partie entière, ABS = Valeur absolue)
                    intRetour = Fix(DateDiff(DateInterval.Month, DatePremierPrelevementAEffectue, DateDernierPrelevement) / intPeriodicite) + 1

                    'Vérification du résultat
                    If intRetour <= 0 Then intRetour = 0

                    'La fonction retourne la valeur
                    Return intRetour

                End If

            Else

                'La fonction retourne : Prélèvements atout
                Return 2

            End If

        Else

            'Vérification de la date du dernier prélèvement
            'Si la date du dernier prélèvement est égale à la date vide
            If DateDernierPrelevement = DateVide And intNBPrelevementsAEffectuer = 0 Then

                'Si c'est un calcul, alors on retourne -1
                If blnCalcul = True Then
                    ' -1 is returned only when neither an end date nor a count is set, so callers
                    ' can tell this case apart from a computed count of 0.
                    Return -1
                Else
                    Return 0
                End If

            ElseIf DateDernierPrelevement = DateVide And intNBPrelevementsAEffectuer <> 0 And intNBPrelevementsAEffectuer <> 0 Then

                'Si c'est un calcul, alors on retourne le nombre calculé
                If blnCalcul = True Then

                    'Si la date du dernier prélèvement effectué est différente de la date vide
                    If DateDernierPrelevementEffectue <> DateVide Then

                        'On calcule le nombre de prélèvements en cours
                        intRetour = intNBPrelevementsAEffectuer * intPeriodicite - (Fix(DateDiff(DateInterval.Month, DatePremierPrelevementAEffectue, DateDernierPrelevementEffectue) / intPeriodicite) + 1) * intPeriodicite

                        'Vérification du résultat
                        If intRetour <= 0 Then intRetour = 0

                        'La fonction retourne la valeur
                        Return intRetour

                    Else

                        'On calcule le nombre de prélèvements en cours
                        intRetour = intNBPrelevementsAEffectuer * intPeriodicite

                        'Vérification du résultat
                        If intRetour <= 0 Then intRetour = 0

                        'La fonction retourne la valeur
                        Return intRetour

                    End If

                Else
                    ' Code 1 marks a debit bounded by a number of debits rather than by an end
                    ' date.
                    Return 1
                End If

            End If

        End If

    End Function
    '************************************************************************************************************************
    '* Mise à jour du panel détail PREL_EN_COURS
    '* @function MAJDetailPREL_EN_COURS
    '* @template Impression
    '************************************************************************************************************************
    Public Sub MAJDetailPREL_EN_COURS()
        '1 Déclaration des variables
        Dim tblDonnees As New DataTable
        Dim SQLChaine As String

        '2 Récupération de la requete SQL
        '2.1 Construction de la requete SQL
        SQLChaine = "SELECT Prelevement.DEST_CODE, Prelevement.PRE_RS, " _
                    & "Prelevement.PRE_AGENCE, Prelevement.PRE_CB & ' ' " _
                    & "& Prelevement.PRE_CG & ' ' & Prelevement.PRE_COMPTE & ' ' " _
                    & "& Prelevement.PRE_CLERIB AS RIB, Prelevement.PRE_AD1, " _
                    & "Prelevement.PRE_AD2, Prelevement.PRE_CP, Prelevement.PRE_VILLE, " _
                    & "Prelevement.PRE_TEL, Prelevement.PRE_MONTANT, " _
                    & "Prelevement.PRE_MONNAIE, Prelevement.PRE_EXECUTION, Prelevement.PRE_LIBELLE, " _
                    & "Prelevement.PRE_REF, Prelevement.PRE_REPERE FROM Prelevement " _
                    & "WHERE Prelevement.PRE_NUM=" & gintIdElementSelectionne & " " _
                    & "ORDER BY Prelevement.DEST_CODE;"

        '2.2 Récupération des données de la bdd en fonction de la requete
        tblDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLChaine, TurboDLL.AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The fill below reads Rows(0) after only a Nothing check, so the query must return a row
        ' for gintIdElementSelectionne. When several rows match, the one that comes first by
        ' DEST_CODE is shown. These captions are blanked before that check, so they are reset even
        ' when no table comes back.
        lciFrame3PrelEncoursComplement.Text = " "
        lciFrame3PrelEncoursEquivalent.Text = " "


        '3 Vérification de la récupération de la donnée en base
        '3.1 Si réccupération en base 
        If Not tblDonnees Is Nothing Then

            '3.2 Remplissage du détail
            lblFrame3PrelEncoursCodeBenef.Text = IIf(tblDonnees.Rows(0)!DEST_CODE Is DBNull.Value, "", tblDonnees.Rows(0)!DEST_CODE).ToString
            lblFrame3PrelEncoursNom.Text = IIf(tblDonnees.Rows(0)!PRE_RS Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_RS).ToString
            lblFrame3PrelEncoursCompteBancaire.Text = IIf(tblDonnees.Rows(0)!PRE_AGENCE Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_AGENCE).ToString
            lblFrame3PrelEncoursRIB.Text = IIf(tblDonnees.Rows(0)!RIB Is DBNull.Value, "", tblDonnees.Rows(0)!RIB).ToString
            lblFrame3PrelEncoursAdresse.Text = IIf(tblDonnees.Rows(0)!PRE_AD1 Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_AD1).ToString
            lblFrame3PrelEncoursComplement.Text = IIf(tblDonnees.Rows(0)!PRE_AD2 Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_AD2).ToString
            ' PRE_CP and PRE_VILLE are always joined by a space, so the label holds a single space
            ' when both are DBNull.
            lblFrame3PrelEncoursCpVille.Text = _
            IIf(tblDonnees.Rows(0)!PRE_CP Is DBNull.Value, "", tblDonnees.Rows(0).Item("PRE_CP")).ToString & " " & _
            IIf(tblDonnees.Rows(0)!PRE_VILLE Is DBNull.Value, "", tblDonnees.Rows(0).Item("PRE_VILLE")).ToString
            lblFrame3PrelEncoursTelephone.Text = IIf(tblDonnees.Rows(0)!PRE_TEL Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_TEL).ToString
            ' The trailing space separates the amount from the currency text appended just below.
            lblFrame3PrelEncoursMontant.Text = _
            IIf(tblDonnees.Rows(0)!PRE_MONTANT Is DBNull.Value, "", TurboDLL.General.FormaterMontant(tblDonnees.Rows(0)!PRE_MONTANT, 2)).ToString & " "

            ' Only the code "E" is turned into "EUR". Any other PRE_MONNAIE value is appended
            ' exactly as stored.
            If Not tblDonnees.Rows(0)!PRE_MONNAIE Is DBNull.Value AndAlso DirectCast(tblDonnees.Rows(0)!PRE_MONNAIE, String) = "E" Then
                lblFrame3PrelEncoursMontant.Text += "EUR"
            Else
                lblFrame3PrelEncoursMontant.Text += IIf(tblDonnees.Rows(0)!PRE_MONNAIE Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_MONNAIE).ToString
            End If


            ' When gblnAfficherEquivalent is False this label is not assigned and keeps its
            ' previous text. The franc value is PRE_MONTANT multiplied by ValeurEuro, then
            ' formatted with 2 decimals.
            If gblnAfficherEquivalent Then
                lblFrame3PrelEncoursEquivalent.Text = _
                                If(tblDonnees.Rows(0)!PRE_MONTANT Is DBNull.Value, "", TurboDLL.General.FormaterMontant(CDbl(tblDonnees.Rows(0)!PRE_MONTANT) * ValeurEuro, 2) & " FRF").ToString
            End If

            ' When PRE_EXECUTION is DBNull this label is not assigned, so it keeps the text left
            ' by the item shown before.
            If Not tblDonnees.Rows(0)!PRE_EXECUTION Is DBNull.Value Then
                ' Left works on the string form of the value and keeps its first 10 characters,
                ' which drops any time part that follows a 10-character date.
                lblFrame3PrelEncoursExecution.Text = Left(tblDonnees.Rows(0)!PRE_EXECUTION, 10)
            End If

            lblFrame3PrelEncoursLibelle.Text = IIf(tblDonnees.Rows(0)!PRE_LIBELLE Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_LIBELLE).ToString
            lblFrame3PrelEncoursReference.Text = IIf(tblDonnees.Rows(0)!PRE_REF Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_REF).ToString
            lblFrame3PrelEncoursGroupe.Text = IIf(tblDonnees.Rows(0)!PRE_REPERE Is DBNull.Value, "", tblDonnees.Rows(0)!PRE_REPERE).ToString

        End If

    End Sub
    '************************************************************************************************************************
    '* Mise à jour du panel détail PREL_HISTORIQUE
    '* @function MAJDetailPREL_HISTORIQUE
    '* @template Impression
    '************************************************************************************************************************
    Public Sub MAJDetailPREL_HISTORIQUE()
        '1 Déclaration des variables
        Dim datRowSelectionnee As DataRow

        '2 Récupération de la ligne sélectionnée
        datRowSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2PrelHistorique)

        '3 Récupération des param par défaut
        DetailRemplirRafraichirDatagrid()
        ' REP_CREATION is shown as day/month/year, without its time part.
        lblFrame3PrelHistoriqueRemiseCreeeLe.Text = IIf(datRowSelectionnee.Item("REP_CREATION") Is DBNull.Value, "", Format(datRowSelectionnee.Item("REP_CREATION"), "dd/MM/yyyy")).ToString
        ' Table.Rows.Count counts every row of the table behind the view and ignores any RowFilter
        ' set on DataViewGrid. It is read only after DetailRemplirRafraichirDatagrid has run.
        lblFrame3PrelHistoriqueNombrePrel.Text = DataViewGrid.Table.Rows.Count

    End Sub
    '************************************************************************************************************************
    '* Mise à jour du panel détail SCT_EN_ATTENTE
    '* @function MAJDetailSCT_EN_ATTENTE
    '* @template Virement
    '************************************************************************************************************************
    Public Sub MAJDetailSCT_EN_ATTENTE()
        '1 Déclaration des variables
        Dim tblDonnees As New DataTable
        Dim tblDonneesEco As New DataTable
        Dim SQLChaine As String
        Dim IBAN As String = ""

        '2 Récupération de la requete SQL
        '2.1 Construction de la requete SQL
        SQLChaine = "SELECT * FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.CT_NUM=" & gintIdElementSelectionne & " " _
                    & "ORDER BY CREDIT_TRANSFERT.BENEF_CODE;"

        '2.2 Récupération des données de la bdd en fonction de la requete
        tblDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLChaine, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The fill below reads Rows(0) after only a Nothing check, so the query must return a row
        ' for gintIdElementSelectionne. When several rows match, the one that comes first by
        ' BENEF_CODE is shown. These captions are blanked before that check.
        lciFrame3SCTEnAttenteDetailVirementEquivalent.Text = " "
        lciFrame3SCTEnAttenteDetailBenefAdresseBenef2.Text = " "


        '3 Vérification de la récupération de la donnée en base
        '3.1 Si réccupération en base 
        If Not tblDonnees Is Nothing Then
            '3.2 Remplissage du détail
            lblFrame3SCTEnAttenteDetailBenefCodeBenef.Text = IIf(tblDonnees.Rows(0)!BENEF_CODE Is DBNull.Value, "", tblDonnees.Rows(0)!BENEF_CODE).ToString
            lblFrame3SCTEnAttenteDetailBenefNomBenef.Text = IIf(tblDonnees.Rows(0)!CT_RS Is DBNull.Value, "", tblDonnees.Rows(0)!CT_RS).ToString
            lblFrame3SCTEnAttenteDetailBenefCompteBancaire.Text = IIf(tblDonnees.Rows(0)!CT_AGENCE Is DBNull.Value, "", tblDonnees.Rows(0)!CT_AGENCE).ToString
            '5.3.2 Remplissage de la partie Compte Bancaire selon le format RIB ou IBAN
            IBAN = General.GeneralFormaterIbanBban(tblDonnees.Rows(0)("CT_IBAN"), 1, "FR")
            lblFrame3SCTEnAttenteDetailBenefIBAN.Text = IIf(IBAN Is DBNull.Value, "", IBAN).ToString
            lblFrame3SCTEnAttenteDetailBenefAdresseBenef1.Text = IIf(tblDonnees.Rows(0)!CT_AD1 Is DBNull.Value, "", tblDonnees.Rows(0)!CT_AD1).ToString
            lblFrame3SCTEnAttenteDetailBenefAdresseBenef2.Text = IIf(tblDonnees.Rows(0)!CT_AD2 Is DBNull.Value, "", tblDonnees.Rows(0)!CT_AD2).ToString
            lblFrame3SCTEnAttenteDetailBenefEmail.Text = IIf(tblDonnees.Rows(0)!CT_BENEF_MAIL Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BENEF_MAIL).ToString
            lblFrame3SCTEnAttenteDetailBenefReference.Text = IIf(tblDonnees.Rows(0)!CT_BENEF_REF Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BENEF_REF).ToString
            lblFrame3SCTEnAttenteDetailBenefCodePaysBDF.Text = IIf(tblDonnees.Rows(0)!CT_BENEF_CODEPAYS Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BENEF_CODEPAYS).ToString
            lblFrame3SCTEnAttenteDetailBenefNomBanque.Text = IIf(tblDonnees.Rows(0)!CT_BQE_NOM Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BQE_NOM).ToString
            lblFrame3SCTEnAttenteDetailBenefBIC.Text = IIf(tblDonnees.Rows(0)!CT_BQE_BIC Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BQE_BIC).ToString
            lblFrame3SCTEnAttenteDetailBenefCodePays.Text = IIf(tblDonnees.Rows(0)!CT_BQE_CODEPAYS Is DBNull.Value, "", tblDonnees.Rows(0)!CT_BQE_CODEPAYS).ToString
            ' The transfer amount is always labelled EUR. Unlike the pending debit, no currency
            ' column is read here.
            lblFrame3SCTEnAttenteDetailVirementMontant.Text = IIf(tblDonnees.Rows(0)!CT_MONTANT Is DBNull.Value, "", (TurboDLL.General.FormaterMontant(tblDonnees.Rows(0)!CT_MONTANT, 2) & " EUR")).ToString

            If gblnAfficherEquivalent Then
                lblFrame3SCTEnAttenteDetailVirementEquivalent.Text = _
                If(tblDonnees.Rows(0)!CT_MONTANT Is DBNull.Value, "", (TurboDLL.General.FormaterMontant(CDbl(tblDonnees.Rows(0)!CT_MONTANT) * ValeurEuro, 2) & " FRF")).ToString
            End If
            If tblDonnees.Rows(0)!CT_EXECUTION Is DBNull.Value Then
                lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3SCTEnAttenteDetailVirementExecutionPrev.Text = IIf(tblDonnees.Rows(0)!CT_EXECUTION Is DBNull.Value, "", Left(tblDonnees.Rows(0)!CT_EXECUTION, 10)).ToString
            End If
            lblFrame3SCTEnAttenteDetailVirementReference.Text = IIf(tblDonnees.Rows(0)!CT_REF_ID Is DBNull.Value, "", tblDonnees.Rows(0)!CT_REF_ID).ToString
            lblFrame3SCTEnAttenteDetailVirementCodePays.Text = IIf(tblDonnees.Rows(0)!CT_CODEPAYS_BDF Is DBNull.Value, "", tblDonnees.Rows(0)!CT_CODEPAYS_BDF).ToString
            '3.3 Remplissage du code économique
            '3.3.1 Construction de la requête
            If Not IsDBNull(tblDonnees.Rows(0)("CT_ECO")) Then
                ' Doubling single quotes keeps a CT_ECO value that contains an apostrophe inside
                ' the quoted SQL literal.
                SQLChaine = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & Replace(DirectCast(tblDonnees.Rows(0)("CT_ECO"), String), "'", "''") & "';"
            Else
                SQLChaine = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='';"
            End If

            '3.3.2 Récupération des données en base
            tblDonneesEco = TurboDLL.BaseDeDonnees.RecupererDonneesBase(SQLChaine, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            '3.3.3 Remplissage du Label CodeEco
            'Si retour de requete ok
            If Not tblDonneesEco Is Nothing AndAlso tblDonneesEco.Rows.Count > 0 Then
                lblFrame3SCTEnAttenteDetailVirementCodeEco.Text = DirectCast(tblDonneesEco.Rows(0)("Code"), String) & " - " & DirectCast(tblDonneesEco.Rows(0)("Libelle"), String)
            Else
                ' This text is shown both when the lookup returns no table and when it finds no
                ' matching row.
                lblFrame3SCTEnAttenteDetailVirementCodeEco.Text = TurboDLL.General.Traduire(" Non renseigné")
            End If

            '3.4 Remplissage du motif
            meFrame3SCTEnAttenteDetailVirementMotif.Text = IIf(tblDonnees.Rows(0)!CT_RI Is DBNull.Value, "", tblDonnees.Rows(0)!CT_RI).ToString
        End If

    End Sub

End Module
