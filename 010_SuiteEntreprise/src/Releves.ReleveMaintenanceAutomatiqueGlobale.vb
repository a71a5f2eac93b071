' Runs database housekeeping for bank statements, entries and direct-debit mandates. The main
' routine removes statements and unassigned entries older than the history window, and keeps some
' of the removed entries in a table shown in a print preview. It then recomputes each configured
' bank account's first-statement and balance fields in one transaction and deletes old files from
' the AFB folder, reporting progress through the waiting form's background worker. Two smaller
' routines add their results to a shared StringBuilder report: one deletes entries whose statement
' no longer exists, and the other numbers mandates that lack an ID and fills in missing creation
' dates.
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Partial Module Releves
    ''' <summary>
    ''' Progress is reported through the waiting form's BackgroundWorker. The steps must stay in
    ''' this order, because the per-account updates read the statements left after the deletions and
    ''' use the dossier codes gathered while deleting.
    ''' </summary>
    Public Sub ReleveMaintenanceAutomatiqueGlobale(ByRef FormAttenteMaintenanceAuto As FormAttenteUtilisateur)
        Dim strRequete As String = "", strRequeteEcritures As String = "", strRequeteReleves As String = "", strRequeteDossier As String = ""
        Dim tabReq() As String = Nothing

        Dim blnPremierNumRelEfface As Boolean = False
        Dim tblListeRelevesDepassesDuree As New DataTable
        ' Now is captured once, so every cutoff below uses the same instant.
        Dim datDateMax As Date = Now
        ' Cutoff for "too old": with a history length of 90, this is 90 days before the captured
        ' Now. Statements, entries and AFB files are compared against it.
        Dim datDateMain As Date = datDateMax.AddDays(-TurboDLL.General.gintDureeHistorique)

        Dim rowReleve As DataRow = Nothing
        Dim rowEcriture As DataRow = Nothing
        Dim rowBanque As DataRow = Nothing

        Dim tblEcrituresNonPreleveesToutesBanques As New DataTable
        Dim tblPrelevementsAuto As New DataTable
        Dim dvwPrelevementsAuto As DataView = Nothing
        Dim tblListeReleves As New DataTable
        Dim dvwListeReleves As DataView = Nothing

        'LISTE DES COMPTES BANCAIRES CONCERNES
        Dim tblDossiersConcernes As New DataTable
        ' A one-column table of DOS_CODE with a view sorted on that column acts as a set of
        ' dossiers that lost statements here; DataView.Find needs the Sort set before it is
        ' called.
        Dim dvwDossiersConcernes As DataView = Nothing
        Dim ColCompteBancaire As DataColumn = Nothing
        Dim intIndColonne As Integer = 0

        ColCompteBancaire = New DataColumn
        ColCompteBancaire.DataType = Type.GetType("System.String")
        ColCompteBancaire.Caption = "DOS_CODE"
        ColCompteBancaire.ColumnName = "DOS_CODE"
        tblDossiersConcernes.Columns.Add(ColCompteBancaire)
        dvwDossiersConcernes = New DataView(tblDossiersConcernes)
        dvwDossiersConcernes.Sort = "DOS_CODE"

        'supprimer tous les relevés dont la date de fin a dépassé.
        strRequete = "SELECT * FROM RELEVE WHERE RELEVE.REL_DATE_FIN<" & TurboDLL.General.FormaterDate(datDateMain, False) & ";"
        ' Statements whose end date falls before the cutoff; every row here is deleted below.
        tblListeRelevesDepassesDuree = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        ' The bar runs from 0 to count minus 1, and the loop below advances it by one step per
        ' statement.
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = tblListeRelevesDepassesDuree.Rows.Count - 1
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
        ' The bar bounds are sent with progress code 2 and the label texts with -1; the form's
        ' progress handler decides what each code does.
        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(2, General.clsDonneesUtilisateurAttenteUtilisateur)
        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Maintenance Automatique en cours..."
        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des relevés"

        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
        If Not tblListeRelevesDepassesDuree Is Nothing Then
            For Each rowReleve In tblListeRelevesDepassesDuree.Rows
                FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(1)
                ' The first statement opens each IN list and later ones append ",value". With
                ' REL_NUM 5 then 8, the entries delete becomes "DELETE FROM ECRITURE WHERE
                ' ECRITURE.REL_NUM in (5,8);".
                If blnPremierNumRelEfface = False Then
                    strRequeteEcritures = "DELETE FROM ECRITURE WHERE ECRITURE.REL_NUM in (" & rowReleve("REL_NUM").ToString
                    strRequeteReleves = "DELETE FROM RELEVE WHERE RELEVE.REL_NUM in (" & rowReleve("REL_NUM").ToString
                    strRequeteDossier = "SELECT * FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.DOS_CODE in (" & rowReleve("DOS_CODE").ToString
                    ' The flag also records that at least one statement was found, so the
                    ' statements are closed and run only when the lists are not empty.
                    blnPremierNumRelEfface = True
                Else
                    strRequeteEcritures &= "," & rowReleve("REL_NUM").ToString
                    strRequeteReleves &= "," & rowReleve("REL_NUM").ToString
                    strRequeteDossier &= "," & rowReleve("DOS_CODE").ToString
                End If
                ' Each dossier code is added once; the account step checks this set to decide
                ' whether DOS_GEN_SOLDE is set to -1.
                If dvwDossiersConcernes.Find(rowReleve("DOS_CODE")) = -1 Then
                    rowBanque = dvwDossiersConcernes.Table.NewRow
                    rowBanque("DOS_CODE") = rowReleve("DOS_CODE")
                    dvwDossiersConcernes.Table.Rows.Add(rowBanque)
                End If
            Next
        End If
        If blnPremierNumRelEfface = True Then
            strRequeteEcritures &= ");"
            strRequeteReleves &= ");"
            strRequeteDossier &= ");"
            ' Entries are deleted before their statements, so no remaining entry points to a
            ' statement removed here.
            BaseDeDonnees.ExecuterRequete(strRequeteEcritures, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
            BaseDeDonnees.ExecuterRequete(strRequeteReleves, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
        End If


        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des écritures"
        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = Nothing
        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)

        'RECUPERER LES DOSSIERS CONCERNES (D.D CONFIGURE)
        strRequete = "SELECT * FROM domiciliation_societe, no_emetteur, societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='TRVW' AND DOS_NUM_PREM_RLV IS NOT NULL;"
        tblPrelevementsAuto = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvwPrelevementsAuto = New DataView(tblPrelevementsAuto)
        ' The key is addressed by its table-qualified column name, as in every later read of
        ' DOS_CODE from this joined table.
        dvwPrelevementsAuto.Sort = "domiciliation_societe.DOS_CODE"

        strRequete = "SELECT * FROM ECRITURE WHERE ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(datDateMain, False) & " AND ECRITURE.REL_NUM IS NULL;"
        ' The same variable is reused to hold entries with no statement whose value date is before
        ' the cutoff.
        tblListeRelevesDepassesDuree = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

        'cretion de la structure de la table
        intIndColonne = 0

        ' Builds the seven report columns by index 0 to 6. Text columns default to "", so a row
        ' whose account is not found still has empty text; date and amount columns have no default
        ' and stay DBNull.
        Do
            ColCompteBancaire = New DataColumn

            Select Case intIndColonne
                Case 0
                    ColCompteBancaire.DefaultValue = ""
                    ColCompteBancaire.DataType = Type.GetType("System.String")
                    ColCompteBancaire.Caption = "SOC_NOM"
                    ColCompteBancaire.ColumnName = "SOC_NOM"
                Case 1
                    ColCompteBancaire.DefaultValue = ""
                    ColCompteBancaire.DataType = Type.GetType("System.String")
                    ColCompteBancaire.Caption = "DOS_INTITULE"
                    ColCompteBancaire.ColumnName = "DOS_INTITULE"
                Case 2
                    ColCompteBancaire.DefaultValue = ""
                    ColCompteBancaire.DataType = Type.GetType("System.String")
                    ColCompteBancaire.Caption = "LIBELLE"
                    ColCompteBancaire.ColumnName = "LIBELLE"
                Case 3
                    ColCompteBancaire.DataType = Type.GetType("System.DateTime")
                    ColCompteBancaire.Caption = "ECR_DATEOPE"
                    ColCompteBancaire.ColumnName = "ECR_DATEOPE"
                Case 4
                    ColCompteBancaire.DataType = Type.GetType("System.Double")
                    ColCompteBancaire.Caption = "ECR_MONTANT_TRANSMIS"
                    ColCompteBancaire.ColumnName = "ECR_MONTANT_TRANSMIS"
                Case 5
                    ColCompteBancaire.DefaultValue = ""
                    ColCompteBancaire.DataType = Type.GetType("System.String")
                    ColCompteBancaire.Caption = "DOS_DEVISE"
                    ColCompteBancaire.ColumnName = "DOS_DEVISE"
                Case 6
                    ColCompteBancaire.DataType = Type.GetType("System.DateTime")
                    ColCompteBancaire.Caption = "ECR_DATEVAL"
                    ColCompteBancaire.ColumnName = "ECR_DATEVAL"
            End Select

            tblEcrituresNonPreleveesToutesBanques.Columns.Add(ColCompteBancaire)
            intIndColonne = intIndColonne + 1
        Loop While intIndColonne <= 6

        Dim intFind, intIndFind As Integer
        For Each rowEcriture In tblListeRelevesDepassesDuree.Rows
            ' Only entries with ECR_PREV equal to -1 are copied into the report; the others are
            ' deleted below without being listed.
            If CDbl(rowEcriture("ECR_PREV").ToString) = -1 Then
                intIndFind = -1
                rowBanque = tblEcrituresNonPreleveesToutesBanques.NewRow
                ' Company name, account label and currency are filled only when the entry's
                ' DOS_CODE is among the configured accounts.
                intIndFind = dvwPrelevementsAuto.Find(rowEcriture("DOS_CODE"))
                If Not intIndFind = -1 Then
                    rowBanque("SOC_NOM") = dvwPrelevementsAuto(intIndFind)("SOC_NOM")
                    rowBanque("DOS_INTITULE") = dvwPrelevementsAuto(intIndFind)("DOS_INTITULE")
                    rowBanque("DOS_DEVISE") = dvwPrelevementsAuto(intIndFind)("DOS_DEVISE")
                End If

                rowBanque("ECR_DATEOPE") = rowEcriture("ECR_DATEOPE")
                rowBanque("ECR_DATEVAL") = rowEcriture("ECR_DATEVAL")
                rowBanque("LIBELLE") = rowEcriture("ECR_LIBELLE")
                rowBanque("ECR_MONTANT_TRANSMIS") = rowEcriture("ECR_MONTANT_TRANSMIS")
                tblEcrituresNonPreleveesToutesBanques.Rows.Add(rowBanque)

            End If
        Next

        ' This runs after the copy because the rows read above are gone once the delete completes.
        strRequete = "DELETE FROM ECRITURE WHERE ECRITURE.REL_NUM IS NULL AND ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(datDateMain, False) & ";"
        BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

        'on vient de vider la table des écritures non pointées. On va compléter cette table avec les écritures non attribué à un relevé mais souhaitées
        If General.gblnSuppressionEcritureAuto = True Then
            'supprimer les écritures transmises mais pas sur relevé
            strRequete = "SELECT DOS_CODE, ECR_DATEOPE, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_DATEVAL, ECR_LIBELLE FROM ECRITURE WHERE ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(datDateMax.AddDays(1), False) & " AND ECRITURE.ECR_PREV=-1 AND ECRITURE.REL_NUM IS NULL;"
            tblListeRelevesDepassesDuree = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
            For Each rowEcriture In tblListeRelevesDepassesDuree.Rows
                intFind = -1
                rowBanque = tblEcrituresNonPreleveesToutesBanques.NewRow
                intFind = dvwPrelevementsAuto.Find(rowEcriture("DOS_CODE"))
                If Not intFind = -1 Then
                    rowBanque("SOC_NOM") = dvwPrelevementsAuto(intFind)("SOC_NOM")
                    rowBanque("DOS_INTITULE") = dvwPrelevementsAuto(intFind)("DOS_INTITULE")
                    rowBanque("DOS_DEVISE") = dvwPrelevementsAuto(intFind)("DOS_DEVISE")
                End If

                rowBanque("ECR_DATEOPE") = rowEcriture("ECR_DATEOPE")
                rowBanque("ECR_DATEVAL") = rowEcriture("ECR_DATEVAL")
                rowBanque("LIBELLE") = rowEcriture("ECR_LIBELLE")
                rowBanque("ECR_MONTANT_TRANSMIS") = rowEcriture("ECR_MONTANT_TRANSMIS")
                tblEcrituresNonPreleveesToutesBanques.Rows.Add(rowBanque)
            Next

            ' Uses the same conditions as the select above, so each deleted entry was first added
            ' to the report table.
            strRequete = "DELETE FROM ECRITURE WHERE ECRITURE.REL_NUM IS NULL AND ECRITURE.ECR_PREV=-1 AND ECRITURE.ECR_DATEVAL<" & TurboDLL.General.FormaterDate(datDateMax.AddDays(1), False) & ";"
            BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
        End If

        strRequete = "SELECT * FROM RELEVE;"
        ' All statements are reloaded after the deletions, so the account step sees only the
        ' statements that remain.
        tblListeReleves = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvwListeReleves = New DataView(tblListeReleves)

        ''Modifier les champs dans la table Domiciliation_Société
        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement des comptes bancaires"
        General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = Nothing
        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        ' One bar step for each configured account.
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = tblPrelevementsAuto.Rows.Count - 1
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1

        Dim intIndiceReq As Integer = 0

        FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(2)
        intIndiceReq = 0
        If Not tblPrelevementsAuto Is Nothing Then
            ' Each account falls into one of three cases. If no statement remains, its balance
            ' fields are reset. If its recorded first statement still exists, DOS_GEN_SOLDE is set
            ' to -1 only when it lost statements here. Otherwise the first statement and initial
            ' balance are taken from its earliest remaining statement.
            For Each rowBanque In tblPrelevementsAuto.Rows
                FormAttenteMaintenanceAuto.bgwAttenteUtilisateur.ReportProgress(1)
                ' The sort is reset for each account because the inner branch switches it to three
                ' keys, and Find must match the current sort keys.
                dvwListeReleves.Sort = "DOS_CODE"
                Dim intFind2, intIndDossierReleve As Integer
                Dim tabrowReleveDossier() As DataRow
                ' Three filter values, indices 0 to 2, matching the three sort keys DOS_CODE,
                ' REL_NUM and REL_SOLDE_DEBUT. A null first-statement number or initial balance is
                ' searched as "-1".
                Dim flt(2) As String
                intFind2 = dvwListeReleves.Find(rowBanque("domiciliation_societe.DOS_CODE"))
                intIndDossierReleve = -1
                If Not intFind2 = -1 Then
                    dvwListeReleves.Sort = "DOS_CODE, REL_NUM, REL_SOLDE_DEBUT"
                    flt(0) = CStr(rowBanque("domiciliation_societe.DOS_CODE"))
                    If rowBanque("DOS_NUM_PREM_RLV") Is DBNull.Value Then
                        flt(1) = CStr(-1)
                    Else
                        flt(1) = CStr(rowBanque("DOS_NUM_PREM_RLV"))
                    End If
                    If rowBanque("DOS_SOLDE_INI") Is DBNull.Value Then
                        flt(2) = CStr(-1)
                    Else
                        flt(2) = CStr(rowBanque("DOS_SOLDE_INI"))
                    End If
                    intIndDossierReleve = dvwListeReleves.Find(flt)
                    If intIndDossierReleve = -1 Then
                        ' Statements of this account in ascending REL_DATE_DEBUT order, so element
                        ' 0 is the earliest remaining one. The code is put unquoted into the
                        ' filter, as a number.
                        tabrowReleveDossier = dvwListeReleves.Table.Select("DOS_CODE=" & rowBanque("domiciliation_societe.DOS_CODE").ToString, "REL_DATE_DEBUT")
                        If tabrowReleveDossier.Length > 0 Then
                            ' The array grows by one slot for each collected statement and stays
                            ' Nothing when nothing is collected.
                            ReDim Preserve tabReq(intIndiceReq)
                            tabReq(intIndiceReq) = "UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = -1,DOS_SOLDE_INI='" & tabrowReleveDossier(0)("REL_SOLDE_DEBUT").ToString & "', DOS_NUM_PREM_RLV=" & CStr(tabrowReleveDossier(0)("REL_NUM")) & "  WHERE DOS_CODE = " & rowBanque("domiciliation_societe.DOS_CODE").ToString & ";"
                            intIndiceReq += 1
                        End If
                    Else
                        If Not dvwDossiersConcernes.Find(rowBanque("domiciliation_societe.DOS_CODE")) = -1 Then
                            ReDim Preserve tabReq(intIndiceReq)
                            tabReq(intIndiceReq) = "UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = -1 WHERE DOS_CODE = " & rowBanque("domiciliation_societe.DOS_CODE").ToString & ";"
                            intIndiceReq += 1
                        End If
                    End If
                Else

                    ReDim Preserve tabReq(intIndiceReq)
                    ' No statement is left for this account, so the fields for decimals, balances
                    ' and first and last statement are reset. DOS_GEN_SOLDE and DOS_SOLDE_INI
                    ' become 0 and the others NULL.
                    tabReq(intIndiceReq) = "UPDATE Domiciliation_Societe SET DOS_NBDECIMALE=NULL, DOS_GEN_SOLDE = 0, DOS_SOLDE_INI=0, DOS_SOLDE_DEVISE_INI=NULL, DOS_NUM_PREM_RLV=NULL, DOS_NUM_DERN_RLV=NULL, DOS_DATE_DERN_RLV=NULL, DOS_SOLDE_DERN_RLV=NULL WHERE DOS_CODE = " & rowBanque("domiciliation_societe.DOS_CODE").ToString & ";"
                    intIndiceReq += 1

                End If
            Next
        End If
        ' The collected updates are sent together in one call. This happens only when at least one
        ' update was collected.
        If Not tabReq Is Nothing Then
            ' All account updates are passed together to ExecuterTransaction.
            BaseDeDonnees.ExecuterTransaction(tabReq, AccesModules.ListeModule.ModuleSociete.BDD())
        End If

        Dim DossierAFB As New IO.DirectoryInfo(TurboDLL.General.gstrCheminAFB)

        Dim AFBFile As IO.FileInfo
        For Each AFBFile In DossierAFB.GetFiles()
            ' DateDiff in days is positive when the file was created on a calendar day before the
            ' cutoff.
            If DateDiff(DateInterval.Day, AFBFile.CreationTime, datDateMain) > 0 Then
                ' Attributes are replaced by Archive only when they are exactly ReadOnly, or
                ' ReadOnly plus Archive. FileInfo.Delete throws on a read-only file.
                If IO.File.GetAttributes(AFBFile.FullName) = (IO.FileAttributes.Archive Or IO.FileAttributes.ReadOnly) Or IO.File.GetAttributes(AFBFile.FullName) = IO.FileAttributes.ReadOnly Then
                    IO.File.SetAttributes(AFBFile.FullName, IO.FileAttributes.Archive)
                End If
                AFBFile.Delete()
            End If
        Next


        If tblEcrituresNonPreleveesToutesBanques.Rows.Count <> 0 Then
            ' The preview opens only when at least one entry was listed.
            Impression.ImpressionApercu(True, "Maintenance", tblEcrituresNonPreleveesToutesBanques, Nothing, Nothing)
            General.gfrmMainForm.Refresh()
        End If

    End Sub


    ''' <summary>
    ''' Deletes entries whose REL_NUM points to a statement that no longer exists, found by a left
    ''' join with a null right side, and writes the outcome as lines in lstRapport.
    ''' </summary>
    Public Sub ReleveSuppressionEcrituresSansReleve(ByVal lstRapport As Text.StringBuilder)
        lstRapport.AppendLine(Now.ToString & " - Suppression des écritures non liées à un relevé")

        Dim strReqEcrituresSansReleve As String = ""
        Dim tblEcrituresSansReleve As DataTable
        Dim intIndice As Integer = 0
        Dim strRequete As String = ""
        Dim listeEcrituresSansReleve As String = ""
        Dim intNbEcrituresSupprimees As Integer = 0

        strReqEcrituresSansReleve = "SELECT DISTINCTROW ECRITURE.ECR_NUM, ECRITURE.REL_NUM FROM ECRITURE LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE (RELEVE.REL_NUM is null AND ECRITURE.REL_NUM is not null );"
        If TurboDLL.SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD()) Then
            ' A SQL database gets DISTINCT instead of DISTINCTROW; the rest of the query is the
            ' same.
            strReqEcrituresSansReleve = "SELECT DISTINCT ECRITURE.ECR_NUM, ECRITURE.REL_NUM FROM ECRITURE LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE (RELEVE.REL_NUM is null AND ECRITURE.REL_NUM is not null );"
        End If
        tblEcrituresSansReleve = BaseDeDonnees.RecupererDonneesBase(strReqEcrituresSansReleve, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
        If Not tblEcrituresSansReleve Is Nothing AndAlso tblEcrituresSansReleve.Rows.Count > 0 Then
            For Each rowEcrituresSansReleve As DataRow In tblEcrituresSansReleve.Rows
                ' A separator is added before every item except the first, so entries 12 and 15
                ' give "12, 15".
                If intIndice > 0 Then
                    listeEcrituresSansReleve = listeEcrituresSansReleve & ", "
                End If
                listeEcrituresSansReleve = listeEcrituresSansReleve & CStr(rowEcrituresSansReleve("ECR_NUM"))
                intIndice = intIndice + 1
            Next
            strRequete = "Delete FROM ECRITURE WHERE ECR_NUM IN (" & listeEcrituresSansReleve & ");"
            ' The value returned by the call is used as the count of deleted entries and drives
            ' the report line and its plural endings.
            intNbEcrituresSupprimees = BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
            If intNbEcrituresSupprimees > 0 Then
                lstRapport.AppendLine(Now.ToString & " - " & intNbEcrituresSupprimees & " non liée" & TurboDLL.General.Pluriel(intNbEcrituresSupprimees, False) & " à un relevé supprimée" & TurboDLL.General.Pluriel(intNbEcrituresSupprimees, False))
            Else
                lstRapport.AppendLine(Now.ToString & " - Aucune écriture non liée à un relevé supprimée.")
            End If
        Else
            lstRapport.AppendLine(Now.ToString & " - Aucune écriture non liée à un relevé supprimée.")
        End If

    End Sub

    ''' <summary>
    ''' Gives mandates without an ID consecutive IDs above the current maximum, then sets a creation
    ''' date on mandates that have none. Both outcomes are written to lstRapport.
    ''' </summary>
    Public Sub AjouterIdMandatsManquants(lstRapport As Text.StringBuilder)
        'Contrôle la présence de mandats sans ID
        lstRapport.AppendLine(Now.ToString & " - Vérification de la présence de mandats sans ID")

        Dim strRequete As String = ""
        Dim tblMandats As DataTable = Nothing
        Dim tblMax As DataTable = Nothing
        Dim intNbMandatsSansIdMandat As Integer = 0
        Dim strListeMandatsSansIdMandat As String = ""
        Dim strReqUpdateMandats() As String = Nothing
        Dim listeReqUpdateMandats As New List(Of String)
        Dim intNext As Integer = -1
        Dim nbMandatsModifies As Integer = 0
        Dim strMandatRef As String
        Dim strDodCode As String
        Dim strReqUpdate As String

        strRequete = "SELECT ID_MANDAT,MANDAT_REF,DOD_CODE FROM MANDAT WHERE ID_MANDAT IS NULL"
        tblMandats = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
        listeReqUpdateMandats = New List(Of String)

        intNext = -1
        strRequete = "SELECT MAX(ID_MANDAT) FROM MANDAT"
        tblMax = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' The next ID is built on this value: with a maximum of 41, two mandates without an ID
        ' receive 42 and 43.
        intNext = TurboDLL.General.TransformeCInt(tblMax.Rows.Item(0).Item(0), 0D)

        If Not tblMandats Is Nothing AndAlso tblMandats.Rows.Count > 0 Then
            For Each rowMandatSansId As DataRow In tblMandats.Rows
                intNext += 1
                strMandatRef = TurboDLL.General.TransformeCStr(rowMandatSansId("MANDAT_REF"), False, True)
                strDodCode = TurboDLL.General.TransformeCStr(rowMandatSansId("DOD_CODE"), False, True)
                ' These rows have no ID to match on, so each update targets its mandate by
                ' MANDAT_REF and DOD_CODE. Both values go through CleanSqlArgument, and DOD_CODE
                ' is written unquoted.
                strReqUpdate = "UPDATE MANDAT SET ID_MANDAT = " & intNext &
                        " WHERE MANDAT_REF = '" & TurboDLL.General.CleanSqlArgument(strMandatRef, False) & "'" &
                        " AND DOD_CODE = " & TurboDLL.General.CleanSqlArgument(strDodCode, False)
                listeReqUpdateMandats.Add(strReqUpdate)
            Next

            ' All ID updates run in one ExecuterTransaction call, and its return value is reported
            ' as the number of mandates changed.
            nbMandatsModifies = BaseDeDonnees.ExecuterTransaction(listeReqUpdateMandats.ToArray(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD())
            If nbMandatsModifies > 0 Then
                lstRapport.AppendLine(Now.ToString & " - " & nbMandatsModifies & " Id" & TurboDLL.General.Pluriel(nbMandatsModifies, False) & " de mandat ajouté" & TurboDLL.General.Pluriel(nbMandatsModifies, False))
            Else
                lstRapport.AppendLine(Now.ToString & " - Aucun Id de mandat ajouté")
            End If
        Else
            lstRapport.AppendLine(Now.ToString & " - Aucun Id de mandat à ajouter")
        End If

        ' An exception in the date step is written to the log and not thrown again, so the routine
        ' still returns normally. The ID step above is outside this block.
        Try
            lstRapport.AppendLine(Now.ToString & " - Ajout des dates de création de mandat")
            Dim maintenant As DateTime = DateTime.Today
            ' Today's date without the time goes into every mandate whose DATE_CREATION is null.
            Dim strSql As String = "UPDATE MANDAT SET DATE_CREATION = " & TurboDLL.General.FormaterDate(maintenant, False) & " WHERE DATE_CREATION IS NULL"

            Dim intNbDatesAjoutees As Integer = BaseDeDonnees.ExecuterRequete(strSql, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD(), False, Nothing, True, -1, Nothing)
            ' The plural ending is built here, adding "s" only when the count is above 1.
            Dim pluriel = If(intNbDatesAjoutees > 1, "s", "")
            If intNbDatesAjoutees > 0 Then
                lstRapport.AppendLine(Now.ToString & " - " & intNbDatesAjoutees & " date" & pluriel & " ajoutée" & pluriel)
            Else
                lstRapport.AppendLine(Now.ToString & " - Aucune date ajoutée")
            End If
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour des dates de création de mandat manquantes : " & ex.Message & ex.StackTrace)
        End Try
    End Sub
End Module
