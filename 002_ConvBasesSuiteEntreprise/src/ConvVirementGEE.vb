''' <summary>
''' Converts the VIREMENT base. Each step reads one table from GEE_VIR1, builds one INSERT per row
''' and sends them to GEE_VIR2 through ExecuterTransaction, with the on-screen counter showing
''' progress.
''' </summary>
Module ConvVirementGEE

    ' Objets contenant des tables
    Private objTableRecupDonnees As New DataTable ' Contient les données récupérées dans la base de données
    ''' <summary>
    ''' Holds the last ID_BENEF lookup. It stays valid across loop iterations so rows with the same
    ''' BENEF_CODE can reuse it.
    ''' </summary>
    Private objTableMajDonnees As New DataTable ' Contient les données de mises à jour de la base de données

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterBeneficiaire
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterBeneficiaire() As Boolean

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE BENEFICIAIRE
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM BENEFICIAIRE ORDER BY BENEF_CODE;"
        ' ID_BENEF is not in the INSERT column list, so GEE_VIR2 supplies it for each new row. The
        ' later steps find it again by querying BENEFICIAIRE on BENEF_CODE.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' One slot per source row, so 250 rows give indices 0 to 249. The count returned by
            ' ExecuterTransaction must equal this row count, otherwise the step returns False.
            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0

            ' One INSERT per source row. The values are concatenated with no quoting of their own
            ' because RecupererDonneesLigne already returns them as SQL literals.
            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO BENEFICIAIRE " & _
                    "( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CP, BENEF_VILLE ) " & _
                    "VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_RS") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_AD1") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_AD2") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CP") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_VILLE") & " " & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtBENEF2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' An empty source table is a success: nothing is sent and the target counter stays at
        ' zero.
        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterSocieteBeneficiaire
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterSocieteBeneficiaire() As Boolean

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequeteSQLSecondaire As String ' Contient la requête SQL permettant de récupérer l'ID du bénéficiaire
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        Dim lngIdBenef As Integer

        Dim strBeneficiaire As String ' Bénéficiaire actuel
        Dim strBeneficiaireMsgBox As String ' Contenu de la MsgBox d'erreur

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE SOCIETE_BENEFICIAIRE
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM SOCIETE_BENEFICIAIRE ORDER BY BENEF_CODE;"
        ' Sorted by BENEF_CODE so rows of the same beneficiary follow each other and share one
        ' lookup.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0
            ' Reset before the loop. The lookup below runs whenever a row's BENEF_CODE differs
            ' from the value held here.
            strRequeteSQLSecondaire = ""
            strBeneficiaire = ""

            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Si nouveau bénéficiaire trouvé
                If RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") <> strBeneficiaire Then

                    ' Récupération de l'ID du bénéficiaire
                    strRequeteSQLSecondaire = "SELECT ID_BENEF FROM BENEFICIAIRE WHERE BENEF_CODE = " & _
                        General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ";"
                    objTableMajDonnees = Nothing
                    ' A failed query is caught by the Nothing check below, which shows the message
                    ' and ends the step.
                    objTableMajDonnees = General.RecupererDonneesBase(strRequeteSQLSecondaire, "GEE_VIR2")

                End If

                ' Si aucun résultat
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                    ' Affichage d'une MsgBox d'information
                    strBeneficiaireMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Erreur : Impossible de récupérer l'ID associé à un des bénéficiaires à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Requête : " & strRequeteSQLSecondaire
                    ' The message shows the lookup query, which carries the BENEF_CODE that could
                    ' not be matched. The step then returns False and the caller marks the module
                    ' as failed.
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strBeneficiaireMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                End If

                ' If several beneficiaries share the same BENEF_CODE, the first row returned is
                ' used. The ID is later written between quotes like the other values, so 42 goes
                ' in as '42'.
                lngIdBenef = objTableMajDonnees.Rows(0).Item("ID_BENEF")
                ' The code is remembered only after the lookup has succeeded, so a failed code is
                ' never treated as already resolved.
                strBeneficiaire = RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE")

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO SOCIETE_BENEFICIAIRE " & _
                        "( SOC_CODE, ID_BENEF ) " & _
                    "VALUES ( " & _
                        General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "SOC_CODE") & ", " & _
                        "'" & lngIdBenef & "' " & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtSOC_BENEF2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterDomiciliationBeneficiaire
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterDomiciliationBeneficiaire() As Boolean

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequeteSQLSecondaire As String ' Contient la requête SQL permettant de récupérer l'ID du bénéficiaire
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        Dim lngIdBenef As Integer

        Dim strBeneficiaire As String ' Bénéficiaire actuel
        Dim strBeneficiaireMsgBox As String ' Contenu de la MsgBox d'erreur

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE DOMICILIATION_BENEFICIAIRE
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE ORDER BY BENEF_CODE;"
        ' Sorted by BENEF_CODE for the same reason: consecutive rows of one beneficiary reuse a
        ' single lookup.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0
            strRequeteSQLSecondaire = ""
            strBeneficiaire = ""

            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Si nouveau bénéficiaire trouvé
                If strBeneficiaire <> RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") Then

                    ' Récupération de l'ID du bénéficiaire
                    strRequeteSQLSecondaire = "SELECT ID_BENEF FROM BENEFICIAIRE WHERE BENEF_CODE = " & _
                        General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ";"
                    objTableMajDonnees = Nothing
                    objTableMajDonnees = General.RecupererDonneesBase(strRequeteSQLSecondaire, "GEE_VIR2")

                End If

                ' Si aucun résultat
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                    ' Affichage d'une MsgBox d'information
                    strBeneficiaireMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Erreur : Impossible de récupérer l'ID associé à un des bénéficiaires à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Requête : " & strRequeteSQLSecondaire
                    ' Same rule as for SOCIETE_BENEFICIAIRE: a bank-detail row whose beneficiary
                    ' is missing from GEE_VIR2 stops the whole step.
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strBeneficiaireMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                End If

                lngIdBenef = objTableMajDonnees.Rows(0).Item("ID_BENEF")
                strBeneficiaire = RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE")

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO DOMICILIATION_BENEFICIAIRE " & _
                    "( DOB_CODE, ID_BENEF, DOB_CB, DOB_CG, DOB_COMPTE, DOB_CLERIB, DOB_AGENCE ) " & _
                    "VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CODE") & ", " & _
                    "'" & lngIdBenef & "', " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CG") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_COMPTE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CLERIB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_AGENCE") & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtDOM_BENEF2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterRemiseVirement
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterRemiseVirement() As Boolean

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE REMISE_VIREMENT
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM REMISE_VIREMENT;"
        ' No ORDER BY here because no beneficiary lookup is made, so row order has no effect.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0

            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO REMISE_VIREMENT " & _
                    "( REV_NUM, TYV_CODE, DOS_CODE, REV_CREATION, REV_DATE, REV_CB, REV_CG, REV_COMPTE, REV_CLERIB, REV_AGENCE, REV_BANQUE, REV_SIEGE, REV_IBAN1, REV_IBAN2, REV_REFERENCE ) " & _
                    "VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_NUM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "TYV_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOS_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_CREATION") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_DATE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_CB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_CG") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_COMPTE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_CLERIB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_AGENCE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_BANQUE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_SIEGE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_IBAN1") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_IBAN2") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_REFERENCE") & " " & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtREMISE_VIREMENT2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterVirement
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterVirement() As Boolean

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequeteSQLSecondaire As String ' Contient la requête SQL permettant de récupérer l'ID du bénéficiaire
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        Dim lngIdBenef As Integer

        Dim strBeneficiaire As String ' Bénéficiaire actuel
        Dim strDomBenef As String ' Domiciliation du bénéficiaire
        Dim strBeneficiaireMsgBox As String ' Contenu de la MsgBox d'erreur

        Dim lngValide As Integer

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE VIREMENT
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM VIREMENT ORDER BY BENEF_CODE;"
        ' Sorted by BENEF_CODE so consecutive transfers of one beneficiary share a single lookup.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0
            strRequeteSQLSecondaire = ""
            strBeneficiaire = ""

            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Si REV_NUM null ou vide
                If RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_NUM") = "NULL" OrElse
                    RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_NUM") = "''" Then
                    lngValide = 0
                Else
                    lngValide = 1
                End If

                ' Si REV_NUM renseigné et BENEF_CODE null ou vide
                If lngValide <> 0 AndAlso (RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") = "NULL" Or
                    RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") = "''") Then
                    lngIdBenef = 0
                    ' Written as a quoted literal so it goes into the VALUES list the same way as
                    ' the values from RecupererDonneesLigne.
                    strDomBenef = "'0'"
                    ' Clearing the remembered code forces a new lookup on the next row that has
                    ' one. This branch leaves objTableMajDonnees as it was, so that table still
                    ' belongs to an earlier code.
                    strBeneficiaire = ""
                Else

                    ' Si nouveau bénéficiaire trouvé
                    If strBeneficiaire <> RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") Then

                        ' Récupération de l'ID du bénéficiaire
                        strRequeteSQLSecondaire = "SELECT ID_BENEF FROM BENEFICIAIRE WHERE BENEF_CODE = " & _
                            General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ";"
                        objTableMajDonnees = Nothing
                        ' The result is only replaced when the code changes, so rows of the same
                        ' beneficiary read the ID already fetched.
                        objTableMajDonnees = General.RecupererDonneesBase(strRequeteSQLSecondaire, "GEE_VIR2")

                    End If

                    ' Si aucun résultat
                    If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                        ' Affichage d'une MsgBox d'information
                        strBeneficiaireMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Erreur : Impossible de récupérer l'ID bénéficiaire associé à un des virements à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Requête : " & strRequeteSQLSecondaire
                        ' A transfer that has a BENEF_CODE unknown in GEE_VIR2 stops the step.
                        ' Only the REV_NUM-present, BENEF_CODE-missing case above is let through
                        ' with ID 0.
                        DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strBeneficiaireMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False

                    End If

                    lngIdBenef = objTableMajDonnees.Rows(0).Item("ID_BENEF")
                    ' For rows with a beneficiary, DOB_CODE comes from the source row itself.
                    ' strDomBenef is set in both branches before the INSERT uses it.
                    strDomBenef = RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CODE")
                    strBeneficiaire = RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE")

                End If

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO VIREMENT " & _
                    "( VIR_NUM, SOC_CODE, REV_NUM, DOB_CODE, BENEF_CODE, ID_BENEF, VIR_MONTANT, VIR_MONNAIE, VIR_LIBELLE, VIR_REF, VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_CP, VIR_VILLE, VIR_TEL, VIR_CB, VIR_CG, VIR_COMPTE, VIR_CLERIB, VIR_AGENCE, VIR_REPERE ) " & _
                    "VALUES ( " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_NUM") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "SOC_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "REV_NUM") & ", " & _
                    strDomBenef & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ", " & "'" & _
                    lngIdBenef & "', " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_MONTANT") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_MONNAIE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_LIBELLE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_REF") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_EXECUTION") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_RS") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_AD1") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_AD2") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_CP") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_VILLE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_TEL") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_CB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_CG") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_COMPTE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_CLERIB") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_AGENCE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "VIR_REPERE") & " " & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtVIREMENT2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure AjouterRepereBeneficiaire
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Private Function AjouterRepereBeneficiaire()

        ' Objets contenant les requêtes SQL
        Dim strStructureRequeteSQL As String ' Contient la requête SQL générique
        Dim strRequeteSQLSecondaire As String ' Contient la requête SQL permettant de récupérer l'ID du bénéficiaire
        Dim strRequetesSQL() As String ' Contient les requêtes SQL valides

        Dim lngCompteur As Integer ' Compteur de boucle

        Dim lngIdBenef As Integer

        Dim strBeneficiaire As String ' Bénéficiaire actuel
        Dim strBeneficiaireMsgBox As String ' Contenu de la MsgBox d'erreur

        '*******************************************************************************************************************************************
        '******************************************************************* AJOUT DES DONNEES *****************************************************
        '*******************************************************************************************************************************************

        ' On initialise l'objet contenant les données
        objTableRecupDonnees = Nothing

        '-------------------------------------------------------------------------------------------------------------------------------------------
        ' AJOUT DE LA TABLE REPERE_BENEFICIAIRE
        '-------------------------------------------------------------------------------------------------------------------------------------------

        ' On récupère l'ensemble des paramètres que l'on veut convertir
        strStructureRequeteSQL = "SELECT * FROM REPERE_BENEFICIAIRE ORDER BY BENEF_CODE;"
        ' Sorted by BENEF_CODE so consecutive rows of one beneficiary reuse a single lookup.
        objTableRecupDonnees = General.RecupererDonneesBase(strStructureRequeteSQL, "GEE_VIR1")
        If objTableRecupDonnees Is Nothing Then Return False

        ' Si au moins une donnée dans la base
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim strRequetesSQL(objTableRecupDonnees.Rows.Count - 1) ' Redimentionnement du tableau de requêtes SQL
            lngCompteur = 0
            strRequeteSQLSecondaire = ""
            strBeneficiaire = ""

            For lngCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Si nouveau bénéficiaire trouvé
                If strBeneficiaire <> RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") Then

                    ' Récupération de l'ID du bénéficiaire
                    strRequeteSQLSecondaire = "SELECT ID_BENEF FROM BENEFICIAIRE WHERE BENEF_CODE = " & _
                        General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE") & ";"
                    objTableMajDonnees = Nothing
                    objTableMajDonnees = General.RecupererDonneesBase(strRequeteSQLSecondaire, "GEE_VIR2")

                End If

                ' Si aucun résultat
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then

                    ' Affichage d'une MsgBox d'information
                    strBeneficiaireMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Erreur : Impossible de récupérer l'ID bénéficiaire associé à un des repères à convertir." & ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                        "Requête : " & strRequeteSQLSecondaire
                    ' A reference row whose beneficiary is missing from GEE_VIR2 stops the step,
                    ' as in the other lookups.
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strBeneficiaireMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                End If

                lngIdBenef = objTableMajDonnees.Rows(0).Item("ID_BENEF")
                strBeneficiaire = RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_CODE")

                ' Attribution de la requête SQL
                strRequetesSQL(lngCompteur) = "INSERT INTO REPERE_BENEFICIAIRE " & _
                    "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_MONNAIE, BENEF_LIBELLE, BENEF_REF ) " & _
                    "VALUES ( '" & CStr(lngIdBenef) & "', " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "DOB_CODE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_REPERE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_MONTANT") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_MONNAIE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_LIBELLE") & ", " & _
                    General.RecupererDonneesLigne(objTableRecupDonnees, lngCompteur, "BENEF_REF") & " " & _
                    ");"

            Next lngCompteur

            ' Envoi des requêtes SQL et contrôle de la réussite
            If General.ExecuterTransaction(strRequetesSQL, "GEE_VIR2", frmFormConversionGEE.txtREPERE_BENEF2) _
                <> objTableRecupDonnees.Rows.Count Then Return False

        End If

        ' This function has no declared return type, so True and False come back as Object. The
        ' caller's comparison with False still works because only True or False are ever returned.
        Return True

    End Function

    '---------------------------------------------------------------------------------------------------------------------------------------------
    ' Procédure ConvertirVirementGEE
    '---------------------------------------------------------------------------------------------------------------------------------------------
    Public Function ConvertirVirementGEE() As Boolean

        ' Si la base GEE_VIR1 existe
        If gstrPresenceBasesIniGEE(5) Then

            Dim lngCompteur As Integer = 0

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                                      GEE VIR
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT...", -1)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE BENEFICIAIRE
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : BENEFICIAIRE", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base BENEFICIAIRE
            frmFormConversionGEE.MajNombreEnregistrements("BENEFICIAIRE", "GEE_VIR1", frmFormConversionGEE.txtBENEF1)
            ' The source count is read from GEE_VIR1 just above. The target counter starts at zero
            ' and is then updated by ExecuterTransaction through this text box.
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtBENEF2, 0) ' Initialisation à zéro

            ' Ajout de la table BENEFICIAIRE et traitement des erreurs
            If AjouterBeneficiaire() = False Then
                ' Any failing step ends the conversion at once. The tables after it are not
                ' attempted.
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                ' Each table goes through its own ExecuterTransaction call, and nothing here
                ' removes the rows already sent by earlier steps when a later one fails.
                Return False
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE SOCIETE_BENEFICIAIRE
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : SOCIETE_BENEFICIAIRE", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base SOCIETE_BENEFICIAIRE
            frmFormConversionGEE.MajNombreEnregistrements("SOCIETE_BENEFICIAIRE", "GEE_VIR1", frmFormConversionGEE.txtSOC_BENEF1)
            ' This step and the three lookups after it read ID_BENEF back from BENEFICIAIRE in
            ' GEE_VIR2, so BENEFICIAIRE has to be converted first. Moving any of these steps
            ' before it makes every lookup come back empty and stops the conversion.
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtSOC_BENEF2, 0) ' Initialisation à zéro

            ' Ajout de la table SOCIETE_BENEFICIAIRE et traitement des erreurs
            If AjouterSocieteBeneficiaire() = False Then
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                Return False
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE DOMICILIATION_BENEFICIAIRE
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : DOMICILIATION_BENEFICIAIRE", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base DOMICILIATION_BENEFICIAIRE
            frmFormConversionGEE.MajNombreEnregistrements("DOMICILIATION_BENEFICIAIRE", "GEE_VIR1", frmFormConversionGEE.txtDOM_BENEF1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtDOM_BENEF2, 0) ' Initialisation à zéro

            ' Ajout de la table DOMICILIATION_BENEFICIAIRE et traitement des erreurs
            If AjouterDomiciliationBeneficiaire() = False Then
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                Return False
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE REMISE_VIREMENT
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : REMISE_VIREMENT", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base REMISE_VIREMENT
            frmFormConversionGEE.MajNombreEnregistrements("REMISE_VIREMENT", "GEE_VIR1", frmFormConversionGEE.txtREMISE_VIREMENT1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREMISE_VIREMENT2, 0) ' Initialisation à zéro

            ' Ajout de la table REMISE_VIREMENT et traitement des erreurs
            If AjouterRemiseVirement() = False Then
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                Return False
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE VIREMENT
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : VIREMENT", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base VIREMENT
            frmFormConversionGEE.MajNombreEnregistrements("VIREMENT", "GEE_VIR1", frmFormConversionGEE.txtVIREMENT1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtVIREMENT2, 0) ' Initialisation à zéro

            ' Ajout de la table VIREMENT et traitement des erreurs
            If AjouterVirement() = False Then
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                Return False
            End If
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                                              AJOUT DE LA TABLE REPERE_BENEFICIAIRE
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT : REPERE_BENEFICIAIRE", -1)

            ' Remplissage du nombre d'enregistrements déjà présents dans la base REPERE_BENEFICIAIRE
            frmFormConversionGEE.MajNombreEnregistrements("REPERE_BENEFICIAIRE", "GEE_VIR1", frmFormConversionGEE.txtREPERE_BENEF1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREPERE_BENEF2, 0) ' Initialisation à zéro

            ' Ajout de la table REPERE_BENEFICIAIRE et traitement des erreurs
            If AjouterRepereBeneficiaire() = False Then
                frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, False)
                Return False
            End If

            ' Module converti avec succès
            frmFormConversionGEE.MajResultatModule("GEE_VIR1", True, True)

        Else

            ' Réinitialisation de la ProgressBar
            frmFormConversionGEE.MajProgressBar("Conversion de la base VIREMENT...", 6)
            ' The two flags tell the three outcomes apart: False, False when the base is absent;
            ' True, False when a step failed; True, True when every step succeeded.
            frmFormConversionGEE.MajResultatModule("GEE_VIR1", False, False)

        End If

        ' An absent base is not an error. Only a failed step makes this function return False.
        Return True

    End Function

End Module
