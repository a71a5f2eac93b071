' Handles the client form's buttons and a few field-exit events. The Coface button sends the
' entered identity fields to one of two company-information lookups, chosen by
' General.gblnEllisphereFonctionnel. On success it overwrites the form fields, builds a one-row
' rating table for the chart, and sets the risk label, border, outstanding-amount colour and trend
' icon from the returned score. The other handlers create, delete or reset clients and bank
' accounts. While they change combos programmatically, they lower blnActiverEventCboSelectChanged
' and raise it again afterwards so that selection-change handling does not run mid-update.
Option Strict On
Option Explicit On

Imports TurboDLL
Imports ControlUtil
Imports System.Net.WebClient
Imports System.Drawing
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports SuiteEntreprise.CofaceRating1


Partial Public Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs a company lookup from whatever the user has typed, then refreshes the identity fields,
    ''' the rating chart and the risk indicators. btnCoface2 is shown for the duration and hidden
    ''' again on each return path.
    ''' </summary>
    Private Sub btnCoface_Click(sender As System.Object, e As System.EventArgs) Handles btnCoface.Click

        ' Any one of company name, SIREN or phone is enough to search; only when all three are
        ' empty does it show message 5346 and stop.
        If txtRaisonSociale.Text = "" AndAlso txtnumSiren.Text = "" AndAlso txtnumTelephone.Text = "" Then
            'L'appel Coface n'a aucun sens s'il n'y a pas les clés de recherche.

            AlerteAfficherMessage(5346)
            Exit Sub
        End If
        btnCoface2.Visible = True
        ' Forces a repaint so btnCoface2 appears before the lookup call, which blocks the UI
        ' thread.
        Me.Refresh()


        ' The global flag picks the provider: the Ellisphere request/response classes here, or the
        ' CofaceRating1 classes in the Else branch. Both branches apply the result to the form in
        ' the same way.
        If General.gblnEllisphereFonctionnel Then
            Dim objEllisphereInfosTire As New clsEllisphereInfosTireIssuEllisphere
            Dim objInfosTireSaisie As New ModuleEllisphere.clsEllisphereInfosTireSaisieClient

            ' Only the SIREN is trimmed; the other fields are sent exactly as typed. The selected
            ' company id goes with the request.
            objInfosTireSaisie.SIREN = Trim(txtnumSiren.Text)
            objInfosTireSaisie.RS = txtRaisonSociale.Text
            objInfosTireSaisie.Ville = txtVille.Text
            objInfosTireSaisie.CP = txtnumCodePostal.Text
            objInfosTireSaisie.Tel = txtnumTelephone.Text
            objInfosTireSaisie.MAIL = txtMail.Text
            objInfosTireSaisie.Adresse1 = txtAdresse1.Text
            objInfosTireSaisie.Adresse2 = txtAdresse2.Text
            objInfosTireSaisie.idSociete = General.gintSocieteSelectionne

            objEllisphereInfosTire = EllisphereRecupInfoSociete(objInfosTireSaisie)

            ' Provider or other failures are reported through EllisphereGestionErreurs. A user
            ' cancel in the next check stops quietly, with no message.
            If objEllisphereInfosTire.ProblemeEllisphere OrElse objEllisphereInfosTire.ProblemeAutre Then
                EllisphereGestionErreurs(objEllisphereInfosTire, False)
                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub
            End If

            If objEllisphereInfosTire.AnnulationUtilisateur Then
                btnCoface2.Visible = False
                Me.Refresh()
                Exit Sub
            End If

            ' An empty company name in the result means nothing usable came back. The Else at the
            ' end of this block then just hides the indicator and leaves the fields untouched.
            If objEllisphereInfosTire.RS <> "" Then
                txtRaisonSociale.Text = Trim(objEllisphereInfosTire.RS)
                txtAdresse1.Text = Trim(objEllisphereInfosTire.Adresse1)
                txtAdresse2.Text = Trim(objEllisphereInfosTire.Adresse2)
                txtnumCodePostal.Text = Trim(objEllisphereInfosTire.CP)
                ' Looks up the towns for the returned postcode first. The returned town is then
                ' written into the combo, if it is visible, and into the text box, so the
                ' provider's value wins.
                GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
                If Not Trim(objEllisphereInfosTire.Ville) Is DBNull.Value Then
                    If cboVilles.Visible Then
                        cboVilles.Text = Trim(objEllisphereInfosTire.Ville)
                    End If
                    txtVille.Text = Trim(objEllisphereInfosTire.Ville)
                End If
                txtnumTelephone.Text = Trim(objEllisphereInfosTire.Tel)
                Dim strRisque As String = objEllisphereInfosTire.Cote
                ' The score is kept in the form-level strRisque field as well as in the local copy
                ' used below.
                Me.strRisque = strRisque
                txtnumSiren.Text = objEllisphereInfosTire.SIREN
                txtMail.Text = objEllisphereInfosTire.MAIL
                ' Stamps the information date with today's date in short format, because the data
                ' was just fetched.
                Me.lblDateInfo.Text = Date.Now.ToShortDateString


                ''Gestion du rating'
                Dim strSqlSelectRating As String = "SELECT * FROM RATING WHERE CLI_SIREN='0' ;"
                Dim tableRatingTotal As DataTable = BaseDeDonnees.RecupererDonneesBase(strSqlSelectRating, BaseDeDonnees.ListeBDD.COFACERATING, True)
                tableRatingTotal.Clear()
                Dim newligne As DataRow = tableRatingTotal.NewRow()
                ' Five earlier ratings and their dates (DA1/CA1 to DA5/CA5) fill the ANTERIEUR
                ' columns. The current score and the current time fill CLI_RATING and DATE_RATING.
                newligne("DATE_RATING_ANTERIEURE1") = objEllisphereInfosTire.DA1
                newligne("CLI_RATING_ANTERIEUR1") = objEllisphereInfosTire.CA1
                newligne("DATE_RATING_ANTERIEURE2") = objEllisphereInfosTire.DA2
                newligne("CLI_RATING_ANTERIEUR2") = objEllisphereInfosTire.CA2
                newligne("DATE_RATING_ANTERIEURE3") = objEllisphereInfosTire.DA3
                newligne("CLI_RATING_ANTERIEUR3") = objEllisphereInfosTire.CA3
                newligne("DATE_RATING_ANTERIEURE4") = objEllisphereInfosTire.DA4
                newligne("CLI_RATING_ANTERIEUR4") = objEllisphereInfosTire.CA4
                newligne("DATE_RATING_ANTERIEURE5") = objEllisphereInfosTire.DA5
                newligne("CLI_RATING_ANTERIEUR5") = objEllisphereInfosTire.CA5
                newligne("CLI_RATING") = objEllisphereInfosTire.Cote
                newligne("DATE_RATING") = Date.Now
                tableRatingTotal.Rows.Add(newligne)

                If tableRatingTotal IsNot Nothing Then
                    ' The chart is fed from the single row just added, taken at index 0.
                    ChartControlGraphique.DataSource = General.remplirGraphique(tableRatingTotal.Rows(0), ChartControlGraphique)
                    Dim risque As Double

                    ' Maps the score to a risk band. A score of 2 gives red and "Risque fort", 5
                    ' gives "Risque moyen", and 8 gives green and "Risque faible". Values outside
                    ' 1–10, or between bands such as 3.5, hide the label. A non-numeric score,
                    ' including an empty one, shows black "Score absent".
                    If IsNumeric(strRisque) Then
                        risque = CDbl(strRisque)

                        If risque >= 1 AndAlso risque <= 3 Then
                            'Couleur du risque
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#D61818")
                            lblRisqueCouleur.Text = "Risque fort"
                            lblRisqueCouleur.Visible = True

                        ElseIf risque >= 4 AndAlso risque <= 6 Then
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#94422A")
                            lblRisqueCouleur.Text = "Risque moyen"
                            lblRisqueCouleur.Visible = True

                        ElseIf risque >= 7 AndAlso risque <= 10 Then
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#108C4D")
                            lblRisqueCouleur.Text = "Risque faible"
                            lblRisqueCouleur.Visible = True
                        Else
                            lblRisqueCouleur.Visible = False
                        End If

                    Else
                        lblRisqueCouleur.BackColor = System.Drawing.Color.Black
                        lblRisqueCouleur.Text = "Score absent"
                        lblRisqueCouleur.Visible = True
                    End If
                    ' The panel border takes the label's back colour. In the hidden-label case
                    ' this is whatever colour the label last had.
                    pnlCoface.Appearance.BorderColor = lblRisqueCouleur.BackColor
                    ' The outstanding-amount label is recoloured to match the risk, except when it
                    ' shows the translated "Pas d'encours" text.
                    If lblEncours2.Text <> Traduire("Pas d'encours") Then
                        lblEncours2.ForeColor = lblRisqueCouleur.BackColor 'on met à jour la couleur de l'info encours
                    End If

                    ' The trend code picks the icon: "-" falling, "+" rising, "=" stable. Any
                    ' other value clears the image.
                    Select Case objEllisphereInfosTire.Tendance
                        Case "-"
                            pctTendance.Image = ImageBaisse
                        Case "+"
                            pctTendance.Image = ImageHausse
                        Case "="
                            pctTendance.Image = ImageStable
                        Case Else
                            pctTendance.Image = Nothing
                    End Select

                    ' After a successful lookup the SIREN field is locked, so it stays tied to the
                    ' data just loaded.
                    txtnumSiren.ReadOnlyTexte = True
                    btnCoface2.Visible = False
                    Me.Refresh()
                Else
                    AlerteAfficherMessage(8130)
                    btnCoface2.Visible = False
                    Me.Refresh()
                End If
            Else
                btnCoface2.Visible = False
                Me.Refresh()
            End If


        Else
            ' Coface path. It builds the same request from the same fields, but the outcome comes
            ' back as a status string in Probleme instead of boolean flags.
            Dim objInfosTireSaisie As CofaceRatingInfosTireSE2005

            Dim objInfosTire As CofaceRating1.CofaceRatingInfosTireCoface
            objInfosTireSaisie = New CofaceRatingInfosTireSE2005
            objInfosTire = New CofaceRatingInfosTireCoface

            objInfosTireSaisie.SIREN = Trim(txtnumSiren.Text)
            objInfosTireSaisie.RS = txtRaisonSociale.Text
            objInfosTireSaisie.Ville = txtVille.Text
            objInfosTireSaisie.CP = txtnumCodePostal.Text
            objInfosTireSaisie.Tel = txtnumTelephone.Text
            objInfosTireSaisie.MAIL = txtMail.Text
            objInfosTireSaisie.Adresse1 = txtAdresse1.Text
            objInfosTireSaisie.Adresse2 = txtAdresse2.Text
            objInfosTireSaisie.idSociete = General.gintSocieteSelectionne

            objInfosTire = CofaceRatingRecupInfoSociete(objInfosTireSaisie)

            ' "0" continues. Codes 1, 2, 4, 5 and 6 show their own message and stop, and "3" stops
            ' with no message. Any other value is not caught here and goes on as if it were "0".
            Select Case objInfosTire.Probleme
                Case "0"
                    'C'est OK
                    'Ne rien faire

                Case "1"
                    AlerteAfficherMessage(8130)
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
                Case "2"
                    AlerteAfficherMessage(8131)
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
                Case "3"
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
                Case "4"
                    AlerteAfficherMessage(8136)
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
                Case "5"
                    AlerteAfficherMessage(8138)
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
                Case "6"
                    AlerteAfficherMessage(8146)
                    btnCoface2.Visible = False
                    Me.Refresh()
                    Exit Sub
            End Select

            ' From here down the steps match the Ellisphere branch above, field for field, but
            ' read from the Coface result object.
            If objInfosTire.RS <> "" Then

                txtRaisonSociale.Text = Trim(objInfosTire.RS)
                txtAdresse1.Text = Trim(objInfosTire.Adresse1)
                txtAdresse2.Text = Trim(objInfosTire.Adresse2)
                txtnumCodePostal.Text = Trim(objInfosTire.CP)
                GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
                If Not Trim(objInfosTire.Ville) Is DBNull.Value Then
                    If cboVilles.Visible Then
                        cboVilles.Text = Trim(objInfosTire.Ville)
                    End If
                    txtVille.Text = Trim(objInfosTire.Ville)
                End If

                txtnumTelephone.Text = Trim(objInfosTire.Tel)
                Dim strRisque As String = objInfosTire.Cote
                Me.strRisque = strRisque
                txtnumSiren.Text = objInfosTire.SIREN
                txtMail.Text = objInfosTire.MAIL
                Me.lblDateInfo.Text = Date.Now.ToShortDateString

                ''Gestion du rating'
                Dim strSqlSelectRating As String = "SELECT * FROM RATING WHERE CLI_SIREN='0' ;"
                Dim tableRatingTotal As DataTable = BaseDeDonnees.RecupererDonneesBase(strSqlSelectRating, BaseDeDonnees.ListeBDD.COFACERATING, True)
                tableRatingTotal.Clear()
                Dim newligne As DataRow = tableRatingTotal.NewRow()
                newligne("DATE_RATING_ANTERIEURE1") = objInfosTire.DA1
                newligne("CLI_RATING_ANTERIEUR1") = objInfosTire.CA1
                newligne("DATE_RATING_ANTERIEURE2") = objInfosTire.DA2
                newligne("CLI_RATING_ANTERIEUR2") = objInfosTire.CA2
                newligne("DATE_RATING_ANTERIEURE3") = objInfosTire.DA3
                newligne("CLI_RATING_ANTERIEUR3") = objInfosTire.CA3
                newligne("DATE_RATING_ANTERIEURE4") = objInfosTire.DA4
                newligne("CLI_RATING_ANTERIEUR4") = objInfosTire.CA4
                newligne("DATE_RATING_ANTERIEURE5") = objInfosTire.DA5
                newligne("CLI_RATING_ANTERIEUR5") = objInfosTire.CA5
                newligne("CLI_RATING") = objInfosTire.Cote
                newligne("DATE_RATING") = Date.Now
                tableRatingTotal.Rows.Add(newligne)
                If tableRatingTotal IsNot Nothing Then
                    ChartControlGraphique.DataSource = General.remplirGraphique(tableRatingTotal.Rows(0), ChartControlGraphique)
                    Dim risque As Double

                    ' Same banding as the Ellisphere branch: 1–3 strong, 4–6 medium, 7–10 low,
                    ' other numbers hidden, non-numeric "Score absent".
                    If IsNumeric(strRisque) Then
                        risque = CDbl(strRisque)

                        If risque >= 1 AndAlso risque <= 3 Then
                            'Couleur du risque
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#D61818")
                            lblRisqueCouleur.Text = "Risque fort"
                            lblRisqueCouleur.Visible = True

                        ElseIf risque >= 4 AndAlso risque <= 6 Then
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#94422A")
                            lblRisqueCouleur.Text = "Risque moyen"
                            lblRisqueCouleur.Visible = True

                        ElseIf risque >= 7 AndAlso risque <= 10 Then
                            lblRisqueCouleur.BackColor = ColorTranslator.FromHtml("#108C4D")
                            lblRisqueCouleur.Text = "Risque faible"
                            lblRisqueCouleur.Visible = True
                        Else
                            lblRisqueCouleur.Visible = False
                        End If

                    Else
                        lblRisqueCouleur.BackColor = System.Drawing.Color.Black
                        lblRisqueCouleur.Text = "Score absent"
                        lblRisqueCouleur.Visible = True
                    End If
                    pnlCoface.Appearance.BorderColor = lblRisqueCouleur.BackColor
                    If lblEncours2.Text <> Traduire("Pas d'encours") Then
                        lblEncours2.ForeColor = lblRisqueCouleur.BackColor 'on met à jour la couleur de l'info encours
                    End If

                    Select Case objInfosTire.Tendance
                        Case "-"
                            pctTendance.Image = ImageBaisse
                        Case "+"
                            pctTendance.Image = ImageHausse
                        Case "="
                            pctTendance.Image = ImageStable
                        Case Else
                            pctTendance.Image = Nothing
                    End Select

                    txtnumSiren.ReadOnlyTexte = True

                    btnCoface2.Visible = False
                    Me.Refresh()
                Else
                    AlerteAfficherMessage(8130)
                    btnCoface2.Visible = False
                    Me.Refresh()
                End If
            Else
                btnCoface2.Visible = False
                Me.Refresh()
            End If
        End If


    End Sub

    Private Sub btnHistorique_Click(sender As System.Object, e As System.EventArgs) Handles btnHistorique.Click
        ' Opens the history dialog modally for the code shown in the client combo, with the form's
        ' objTableHistorique passed in.
        Dim Historique As New FormClientHistorique(cbosCodeClient.Text, objTableHistorique)
        Historique.ShowDialog()
    End Sub


    Private Sub btnEnrEtNouveau_Click(sender As System.Object, e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only raises blnNouveau; this handler does nothing else with it.
        blnNouveau = True
    End Sub
    ''' <summary>
    ''' Clears all fields without triggering selection-change handling, then calls
    ''' SauvegarderDonnees with False, the value used for client-level resets; the account handlers
    ''' pass True.
    ''' </summary>
    Private Sub btnNouveauClient_Click(sender As System.Object, e As System.EventArgs) Handles btnNouveauClient.Click
        blnActiverEventCboSelectChanged = False
        ViderChamps(True)
        SauvegarderDonnees(False)
        blnActiverEventCboSelectChanged = True
        cbosCodeClient.Focus()
    End Sub

    Private Sub btnNouveauCompte_Click(sender As System.Object, e As System.EventArgs) Handles btnNouveauCompte.Click
        blnActiverEventCboSelectChanged = False
        ' Only the bank-account fields are cleared; the client fields stay. Focus then moves to
        ' the account combo for the new entry.
        ViderChampsCompte(True) 'Vider Champs de la rubrique compte bancaire
        SauvegarderDonnees(True)
        cbosCompte.Focus()
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub btnSupprimerClient_Click(sender As System.Object, e As System.EventArgs) Handles btnSupprimerClient.Click
        ' The combo is refilled and the fields cleared only when the delete reports success. Focus
        ' goes back to the client combo either way.
        If PortefeuilleSupprimerClient(CType(cbosCodeClient.SelectedValue, Integer)) Then
            PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)
            ViderChamps(True)
            SauvegarderDonnees(False)
        End If

        cbosCodeClient.Focus()
    End Sub

    Private Sub btnSupprimerCompte_Click(sender As System.Object, e As System.EventArgs) Handles btnSupprimerCompte.Click
        ' The selected index is read before any change, because after a successful delete it is
        ' used to remove the matching row from objTableClient.
        Dim intOriginal As Integer = cbosCompte.SelectedIndex 'Récupération de l'index d'origine
        Dim intCompte As Integer = CType(cbosCompte.SelectedValue, Integer) 'Récupération du numéro de compte

        ' When objTableClient holds exactly two rows the delete is refused with message 8930 and
        ' nothing is changed.
        If objTableClient.Rows.Count = 2 Then
            AlerteAfficherMessage(8930)
            Exit Sub
        End If

        If PortefeuilleSupprimerCompte(intIdCompte) Then
            ' Removing by the combo's index assumes the table rows are in the same order as the
            ' combo items.
            objTableClient.Rows.RemoveAt(intOriginal)
            ViderChampsCompte(True)
            ' If two rows are left after the removal, the first combo entry is selected and its
            ' account loaded. The event flag is lowered for this step so the programmatic
            ' selection is not handled as a user change.
            If objTableClient.Rows.Count = 2 Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
            End If
            ' The flag is raised on both paths, whether or not it was lowered above. The delete
            ' button is turned off until another account is selected.
            blnActiverEventCboSelectChanged = True
            btnSupprimerClient.Enabled = True
            btnSupprimerCompte.Enabled = False
            SauvegarderDonnees(True)
            ' The combo count minus one is taken as the number of accounts. For example, with 3
            ' items the label reads "Comptes bancaires associés (2 comptes)". One account gets the
            ' fixed singular text, and zero or fewer gets no count.
            Select Case cbosCompte.Items.Count - 1
                Case 1
                    lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
                Case Is > 1
                    lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & (cbosCompte.Items.Count - 1) & " " & Traduire("comptes") & ")"
                Case Else
                    lbcCompte.Text = Traduire("Comptes bancaires associés")
            End Select
        End If

        cbosCompte.Focus()

    End Sub

    Private Sub txtnumCodePostal_Leave(sender As System.Object, e As System.EventArgs) Handles txtnumCodePostal.Leave
        ' Does nothing while the flag is down. It also lowers the flag itself, so the town lookup
        ' can update cboVilles and txtVille without selection-change handling reacting and without
        ' this handler running again.
        If Not blnActiverEventCboSelectChanged Then Exit Sub
        blnActiverEventCboSelectChanged = False
        ' strCodePostalInitial is passed along with the typed postcode, so the lookup can compare
        ' the new value with the starting one.
        GeneralRecuperVilleEtAfficherListe(txtnumCodePostal.Text, cboVilles, txtVille, strCodePostalInitial, Me)
        Me.Refresh()
        blnActiverEventCboSelectChanged = True
    End Sub

    Private Sub cboVilles_Leave(sender As System.Object, e As System.EventArgs) Handles cboVilles.Leave
        ' Copies the town picked or typed in the combo into the text box, which is the field the
        ' Coface request reads.
        txtVille.Text = cboVilles.Text
    End Sub

End Class
