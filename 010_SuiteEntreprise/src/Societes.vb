Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionLogs

Module Societes

	''' <summary>
	''' Permet de savoir si un utilisateur veut créer un compte bancaire après la création d'une société
	''' puis de lancer la grille de création si la personne le veut.
	''' </summary>
	''' <returns>TRUE si création dans ce cas là, FALSE si données inchangées ou annulation</returns>
	Public Function SocietesDemandeNouveauCompte(ByVal blnCompteBancairePresent As Boolean) As Boolean

		' The account dialog is offered only when this lock call returns True; otherwise message
		' 8500 is shown and the function returns False.
		If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, General.gintSocieteSelectionne, "1", 0, 0, -1) = True Then
			If Alerte1.AlerteAfficherMessage(6203, "", "", "") = MsgBoxResult.Yes Then
				Dim dr As System.Windows.Forms.DialogResult = Nothing
				Dim frm As New FormCompte(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, True, Nothing, Nothing, Nothing, False)

				dr = frm.ShowDialog
				frm.Dispose()

				' fiche #1540 - onglet synchro - masquage #
				gfrmMainForm.Refresh()
				' fiche #1540 - onglet synchro - masquage #

				If dr = Windows.Forms.DialogResult.OK Then
					' Création
					Return True
				Else
					' Cancel
					Return False
				End If

			Else ' fiche #1540 - onglet synchro - masquage #
				' fiche #1540 - onglet synchro - masquage #
				If General.gfrmMainForm.nbcModulesFrame1.ActiveGroup Is General.gfrmMainForm.nbgSOC = False Then
					General.gfrmMainForm.nbcModulesFrame1.ActiveGroup = General.gfrmMainForm.nbgSOC
				End If
				' fiche #1540 - onglet synchro - masquage #
				General.gfrmMainForm.nbgSOC.SelectedLink = General.gfrmMainForm.nbi_SOCSociete.Links(0)
			End If
		Else
			Call Alerte1.AlerteAfficherMessage(8500, "", "", "")
		End If

		' Reached after a lock failure or a declined offer. On a decline, the navigation is first
		' moved to the company group and its first company link.
		Return False

	End Function

	''' <summary>
	''' Supprime une société
	''' </summary>
	Public Sub SocieteSupprimerSociete()

		If gintSocieteSelectionne <> -1 Then

			Dim dtr As New DataTable
			Dim strRequete As String

			'Vérifie s'il y a au moins un compte bancaire
			strRequete = "SELECT COUNT(DOS_CODE) AS NOMBRE" & _
			" FROM DOMICILIATION_SOCIETE" & _
			" WHERE SOC_CODE = " & gintSocieteSelectionne & ";"

			dtr = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD())
			If dtr Is Nothing Then Exit Sub
			' A company that still has any bank account cannot be deleted. Its accounts must be
			' removed first with SocieteSupprimerCompte. If no table comes back, the sub exits
			' without a message.
			If dtr.Rows(0)("NOMBRE") > 0 Then

				'Société contient au moins un compte bancaire
				'Transfert de compte : suppression de la société interdite
				'Suppression impossible => affichage du message d'alerte correspondant
				Call Alerte1.AlerteAfficherMessage(8940, "", "", "")

			Else

				dtr = Nothing

				' Any row of this company with a non-zero ID_COFACE blocks the deletion. An empty
				' result exits silently rather than allowing it.
				strRequete = "SELECT count(ID_COFACE) FROM SOCIETE WHERE SOC_CODE = " & gintSocieteSelectionne & " AND ID_COFACE <> 0;"

				dtr = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD())
				If dtr Is Nothing Then Exit Sub
				If dtr.Rows.Count = 0 Then Exit Sub
				If dtr.Rows(0).Item(0) <> 0 Then
					' Suppression impossible, un assuré est toujours lié à la fiche. 
					Call Alerte1.AlerteAfficherMessage(8949, "", "", "")
				Else

					Dim drResultat As MsgBoxResult = Alerte1.AlerteAfficherMessage(6427, "", "", "")

					If (drResultat = MsgBoxResult.Yes) Then
						' The log entry is written before the DELETE, while the company name can
						' still be read from SE_SOC for the message.
						Call TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Société"), CodeActionLog.Suppression, TypeElementLog.Societe, _
																					   "", True, , True, , , TurboDLL.General.Traduire("Suppression de la société") & " '" & TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC, "SOC_NOM", New Object() {gintSocieteSelectionne}, {"SOC_CODE"})) & "'", True)

						' The purges below take no company code. Portfolio, direct debit, European
						' and international transfer purges always run. The SEPA purges run only
						' when the serial number enables them.
						strRequete = "DELETE * FROM SOCIETE WHERE SOC_CODE = " & gintSocieteSelectionne & ";"
						TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD())

						' Purger les tables du portefeuille
						Portefeuille.PortefeuillePurgerBases()

						' FB 1646
						' Purger les tables du prélèvement
						Call Prelevements.PrelevementsPurgerBases()

						' Purger les tables du virement europeen
						Call Virements.VirementsPurgerBases()

						' Purger les tables du virement international
						Call VirementsInternationaux.VirementsInternationauxPurgerBases()

						' test si SEPA
						If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect Then
							' Purger les tables debit direct SEPA CORE
							Call DebitDirect.SDDPurgerBases(False, True)
						End If
						' test si SEPA
						If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b Then
							' Purger les tables debit direct SEPA B2B
							Call DebitDirect.SDDPurgerBases(True, True)
						End If

						If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert Then
							' Purger les tables virement sepa
							Call CreditTransfert.SCTPurgerBases(True)
						End If

						' The selection is cleared before the module launcher runs, so later code
						' sees no company selected.
						gintSocieteSelectionne = -1

						TurboDLL.General.gstrSocieteSelectionne = ""

						Dim blnCompteBancairePresent As Boolean = LanceurModulesSuppressionSociete()

						' The company combo and the navigation are refreshed only when the
						' launcher reports that a bank account is still present.
						If blnCompteBancairePresent Then

							ComboSocieteRemplirComboSociete(True)

							' Affichage de la société non selectionnée
							If General.gfrmMainForm.nbcModulesFrame1.ActiveGroup Is General.gfrmMainForm.nbgSOC = False Then
								gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgSOC
							End If

							gfrmMainForm.nbgSOC.SelectedLink = gfrmMainForm.nbi_SOCSociete.Links(0)

							TSS.ActiverUpdateReleveTSS()

						End If

					End If

				End If

			End If

		Else
			Call Alerte1.AlerteAfficherMessage(8100, "", "", "")

		End If

	End Sub

	''' <summary>
	''' Supprime un compte bancaire
	''' </summary>
	Public Sub SocieteSupprimerCompte()

		' -1 means no account is selected, which leads to message 8100.
		If gintIdElementSelectionne <> -1 Then

			Dim strRequete As String

			' Nothing is deleted unless the user answers Yes to message 6428.
			Dim drResultat As MsgBoxResult = Alerte1.AlerteAfficherMessage(6428, "", "", "")

			If (drResultat = MsgBoxResult.Yes) Then
				' The log is written before the DELETE so the account label can still be read from
				' SE_SOC_DOMICILIATION.
				Call TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Compte"), CodeActionLog.Suppression, TypeElementLog.Compte, _
																			   "", True, , True, , , TurboDLL.General.Traduire("Suppression du compte") & " '" & TurboDLL.General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", New Object() {gintIdElementSelectionne}, {"DOS_CODE"})) & "'", True)

				' The account row and its COMPTE_RFT rows go first. Then come the history purges,
				' each only for a module enabled by the serial number, and finally the NO_EMETTEUR
				' rows.
				strRequete = "DELETE * FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & gintIdElementSelectionne & ";"

				TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD())

				strRequete = "DELETE * FROM COMPTE_RFT WHERE DOS_CODE = " & gintIdElementSelectionne & ";"

				TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD())

				' Purger l'historique du portefeuille
				If AccesModules.AccesModule.NumeroSerie.Portefeuille = True Then
					Call PortefeuillePurgerHistorique(gintIdElementSelectionne)
				End If

				' Purger l'historique du prélèvement
				If AccesModules.AccesModule.NumeroSerie.Prelevement = True Then
					Call PrelevementsPurgerHistorique(gintIdElementSelectionne)
				End If

				' Purger l'historique du virement
				If AccesModules.AccesModule.NumeroSerie.Virement = True Then
					Call VirementsPurgerHistorique(gintIdElementSelectionne)
				End If

				' Purger l'historique du virement européen
				If AccesModules.AccesModule.NumeroSerie.VirementEuropeen = True Then
					Call VirementsEuropeensPurgerHistorique(gintIdElementSelectionne)
				End If

				' Purger l'historique du virement international
				If AccesModules.AccesModule.NumeroSerie.VirementInternational = True Then
					Call VirementsInternationauxPurgerHistorique(gintIdElementSelectionne)
				End If

				' test si SEPA
				If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = True Then
					Call CreditTransfert.SCTPurgerHistorique(gintIdElementSelectionne)
				End If

				If AccesModules.AccesModule.NumeroSerie.Releve = True Then
					Releves.ReleveInitCompte(gintIdElementSelectionne, False)
				End If

				strRequete = "DELETE * FROM NO_EMETTEUR WHERE DOS_CODE = " & gintIdElementSelectionne & ";"

				TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleSociete.BDD())

				'Si les onglet de la récherche sont ouverts, peut être qu'il y a 
				'à faire un update des recherche en cours pour enlever les données du champs supprimé.
				Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)

				' This runs on every confirmed account deletion, whichever modules are enabled.
				TSS.ActiverUpdateReleveTSS()

			End If

		Else
			Call Alerte1.AlerteAfficherMessage(8100, "", "", "")

		End If

	End Sub
End Module
