' Copies the RELEVE_LCR and LCR_A_PAYER tables from the "SE_RELLCR1" base into the "SE_RELLCR2"
' base, then reports progress and results on frmFormConversionSE. ConvertirReleveDeLCRSE2005 is
' the only public entry point. It runs the two copy functions in a fixed order, RELEVE_LCR first
' and LCR_A_PAYER second, and stops at the first failure. Each copy function reads every source
' row into the shared module field objTableRecupDonnees. It then builds one INSERT statement per
' row and hands the whole array to ExecuterTransaction.
Option Strict Off
Option Explicit On

Module ConvReleveDeLCRSE2005

	' Declaration de variables
	Dim objTableRecupDonnees As New DataTable
	''' <summary>
	''' Neither function of this module reads or writes this table; only objTableRecupDonnees
	''' carries data between the read and the build steps.
	''' </summary>
	Dim objTableMajDonnees As New DataTable

	' ---------------------------------------------------------------
	' Fonction de converstion de la table RELEVE_LCR 
	' ---------------------------------------------------------------
	Private Function AjouterReleveLCR() As Boolean

		' Declaration de variables
		Dim strReq As String = "SELECT * FROM RELEVE_LCR;"
		' Both copy functions reuse the shared objTableRecupDonnees, so the table left by the
		' previous call is dropped before the new query is loaded.
		objTableRecupDonnees = Nothing
		objTableRecupDonnees = RecupererDonneesBase(strReq, "SE_RELLCR1")

		' Verification du resultat de la requete 
		If objTableRecupDonnees Is Nothing Then
			' A Nothing result from RecupererDonneesBase is treated as a read failure and stops
			' the whole conversion through the caller.
			AjouterReleveLCR = False
			Exit Function
		End If

		' Verification qu'il y a effectivement des données à mettre à jour
		If objTableRecupDonnees.Rows.Count = 0 Then
			' An empty source table counts as success and skips ExecuterTransaction entirely, so
			' the target count box keeps the 0 set by the caller.
			AjouterReleveLCR = True
			Exit Function
		End If

		' Declaration des variables 
		Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
		Dim i As Integer = 0

		' Mise a jour des valeurs 
		For i = 0 To objTableRecupDonnees.Rows.Count - 1
			' The column list and the value list must stay in the same order, one value per
			' column. A column added to one list without the other shifts every later value.
			' Values are concatenated unchanged, so RecupererDonneesLigne is relied on to return
			' text that is already a valid SQL literal.
			strRequetes(i) = "INSERT INTO RELEVE_LCR" _
							 & " ( ID_RELEVE_LCR," _
							 & " DOS_CODE," _
							 & " REL_LCR_DATE_EXTRAIT," _
							 & " REL_LCR_DATE_LIMITE," _
							 & " REL_LCR_MONTANT_INITIAL," _
							 & " REL_LCR_DEVISE," _
							 & " REL_LCR_IDREMISE," _
							 & " REL_LCR_NUM_RELEVE," _
							 & " REL_LCR_CB_TIRE," _
							 & " REL_LCR_CG_TIRE," _
							 & " REL_LCR_COMPTE_TIRE," _
							 & " REL_LCR_CLERIB_TIRE," _
							 & " REL_LCR_CODE_CENTRE," _
							 & " REL_LCR_CODE_CHEF_FILE," _
							 & " REL_LCR_NOM_TIRE," _
							 & " REL_LCR_DATE_VALEUR," _
							 & " REL_LCR_MONTANT_ACC," _
							 & " REL_LCR_MONTANT_REFUS," _
							 & " REL_LCR_DATE_REMISE )" _
							 & " VALUES ( " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "ID_RELEVE_LCR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "DOS_CODE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_DATE_EXTRAIT") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_DATE_LIMITE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_MONTANT_INITIAL") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_DEVISE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_IDREMISE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_NUM_RELEVE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_CB_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_CG_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_COMPTE_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_CLERIB_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_CODE_CENTRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_CODE_CHEF_FILE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_NOM_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_DATE_VALEUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_MONTANT_ACC") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_MONTANT_REFUS") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "REL_LCR_DATE_REMISE") & " " _
							 & ");"
		Next

		' Execution des requetes
		If ExecuterTransaction(strRequetes, "SE_RELLCR2", frmFormConversionSE.txtRELLCR_REL2) <> objTableRecupDonnees.Rows.Count Then
			' Success requires ExecuterTransaction to report as many executed statements as rows
			' read, for example 50 rows read and 49 reported gives False.
			AjouterReleveLCR = False
			Exit Function
		End If

		AjouterReleveLCR = True

	End Function

	' ---------------------------------------------------------------
	' Fonction de converstion de la table LCR_A_PAYER 
	' ---------------------------------------------------------------
	Private Function AjouterLCRAPayer() As Boolean

		' Declaration de variables 
		Dim strReq As String = "SELECT * FROM LCR_A_PAYER;"
		objTableRecupDonnees = Nothing
		' The same source key "SE_RELLCR1" is used as for RELEVE_LCR, so both tables are read from
		' one base.
		objTableRecupDonnees = RecupererDonneesBase(strReq, "SE_RELLCR1")

		' Verification du resultat de la requete 
		If objTableRecupDonnees Is Nothing Then
			AjouterLCRAPayer = False
			Exit Function
		End If

		' Verification qu'il y a effectivement des données à mettre à jour
		If objTableRecupDonnees.Rows.Count = 0 Then
			AjouterLCRAPayer = True
			Exit Function
		End If

		' Declaration des variables 
		Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
		' From here on, the steps mirror AjouterReleveLCR, except that LCR_NUM_ORDRE gets special
		' handling further down.
		Dim i As Integer = 0

		' Mise a jour des valeurs 
		For i = 0 To objTableRecupDonnees.Rows.Count - 1
			strRequetes(i) = "INSERT INTO LCR_A_PAYER" _
							 & " ( ID_LCR_A_PAYER," _
							 & " DOS_CODE," _
							 & " ID_RELEVE_LCR," _
							 & " LCR_NOM_TIREUR," _
							 & " LCR_CB_TIREUR," _
							 & " LCR_CG_TIREUR," _
							 & " LCR_COMPTE_TIREUR," _
							 & " LCR_CLERIB_TIREUR," _
							 & " LCR_CODE_CHEF_FILE," _
							 & " LCR_NOM_TIRE," _
							 & " LCR_CB_TIRE," _
							 & " LCR_CG_TIRE," _
							 & " LCR_COMPTE_TIRE," _
							 & " LCR_CLERIB_TIRE," _
							 & " LCR_DATE_ECHEANCE," _
							 & " LCR_DATE_CREATION," _
							 & " LCR_REF_TIRE," _
							 & " LCR_REF_TIREUR," _
							 & " LCR_DATE_REGLEMENT," _
							 & " LCR_ACCEPTATION," _
							 & " LCR_MONTANT_INITIAL," _
							 & " LCR_MONTANT_ACC," _
							 & " LCR_MONTANT_REFUS," _
							 & " LCR_MOTIF_REFUS," _
							 & " LCR_NUM_ORDRE," _
							 & " LCR_REF_PRESENTATEUR," _
							 & " LCR_DATE_ENTREE," _
							 & " LCR_DEVISE," _
							 & " LCR_LIBELLE )" _
							 & " VALUES ( " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "ID_LCR_A_PAYER") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "DOS_CODE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "ID_RELEVE_LCR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_NOM_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CB_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CG_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_COMPTE_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CLERIB_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CODE_CHEF_FILE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_NOM_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CB_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CG_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_COMPTE_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_CLERIB_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_DATE_ECHEANCE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_DATE_CREATION") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_REF_TIRE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_REF_TIREUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_DATE_REGLEMENT") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_ACCEPTATION") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_MONTANT_INITIAL") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_MONTANT_ACC") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_MONTANT_REFUS") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_MOTIF_REFUS") & ", "
			' An empty value comes back as the quoted literal "''". For this one column it is
			' swapped for NULL, so an empty order number is stored as NULL and not as an empty
			' string.
			If RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_NUM_ORDRE") = "''" Then
				strRequetes(i) = strRequetes(i) & "NULL, "
			Else
				strRequetes(i) = strRequetes(i) & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_NUM_ORDRE") & ", "
			End If

			' The statement is built in two pieces around the LCR_NUM_ORDRE choice, so the
			' remaining columns must keep the order of the column list above.
			strRequetes(i) = strRequetes(i) & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_REF_PRESENTATEUR") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_DATE_ENTREE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_DEVISE") & ", " _
							 & RecupererDonneesLigne(objTableRecupDonnees, i, "LCR_LIBELLE") & " " _
							 & ");"
		Next

		' Execution de la mise à jour
		If ExecuterTransaction(strRequetes, "SE_RELLCR2", frmFormConversionSE.txtRELLCR_ECR2) <> objTableRecupDonnees.Rows.Count Then
			' A count mismatch reports failure; the caller then stops and marks the module as
			' failed.
			AjouterLCRAPayer = False
			Exit Function
		End If

		AjouterLCRAPayer = True

	End Function

	''' <summary>
	''' Returns False only when one of the two copy steps fails. It returns True when the source
	''' base is absent, because that case is reported on the form as not converted rather than as an
	''' error.
	''' </summary>
	Public Function ConvertirReleveDeLCRSE2005() As Boolean

		' Declaration des variables 
		Dim lngResultat As Integer = 0

		' Verification de la presence de la base 
		If objBasesDeDonneesSE.BasesInitiales.BaseReleveLCRInitiale.BasePresente = True Then
			' Progress and count updates go to frmFormConversionSE before each step so the form
			' shows which table is being converted.
			frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE DE LCR...", -1)

			' Parcours de la base et ajouts des tables dans la nouvelle 

			frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE DE LCR : RELEVE_LCR", -1)

			' Requete sur le nombre d'enregistrements presents
			frmFormConversionSE.MajNombreEnregistrements("RELEVE_LCR", "SE_RELLCR1", frmFormConversionSE.txtRELLCR_REL1)
			' The target count box is zeroed before the copy, so a failed or empty copy never
			' leaves an older figure on screen.
			frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtRELLCR_REL2, 0)

			' Conversion 
			If AjouterReleveLCR() = False Then
				' On failure, the same "SE_RELLCR1" module result is marked with True then False.
				' The second copy step fails the same way, so the form cannot tell which table
				' failed.
				frmFormConversionSE.MajResultatModule("SE_RELLCR1", True, False)
				ConvertirReleveDeLCRSE2005 = False
				Exit Function
			End If

			' After a successful insert, the rows now present in the target table are counted
			' again and shown in the second box.
			frmFormConversionSE.MajNombreEnregistrements("RELEVE_LCR", "SE_RELLCR2", frmFormConversionSE.txtRELLCR_REL2)

			' LCR_A_PAYER is converted only after RELEVE_LCR has succeeded; its rows carry an
			' ID_RELEVE_LCR column.
			frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE DE LCR : LCR_A_PAYER", -1)

			' Requete sur le nombre d'enregistrements presents
			frmFormConversionSE.MajNombreEnregistrements("LCR_A_PAYER", "SE_RELLCR1", frmFormConversionSE.txtRELLCR_ECR1)
			' As for RELEVE_LCR, the target count box is cleared before the copy starts.
			frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtRELLCR_ECR2, 0)

			' Conversion 
			If AjouterLCRAPayer() = False Then
				frmFormConversionSE.MajResultatModule("SE_RELLCR1", True, False)
				ConvertirReleveDeLCRSE2005 = False
				Exit Function
			End If

			' The third argument is True only here, after both tables were copied in full.
			frmFormConversionSE.MajResultatModule("SE_RELLCR1", True, True)
		Else
			frmFormConversionSE.MajProgressBar("Conversion de la base RELEVE DE LCR...", 2)
			' When the base is absent, the module result is sent with False for both flags, unlike
			' the True, False pair sent on a failed copy.
			frmFormConversionSE.MajResultatModule("SE_RELLCR1", False, False)
		End If

		' Reached both after a full conversion and when no source base is present.
		ConvertirReleveDeLCRSE2005 = True

	End Function

End Module
