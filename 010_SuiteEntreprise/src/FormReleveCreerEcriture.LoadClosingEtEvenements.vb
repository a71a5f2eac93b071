' Drives a dialog that creates or edits one bank statement entry, on either an actual or a
' forecast basis, and handles its closing. On load, the company and account combos are filled
' according to the selected tree node and intEtat, the date bounds are set, and the values carried
' by objCreationEcriture are applied. On closing, the entry is validated and then either saved or
' handed back through Tag. The combo handlers rely on blnActiverEventCboSelectChanged, which is
' cleared while combos are filled in code so that one combo's handler does not refill or reset
' another. The operation type sets which amount signs are allowed, and the recurrence controls
' switch their panels and labels on and off.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesDonnees
Imports TurboDLL.ElementsGraphiques
Imports TurboDLL.IntegrationDonnees
Imports System.ComponentModel
Imports System.Threading

Partial Public Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs in a fixed order: combos with events suppressed, then date bounds, then account fields
    ''' and operation types, then setup for each state, then events re-enabled, and only after that
    ''' the incoming values and the snapshot taken by SauvegarderDonnees.
    ''' </summary>
    Private Sub FormReleveCreerEcriture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Receives the company code read back from DOMICILIATION_SOCIETE; VB is case-insensitive,
        ' so intIDSociete below is this same local.
        Dim intIdSociete As Integer

        ' When only forecast entries are allowed, the actual-entry option cannot be picked.
        If blnEcrPrevUniquement Then
            radEcr.Enabled = False
        Else
            radEcr.Enabled = True
        End If

        ' Both dates default to today; later steps for modification, integration or
        ' objCreationEcriture may overwrite them.
        dtpDate.DateTime = Today
        dtpDateValeur.DateTime = Today

        ' RECUPERATION DU COMPTE SELECTIONNE
        blnActiverEventCboSelectChanged = False

        ' Combo-change events are off at this point (flag cleared just above). There are four
        ' branches: the detailed cash table node, the reconciliation node, a form opened from
        ' reconciliation under another node, and any other node, where the combos are hidden.
        If gstrNoeudSelectionne.CompareTo(ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE) = 0 Then
            ' The account is taken from DOS_CODE of the grid's selected row, and its company is
            ' looked up in DOMICILIATION_SOCIETE.
            If intEtat = MODIFICATION Then
                Dim drEcriture As DataRow
                Dim oView As DevExpress.XtraGrid.Views.Grid.GridView
                oView = Details.DetailRecupererView
                drEcriture = Details.DetailRecupererLigneSelectionnee(oView)

                If IsNothing(drEcriture) = False Then
                    If drEcriture.ItemArray.Length > 0 Then
                        intIdCompte = drEcriture.Item("DOS_CODE") ' on récupere l'id du compte de la ligne selectionnée 
                        ' ON RECUPERE L'ID DE LA SOCIETE
                        Dim strRequeteIDSociete As String = "SELECT SOC_CODE " & _
                                                          "FROM DOMICILIATION_SOCIETE " & _
                                                          "WHERE DOS_CODE =" & intIdCompte.ToString

                        Dim rsIDSociete As DataTable
                        rsIDSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteIDSociete, ModuleSociete.BDD)

                        ' Both combos are filled only when exactly one company row comes back; no
                        ' row or several rows leave them unfilled.
                        If IsNothing(rsIDSociete) = False AndAlso rsIDSociete.Rows.Count = 1 Then
                            intIDSociete = rsIDSociete.Rows(0).Item("SOC_CODE") ' on récupere l'id de la société de la ligne selectionnée 

                            ' REMPLIR COMBO SOCIETE
                            ' ***********************
                            RemplirComboSociete(intIDSociete)

                            ' REMPLIR COMBO COMPTE
                            ' *********************
                            RemplirComboCompte(intIdCompte)
                        End If
                    End If
                End If
            Else
                ' REMPLIR COMBO SOCIETE
                ' ***********************
                Dim arrParams() As String = Split(strParametres(3), ",")
                ' strParametres(3) may list several accounts. For example, "12,15" splits into two
                ' items, so no account is preselected (-1); "12" alone gives intIdCompte = 12 by
                ' implicit conversion.
                If arrParams.Length > 1 Then
                    intIdCompte = -1
                Else
                    intIdCompte = strParametres(3)
                End If
                RemplirComboSociete(strParametres(1))
                ' An account chosen explicitly on objCreationEcriture (any value above -1)
                ' overrides the value taken from the parameters.
                If Not objCreationEcriture Is Nothing AndAlso objCreationEcriture.IdCompteSelectionne > -1 Then
                    intIdCompte = objCreationEcriture.IdCompteSelectionne
                End If
                RemplirComboCompte(intIdCompte)
            End If


            cboCompteBancaire.Visible = True
            cboSociete.Visible = True
        ElseIf gstrNoeudSelectionne.CompareTo(ModuleTresorerie.TRESO_RAPPROCHEMENT) = 0 Then
            ' In reconciliation, the account comes from objDonneesIntegration. A DOS_CODE of -1
            ' fills both combos with no preselection instead of looking up a company.
            If intEtat = MODIFICATION Then
                If Not objDonneesIntegration Is Nothing Then
                    intIdCompte = objDonneesIntegration.Item("DOS_CODE") ' on récupere l'id du compte de la ligne selectionnée 
                    If intIdCompte <> -1 Then
                        ' ON RECUPERE L'ID DE LA SOCIETE
                        Dim strRequeteIDSociete As String = "SELECT SOC_CODE " & _
                                                          "FROM DOMICILIATION_SOCIETE " & _
                                                          "WHERE DOS_CODE =" & intIdCompte.ToString

                        Dim rsIDSociete As DataTable
                        rsIDSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteIDSociete, ModuleSociete.BDD)

                        If IsNothing(rsIDSociete) = False AndAlso rsIDSociete.Rows.Count = 1 Then
                            intIDSociete = rsIDSociete.Rows(0).Item("SOC_CODE") ' on récupere l'id de la société de la ligne selectionnée 

                            ' REMPLIR COMBO SOCIETE 
                            ' ***********************
                            RemplirComboSociete(intIDSociete)

                            ' REMPLIR COMBO COMPTE 
                            ' *********************
                            RemplirComboCompte(intIdCompte)
                        End If
                    Else
                        RemplirComboSociete(-1)
                        RemplirComboCompte(-1)
                    End If
                End If
                cboCompteBancaire.Visible = True
                cboSociete.Visible = True
            ElseIf intEtat = NOUVEAU Then
                If Not objDonneesIntegration Is Nothing Then
                    intIdCompte = objDonneesIntegration.Item("DOS_CODE") ' on récupere l'id du compte de la ligne selectionnée 
                    If intIdCompte <> -1 Then
                        ' ON RECUPERE L'ID DE LA SOCIETE
                        Dim strRequeteIDSociete As String = "SELECT SOC_CODE " & _
                                                          "FROM DOMICILIATION_SOCIETE " & _
                                                          "WHERE DOS_CODE =" & intIdCompte.ToString

                        Dim rsIDSociete As DataTable
                        rsIDSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteIDSociete, ModuleSociete.BDD)

                        If IsNothing(rsIDSociete) = False AndAlso rsIDSociete.Rows.Count = 1 Then
                            intIDSociete = rsIDSociete.Rows(0).Item("SOC_CODE") ' on récupere l'id de la société de la ligne selectionnée 

                            ' REMPLIR COMBO SOCIETE 
                            ' ***********************
                            RemplirComboSociete(intIDSociete)

                            ' REMPLIR COMBO COMPTE 
                            ' *********************
                            RemplirComboCompte(intIdCompte)
                        End If
                    Else
                        RemplirComboSociete(-1)
                        RemplirComboCompte(-1)
                    End If
                End If
                cboCompteBancaire.Visible = True
                cboSociete.Visible = True
            Else
                ' In any other state this branch reads objCreationEcriture without a null check. A
                ' label containing "CORRECTION RELEVE" blocks the New button.
                If objCreationEcriture.Libelle.Contains("CORRECTION RELEVE") Then
                    btnNouveau.Enabled = False
                End If

                ' A single id preselects that company. For example, "4" gives one item and selects
                ' 4, while "4,7" gives two items and no preselection.
                If objCreationEcriture.ListeIDSociete.Split(",").Length = 1 Then
                    RemplirComboSociete(objCreationEcriture.ListeIDSociete)
                Else
                    RemplirComboSociete(-1)
                End If
                
                ' With several accounts, intIdCompte becomes -1 and the account combo is not
                ' filled here.
                If objCreationEcriture.ListeIDCompte.Split(",").Length = 1 Then
                    RemplirComboCompte(objCreationEcriture.ListeIDCompte)
                    intIdCompte = objCreationEcriture.ListeIDCompte
                    
                Else
                    intIdCompte = -1
                End If
                
                txtLibelle.Text = objCreationEcriture.Libelle
            End If
        ElseIf blnIsFromRapprochement Then
            If intEtat = MODIFICATION Then
                If Not objDonneesIntegration Is Nothing Then
                    intIdCompte = objDonneesIntegration.Item("DOS_CODE") ' on récupere l'id du compte de la ligne selectionnée 
                    If intIdCompte <> -1 Then
                        ' ON RECUPERE L'ID DE LA SOCIETE
                        Dim strRequeteIDSociete As String = "SELECT SOC_CODE " & _
                                                          "FROM DOMICILIATION_SOCIETE " & _
                                                          "WHERE DOS_CODE =" & intIdCompte.ToString

                        Dim rsIDSociete As DataTable
                        rsIDSociete = BaseDeDonnees.RecupererDonneesBase(strRequeteIDSociete, ModuleSociete.BDD)

                        If IsNothing(rsIDSociete) = False AndAlso rsIDSociete.Rows.Count = 1 Then
                            intIDSociete = rsIDSociete.Rows(0).Item("SOC_CODE") ' on récupere l'id de la société de la ligne selectionnée 

                            ' REMPLIR COMBO SOCIETE 
                            ' ***********************
                            RemplirComboSociete(intIDSociete)

                            ' REMPLIR COMBO COMPTE 
                            ' *********************
                            RemplirComboCompte(intIdCompte)
                        End If
                    Else
                        RemplirComboSociete(-1)
                        RemplirComboCompte(-1)
                    End If
                End If
                cboCompteBancaire.Visible = True
                cboSociete.Visible = True
            Else
                If objCreationEcriture.Libelle.Contains("CORRECTION RELEVE") Then
                    btnNouveau.Enabled = False
                End If

                If objCreationEcriture.ListeIDSociete.Split(",").Length = 1 Then
                    RemplirComboSociete(objCreationEcriture.ListeIDSociete)
                Else
                    RemplirComboSociete(-1)
                End If
                
                If objCreationEcriture.ListeIDCompte.Split(",").Length = 1 Then
                    RemplirComboCompte(objCreationEcriture.ListeIDCompte)
                    intIdCompte = objCreationEcriture.ListeIDCompte
                Else
                    intIdCompte = -1
                End If
                
                txtLibelle.Text = objCreationEcriture.Libelle
            End If
        Else
            ' For any other node the account cannot be chosen; it is fixed by strParametres(17).
            cboCompteBancaire.Visible = False
            cboSociete.Visible = False

            intIdCompte = strParametres(17)

        End If
        
        ' on redimentionne la date min de creation d'ecriture en fonction de celle du plus vieux exercice ouvert
        If intEtat <> INTEGRATION Then
            ' Outside integration, the operation date ranges from RecupererDateMinEcriture to now
            ' plus gintNbMaxAnneeEcriture years; with 2, for example, the upper bound is two years
            ' ahead. The value date and last-recurrence pickers share these bounds.
            Dim mindate As Date = RecupererDateMinEcriture()

            dtpDate.Properties.MinValue = mindate
            dtpDate.Properties.MaxValue = Date.Now.AddYears(gintNbMaxAnneeEcriture)

            dtpDateValeur.Properties.MinValue = dtpDate.Properties.MinValue
            dtpDateValeur.Properties.MaxValue = dtpDate.Properties.MaxValue
            dtpDernierEcr.Properties.MinValue = dtpDate.Properties.MinValue
            dtpDernierEcr.Properties.MaxValue = dtpDate.Properties.MaxValue

        End If
                
        ' Called only after intIdCompte is settled by the branches above, since these fills depend
        ' on the selected account.
        RemplirChampsCompte()
        RemplirComboTypeOperation()

        'Initialisations des données
        radDureeNbTotalEcr.Checked = True

        ' Recurrence defaults: count mode, last date today and periodicity index 2, which
        ' cboPerodicite_SelectedIndexChanged maps to a month/year mask.
        dtpDernierEcr.DateTime = Today
        cboPerodicite.SelectedIndex = 2

        ' SELON L ETAT ON AFFICHE LE FORMULAIRE 
        ' **************************************

        Select Case intEtat
            ' Modification locks the actual/forecast choice to whichever the loaded entry uses,
            ' and recurrence cannot be changed.
            Case MODIFICATION

                Me.Text = Traduire("Modification d'écriture")
                RemplirChampsEcriture()
                btnNouveau.Enabled = False

                ' Si écriture estimée, désactiver tous les choix autres que "Estimée"
                If radEcr.Checked = True Then
                    radPrev.Enabled = False
                End If

                ' Si écriture prévisionnelle, désactiver tous les choix autres que "Prévisionnelle"
                If radPrev.Checked = True Then
                    radEcr.Enabled = False
                End If

                ' recurrence, on peut pas modifier car il faut modifier une des premières ecriture pour que ou meme lancer un traitement pour cela
                chkRecurrence.Enabled = False
            ' Integration loads values from the integrated data and forces a forecast entry with
            ' no recurrence; the window title is left unchanged.
            Case INTEGRATION

                RemplirChampsEcritureIntegree()

                btnNouveau.Enabled = False

                ' Afficher uniquement écriture prévisionnelle
                radPrev.Checked = True
                radEcr.Enabled = False
                ' Pas de récurrence
                gbxRecurrence.Enabled = False

            ' A new entry starts editable and as a forecast. When it comes from reconciliation,
            ' TypeEcriture 1 selects an actual entry instead.
            Case NOUVEAU

                Me.Text = Traduire("Nouvelle écriture")

                txtMontant.init()

                blnEcrModifiable = True

                ' UNE ECRITURE INTEGREE EST FORCEMENT PREVISIONNELLE
                radPrev.Checked = True
                If blnIsFromRapprochement Then
                    If objCreationEcriture.TypeEcriture = 1 Then
                        radEcr.Checked = True
                    Else
                        radPrev.Checked = True
                    End If
                End If

                ' Set while combo events are still off, so the amount sign is not adjusted here.
                ' The runtime type of the edit value then decides whether TypeOperation is
                ' converted to an integer or to a string.
                cboTypeOperation.EditValue = 0

                If Not IsNothing(objCreationEcriture) Then
                    dtpDate.EditValue = objCreationEcriture.DateOperation
                    dtpDateValeur.EditValue = objCreationEcriture.DateValeur
                    If cboTypeOperation.EditValue.GetType Is GetType(Integer) Then
                        cboTypeOperation.EditValue = TransformeCInt(objCreationEcriture.TypeOperation, 0)
                    Else
                        cboTypeOperation.EditValue = TransformeCStr(objCreationEcriture.TypeOperation)
                    End If
                End If

        End Select

        ' The company caption comes from strParametres(0) whenever parameters were passed.
        If Not strParametres Is Nothing Then
            txtSociete.Text = strParametres(0)
        End If

        ' From here on, changes made in code to the combos or the type trigger their handlers
        ' again.
        blnActiverEventCboSelectChanged = True

        ' The amount from objCreationEcriture is always applied; the text fields are applied only
        ' when the incoming value is not empty, so earlier values are kept.
        If Not objCreationEcriture Is Nothing Then
            txtMontant.Text = objCreationEcriture.Montant
            If Not IsEmpty(objCreationEcriture.NumeroPiece, True) Then
                txtNumPiece.Text = objCreationEcriture.NumeroPiece
            End If
            If Not IsEmpty(objCreationEcriture.Libelle, True) Then
                txtLibelle.Text = objCreationEcriture.Libelle
            End If
            If Not IsEmpty(objCreationEcriture.Reference, True) Then
                txtReference.Text = objCreationEcriture.Reference
            End If
            If Not IsEmpty(objCreationEcriture.Commentaire, True) Then
                txtCommentaire.Text = objCreationEcriture.Commentaire
            End If
        End If

        'Sauvegarde des données 
        SauvegarderDonnees()

        'Afficher la fenetre
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' On OK, the entry is validated and then saved or returned. On Cancel with pending changes,
    ''' the user is asked what to do. Setting e.Cancel keeps the form open.
    ''' </summary>
    Private Sub FormReleveCreerEcriture_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Retour As Integer
        Dim strListeValeurs() As String

        Dim strIdTypeOpe As String
        Dim drTypeOpe() As DataRow
        Dim strOrderBy As String
        Dim frmAttenteUtilisateur As FormAttenteUtilisateur


        ' METTRE A JOUR LA GRILLE APRES CHAQUE FERMETURE
        Dim blnNouveauMontant As Boolean
        Dim intReponse As MsgBoxResult

        ' Reached on OK, or through GoTo Valider when the user answers Yes from the Cancel branch.
        If DialogResult = Windows.Forms.DialogResult.OK Then
Valider:
            ' FORCER LE "NEED FRESH" POUR Mettre AJOUR LE SOLDE DE DEPART car si utilisateur fait enregistrer brouillard + enregistrer ecriture
            gblnNeedRefresh = True
            ' Test Validation Champs 
            ' ************************
            Retour = TestValidationChamps()

            ' A result of -1 leaves without setting e.Cancel, so the form closes without saving.
            If Retour = -1 Then Exit Sub

            ' A positive result is a message code; closing is cancelled so the user can correct
            ' the fields.
            If Retour > 0 Then
                AlerteAfficherMessage(Retour)
                e.Cancel = True

            Else
                ' In integration nothing is saved here. The values go back through Tag as an array
                ' in a fixed order: label, reference, type id, type text, amount, date, value
                ' date, piece number, comment. strId stays "91" when nothing replaces it.
                If intEtat = INTEGRATION Then
                    Dim strId As String = "91"

                    If cboTypeOperation.EditValue Is Nothing = False Then
                        ' In detailed mode the combo value is the id itself. Otherwise
                        ' TYPE_OPE_DEFAUT is read from the row matching CODE_OPE_COMBO; with no
                        ' row or a DBNull value, "91" is kept.
                        If gblnCreationEcritureDetaille Then
                            strId = "" & TransformeCStr(cboTypeOperation.EditValue) & ""
                        Else
                            strIdTypeOpe = "CODE_OPE_COMBO = '" & TransformeCStr(cboTypeOperation.EditValue) & "'"
                            strOrderBy = "CODE_OPE_COMBO"
                            drTypeOpe = objTableTypesOperations.Select(strIdTypeOpe, strOrderBy)
                            If Not drTypeOpe Is Nothing AndAlso drTypeOpe.Length <> 0 AndAlso Not drTypeOpe(0).Item("TYPE_OPE_DEFAUT") Is DBNull.Value Then
                                strId = "" & (drTypeOpe(0).Item("TYPE_OPE_DEFAUT")).ToString & ""
                            End If
                        End If

                    End If
                    strListeValeurs = {txtLibelle.Text, txtReference.Text, strId, cboTypeOperation.Text, txtMontant.Text, dtpDate.DateTime, dtpDateValeur.DateTime, txtNumPiece.Text, txtCommentaire.Text}

                    Me.Tag = strListeValeurs

                    ' Reasserted because arriving through GoTo from the Cancel branch would
                    ' otherwise leave DialogResult as Cancel for the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Exit Sub
                Else
                    'Récuperation de l'id de l'élément (compte) séléctionné
                    If Enregistrer() = False Then
                        e.Cancel = True
                    Else
                        ' Publishes the saved entry's id globally before the views are refreshed.
                        gintIdElementSelectionne = intIdEcriture
                        ' For the detailed cash table, a modal wait form runs and is disposed, and
                        ' the current node is recorded as the previous one.
                        If gstrNoeudSelectionne.CompareTo(ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE) = 0 Then
                            frmAttenteUtilisateur = New FormAttenteUtilisateur(ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False, False)
                            frmAttenteUtilisateur.ShowDialog()
                            frmAttenteUtilisateur.Dispose()
                            gstrAncienNoeudSelectionne = gstrNoeudSelectionne
                        End If

                        ' Raffraichir panel de recherche continue/rapproche
                        If gstrNoeudSelectionne.CompareTo(ModuleTresorerie.TRESO_RAPPROCHEMENT) = 0 Then
                            ' Récuperer les éléments selectionnés des deux grilles (A1 et B2)
                            RechercheSauvegarderRechercheActuelle()

                            ' In reconciliation the current selection is saved before the refresh
                            ' and restored afterwards only for a new entry.
                            RechercheMAJPanelRecherche(False)

                            If intEtat = NOUVEAU Then
                                RechercheChargerRechercheActuelle()
                            End If

                        Else
                            ' Other nodes refresh the panel with the fourth optional argument set
                            ' to True.
                            RechercheMAJPanelRecherche(False, , , True)
                        End If

                        ' After saving a new entry the fields are cleared and the form stays open
                        ' for the next one, unless blnOnlyOne is set. A validation made with
                        ' Ctrl+Enter also flashes the window and returns focus to the amount.
                        If intEtat = NOUVEAU Then
                            ViderChampsEcriture(True)
                            If blnValidationDepuisMontant Then
                                FaireClignoterFenetre()
                                txtMontant.Focus()
                            End If
                            blnValidationDepuisMontant = False
                            If blnOnlyOne Then

                            Else
                                e.Cancel = True
                            End If
                        End If

                        'Sauvegarde des données
                        SauvegarderDonnees()
                    End If
                End If
            End If

        ElseIf DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' A pending change prompts with message 7200 for an unsaved new entry (intIdEcriture
            ' -1) and 7114 for an existing one.
            blnNouveauMontant = TestModificationEcriture()
            If blnNouveauMontant Then
                If intIdEcriture = -1 Then
                    intReponse = AlerteAfficherMessage(7200)
                Else
                    intReponse = AlerteAfficherMessage(7114)
                End If
                Me.Refresh()
                ' Yes runs the full OK path through Valider. No closes and discards the changes.
                ' Any other answer keeps the form open with focus on the date.
                Select Case intReponse
                    Case MsgBoxResult.Yes

                        GoTo Valider
                    Case MsgBoxResult.No

                    Case Else
                        e.Cancel = True

                        dtpDate.Focus()
                End Select
            End If
        End If


    End Sub

    ''' <summary>
    ''' Clears the entry with False, whereas the save path in Closing passes True.
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        ViderChampsEcriture(False)
    End Sub

    ''' <summary>
    ''' Reads the DEBIT and CREDIT flags of the chosen operation type; an empty value or "1" allows
    ''' that direction. With no selection, both directions are allowed. Ignored while combo events
    ''' are suppressed.
    ''' </summary>
    Private Sub cboTypeOperation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypeOperation.EditValueChanged
        If blnActiverEventCboSelectChanged = True Then
            Dim blnAutoriserNegatifDevinee As Boolean = False
            Dim blnAutoriserPositifDevinee As Boolean = False
            If cboTypeOperation.EditValue Is Nothing Then
                blnAutoriserNegatifDevinee = True
                blnAutoriserPositifDevinee = True
            Else
                Dim strIdTypeOpe As String
                Dim drTypeOpe() As DataRow
                Dim strOrderBy As String

                strIdTypeOpe = "CODE_OPE_COMBO = '" & TransformeCStr(cboTypeOperation.EditValue) & "'"
                strOrderBy = "CODE_OPE_COMBO"
                drTypeOpe = objTableTypesOperations.Select(strIdTypeOpe, strOrderBy)
                If Not drTypeOpe Is Nothing AndAlso drTypeOpe.Length <> 0 Then
                    ' The string is compared with 1 numerically. For example, DEBIT "1" and CREDIT
                    ' "0" give debit only.
                    If drTypeOpe(0).Item("DEBIT").ToString.Trim.Length = 0 OrElse drTypeOpe(0).Item("DEBIT").ToString = 1 Then
                        blnAutoriserNegatifDevinee = True
                    End If
                    If drTypeOpe(0).Item("CREDIT").ToString.Trim.Length = 0 OrElse drTypeOpe(0).Item("CREDIT").ToString = 1 Then
                        blnAutoriserPositifDevinee = True
                    End If
                End If
            End If
            
            txtMontant.AutoriserNegatif = blnAutoriserNegatifDevinee

            ' For debit only, an editable amount is made negative. For example, "150" becomes
            ' "-150", and zero becomes "-0" so the sign stays visible.
            If blnAutoriserNegatifDevinee = True AndAlso blnAutoriserPositifDevinee = False Then
                lblTypeEcr.Text = "(Ecriture en débit uniquement)"
                txtMontant.AutoriserNegatifUniquement = blnAutoriserNegatifDevinee
                If blnEcrModifiable = True Then
                    If CDec(txtMontant.Text) > 0 Then
                        txtMontant.Text = CType((CDec(txtMontant.Text) * CDec(-1)).ToString(), String)
                    ElseIf CDec(txtMontant.Text) = 0 Then

                        txtMontant.Text = "-" & CType(CDec(txtMontant.Text).ToString(), String)
                    End If
                End If
            ElseIf blnAutoriserNegatifDevinee = False AndAlso blnAutoriserPositifDevinee Then
                txtMontant.AutoriserNegatifUniquement = False
                lblTypeEcr.Text = "(Ecriture en crédit uniquement)"
                If blnEcrModifiable = True Then
                    If CDec(txtMontant.Text) < 0 Then
                        txtMontant.Text = CType((CDec(txtMontant.Text) * CDec(-1)).ToString(), String)
                    ElseIf CDec(txtMontant.Text) = 0 AndAlso Strings.Left(txtMontant.Text, 1) = "-" Then

                        txtMontant.Text = CDec(txtMontant.Text).ToString()
                    End If
                End If
            Else
                txtMontant.AutoriserNegatifUniquement = False
                lblTypeEcr.Text = "(Ecriture en débit ou crédit)"
            End If
        End If

    End Sub

    ''' <summary>
    ''' On leaving the type combo, the amount is checked and reformatted using the control's integer
    ''' length and number of decimals, and bank conditions are fetched again for the new type.
    ''' </summary>
    Private Sub cboTypeOperation_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeOperation.Leave
        txtMontant.TesterChaine()
        txtMontant.setMontantFormate(txtMontant.Text, txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        RecupererConditionBancaire()
    End Sub

    ''' <summary>
    ''' A company change refills the accounts with no preselection.
    ''' </summary>
    Private Sub cboSociete_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSociete.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            RemplirComboCompte(-1)
        End If

    End Sub

    ''' <summary>
    ''' Records the chosen account. If no company is chosen (Nothing or -1), the account's company
    ''' is looked up and selected. The flag is cleared meanwhile, so setting cboSociete does not
    ''' refill the accounts with -1 and lose the choice just made.
    ''' </summary>
    Private Sub cboCompteBancaire_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCompteBancaire.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then

            intIdCompte = cboCompteBancaire.SelectedValue

            blnActiverEventCboSelectChanged = False
            If cboSociete.SelectedValue Is Nothing OrElse cboSociete.SelectedValue.ToString = -1 Then
                If Not cboCompteBancaire.SelectedValue Is Nothing Then
                    cboSociete.SelectedValue = RecupererDonneeChamp(ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "SOC_CODE", "DOS_CODE = " & cboCompteBancaire.SelectedValue.ToString)
                End If
                
            End If

            blnActiverEventCboSelectChanged = True
            RemplirChampsCompte()
        End If

    End Sub

    ''' <summary>
    ''' Only forecast entries keep the value date equal to the operation date and reload the bank
    ''' conditions; for an actual entry, the value date is independent.
    ''' </summary>
    Private Sub dtpDate_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpDate.EditValueChanged

        ''Si "Prévisionnel" est coché alors la date valeur = date Opération

        If radPrev.Checked = True Then
            dtpDateValeur.EditValue = dtpDate.EditValue


            If Not dtpDate Is Nothing Then
                RecupererConditionBancaire()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Enter in the label or the amount validates the dialog, except in modification. The flag
    ''' set here makes Closing flash the window and refocus the amount.
    ''' </summary>
    Private Sub txtMontant_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLibelle.KeyDown, txtMontant.KeyDown
        If e.KeyCode = Keys.Enter AndAlso blnIsCtrlKeyPressed Then
            If intEtat <> MODIFICATION Then
                blnValidationDepuisMontant = True
                blnIsCtrlKeyPressed = False
                btnValider.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick flashes the window once and counts down. For example, intNbFlash = 3 gives three
    ''' flashes, and the fourth tick stops the timer.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If intNbFlash > 0 Then
            FlashWindow(Me.Handle.ToInt32, 1)
            intNbFlash -= 1
        Else
            Timer.Stop()
            Timer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The duration and periodicity panels follow the checkbox. Asterisks mark required fields only
    ''' while recurrence is on, and only on the duration option currently checked.
    ''' </summary>
    Private Sub chkRecurrence_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRecurrence.CheckedChanged
        If chkRecurrence.Checked Then
            pnlDuree.Enabled = True
            pnlPerodicite.Enabled = True
        Else
            pnlDuree.Enabled = False
            pnlPerodicite.Enabled = False
        End If


        If chkRecurrence.Checked Then
            Label2.Text = "Périodicité : *"
            If radDureeNbTotalEcr.Checked Then
                radDureeNbTotalEcr.Text = "Nombre total d'écritures : *"
            Else
                radDureeNbTotalEcr.Text = "Nombre total d'écritures :"
            End If
            If radDureeDernierEcr.Checked Then
                radDureeDernierEcr.Text = "Derniere écriture en : *"
            Else
                radDureeDernierEcr.Text = "Derniere écriture en :"
            End If
        Else
            Label2.Text = "Périodicité :"
            radDureeNbTotalEcr.Text = "Nombre total d'écritures :"
            radDureeDernierEcr.Text = "Derniere écriture en :"
        End If
    End Sub

    ''' <summary>
    ''' Count mode enables the count, resets it to "0" and shows txtCache in place of the date
    ''' picker; the other mode does the reverse. Both modes reset the last date to today.
    ''' </summary>
    Private Sub radDureeNbTotalEcr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDureeNbTotalEcr.CheckedChanged
        If radDureeNbTotalEcr.Checked Then
            txtnumNbEcr.Enabled = True
            txtnumNbEcr.Text = "0"
            txtCache.Visible = True
            dtpDernierEcr.Visible = False
        Else
            txtnumNbEcr.Enabled = False
            txtnumNbEcr.Text = ""
            txtCache.Visible = False
            dtpDernierEcr.Visible = True
        End If

        dtpDernierEcr.DateTime = Today
    End Sub

    ''' <summary>
    ''' Indices 0 and 1 use a full day mask, and index 2 uses month/year. Any other index leaves the
    ''' mask and the caption unchanged.
    ''' </summary>
    Private Sub cboPerodicite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPerodicite.SelectedIndexChanged

        If cboPerodicite.SelectedIndex = 0 Or cboPerodicite.SelectedIndex = 1 Then
            dtpDernierEcr.Masque = "dd/MM/yyyy"
            radDureeDernierEcr.Text = "Dernière écriture le :"
        ElseIf cboPerodicite.SelectedIndex = 2 Then
            dtpDernierEcr.Masque = "MM/yyyy"
            radDureeDernierEcr.Text = "Dernière écriture en :"
        End If

    End Sub

End Class
