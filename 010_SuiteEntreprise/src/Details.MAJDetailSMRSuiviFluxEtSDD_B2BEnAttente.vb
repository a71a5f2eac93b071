' Fills the detail panels for the element whose identifier is in gintIdElementSelectionne, for two
' kinds of element: SEPAmail payment requests (a DEMANDE_REGLEMENT row plus its HISTO_DRE history)
' and pending B2B SEPA direct debits (a DEBIT_DIRECT row plus a CODE_ECONOMIQUE lookup). Each
' routine reads that shared identifier, queries its module's database through
' BaseDeDonnees.RecupererDonneesBase, and writes display text straight into form controls. It must
' therefore run after the selection is set. Null or missing columns become placeholder text. The
' history and complementary-information routines leave grid filling to
' DetailRemplirRafraichirDatagrid.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Module Details



#Region "SMR Suivi Flux"

    ''' <summary>
    ''' Resets every payment-request label to its default, then overwrites only the labels whose
    ''' source data exists. It finishes by binding the request's history to the grid, even when no
    ''' request row was found.
    ''' </summary>
    Public Sub MAJDetailSMR_SUIVI_FLUX()

        'Déclarations variables locales
        Dim SQL As String

        ' mis pour le customer reference
        Dim dtDonneesDRE As New DataTable
        Dim dtHistoDRE As New DataTable

        'Init des controls (valeurs par défaut si aucune donnée)
        'Valeur par défaut
        Frame3SMR_SuiviFlux_DateDeDecision.Text = "-"
        Frame3SMR_SuiviFlux_DerniereModification.Text = "-"
        Frame3SMR_SuiviFlux_EtatDRE.Text = "En attente"
        Frame3SMR_SuiviFlux_MethodePaiement.Text = "Virement"
        Frame3SMR_SuiviFlux_PaiementImmediat.Text = "-"
        Frame3SMR_SuiviFlux_ReferenceClient.Text = "-"
        Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Text = "-"
        Frame3SMR_SuiviFlux_DateDExpiration.Text = "-"
        Frame3SMR_SuiviFlux_DatePaiement.Text = "--"
        Frame3SMR_SuiviFlux_MontantPaye.Text = "--"

        ' The filter is DRE_NUM, but only the first returned row is used below, so ORDER BY
        ' DEST_CODE decides which row wins if several share the number.
        SQL = "SELECT * " & "FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.DRE_NUM=" & gintIdElementSelectionne & " ORDER BY DEMANDE_REGLEMENT.DEST_CODE;"
        dtDonneesDRE = BaseDeDonnees.RecupererDonneesBase(SQL, ListeModule.ModuleSEPAmailRUBIS.BDD)

        ' With no row, the defaults set above stay on screen; the history query further down still
        ' runs.
        If dtDonneesDRE IsNot Nothing AndAlso dtDonneesDRE.Rows.Count > 0 Then
            Dim drDonnees As DataRow = dtDonneesDRE.Rows(0)
            ' The date is shown as the first 10 characters of its string form, so the displayed
            ' layout depends on how the value converts to text.
            Frame3SMR_SuiviFlux_DerniereModification.Text = If(TurboDLL.General.IsEmpty(drDonnees("DATE_LAST_ETAT"), True), "Non définie", Left(CStr(drDonnees("DATE_LAST_ETAT")), 10))

            If Not IsEmpty(drDonnees("DRE_EXPIRATION"), True) Then
                Dim dteExpiration As Date = TransformeCDateTime(drDonnees("DRE_EXPIRATION"))
                ' Ceiling rounds the remaining days up. Expiring in 2.3 days gives 3 and shows
                ' "dans 3 jour(s)". Expired 0.4 days ago gives -0.4, which rounds to 0 and shows
                ' "aujourd'hui". Expired 1.5 days ago gives -1, which shows "il y a 1 jour(s)".
                ' Any expiry up to one full day in the past therefore counts as today.
                Dim intNbJours As Integer = Math.Ceiling((dteExpiration - Date.Now).TotalDays)

                If intNbJours = 0 Then
                    'Expire Aujourd'hui
                    Frame3SMR_SuiviFlux_DateDExpiration.Text = dteExpiration.ToShortDateString() & " (" & Traduire("aujourd'hui") & ")"
                Else
                    ' A positive count reads as future ("dans") and a negative one as past ("il y
                    ' a"); Math.Abs removes the sign from the number shown.
                    Frame3SMR_SuiviFlux_DateDExpiration.Text = dteExpiration.ToShortDateString() _
                                        & If(intNbJours > 0, " (" & Traduire("dans") & " ", " (" & Traduire("il y a") & " ") _
                                        & CStr(Math.Abs(intNbJours)) & " " & Traduire("jour(s)") & ")"
                End If
            End If

            'Etat DRE
            Dim strEtatDRE As String = "En Attente"
            If Not IsEmpty(drDonnees("ETAT_DRE"), True) Then
                ' ETAT_DRE is matched against the enum member names as text, so the column must
                ' hold those exact names to be translated.
                Select Case drDonnees("ETAT_DRE").ToString
                    Case SMREnumEtatDRE.EN_ATTENTE.ToString
                        ' A pending request is flagged as possibly expired if its expiration date
                        ' has passed. When there is no expiration date, it is flagged once 17 days
                        ' have passed since DRE_EXECUTION. In every other case it keeps "En
                        ' Attente".
                        If Not IsEmpty(drDonnees("DRE_EXPIRATION"), True) AndAlso TransformeCStr(drDonnees("DRE_EXPIRATION"), False, True) < Date.Now Then
                            'Une demande de règlement ne peut passer que apres en Attente qu'a Expirée
                            strEtatDRE = "Expiration possible, pas d'information reçue"
                        ElseIf IsEmpty(drDonnees("DRE_EXPIRATION"), True) AndAlso Not IsEmpty(drDonnees("DRE_EXECUTION"), True) AndAlso CDate(TransformeCStr(drDonnees("DRE_EXECUTION"), False, True)).AddDays(17) < Date.Now Then
                            'Une demande de règlement ne peut passer que apres en Attente qu'a Expirée
                            strEtatDRE = "Expiration possible, pas d'information reçue"
                        End If
                    Case SMREnumEtatDRE.EXPIRE.ToString
                        strEtatDRE = "Expirée"
                    Case SMREnumEtatDRE.ACCEPTE.ToString
                        strEtatDRE = "Acceptée"
                    Case SMREnumEtatDRE.REFUSE.ToString
                        strEtatDRE = "Refusée"
                    Case SMREnumEtatDRE.ACCEPTE_PARTIEL.ToString
                        strEtatDRE = "Acceptée partiellement"
                    Case SMREnumEtatDRE.ERREUR_TECHNIQUE.ToString
                        strEtatDRE = "Erreur technique"
                    Case Else
                        ' An unrecognised state is shown as its raw column value rather than
                        ' hidden.
                        strEtatDRE = CStr(drDonnees("ETAT_DRE"))
                End Select
            End If
            Frame3SMR_SuiviFlux_EtatDRE.Text = strEtatDRE

            ' The decision date comes from DATE_ACCEPTE, passed through CutString with a length of
            ' 10. A null value leaves "-".
            Frame3SMR_SuiviFlux_DateDeDecision.Text = If(IsEmpty(drDonnees("DATE_ACCEPTE"), True), "-", TurboDLL.General.CutString(TurboDLL.General.TransformeCStr(drDonnees("DATE_ACCEPTE"), False, True), 10))
            If Not IsEmpty(drDonnees("DATE_PAYE"), True) Then
                ' Without DATE_PAYE, the label keeps its "--" default, as does the amount below.
                Frame3SMR_SuiviFlux_DatePaiement.Text = TransformeCDateTime(drDonnees("DATE_PAYE")).ToShortDateString()
            End If

            If Not IsEmpty(drDonnees("MONTANT_PAYE"), True) Then
                Frame3SMR_SuiviFlux_MontantPaye.Text = TurboDLL.General.FormaterMontant(
                    TransformeCStr(drDonnees("MONTANT_PAYE"), False, True), 2) & " EUR"
            End If

            'Mise à jour Informations complementaires via DRE_PARAMS_DIVERS, si existe
            If Not IsEmpty(drDonnees("DRE_PARAMS_DIVERS"), True) Then
                ' Every remaining label in this block is read from the hashtable parsed out of
                ' DRE_PARAMS_DIVERS. When that column is empty, the method stays "Virement", the
                ' immediate-payment label stays "-" and the rebate stays "-".
                Dim hshParamsDiverses As Hashtable = stringToHashTable(TransformeCStr(drDonnees("DRE_PARAMS_DIVERS"), False, True))
                Dim sbRef As New StringBuilder
                ' Keys CUSTOMER_REFERENCE_0 through CUSTOMER_REFERENCE_10 (11 keys) are checked in
                ' order. Each one found adds a line, so several references appear stacked and the
                ' text ends with a line break. Higher indices are ignored.
                For intIndex As Integer = 0 To 10 Step 1
                    If hshParamsDiverses.ContainsKey("CUSTOMER_REFERENCE_" & intIndex) Then
                        sbRef.AppendLine(hshParamsDiverses("CUSTOMER_REFERENCE_" & intIndex))
                    End If
                Next

                Dim strRef As String = sbRef.ToString
                ' If no reference key was present, the builder is empty and the label keeps "-".
                If Not IsEmpty(strRef, True) Then
                    Frame3SMR_SuiviFlux_ReferenceClient.Text = strRef
                End If

                'Mise à jour Paiement Immédiat, si existe
                If hshParamsDiverses.ContainsKey("TRF_NATURE") Then
                    ' Only the exact text "IMMED" yields "oui"; any other TRF_NATURE value yields
                    ' "non".
                    Frame3SMR_SuiviFlux_PaiementImmediat.Text = If(TurboDLL.General.TransformeCStr(hshParamsDiverses("TRF_NATURE"), False, True) = "IMMED", "oui", "non")
                Else
                    Frame3SMR_SuiviFlux_PaiementImmediat.Text = "-"
                End If

                'Mise à jour Remise sur paiement initial, si existe
                If hshParamsDiverses.ContainsKey("IMM_PMT_REBATE") Then
                    ' Unlike the "-" default used when there are no parameters at all, a parameter
                    ' set without IMM_PMT_REBATE shows "Aucune".
                    Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(hshParamsDiverses("IMM_PMT_REBATE"), False, True), 2) & " EUR"
                Else
                    Frame3SMR_SuiviFlux_RemiseSurPaiementInitial.Text = "Aucune"
                End If

                'Mise à jour Méthode de paiement par défaut (Virement pendant l'accpetation ...)
                If hshParamsDiverses.ContainsKey("PAIEMENT_IMMEDIAT_ACCEPTE") AndAlso TurboDLL.General.TransformeCStr(hshParamsDiverses("PAIEMENT_IMMEDIAT_ACCEPTE"), False, True) = "True" Then
                    ' This runs after the TRF_NATURE check, so the label shows "oui" when
                    ' PAIEMENT_IMMEDIAT_ACCEPTE is the exact text "True". Otherwise it keeps the
                    ' value derived from TRF_NATURE, or "-" when that key is absent.
                    Frame3SMR_SuiviFlux_PaiementImmediat.Text = "oui"
                ElseIf Not hshParamsDiverses.ContainsKey("TRF_NATURE") Then
                    Frame3SMR_SuiviFlux_PaiementImmediat.Text = "-"
                End If

                'Mise à jour Méthode de paiement, si existe (et si le banquier accepte le paiement immédiat)
                Dim strMethodePaiement As String = "Virement"
                ' An absent key, or a mode other than CHK, CARD, TRF or DD, leaves plain
                ' "Virement". For the known modes, a non-empty detail is appended with no space,
                ' for example "Chèque(Ref : X)".
                If hshParamsDiverses.ContainsKey("MODE_PAIEMENT_ACCEPTE") Then
                    Dim strModePaiement As String = TurboDLL.General.TransformeCStr(hshParamsDiverses("MODE_PAIEMENT_ACCEPTE"), False, True)
                    Select Case strModePaiement
                        Case "CHK"
                            strMethodePaiement = "Chèque"
                            If hshParamsDiverses.ContainsKey("REFERENCE_PAIEMENT_INTERNE") Then
                                strMethodePaiement &= If(IsEmpty(hshParamsDiverses("REFERENCE_PAIEMENT_INTERNE"), True), "", "(Ref : " & TurboDLL.General.TransformeCStr(hshParamsDiverses("REFERENCE_PAIEMENT_INTERNE"), False, True) & ")")
                            End If
                        Case "CARD"
                            strMethodePaiement = "Carte Bancaire"
                            If hshParamsDiverses.ContainsKey("NUMERO_CARTE") Then
                                strMethodePaiement &= If(IsEmpty(hshParamsDiverses("NUMERO_CARTE"), True), "", "(Num CB : " & TurboDLL.General.TransformeCStr(hshParamsDiverses("NUMERO_CARTE"), False, True) & ")")
                            End If
                        Case "TRF"
                            strMethodePaiement = "Virement"
                            If hshParamsDiverses.ContainsKey("IBAN_DESTINATAIRE_FINAL") Then
                                strMethodePaiement &= If(IsEmpty(hshParamsDiverses("IBAN_DESTINATAIRE_FINAL"), True), "", "(IBAN Final : " & TurboDLL.General.TransformeCStr(hshParamsDiverses("IBAN_DESTINATAIRE_FINAL"), False, True) & ")")
                            End If
                        Case "DD"
                            strMethodePaiement = "Prélèvement"
                            If hshParamsDiverses.ContainsKey("REFERENCE_PAIEMENT_INTERNE") Then
                                strMethodePaiement &= If(TurboDLL.General.IsEmpty(hshParamsDiverses("REFERENCE_PAIEMENT_INTERNE"), True), "", "(Ref : " & TurboDLL.General.TransformeCStr(hshParamsDiverses("REFERENCE_PAIEMENT_INTERNE"), False, True) & ")")
                            End If
                    End Select
                End If

                Frame3SMR_SuiviFlux_MethodePaiement.Text = strMethodePaiement
            End If
        End If


        ' récupérations Historique
        Dim strSQLHistorique As String = "SELECT DATE_INFO, PROFIL_SE, LIBELLE_INFO, TYPE_INFO, TYPE_ACTION, LIBELLE_ACTION FROM HISTO_DRE WHERE DRE_NUM = " & gintIdElementSelectionne

        ' The history is loaded by DRE_NUM alone and bound as a whole table, so the grid shows
        ' every history line for the request in the order the database returns them.
        dtHistoDRE = BaseDeDonnees.RecupererDonneesBase(strSQLHistorique, ListeModule.ModuleSEPAmailRUBIS.BDD)
        gcFrame3SMR_SuiviFlux.DataSource = dtHistoDRE

    End Sub

#End Region


#Region "SMR Historique"


    ''' <summary>
    ''' Reads the row selected in the header grid, refreshes the detail grid, and then fills the
    ''' creation date and the count from that refreshed state.
    ''' </summary>
    Public Sub MAJDetailSMR_HISTORIQUE()

        'Déclarations variables locales
        Dim ViewDataGrid As GridView
        Dim rowData As DataRow

        'Datagrid lié au Header: repasser sur le détail pour afficher les bonnes infos.
        ViewDataGrid = DatagridRecupererView()
        rowData = DataGridRecupererLigneSelectionnee(ViewDataGrid)

        ' Runs before the count below, which reads the detail view's data source.
        DetailRemplirRafraichirDatagrid()

        ' A null REDRE_CREATION shows an empty label; otherwise the value is formatted as
        ' day/month/year.
        lblFrame3SMRHistoriqueRemiseCreeeLe.Text = IIf(
            rowData("REDRE_CREATION") IsNot DBNull.Value, Format(rowData("REDRE_CREATION"), "dd/MM/yyyy"), "").ToString

        ' The count is taken from the underlying DataTable, so it counts all of the table's rows
        ' regardless of any filter on the DataView.
        lblFrame3SMRHistoriqueNombreSMRs.Text = TryCast(DetailRecupererView.DataSource, DataView).Table.Rows.Count.ToString

    End Sub

    ''' <summary>
    ''' Complementary information has no labels of its own here; only the detail grid is refreshed.
    ''' </summary>
    Public Sub MAJDetailSMR_INFORMATIONS_COMPLEMENTAIRES()

        DetailRemplirRafraichirDatagrid()

    End Sub

    ''' <summary>
    ''' Loads the selected pending direct debit from DEBIT_DIRECT and fills the debtor, bank and
    ''' amount labels. It also looks up the economic code in a separate database.
    ''' </summary>
    Public Sub MAJDetailSDD_B2B_EN_ATTENTE()

        Dim SQL As String

        Dim dtDonneesSdd As New DataTable
        Dim dtDonneesEco As New DataTable

        Dim strIBAN As String = ""
        SQL = "SELECT * " & "FROM DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM=" & gintIdElementSelectionne & " ORDER BY DEBIT_DIRECT.Dest_CODE;"

        dtDonneesSdd = BaseDeDonnees.RecupererDonneesBase(SQL, ListeModule.ModuleSEPADebitDirectB2B.BDD)

        ' The equivalent caption is blanked on every call, because it is only filled again below
        ' when the equivalent display is enabled.
        lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Text = " "

        ' When no row is found, the labels keep whatever text they held from the previous
        ' selection, since only the caption above is reset.
        If dtDonneesSdd IsNot Nothing AndAlso dtDonneesSdd.Rows.Count > 0 Then
            ' Each IIf maps DBNull to an empty string and then calls ToString. IIf evaluates both
            ' of its arguments before choosing one.
            lblFrame3SDD_B2BEnAttenteDetailDestCodeDest.Text = IIf(dtDonneesSdd.Rows(0).Item("DEST_CODE") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DEST_CODE"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestNomdEST.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_RS") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_RS"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_AGENCE") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_AGENCE"), "").ToString
            ' The IBAN is formatted by GeneralFormaterIbanBban with the arguments 1 and "FR"
            ' before display.
            strIBAN = GeneralFormaterIbanBban(CStr(dtDonneesSdd.Rows(0).Item("DD_IBAN")), 1, "FR")
            lblFrame3SDD_B2BEnAttenteDetailDestIBAN.Text = IIf(strIBAN IsNot DBNull.Value, strIBAN, "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_AD1") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_AD1"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_AD2") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_AD2"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestEmail.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_Dest_MAIL") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_Dest_MAIL"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestReference.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_DEST_REF") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_DEST_REF"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_DEST_CODEPAYS") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_DEST_CODEPAYS"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestNomBanque.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_BQE_NOM") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_BQE_NOM"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestBIC.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_BQE_BIC") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_BQE_BIC"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailDestCodePays.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_BQE_CODEPAYS") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_BQE_CODEPAYS"), "").ToString


            ' The amount is formatted with 2 decimals and suffixed " EUR"; a null amount leaves
            ' the label empty.
            lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value,
                                                                                          TurboDLL.General.FormaterMontant(CStr(dtDonneesSdd.Rows(0).Item("DD_MONTANT")), 2) & " " & "EUR", "").ToString

            ' The equivalent is DD_MONTANT multiplied by ValeurEuro, formatted with 2 decimals and
            ' labelled FRF. It appears only when gblnAfficherEquivalent is set.
            If General.gblnAfficherEquivalent Then
                lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value,
                                                                                     TurboDLL.General.FormaterMontant(CStr(CDbl(dtDonneesSdd.Rows(0).Item("DD_MONTANT")) * CDbl(ValeurEuro)), 2) & " " & "FRF", "").ToString

            End If

            If Not dtDonneesSdd.Rows(0).Item("DD_EXECUTION") Is DBNull.Value Then
                ' The execution date keeps its first 10 characters.
                lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_EXECUTION") IsNot DBNull.Value, Left(dtDonneesSdd.Rows(0).Item("DD_EXECUTION"), 10), "").ToString
            Else
                ' A null execution date shows the translated "Non définie" instead of an empty
                ' label.
                lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev.Text = Traduire("Non définie")
            End If

            lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_REF_ID") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_REF_ID"), "").ToString
            lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_CODEPAYS_BDF") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_CODEPAYS_BDF"), "").ToString

            ' Single quotes in DD_ECO are doubled before being embedded in the SQL literal. A null
            ' code queries for an empty code, and that result decides whether the label shows a
            ' code or the fallback.
            If Not IsDBNull(dtDonneesSdd.Rows(0).Item("DD_ECO")) Then
                SQL = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" & CStr(dtDonneesSdd.Rows(0).Item("DD_ECO")).Replace("'", "''") & "';"
            Else
                SQL = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='';"
            End If

            ' Economic codes are read from the BPEURO database, not from the direct-debit module's
            ' database used above.
            dtDonneesEco = BaseDeDonnees.RecupererDonneesBase(SQL, BaseDeDonnees.ListeBDD.BPEURO)

            If dtDonneesEco IsNot Nothing AndAlso dtDonneesEco.Rows.Count > 0 Then
                ' Displays the first matching row as "Code - Libelle".
                lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Text = dtDonneesEco.Rows(0).Item("Code") & " - " & dtDonneesEco.Rows(0).Item("Libelle")
            Else
                ' Shown whenever the lookup returns no row, including when DD_ECO was null.
                lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco.Text = Traduire(" Non renseigné")
            End If
            ' The remittance information DD_RI goes to a memo editor; a null value clears it to an
            ' empty string.
            meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif.Text = IIf(dtDonneesSdd.Rows(0).Item("DD_RI") IsNot DBNull.Value, dtDonneesSdd.Rows(0).Item("DD_RI"), "").ToString

        End If


    End Sub

#End Region

End Module
