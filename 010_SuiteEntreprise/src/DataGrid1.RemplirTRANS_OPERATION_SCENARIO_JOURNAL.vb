Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports CGestIni.Utilitaire
Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.AccesModule
Imports TurboDLL.ParapheurValideur
Imports System.IO
Imports System.Linq
Imports TurboDLL.ClassImpression
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Layout
Imports TurboDLL.GestionLogs
Imports System.Drawing

Partial Module DataGrid1

#Region "Grille Transmission"

#End Region

    ''' <summary>
    ''' Fonction de chargement de la grille transmission
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DatagridRemplirRafraichirDatagridTRANS_OPERATION(Optional ByVal strRequeteSQL As String = Nothing)

        Dim lignedeDatagrid1 As DataRow
        Dim lignedeDatagrid2 As DataRow
        Dim intIndex As Integer
        Dim blnTrouve As Boolean
        Dim TableauRecherche() As Object

        TableauRecherche = Recherche.RechercheRecupererElementRecherche

        'on dimensionne la variable d'index de recherche de l'élément à 0
        intIndex = 0
        blnTrouve = False

        ' DataTableGrid is shared with the scenario fill, which overwrites it, so a call with no
        ' query reuses whatever the last fill loaded.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        If DataTableGrid Is Nothing = False Then
            ' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData
            ' below. That call must be reached to restore them.
            TryCast(gcFrame2TransmissionOperations.DataSource, DataView).Table.BeginLoadData()

            If Parapheur_fct_Parapheur_Active() = True Then
                gvFrame2TransmissionOperations.Columns("FLUX_SIGNE").VisibleIndex = 0
                gvFrame2TransmissionOperations.Columns("FLUX_SIGNE").Visible = True
            Else
                gvFrame2TransmissionOperations.Columns("FLUX_SIGNE").Visible = False
            End If
            gvFrame2TransmissionOperations.Columns("FLUX_VALIDE").Visible = If(NumeroSerie.TSS AndAlso (TSS.IsSuiteActive), 1, 0)

            Dim lblnConversionFlux160 As Boolean
            Dim lblnConversionFluxAVP As Boolean
            Dim lblnConversionFlux320 As Boolean
            Dim lstrFichiersAvPConverti As New List(Of String)


            ' pour savoir si la conversion se fait au moment de l'ajout ou de la transmission
            Dim lstrFichierIni = My.Application.Info.DirectoryPath + "\RalreRex.ini"
            Dim lobjLectureEcritureIni As New GestionFichierIni(lstrFichierIni)
            lblnConversionFlux160 = lobjLectureEcritureIni.LireINI("GENERAL", "Conv160", "False")
            lblnConversionFluxAVP = lobjLectureEcritureIni.LireINI("GENERAL", "ConvAVP", "False")
            lblnConversionFlux320 = CBool(lobjLectureEcritureIni.LireINI("GENERAL", "Conv320", "False"))

            For Each lignedeDatagrid1 In DataTableGrid.Rows

                lignedeDatagrid2 = TryCast(gcFrame2TransmissionOperations.DataSource, DataView).Table.NewRow

                Dim oParapheur As ClassParapheurValideur = GetAvailableObjParapheurValideur(lignedeDatagrid1("NOM_FICHIER").ToString())

                ' Signature and validation state are filled only when the directory and the file
                ' can be read and the file is found. Otherwise FLUX_SIGNE and FLUX_VALIDE keep the
                ' new row's defaults. The file name is passed to GetFiles as a search pattern, so
                ' wildcards in it can match several files.
                If isLectureRepertoireAuthorisee(Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER"))) AndAlso isLectureFichierAuthorisee(lignedeDatagrid1("NOM_FICHIER")) AndAlso Directory.Exists(System.IO.Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER"))) AndAlso Directory.GetFiles(System.IO.Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER")), System.IO.Path.GetFileName(lignedeDatagrid1("NOM_FICHIER"))).Length > 0 Then

                    ' Only rows with SENS_TRANSFERT "A" get their state from the signer object.
                    ' Every other direction gets the fixed codes 3 and 6.
                    If lignedeDatagrid1("SENS_TRANSFERT").ToString() = "A" Then

                        If oParapheur.FluxSigne = False Then
                            lignedeDatagrid2("FLUX_SIGNE") = 1
                        Else
                            lignedeDatagrid2("FLUX_SIGNE") = 0

                        End If

                        If NumeroSerie.TSS AndAlso (TSS.IsSuiteActive) Then
                            lignedeDatagrid2("FLUX_VALIDE") = oParapheur.FluxValide
                        End If

                    Else
                        lignedeDatagrid2("FLUX_SIGNE") = 3
                        lignedeDatagrid2("FLUX_VALIDE") = 6
                    End If

                End If

                lignedeDatagrid2("ID_OPERATION") = lignedeDatagrid1("OPERATION.ID_OPERATION")
                lignedeDatagrid2("NOM_SERVEUR") = lignedeDatagrid1("NOM_SERVEUR")
                lignedeDatagrid2("NOM_OPERATION") = lignedeDatagrid1("NOM_OPERATION")
                lignedeDatagrid2("TYPE") = lignedeDatagrid1("SERVEUR.TYPE_SERVEUR")
                lignedeDatagrid2("SENS_TRANSFERT") = lignedeDatagrid1("SENS_TRANSFERT")
                lignedeDatagrid2("NOM_FICHIER") = lignedeDatagrid1("NOM_FICHIER")
                lignedeDatagrid2("CHEMIN_COMPLET") = lignedeDatagrid1("NOM_FICHIER")


                ' With 0 there is no file filter and every row is added. With 2, a row is added
                ' only when its directory and file can be read and the file is found.
                If CInt(TableauRecherche(2)) <> 0 Then 'filtre de la recherche sur les fichiers
                    If CInt(TableauRecherche(2)) = 1 AndAlso CStr(lignedeDatagrid2("SENS_TRANSFERT")) = "R" Then
                        'Cela ne sert à rien de chercher dans un répertoire si ça transmission en réception.
                        ' Le fichier n'a pas encore été récupéré dans le répertoire.
                        GoTo Ajouter_Ligne
                    End If

                    If CInt(TableauRecherche(2)) <> 2 OrElse isLectureRepertoireAuthorisee(Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER"))) = False OrElse isLectureFichierAuthorisee(lignedeDatagrid1("NOM_FICHIER")) = False OrElse Directory.Exists(System.IO.Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER"))) = False OrElse Directory.GetFiles(System.IO.Path.GetDirectoryName(lignedeDatagrid1("NOM_FICHIER")), System.IO.Path.GetFileName(lignedeDatagrid1("NOM_FICHIER"))).Length = 0 Then
                        GoTo NePasAjouter
                    End If

                End If

Ajouter_Ligne:
                'on ajoute la ligne à la grille (puisque la case 'Afficher les fichier existants n'est pas cochée
                ' ou que la case est cochée et que les fichiers existent)
                TryCast(gcFrame2TransmissionOperations.DataSource, DataView).Table.Rows.Add(lignedeDatagrid2)

' Rows left out of the grid still go on to the automatic conversion step below.
NePasAjouter:
                If CInt(lignedeDatagrid2("ID_OPERATION")) = gintIdElementSelectionne Then
                    'dans le cas ou la recherche est exhaustive, l'index est ajusté avec les filtres appliqués par l'utilisateur
                    intIndex = TryCast(gcFrame2TransmissionOperations.DataSource, System.Data.DataView).Table.Rows.IndexOf(lignedeDatagrid2)
                    blnTrouve = True
                End If

                'Conversion du fichier avant transmission
                ' tester si la conversion automatique est cochée.
                If NumeroSerie.ConvertisseurSCT OrElse NumeroSerie.ConvertisseurSDD Then
                    ' Conversion runs only when a converter option is licensed and
                    ' CorrectionBicIbanAutomatique is set in the ini file. The file is read again
                    ' for each row, so a change made during the loop applies to later rows.
                    If CBool(New GestionFichierIni(My.Application.Info.DirectoryPath + "\RalreRex.ini").LireINI("GENERAL", "CorrectionBicIbanAutomatique", "False")) Then
                        Dim nouveauxNomDeFichiers = Convertisseur.ConversionFichiersOperationSelectionnee(CStr(lignedeDatagrid1("OPERATION.ID_OPERATION")), CStr(lignedeDatagrid1("NOM_FICHIER")))


                        For Each str As String In nouveauxNomDeFichiers
                            ' Names are stored in lower case so that the same file reached through
                            ' several operations is converted once. For example, "C:\A.txt" and
                            ' "c:\a.txt" count as one entry.
                            If lstrFichiersAvPConverti.Contains(str.ToLower) = False Then

                                lstrFichiersAvPConverti.Add(str.ToLower)
                            End If
                        Next

                    End If
                End If


            Next


            ' The collected files are converted in one call after the loop, and only if at least
            ' one name was gathered.
            If lstrFichiersAvPConverti.Count > 0 Then

                ConvertirFichiers(lstrFichiersAvPConverti, False)

            End If


            TryCast(gcFrame2TransmissionOperations.DataSource, DataView).Table.EndLoadData()
        End If

        'fin traitement boucle sur ligne
        'si le tableau est vide, on affiche 'aucun elements trouvés
        If TryCast(gcFrame2TransmissionOperations.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2TransmissionOperations, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2TransmissionOperations, "Aucun élément sélectionné.", True)
        End If


        ' on sélectionne l'élément recherché
        If gintIdElementSelectionne = -1 Then
            ' -1 means nothing was selected before, so the top visible row is focused.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2TransmissionOperations)
        ElseIf blnTrouve = True Then
            ' on selectionne l'élément recherché s'il existe
            gvFrame2TransmissionOperations.FocusedRowHandle = gvFrame2TransmissionOperations.GetRowHandle(intIndex)
            gvFrame2TransmissionOperations.SelectRow(gvFrame2TransmissionOperations.GetRowHandle(intIndex))
        End If

        'on met à jour l'intIdElementSelectionne grâce à l'élément sélectionné
        gintIdElementSelectionne = CInt(gvFrame2TransmissionOperations.GetFocusedRowCellValue("ID_OPERATION"))

        'on affiche le nombre d'opérations trouvées dans la barre du bas
        Dim strMessage As String
        ' The count is taken from the query rows before the file filter. For example, 10
        ' configured operations with 4 shown still reports "10 opération(s) paramétrée(s)."
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
            strMessage = CStr(DataTableGrid.Rows.Count) & " " & Traduire("opération(s) paramétrée(s).")
        Else
            strMessage = Traduire("Aucune opération paramétrée.")
        End If
        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)
    End Sub

    Public Sub DatagridRemplirRafraichirDatagridTRANS_SCENARIO(Optional ByVal strRequeteSQL As String = Nothing)
        Dim lignedeDatagrid1 As DataRow
        Dim lignedeDatagrid2 As DataRow
        Dim intIndex As Integer
        Dim blnTrouve As Boolean

        blnTrouve = False

        intIndex = 0

        strRequeteSQL = "SELECT * FROM SCENARIO ORDER BY NOM_SCENARIO;"

        DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If DataTableGrid Is Nothing = False Then

            'on sauvegarde les lignes actuelles
            TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.BeginLoadData()

            blnGrilleEnCoursDeChargement = True
            'Sert à forcer l'écriture de valeur dans le critère 'SCENARIO_DEFAUT'

            For Each lignedeDatagrid1 In DataTableGrid.Rows

                lignedeDatagrid2 = TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.NewRow

                lignedeDatagrid2("ID_SCENARIO") = lignedeDatagrid1("ID_SCENARIO")
                lignedeDatagrid2("NOM_SCENARIO") = lignedeDatagrid1("NOM_SCENARIO")
                ' PROGRAM is compared to "OUI" without regard to case. Scenarios that are not
                ' scheduled show "--" instead of a time.
                If UCase(lignedeDatagrid1("PROGRAM")) = "OUI" Then
                    ' Times use the 24-hour "HH:mm" pattern, so 2:05 pm shows as 14:05.
                    lignedeDatagrid2("HEURE_LANCE") = Format(lignedeDatagrid1("HEURE_LANCE"), "HH:mm")
                Else
                    lignedeDatagrid2("HEURE_LANCE") = "--"
                End If

                'je vérifie si le scenario pas défaut est le même que le scénario parcouru
                ' si oui, on met à true la case à cocher scénario. default
                Dim strChemin_Fichier_Ini As String = My.Application.Info.DirectoryPath + "\RalreRex.ini"
                Dim lobjLectureEcritureIni As New GestionFichierIni(strChemin_Fichier_Ini)
                ' The default scenario is matched by name, exactly and case-sensitively, and not
                ' by ID. If the key is missing, "-1" is returned, which marks no row. Two
                ' scenarios sharing the name would both be marked.
                If lobjLectureEcritureIni.LireINI("Releves", "RelScenario", "-1") = CStr(lignedeDatagrid1("NOM_SCENARIO")) Then
                    lignedeDatagrid2("SCENARIO_DEFAUT") = True
                Else
                    lignedeDatagrid2("SCENARIO_DEFAUT") = False
                End If

                lignedeDatagrid2("PROGRAM") = lignedeDatagrid1("PROGRAM")

                TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.Rows.Add(lignedeDatagrid2)

                If CInt(lignedeDatagrid2("ID_SCENARIO")) = gintIdElementSelectionne Then
                    intIndex = TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.Rows.IndexOf(lignedeDatagrid2)
                    blnTrouve = True
                End If

            Next

            TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.EndLoadData()
            ' The flag is cleared only when a table was loaded. The EndLoadData call above has to
            ' succeed first.
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty scenario grid exits before DetailMAJDetail, so the detail pane is refreshed
        ' only when at least one scenario is listed.
        If TryCast(gcFrame2TransmissionScenarios.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2TransmissionScenarios, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
            'Sinon on le fait apparaitre
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2TransmissionScenarios, "Aucun élément sélectionné.", True)
        End If

        ' on sélectionne l'élément recherché
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2TransmissionScenarios)
        ElseIf blnTrouve = True Then
            gvFrame2TransmissionScenarios.FocusedRowHandle = gvFrame2TransmissionScenarios.GetRowHandle(intIndex)
            gvFrame2TransmissionScenarios.SelectRow(gvFrame2TransmissionScenarios.GetRowHandle(intIndex))
        End If

        'on met à jour l'intIdElementSelectionne grâce à l'élément sélectionné
        gintIdElementSelectionne = gvFrame2TransmissionScenarios.GetFocusedRowCellValue("ID_SCENARIO")

        'on affiche le nombre d'éléments trouvés dans la barre du bas
        Dim strMessage As String

        If DataTableGrid Is Nothing = False AndAlso DataTableGrid.Rows.Count > 0 Then
            strMessage = CStr(DataTableGrid.Rows.Count) & " " & Traduire("scénario(s) paramétré(s).")
        Else
            strMessage = Traduire("Aucun scénario paramétré.")
        End If


        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)
        DetailMAJDetail()

    End Sub

    Public Sub DatagridRemplirRafraichirDatagridTRANS_JOURNAL_ACTION(Optional ByVal strRequeteSQL As String = Nothing)
        Dim Table As DataTable
        Dim ligneDatagrid4 As DataRow


        'on recupere toutes les actions du journal hors télétransmissions
        Table = RecupererDonneesBase("SELECT * FROM LOG WHERE CODE_ACTION NOT IN (5,13,15) ORDER BY ID_ACTION DESC", ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)

        ' When no table is returned, the grid and the status bar are left as they were.
        If Table Is Nothing Then Exit Sub

        CType(gcFrame2TransmissionJournalAction.DataSource, DataView).Table.BeginLoadData()

        For Each ligneDatagrid1 As DataRow In Table.Rows

            ligneDatagrid4 = CType(gcFrame2TransmissionJournalAction.DataSource, DataView).Table.NewRow

            ligneDatagrid4("ID_LIGNE") = ligneDatagrid1("ID_ACTION")
            ligneDatagrid4("DATEHEURE") = ligneDatagrid1("DATE_ACTION")
            ligneDatagrid4("NOM_PROFIL") = ligneDatagrid1("PROFIL")
            ligneDatagrid4("ACTION_EFFECTUEE") = ligneDatagrid1("LIBELLE_ACTION")
            ligneDatagrid4("PRIORITAIRE") = ligneDatagrid1("PRIORITAIRE")
            ' The type column shows the label for the action code, not the raw number.
            ligneDatagrid4("TYPE_ACTION") = GetLibelleAction(CInt(ligneDatagrid1("CODE_ACTION")), True)

            CType(gcFrame2TransmissionJournalAction.DataSource, DataView).Table.Rows.Add(ligneDatagrid4)


        Next

        CType(gcFrame2TransmissionJournalAction.DataSource, DataView).Table.EndLoadData()

        ' on appelle la procedure car on veut qu'elle s'effectue même si la grille n'a pas été recalculée avec d'autres données
        ' si on met la procedure avant la boucle, le complément est appliqué avant l'ajout des lignes et donc ce dernier ne sert à rien
        Recherche.RechercheTraitementRechercheTRANS_JOURNAL_ACTION()

        Dim strMessage As String = ""
        ' An empty message clears the status bar text.
        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)
    End Sub

    Public Sub DatagridRemplirRafraichirDatagridTRANS_JOURNAL_TELETRANSMISSION(Optional ByVal strRequeteSQL As String = Nothing)

        Dim Table As DataTable
        Dim ligneDatagrid4 As DataRow
        'on recupere les actions de télétransmission du journal
        Table = RecupererDonneesBase("SELECT * FROM LOG WHERE CODE_ACTION IN (5,13,15) ORDER BY ID_ACTION DESC", ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)

        ' When no table is returned, the grid and the status bar are left as they were.
        If Table Is Nothing Then Exit Sub

        CType(gcFrame2TransmissionJournalTeletransmission.DataSource, DataView).Table.BeginLoadData()

        For Each ligneDatagrid1 As DataRow In Table.Rows

            ligneDatagrid4 = CType(gcFrame2TransmissionJournalTeletransmission.DataSource, DataView).Table.NewRow

            ligneDatagrid4("ID_LIGNE") = ligneDatagrid1("ID_ACTION")
            ligneDatagrid4("DATEHEURE") = ligneDatagrid1("DATE_ACTION")
            ligneDatagrid4("NOM_PROFIL") = ligneDatagrid1("PROFIL")
            ligneDatagrid4("ACTION_EFFECTUEE") = ligneDatagrid1("LIBELLE_ACTION")
            ligneDatagrid4("PRIORITAIRE") = ligneDatagrid1("PRIORITAIRE")
            ligneDatagrid4("TYPE_ACTION") = GetLibelleAction(CInt(ligneDatagrid1("CODE_ACTION")), True)

            CType(gcFrame2TransmissionJournalTeletransmission.DataSource, DataView).Table.Rows.Add(ligneDatagrid4)


        Next

        CType(gcFrame2TransmissionJournalTeletransmission.DataSource, DataView).Table.EndLoadData()

        ' on appelle la procedure car on veut qu'elle s'effectue même si la grille n'a pas été recalculée avec d'autres données
        ' si on met la procedure avant la boucle, le complément est appliqué avant l'ajout des lignes et donc ce dernier ne sert à rien
        Recherche.RechercheTraitementRechercheTRANS_JOURNAL_TELETRANSMISSION()

        Dim strMessage As String = ""
        ' An empty message clears the status bar text.
        StatusBarChangerTexte(strMessage, Brushes.Black, Nothing, False, False)
    End Sub

#Region "Grille Operation"


#End Region

End Module
