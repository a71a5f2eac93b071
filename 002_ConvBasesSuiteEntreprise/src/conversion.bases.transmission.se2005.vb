''' <summary>
''' Both tables are module-level scratch storage. Every Ajouter function overwrites
''' objTableRecupDonnees, and AjouterOperation overwrites objTableMajDonnees, so these functions
''' must run one after another, never concurrently.
''' </summary>
Module ConvTransmissionSE2005

    '#############################################################################################
    'Modules de la Conversion des donnees de la base TRANSMISSION.MDB
    '#############################################################################################

    'Declaration Variable
    Private objTableRecupDonnees As New DataTable 'Va contenir les donnees a convertir
    Private objTableMajDonnees As New DataTable 'Va contenir les donnees a inserer

    ''' <summary>
    ''' Copies each old server into SERVEUR, always typed ETEBAC3, and its connection settings into
    ''' SERV_ETEBAC. Returns False if the old table cannot be read or if any insert or ID lookup
    ''' fails. An empty old table returns True with nothing written. Rows written for earlier
    ''' servers are not removed by this function.
    ''' </summary>
    Private Function AjouterServeur() As Boolean

        Dim objTableAdditif As DataTable
        ' Servers are read and inserted in name order, which the progress counter follows.
        Dim strRequete As String = "SELECT * FROM SERVEUR ORDER BY NOM_SERVEUR;"
        Dim strMessageErreurRequete As String = Nothing
        Dim strMessageAffichageMsgBox As String
        Dim intCompteur As Integer = 0

        Dim strUsp As String 'id_USP 
        Dim strRedondance As String 'redondance


        'On vide la table recupdonnees
        objTableRecupDonnees = Nothing

        '----- RECUPERATION DES DONNEES DE LA TABLE SERVEUR DE L'ANCIENNE BASE ------

        objTableRecupDonnees = General.RecupererDonneesBase(strRequete, "SE_TRANS1")

        '-----------------------------------------------------------------------------

        '--- INITIALISATION DE LA CHAINE DE CARACTERE AVEC LE DEBUT DE LA REQUETE ET DU MESSAGE ----
        strMessageErreurRequete = Nothing

        objTableAdditif = New DataTable

        'On verifie que la table SERVEUR a ete convertie et que des enregistrements existes
        If (objTableRecupDonnees Is Nothing) Then
            ' Nothing means the old table could not be read. An empty table passes through and
            ' returns True.
            Return False
        Else
            If (objTableRecupDonnees.Rows.Count <> 0) Then
                For intCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strMessageErreurRequete = "INSERT INTO SERVEUR " & _
                    "( " & _
                        "NOM_SERVEUR, " & _
                        "TYPE_SERVEUR, " & _
                        "CODE_BANQUE, " & _
                        "ADRESSE_CONFIRMATION " & _
                    ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_SERVEUR") & ", " & _
                        "'ETEBAC3'" & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "CODE_BANQUE") & ", "

                    'On verifie que le champs "ADRESSE_CONFIRMATION" ait une valeur.
                    If RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ADRESSE_CONFIRMATION") = "''" Then
                        ' RecupererDonneesLigne returns values already formatted as SQL literals,
                        ' which is why they are joined without quotes. An address returned as the
                        ' literal '' is stored as NULL.
                        strMessageErreurRequete = strMessageErreurRequete & "NULL "
                    Else
                        strMessageErreurRequete = strMessageErreurRequete & RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ADRESSE_CONFIRMATION") & " "
                    End If

                    strMessageErreurRequete = strMessageErreurRequete & ");"

                    '----- INSERTION DES DONNEES CONCERNANT LES SERVEURS ----
                    If General.ExecuterRequete(strMessageErreurRequete, "SE_TRANS2", True) <> 1 Then Return False

                    '----- RECUPERER L'ID SERVEUR DE LA NOUVELLE BASE POUR L'ENREGISTREMENT QUI VIENT D'ETRE AJOUTE ------

                    strMessageErreurRequete = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR = " & RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_SERVEUR") & ";"
                    ' The new SERVEUR row takes an ID from the new base, so it is read back by
                    ' name. If two servers share a name, SERV_ETEBAC gets the first ID returned.
                    objTableAdditif = Nothing
                    objTableAdditif = General.RecupererDonneesBase(strMessageErreurRequete, "SE_TRANS2")

                    ' On failure, the SERVEUR row just inserted stays without a SERV_ETEBAC row,
                    ' and the servers before it stay as well.
                    If objTableAdditif Is Nothing OrElse objTableAdditif.Rows.Count = 0 Then
                        strMessageAffichageMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & vbLf & vbCrLf & vbCr & _
                            "Erreur : Impossible de récupérer l'ID serveur associé à convertir." & vbLf & vbCrLf & vbCr & _
                            "Requête : " & strMessageErreurRequete

                        DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageAffichageMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If

                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strMessageErreurRequete = "INSERT INTO SERV_ETEBAC " & _
                    "( " & _
                        "ID_SERVEUR, " & _
                        "NO_TRANSPAC, " & _
                        "DATA_COMPL, " & _
                        "ID_CLIENT, " & _
                        "ID_PWD, " & _
                        "ID_COMPL, " & _
                        "POS_CLIENT, " & _
                        "POS_PWD, " & _
                        "POS_COMPL, " & _
                        "LONG_CLIENT, " & _
                        "LONG_PWD, " & _
                        "LONG_COMPL" & _
                    ") VALUES ( " & _
                        "'" & objTableAdditif.Rows(0).Item("ID_SERVEUR") & "', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NO_TRANSPAC") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "DATA_COMPL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_CLIENT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_PWD") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_COMPL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "POS_CLIENT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "POS_PWD") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "POS_COMPL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "LONG_CLIENT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "LONG_PWD") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "LONG_COMPL") & _
                        " " & _
                    ");"

                    '----- INSERTION DES DONNEES CONCERNANT LES SERVEURS ETEBAC ----
                    If General.ExecuterRequete(strMessageErreurRequete, "SE_TRANS2", True) <> 1 Then Return False

                    ' The counter moves only after both inserts for a server have succeeded, so it
                    ' counts fully converted servers.
                    General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSERVEUR2, intCompteur + 1)

                Next
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant d'ajouter une ou plusieurs operations dans la nouvelle base de données TRANSMISSION.
    ''' </summary>
    ''' <returns>
    ''' True : Tout c'est bien passé
    ''' False : erreur
    ''' </returns>
    ''' <remarks></remarks>
    Private Function AjouterOperation() As Boolean

        ' Servers must already be converted. Each operation's old ID_SERVEUR is turned into a
        ' server name in the old base, and that name into the new ID in the new base.
        Dim strRequete As String = "SELECT * FROM OPERATION;"
        Dim strMessageErreurRequete As String = Nothing
        Dim strMessageAffichageMsgBox As String
        Dim intCompteur As Integer = 0
        Dim intCompteur2 As Integer = 0

        Dim strAdressedansle As String = Nothing
        Dim intIdserveur As Integer


        'On vide la table recupdonnees
        objTableRecupDonnees = Nothing

        '----- RECUPERATION DES DONNEES DE LA TABLE OPERATION DE L'ANCIENNE BASE ------

        objTableRecupDonnees = General.RecupererDonneesBase(strRequete, "SE_TRANS1")

        '-----------------------------------------------------------------------------

        '--- INITIALISATION DE LA CHAINE DE CARACTERE AVEC LE DEBUT DE LA REQUETE ET DU MESSAGE ----
        strMessageErreurRequete = Nothing

        'On verifie que la table OPERATION a ete convertie et que des enregistrements existes
        If (objTableRecupDonnees Is Nothing) Then
            Return False
        Else
            If (objTableRecupDonnees.Rows.Count <> 0) Then

                Dim str_champs_idserv() As String = New String(objTableRecupDonnees.Rows.Count - 1) {}

                ' ID_OPERATION is copied unchanged from the old base, as are ID_SCENARIO and
                ' ID_SCE_OPE later. This keeps the SCE_OPE links copied afterwards pointing at the
                ' right rows.
                For intCompteur = 0 To objTableRecupDonnees.Rows.Count - 1

                    ' Both values are reset for every row. A server missing from either base then
                    ' gives this operation ID_SERVEUR 0 rather than the previous row's ID. The
                    ' operation is still inserted in that case.
                    intIdserveur = 0
                    strAdressedansle = ""
                    '----- VERIFIER LE NOM ET LE TYPE SERVEUR DE L'ENREGISTREMENT SELECTIONNE ----

                    strAdressedansle = "SELECT NOM_SERVEUR, CODE_BANQUE, NO_TRANSPAC FROM SERVEUR WHERE ID_SERVEUR = " & objTableRecupDonnees.Rows(intCompteur).Item("ID_SERVEUR") & ";"
                    objTableMajDonnees = Nothing
                    objTableMajDonnees = General.RecupererDonneesBase(strAdressedansle, "SE_TRANS1")

                    If Not (IsNothing(objTableMajDonnees)) AndAlso objTableMajDonnees.Rows.Count > 0 Then
                        '----- RECUPERER L'ID SERVEUR DE LA NOUVELLE BASE POUR L'ENREGISTREMENT QUI VIENT D'ETRE AJOUTE ------

                        strAdressedansle = "SELECT ID_SERVEUR FROM SERVEUR WHERE NOM_SERVEUR = '" & Replace(objTableMajDonnees.Rows(0).Item("NOM_SERVEUR").ToString(), "'", "''") & "';"
                        objTableMajDonnees = Nothing
                        objTableMajDonnees = General.RecupererDonneesBase(strAdressedansle, "SE_TRANS2")

                        If Not (IsNothing(objTableMajDonnees)) AndAlso objTableMajDonnees.Rows.Count > 0 Then
                            intIdserveur = CInt(objTableMajDonnees.Rows(0).Item("ID_SERVEUR"))
                        End If
                    End If

                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strAdressedansle = "INSERT INTO OPERATION " & _
                    "(" & _
                        "ID_OPERATION, " & _
                        "ID_SERVEUR, " & _
                        "TYPE_SERVEUR, " & _
                        "NOM_OPERATION, " & _
                        "PLAGE_HORAIRE, " & _
                        "HEURE_DEBUT, " & _
                        "HEURE_FIN, " & _
                        "SENS_TRANSFERT, " & _
                        "SEQUENCE, " & _
                        "NOM_FICHIER " & _
                    ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_OPERATION") & ", " & _
                        intIdserveur & ", " & _
                        "'ETEBAC3" & "', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_OPERATION") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "PLAGE_HORAIRE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "HEURE_DEBUT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "HEURE_FIN") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "SENS_TRANSFERT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "SEQUENCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_FICHIER") & " " & _
                    ");"

                    '----- INSERTION DES DONNEES CONCERNANT LES OPERATIONS ----
                    If General.ExecuterRequete(strAdressedansle, "SE_TRANS2", True) <> 1 Then Return False

                    '----- RECUPERER ID_OPERATION DE LA NOUVELLE PAR BASE POUR L'ENREGISTMENT QUI VIENT D'ETRE AJOUTE --------
                    ' Le problème est que de statique elle deviendra dynamique

                    strAdressedansle = "SELECT ID_OPERATION " & _
                                    "FROM OPERATION " & _
                                    "WHERE NOM_OPERATION = " & RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_OPERATION") & " " & _
                                    "AND NOM_FICHIER = " & RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_FICHIER") & " " & _
                                    "AND ID_SERVEUR = " & intIdserveur & ";"

                    ' The operation just inserted is read back by name, file and new server ID. If
                    ' two operations share those three values, OPE_ETEBAC gets the ID of the first
                    ' row returned.
                    objTableMajDonnees = Nothing
                    objTableMajDonnees = General.RecupererDonneesBase(strAdressedansle, "SE_TRANS2")

                    ' On failure, the OPERATION row just inserted stays in the new base without
                    ' its OPE_ETEBAC row.
                    If (objTableMajDonnees Is Nothing) OrElse (objTableMajDonnees.Rows.Count = 0) Then
                        strMessageAffichageMsgBox = "Une erreur s'est produite lors de la récupération des informations de la base de données." & vbLf & vbCrLf & vbCr & _
                            "Erreur : Impossible de récupérer l'ID opération associé à une des opérations à convertir." & vbLf & vbCrLf & vbCr & _
                            "Requête : " & strAdressedansle

                        DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, strMessageAffichageMsgBox, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                        Return False
                    End If

                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strAdressedansle = "INSERT INTO OPE_ETEBAC " & _
                    "( " & _
                        "ID_OPERATION, " & _
                        "CARTE_PARAM, " & _
                        "TRAME, " & _
                        "RANG, " & _
                        "TAILLE" & _
                    ") VALUES ( " & _
                        "'" & objTableMajDonnees.Rows(0).Item("ID_OPERATION") & "', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "CARTE_PARAM") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "TRAME") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "RANG") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "TAILLE") & _
                        " " & _
                    ");"

                    '----- INSERTION DES DONNEES CONCERNANT LES OPERATIONS ETEBAC ----
                    If General.ExecuterRequete(strAdressedansle, "SE_TRANS2", True) <> 1 Then Return False

                    General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtOPERATION2, intCompteur + 1)

                Next
            End If
        End If

        ' Each path is rewritten by length. With an old folder of C:\OLD\REM (10 characters),
        ' C:\OLD\REM\F1.TXT keeps its last 17 - 10 = 7 characters, \F1.TXT, placed after the new
        ' folder in upper case. The &, Right, Len and LEFT run inside the database. Only sending
        ' operations (SENS_TRANSFERT 'A') use the remittance folders. Quotes in the folder names
        ' are doubled so the literals stay valid.
        Dim intLengthPath As Integer = General.gstrRepAncienRemises.Length
        'On met à jour le chemin des fichiers ES.
        strMessageErreurRequete = "UPDATE OPERATION " & _
                    "SET NOM_FICHIER = '" & General.gstrRepNouveauRemises.ToUpper.Replace("'", "''") & "' & Right(NOM_FICHIER, Len(NOM_FICHIER) - " & intLengthPath & ") " & _
                    "WHERE LEFT(NOM_FICHIER, " & intLengthPath & ") = '" & General.gstrRepAncienRemises.ToUpper.Replace("'", "''") & "' AND SENS_TRANSFERT = 'A';"
        General.ExecuterRequete(strMessageErreurRequete, "SE_TRANS2", True)
        ' Receiving operations (SENS_TRANSFERT 'R') get the same rewrite with the AFB folders. The
        ' result of neither UPDATE is checked. If a folder matches no row, the paths stay as they
        ' are and the step does not fail. This also runs when the old table has no operations.
        intLengthPath = General.gstrRepAncienAFB.Length
        'Et on fait la même mise à jour pour les fichiers AFB
        strAdressedansle = "UPDATE OPERATION " & _
                   "SET NOM_FICHIER = '" & General.gstrRepNouveauAFB.ToUpper.Replace("'", "''") & "' & Right(NOM_FICHIER, Len(NOM_FICHIER) - " & intLengthPath & ") " & _
                   "WHERE LEFT(NOM_FICHIER, " & intLengthPath & ") = '" & General.gstrRepAncienAFB.ToUpper.Replace("'", "''") & "' AND SENS_TRANSFERT = 'R';"
        General.ExecuterRequete(strAdressedansle, "SE_TRANS2", True)

        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant d'ajouter un ou des scénarios à la table SCENARIO de la base TRANSMISSION.
    ''' </summary>
    ''' <returns>
    ''' True : Tout c'est bien passé
    ''' False : erreur
    ''' </returns>
    ''' <remarks></remarks>
    Private Function AjouterScenario() As Boolean

        Dim strRequete As String = "SELECT * FROM SCENARIO;"
        Dim strMessageErreurRequete As String = Nothing
        Dim intCompteur As Integer = 0

        'On vide la table recupdonnees
        objTableRecupDonnees = Nothing

        '----- RECUPERATION DES DONNEES DE LA TABLE SCENARIO DE L'ANCIENNE BASE ------

        objTableRecupDonnees = General.RecupererDonneesBase(strRequete, "SE_TRANS1")

        '-----------------------------------------------------------------------------

        '--- INITIALISATION DE LA CHAINE DE CARACTERE AVEC LE DEBUT DE LA REQUETE ET DU MESSAGE ----
        strMessageErreurRequete = Nothing

        'On verifie que la table SCENARIO a ete convertie et que des enregistrements existes
        If (objTableRecupDonnees Is Nothing) Then
            Return False
        Else
            If Not (objTableRecupDonnees.Rows.Count = 0) Then

                ' All inserts are built first and passed to ExecuterTransaction in a single call.
                ' The step succeeds only if the number it returns equals the number of old rows.
                ' Every slot is filled, so the array holds no Nothing entry.
                Dim arrayRequetes() As String = New String(objTableRecupDonnees.Rows.Count - 1) {}

                For intCompteur = 0 To objTableRecupDonnees.Rows.Count - 1
                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strMessageErreurRequete = "INSERT INTO SCENARIO " & _
                    "( " & _
                        "ID_SCENARIO, " & _
                        "NOM_SCENARIO, " & _
                        "PROGRAM, " & _
                        "HEURE_LANCE, " & _
                        "DATE_LAST_LANCE " & _
                    ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_SCENARIO") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_SCENARIO") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "PROGRAM") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "HEURE_LANCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "DATE_LAST_LANCE") & _
                        " " & _
                    ");"

                    arrayRequetes(intCompteur) = strMessageErreurRequete
                Next
                '----- INSERTION DES DONNEES ----
                If General.ExecuterTransaction(arrayRequetes, "SE_TRANS2", General.frmFormConversionSE.txtSCENARIO2) <> objTableRecupDonnees.Rows.Count Then Return False
            End If
        End If

        Return True
    End Function

    'SCE_OPE -> SCE_OPE
    Private Function AjouterSceOperation() As Boolean

        Dim strRequete As String = "SELECT * FROM SCE_OPE;"
        Dim strMessageErreurRequete As String = Nothing
        Dim intCompteur As Integer = 0

        'On vide la table recupdonnees
        objTableRecupDonnees = Nothing

        '----- RECUPERATION DES DONNEES DE LA TABLE SCE_OPE DE L'ANCIENNE BASE ------

        objTableRecupDonnees = General.RecupererDonneesBase(strRequete, "SE_TRANS1")

        '-----------------------------------------------------------------------------

        '--- INITIALISATION DE LA CHAINE DE CARACTERE AVEC LE DEBUT DE LA REQUETE ET DU MESSAGE ----
        strMessageErreurRequete = Nothing

        'On verifie que la table SCE_OPE a ete convertie et que des enregistrements existes
        If (objTableRecupDonnees Is Nothing) Then
            Return False
        Else
            If Not (objTableRecupDonnees.Rows.Count = 0) Then

                ' Operation and scenario IDs are copied unchanged. This relies on AjouterOperation
                ' and AjouterScenario having inserted both with their old IDs. The batch succeeds
                ' only if the returned number matches the old row count.
                Dim arrayRequetes() As String = New String(objTableRecupDonnees.Rows.Count - 1) {}

                For intCompteur = 0 To objTableRecupDonnees.Rows.Count - 1
                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strMessageErreurRequete = "INSERT INTO SCE_OPE " & _
                    "( " & _
                        "ID_SCE_OPE, " & _
                        "ID_OPERATION, " & _
                        "ID_SCENARIO " & _
                    ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_SCE_OPE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_Operation") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_Scenario") & _
                        " " & _
                    ");"

                    arrayRequetes(intCompteur) = strMessageErreurRequete
                Next

                '----- INSERTION DES DONNEES ----
                If General.ExecuterTransaction(arrayRequetes, "SE_TRANS2", General.frmFormConversionSE.txtSCE_OPE2) <> objTableRecupDonnees.Rows.Count Then Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant d'ajouter un ou plusieurs enregistrement(s) à la table RELANCE de la base données TRANSMISSIONS.
    ''' </summary>
    ''' <returns>
    ''' True : Tout c'est bien passé
    ''' False : Erreur
    ''' </returns>
    ''' <remarks>
    ''' Par copie stricte
    ''' </remarks>
    Private Function AjouterRelance() As Boolean

        Dim strRequete As String = "SELECT * FROM RELANCE;"
        Dim strMessageErreurRequete As String = Nothing
        Dim intCompteur As Integer = 0

        'On vide la table recupdonnees
        objTableRecupDonnees = Nothing

        '----- RECUPERATION DES DONNEES DE LA TABLE RELANCE DE L'ANCIENNE BASE ------

        objTableRecupDonnees = General.RecupererDonneesBase(strRequete, "SE_TRANS1")

        '-----------------------------------------------------------------------------

        '--- INITIALISATION DE LA CHAINE DE CARACTERE AVEC LE DEBUT DE LA REQUETE ET DU MESSAGE ----
        strMessageErreurRequete = Nothing

        'On verifie que la table RELANCE a ete convertie et que des enregistrements existes
        If (objTableRecupDonnees Is Nothing) Then
            Return False
        Else
            If Not (objTableRecupDonnees.Rows.Count = 0) Then

                ' RELANCE refers to servers, operations and scenarios by name rather than by ID,
                ' so its rows are copied as they are. NOM_FICHIER keeps the old folder here
                ' because the path rewrite only updates OPERATION.
                Dim arrayRequetes() As String = New String(objTableRecupDonnees.Rows.Count - 1) {}

                For intCompteur = 0 To objTableRecupDonnees.Rows.Count - 1
                    '----- CONSTITUTION DE LA REQUETE POUR LA NOUVELLE BASE ----
                    strMessageErreurRequete = "INSERT INTO RELANCE " & _
                    "( " & _
                        "ID_RELANCE, " & _
                        "NOM_SERVEUR, " & _
                        "NOM_OPERATION, " & _
                        "NOM_SCENARIO, " & _
                        "SENS_TRANSFERT, " & _
                        "TYPE_ENVOI, " & _
                        "TAILLE, " & _
                        "NOM_FICHIER, " & _
                        "CARTE_PARAM, " & _
                        "TRAME, " & _
                        "RANG, " & _
                        "PLAGE_HORAIRE, " & _
                        "HEURE_DEBUT, " & _
                        "HEURE_FIN, " & _
                        "SEQUENCE, " & _
                        "OK, " & _
                        "NO_TRANSPAC, " & _
                        "DATA_COMPL " & _
                    ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "ID_RELANCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_SERVEUR") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_OPERATION") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_SCENARIO") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "SENS_TRANSFERT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "TYPE_ENVOI") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "TAILLE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NOM_FICHIER") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "CARTE_PARAM") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "TRAME") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "RANG") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "PLAGE_HORAIRE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "HEURE_DEBUT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "HEURE_FIN") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "SEQUENCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "OK") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "NO_TRANSPAC") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, intCompteur, "DATA_COMPL") & _
                        " " & _
                    ");"

                    arrayRequetes(intCompteur) = strMessageErreurRequete
                Next
                '----- INSERTION DES DONNEES ----
                If General.ExecuterTransaction(arrayRequetes, "SE_TRANS2", General.frmFormConversionSE.txtRELANCE2) <> objTableRecupDonnees.Rows.Count Then Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Fonction permettant la conversion de la base TRANSMISSIONS, Ajout données des tables SERVEUR, OPERATION, SCENARIO, SCE_OPE, RELANCES dans la nouvelle base de donnée TRANSMISSIONS.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConvertirTransmissionSE2005() As Boolean

        Dim strRequete As String
        Dim intPosition As Integer = 0

        ' The steps must keep this order. Operations look up their new server by name, and SCE_OPE
        ' copies operation and scenario IDs that must already exist in the new base. The first
        ' step that fails marks the module as failed and skips every later step.
        If General.objBasesDeDonneesSE.BasesInitiales.BaseTransmissionInitiale.BasePresente = True Then

            'On met a jour la ProgressBar
            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION...", -1)

            '--- CONVERSION DE LA TABLE SERVEUR ---
            ' Nom anciennes tables: SERVEUR
            ' Nom nouvelles tables: SERVEUR,SERV_ETEBAC

            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION : SERVEUR", -1)

            'On met à jour le nombre d'enregistrements dans l'onglet
            General.frmFormConversionSE.MajNombreEnregistrements("SERVEUR", "SE_TRANS1", General.frmFormConversionSE.txtSERVEUR1)
            ' The destination counter starts at 0, and the step then raises it as rows are
            ' written. After a failure it shows how far the step got.
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSERVEUR2, 0)

            'On demande d'ajouter un ou des serveurs dans la nouvelle base
            If AjouterServeur() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, False)
                Return False
            End If

            '--- CONVERSION DE LA TABLE OPERATION ---
            ' Nom anciennes tables: OPERATION
            ' Nom nouvelles tables: OPERATION,OPE_ETEBAC

            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION : OPERATION", -1)

            'On met à jour le nombre d'enregistrements dans l'onglet
            General.frmFormConversionSE.MajNombreEnregistrements("OPERATION", "SE_TRANS1", General.frmFormConversionSE.txtOPERATION1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtOPERATION2, 0)

            'On demande d'ajouter une ou des operations dans la nouvelle base
            If AjouterOperation() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, False)
                Return False
            End If

            '--- CONVERSION DE LA TABLE SCENARIO ---
            ' Nom anciennes tables: SCENARIO
            ' Nom nouvelles tables: SCENARIO

            strRequete = "DELETE * FROM SCENARIO WHERE NOM_SCENARIO = 'SCE_TEMP';"
            ' SCE_TEMP is deleted from the old base itself, before its rows are counted and read.
            ' The on-screen count and the copied rows therefore both leave it out. The result of
            ' the delete is not checked.
            General.ExecuterRequete(strRequete, "SE_TRANS1", True)

            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION : SCENARIO", -1)

            'On met à jour le nombre d'enregistrements dans l'onglet
            General.frmFormConversionSE.MajNombreEnregistrements("SCENARIO", "SE_TRANS1", General.frmFormConversionSE.txtSCENARIO1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCENARIO2, 0)

            'On demande d'ajouter un ou des scenarios dans la nouvelle base
            If AjouterScenario() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, False)
                Return False
            End If

            '--- CONVERSION DE LA TABLE SCE_OPE ---
            ' Nom anciennes tables: SCE_OPE
            ' Nom nouvelles tables: SCE_OPE

            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION : SCENARIO_OPERATION", -1)

            'On met à jour le nombre d'enregistrements dans l'onglet
            General.frmFormConversionSE.MajNombreEnregistrements("SCE_OPE", "SE_TRANS1", General.frmFormConversionSE.txtSCE_OPE1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCE_OPE2, 0)

            'On demande d'ajouter les liens scenario / operation dans la nouvelle base
            If AjouterSceOperation() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, False)
                Return False
            End If

            ' --- TABLE RELANCE---
            ' Nom ancienne table : RELANCE
            ' Nom nouvelle table : RELANCE

            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION : RELANCE", -1)

            'On met à jour le nombre d'enregistrements dans l'onglet
            General.frmFormConversionSE.MajNombreEnregistrements("RELANCE", "SE_TRANS1", General.frmFormConversionSE.txtRELANCE1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtRELANCE2, 0)

            'On demande de migrer les relances de consultations
            If AjouterRelance() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, False)
                Return False
            End If

            'Tout c'est bien passé
            General.frmFormConversionSE.MajResultatModule("SE_TRANS1", True, True)

        Else

            ' An absent old base is not an error. It is reported through MajResultatModule with
            ' both flags False, and no table is touched.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base TRANSMISSION...", 5)
            General.frmFormConversionSE.MajResultatModule("SE_TRANS1", False, False)

        End If

        ' Returns True after a full conversion and also when the old base is absent. Only a failed
        ' step returns False.
        Return True

    End Function

End Module
