Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.GestionFichierXML
Imports DevExpress.XtraPrinting
Imports TurboDLL.ParapheurValideur
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module DataGrid1

    '    ****************************************************
    '    ID_PSEUDO    INT 6, primary key generated
    '    ID_LIGNE     FLOAT 8 
    '    CODE_PAYS    VARCHAR 10
    '    PIECE_JOINTE INT 6
    '    FLUX_VALIDE  INT 6
    '    NOM_FICHIER  VARCHAR 50
    '    CHEMIN_COMPLET VARCHAR 255
    '    TYPE_OPERATION   VARCHAR 50
    '    RIB          VARCHAR 50
    '    BANQUE       VARCHAR 50
    '    SOCIETE      VARCHAR 50
    '    DATE_ANALYSE DATE/HEURE 8
    '    MONTANT_TOTAL FLOAT 8
    '    LIBELLE VARCHAR 255 
    '    COMMENTAIRE VARCHAR 255   
    '*********************************************************
    Public Sub DatagridRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE()
        '-----------------------------------------------------
        '
        ' But : Remplir / Rafraichir la datagrid PARAPH_FICHIERS_EN_ATTENTE
        '
        '------------------------------------------------------
        Dim rowGrid As DataRow
        Dim intOccurences As Integer = 0
        Dim i As Integer = 0
        Dim intGridIndiceLigneAAfficher As Integer = 0
        Dim blnATrouve As Boolean = False
        Dim rowGridEnCours As DataRow = Nothing

        'Toute la liste depuis la Repertoire Parapheur En Attente
        Dim ListeString As List(Of String) = ParapheurValideur.RecupererListeFichierASigner(TurboDLL.General.gstrNomUtilisateurProfilEnCours)

        Dim strChaineFichier As String

        Dim strCompteBancaire As String = ""

        Dim strTemp As String = ""
        ' BeginLoadData suspends notifications, index upkeep and constraints while rows are added.
        ' EndLoadData turns them back on.
        DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.BeginLoadData()
        blnGrilleEnCoursDeChargement = True

        ' This condition must stay the same as the one that fills FLUX_VALIDE below, or the column
        ' could be shown without values.
        If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
            gvFrame2ParapheurFichiersEnAttente.Columns("FLUX_VALIDE").VisibleIndex = 0
            gvFrame2ParapheurFichiersEnAttente.Columns("FLUX_VALIDE").Visible = True
        Else
            gvFrame2ParapheurFichiersEnAttente.Columns("FLUX_VALIDE").Visible = False
        End If


        Dim listeSocietesComptesProfils As New List(Of SOCIETE_COMPTE)
        Dim cSoc As SOCIETE_COMPTE
        Dim profilCourant As PROFILS
        Dim blnProfilRestreint As Boolean = False

        ' Profile lookup happens only when the decrypted setting equals "oui". Otherwise
        ' blnProfilRestreint stays False and every listed file is shown.
        If TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            profilCourant = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours))
            blnProfilRestreint = profilCourant.RESTREINDRE_SOCIETES_COMPTES

            'Dans le cas d'un profil restreint
            If blnProfilRestreint Then
                For Each cSoc In profilCourant.LISTE_SOCIETES_COMPTES
                    listeSocietesComptesProfils.Add(cSoc)
                Next
            End If
        End If

        For Each strChaineFichier In ListeString
            Dim ContenuFichier As ParapheurValideur.ClassParapheurValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(strChaineFichier)

            'S'il s'agit d'un profil restreint, on teste la compatibilité du compte
            If blnProfilRestreint Then
                ' A restricted profile keeps a file only when the issuing account's folder code
                ' and its company code belong to the same permitted pair.
                If Not listeSocietesComptesProfils.Exists(Function(sc) CInt(sc.DOS_CODE) = ContenuFichier.Contenu_Fichier.Compte_Emetteur.Dos_Code AndAlso CInt(sc.SOC_CODE) = ContenuFichier.Contenu_Fichier.Compte_Emetteur.Soc_Code) Then
                    Continue For
                End If
            End If

            rowGrid = DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.NewRow
            rowGrid.Item("ID_LIGNE") = i
            rowGrid.Item("CODE_PAYS") = ContenuFichier.Contenu_Fichier.CodesPays
            rowGrid.Item("MONTANT_MAX") = ContenuFichier.Contenu_Fichier.MontantMax


            If AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive() Then
                rowGrid.Item("FLUX_VALIDE") = CInt(ContenuFichier.FluxValide)
            End If

            ' PIECE_JOINTE is 1 for these four states, rejected ones included, and 0 for every
            ' other state.
            If ContenuFichier.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.Rejete_SignaturePieceJointeInvalide OrElse ContenuFichier.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.Valide_SignaturePieceJointeInvalide OrElse ContenuFichier.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.Rejete_SignatureFluxInvalide OrElse ContenuFichier.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.Valide Then
                'colonne pieceJointe = 1
                rowGrid.Item("PIECE_JOINTE") = 1
            Else
                rowGrid.Item("PIECE_JOINTE") = 0
            End If

            rowGrid.Item("NOM_FICHIER") = System.IO.Path.GetFileName(strChaineFichier)
            rowGrid.Item("CHEMIN_COMPLET") = strChaineFichier

            rowGrid.Item("TYPE_OPERATION") = ContenuFichier.Contenu_Fichier.Type_Fichier_Complet

            ' The null test must come before Chars(0). Values that are one character or shorter
            ' after Trim, such as " " or "X", are stored unformatted.
            If ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte Is Nothing OrElse ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Trim.Length <= 1 Then
                rowGrid.Item("RIB") = ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte
            ElseIf Char.IsLetter(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte.Chars(0)) Then
                rowGrid.Item("RIB") = General.GeneralFormaterIbanBban(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte, 1, "")
            Else
                rowGrid.Item("RIB") = General.GeneralFormaterRIB(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte)
            End If

            strCompteBancaire = ContenuFichier.Contenu_Fichier.Compte_Emetteur.Numero_Compte

            strTemp = TurboDLL.General.ReplaceTiret(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Libelle_Banque, False)
            ' If the bank label is blank after ReplaceTiret, the BIC code is shown instead.
            If (strTemp.Trim() = "") Then strTemp = ContenuFichier.Contenu_Fichier.Compte_Emetteur.Code_Bic
            rowGrid.Item("BANQUE") = strTemp
            rowGrid.Item("SOCIETE") = TurboDLL.General.ReplaceTiret(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Societe_Nom, False)
            rowGrid.Item("DATE_ANALYSE") = ContenuFichier.Contenu_Fichier.Date_Analyse
            rowGrid.Item("MONTANT_TOTAL") = ContenuFichier.Contenu_Fichier.Montant_Global.Value
            rowGrid.Item("LIBELLE") = TurboDLL.General.ReplaceTiret(ContenuFichier.Contenu_Fichier.Compte_Emetteur.Libelle_Compte, False)

            rowGrid.Item("SIGNATURES_EFFECTUEES") = TurboDLL.General.ListOfStringToListWithComma(ContenuFichier.Signataires, ", ", "", False)

            rowGrid.Item("COMMENTAIRE") = ContenuFichier.Contenu_Fichier.Commentaire
            ' DATE_REMISE takes the execution date of the first remittance. A file with no
            ' remittance gets Date.MinValue.
            rowGrid.Item("DATE_REMISE") = If(ContenuFichier.Contenu_Fichier.RemiseCollection.Count = 0, Date.MinValue, ContenuFichier.Contenu_Fichier.RemiseCollection(0).DateExecution)
            DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.Add(rowGrid)
            i = i + 1
            If CInt(rowGrid.Item("ID_LIGNE")) = General.gintIdElementSelectionne Then
                intGridIndiceLigneAAfficher = DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.IndexOf(rowGrid)
                blnATrouve = True
            End If

        Next

        DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.EndLoadData()
        blnGrilleEnCoursDeChargement = False


        ' With no rows, the method returns here. Conversion, file splitting, the TSS linker, the
        ' search-panel update and DetailMAJDetail are then skipped until a refresh finds at least
        ' one file.
        If (DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.Count) = 0 Then

            ' Aucune remise ne respecte les critères de recherche
            DataGridAfficherPanelAucunElements(True, gcFrame2ParapheurFichiersEnAttente, "Aucun élément sélectionné.", True)
            General.gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub

        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2ParapheurFichiersEnAttente, "Aucun élément sélectionné.", True)

            ' The value -1 means nothing is selected yet, so the top visible row gets focus.
            If General.gintIdElementSelectionne = -1 Then
                ' Aucun élément n'a été sélectionné jusque là (par exemple, premier chargement)
                ' On sélectionne le premier élément de la liste (si elle existe)
                DataGridSelectionnerPremiereLigneVisible(gvFrame2ParapheurFichiersEnAttente)
            ElseIf blnATrouve = True Then
                gvFrame2ParapheurFichiersEnAttente.FocusedRowHandle = gvFrame2ParapheurFichiersEnAttente.GetRowHandle(intGridIndiceLigneAAfficher)
                gvFrame2ParapheurFichiersEnAttente.SelectRow(gvFrame2ParapheurFichiersEnAttente.GetRowHandle(intGridIndiceLigneAAfficher))
            End If

            'Mise à jour de l'Id_LIGNE  sélectionné
            General.gintIdElementSelectionne = CInt(gvFrame2ParapheurFichiersEnAttente.GetFocusedRowCellValue("ID_LIGNE"))
            Dim strTexteStatusBar As String

            If DirectCast(gcFrame2ParapheurFichiersEnAttente.DataSource, DataView).Table.Rows.Count > 0 Then
                strTexteStatusBar = CStr(i) & " " & TurboDLL.General.Traduire("fichier(s) en attente d'être remis. ")
            Else
                strTexteStatusBar = TurboDLL.General.Traduire("Aucun fichier en attente.")
            End If

            StatusBar.StatusBarChangerTexte(strTexteStatusBar, Brushes.Black, Nothing, False, False)
            DetailMAJDetail()

        End If

        ' Automatic conversion runs in three cases: a SEPA module is licensed, automatic BIC/IBAN
        ' correction is on, or a converter is licensed with at least one automatic conversion
        ' format enabled.
        If AccesModule.NumeroSerie.SEPADebitDirect = True OrElse AccesModule.NumeroSerie.SEPACreditTransfert = True OrElse
        General.gblnCorrectionBicIbanAutomatique OrElse
        ((AccesModule.NumeroSerie.ConvertisseurSCT = True OrElse AccesModule.NumeroSerie.ConvertisseurSDD = True) AndAlso (General.gblnConversionAutomatique160 OrElse General.gblnConversionAutomatique320 OrElse General.gblnConversionAutomatiqueAVP)) Then
            If General.gblnConversionEffectuee = False Then Convertisseur.ConvertirToutFichierBoiteEnvoi()
        End If

        ' The flag is cleared after every refresh, whether or not conversion ran, so a set flag
        ' skips conversion for one refresh only.
        General.gblnConversionEffectuee = False

        ' The setting is read from Bpeuro.ini in the application folder. The default "0" turns
        ' splitting off, and a non-numeric value makes CInt throw.
        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "GENERAL", "NBRemiseDecoupeFichier", "0")) > 0 AndAlso General.gblnDecoupeEffectuee = False Then
            ' ShowDialog is modal, so the refresh waits here until the form closes.
            Dim FormDecoupe As New FormAttenteUtilisateur(CStr(724), False, False)
            FormDecoupe.lblTitreAttente.Text = "Vérification des fichiers à découper"
            FormDecoupe.lblDescriptionTache.Text = "Traitement en cours ..."
            FormDecoupe.ShowDialog()
            FormDecoupe.Dispose()
        End If

        ' SMR splitting is checked when either the maximum number of missives or the maximum file
        ' size is above zero.
        If CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRNbMaxMissives", "0")) > 0 OrElse CInt(TurboDLL.GestionDesFichiersIni.LireFichierINI(My.Application.Info.DirectoryPath & "\bpeuro.ini", "SMR", "SMRTailleMaxFichier", "0")) > 0 Then
            If General.gblnDecoupeSMREffectuee = False Then
                Dim FormSMR As New FormAttenteUtilisateur(CStr(726), False, False)
                FormSMR.lblTitreAttente.Text = "Vérification des fichiers à découper"
                FormSMR.lblDescriptionTache.Text = "Traitement en cours ..."
                FormSMR.ShowDialog()
                FormSMR.Dispose()
            End If
        End If

        TSS.LancementTSS_Linker(Nothing)

        ' Mise à jour du panel de recherche
        RechercheMAJPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
    End Sub
    ''' <summary>
    ''' strRequeteSQL is run against the LOG database. When it is Nothing, no query runs and no rows
    ''' are added, and this method does not clear the grid's table, so the empty-grid test sees the
    ''' rows already there.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPARAPH_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        '-----------------------------------------------------
        '
        ' But : Remplir / Rafraichir la datagrid PARAPH_HISTORIQUE
        '
        ' Reception des paramètres :
        '       . strRequeteSQL : représente, soit :
        '               - une requete SQL effectuant un select sur la table REMISE_ENTETE
        '               - ou la clause WHERE d'une requete SQL effectuant un select 
        '                sur la table REMISE_ENTETE.
        '
        '
        ' Récupération des enregistrements à afficher dans la table temporaire
        '   GRID_PARAPH_HISTORIQUE
        ' Récupére aussi un certain nombre d'informations dans la table FICHIER de la BDD
        '
        '------------------------------------------------------
        Dim DataTableGrid As DataTable

        Dim rowGrid As DataRow
        Dim intOccurences As Integer = 0
        Dim i As Integer = 0
        Dim intGridIndiceLigneAAfficher As Integer = 0
        Dim blnATrouve As Boolean = False
        Dim rowGridEnCours As DataRow = Nothing

        If Not IsNothing(strRequeteSQL) Then
            ' Des critères de recherche ont été entrés
            ' On Récupére les enregistrements correspondant aux crtières demandés dans la 
            ' base
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Column resizing is blocked while the grid is filled, to avoid a DevExpress bug.
        If Not DataTableGrid Is Nothing Then
            ' On bloque le redimensionnement des colonnes de la grille le temps de Remplir 
            ' (sinon on est confronté à un bug DevExpress)
            DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each rowTemp As DataRow In DataTableGrid.Rows

                ' On remplit la ligne de la table temporaire avec les données extraites de la requete SQL
                rowGrid = DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.NewRow
                rowGrid.Item("ID_ACTION") = rowTemp.Item("ID_ACTION")
                rowGrid.Item("DATEHEURE") = rowTemp.Item("DATE_ACTION")
                rowGrid.Item("NOM_PROFIL") = rowTemp.Item("PROFIL")
                ' CStr throws on a DBNull value, so LIBELLE_ACTION must not be null.
                rowGrid.Item("ACTION_EFFECTUEE") = TurboDLL.General.Traduire(CStr(rowTemp.Item("LIBELLE_ACTION")))
                ' CODE_ACTION is cast to CodeActionLog, and its label is translated before
                ' display.
                rowGrid.Item("TYPE_ACTION") = TurboDLL.General.Traduire(TurboDLL.GestionLogs.GetLibelleAction(CType(rowTemp.Item("CODE_ACTION"), TurboDLL.GestionLogs.CodeActionLog), True))

                ' On ajoute la ligne à la table temporaire
                DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.Rows.Add(rowGrid)
                i = i + 1
                ' IndexOf gives the row's position in the table. GetRowHandle later turns that
                ' position into the grid handle to focus.
                If CInt(rowGrid.Item("ID_ACTION")) = General.gintIdElementSelectionne Then
                    ' Cette ligne est celle à afficher
                    intGridIndiceLigneAAfficher = DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.Rows.IndexOf(rowGrid)
                    blnATrouve = True
                End If
            Next


            ' On déblocage le redimensionnement des colonnes de la grille
            DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        If DirectCast(gcFrame2ParapheurHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Aucune remise ne respecte les critères de recherche
            DataGridAfficherPanelAucunElements(True, gcFrame2ParapheurHistorique, "Aucun élément sélectionné.", True)
            ' Resetting to -1 makes the next non-empty refresh select the top row.
            General.gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub

        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2ParapheurHistorique, "Aucun élément sélectionné.", True)
            If General.gintIdElementSelectionne = -1 Then
                ' Aucun élément n'a été sélectionné jusque là (par exemple, premier chargement)
                ' On sélectionne le premier élément de la liste (si elle existe)
                DataGridSelectionnerPremiereLigneVisible(gvFrame2ParapheurHistorique)
            ElseIf blnATrouve = True Then
                ' Un élément avait déjà été sélectionné, et sa ligne existe toujours
                gvFrame2ParapheurHistorique.FocusedRowHandle = gvFrame2ParapheurHistorique.GetRowHandle(intGridIndiceLigneAAfficher)
                gvFrame2ParapheurHistorique.SelectRow(gvFrame2ParapheurHistorique.GetRowHandle(intGridIndiceLigneAAfficher))
            End If

            ' Mise à jour de l'ID sélectionné
            General.gintIdElementSelectionne = CInt(gvFrame2ParapheurHistorique.GetFocusedRowCellValue("ID_ACTION"))
            Dim strTexteStatusBar As String = ""
            StatusBar.StatusBarChangerTexte(strTexteStatusBar, Brushes.Black, Nothing, False, False)

        End If

        ' Reached only when the grid has rows, because the empty case leaves through Exit Sub.
        DetailMAJDetail()
    End Sub

End Module
