' Builds the DevExpress print report for a remittance file chosen in the transmission screens and
' stores it in the shared Rapport. The file path comes from the argument or from the selected grid
' row, and its rows come from the shared remittance table, after a conformity check when the table
' has none yet. A simplified edition is used for oversized files, when simplified edition is
' enabled, or for salary transfers the profile may not view. Otherwise the report class is chosen
' first by TYPE_REMISE and then by CODE_OPERATION, and the shared preview form is shown only when
' asked. When no branch exits, the rows are copied into a detail table with formatted amount
' columns and per-currency total lines. A second procedure builds a history report from the
' journal grid, either for the focused row or for the whole view.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraGrid
Imports System.IO
Imports Microsoft.Office.Interop
Imports ADODB
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.Utils
Imports TurboDLL.AccesModules.ListeModule


Partial Module Impression


    '---------------------------------------------------------------------------
    '- PROD-44359 - Fichiers PDD/CRMFML - Mise à jour gabarit d'édition Flux SEPA Diffusion
    Public Sub CreerReportDocumentTRANS_BOITE_DENVOI(Optional ByVal strFichier As String = "", Optional ByVal blnForcerAffichageApercu As Boolean = False)
        '---------------------------------------------------------------------------
        Dim strCheminComplet As String
        ' Set when the file on disk is larger than General.gintTailleFichierMaxTransmission; it
        ' forces the simplified edition even when the remittance table has no rows for the file.
        Dim blnSurchargerEdition As Boolean
        ' Holds the DATE_CONVENTION captured for the current LCR file so it can be copied onto
        ' that file's later rows.
        Dim dtDateConvention As Date
        Dim strNomFichierSuivant As String
        ' dblMontantTotal adds up MONTANT_OPERATION over consecutive "04" rows that share
        ' ID_REMISE and VIR_DEVISE, and is reset after each total line.
        Dim dblMontantTotal, dblMontantTotal_t As Double
        Dim ligneSelection, row As DataRow
        ' Starts as the rows of the shared remittance table filtered on this file's path; the
        ' node-specific block further down can replace it.
        Dim dtRemiseDEntree As DataTable = Nothing
        Dim ii, irow As Integer
        Dim idRemise As Integer
        Dim strNomFichier As String
        Dim dtvRemiseDEntree As DataView
        ' rowNew is each line added to dtRemiseDetail, while rowToCopy is the source row for a
        ' detailed "04" line.
        Dim rowNew, rowToCopy As DataRow
        ' Same schema as dtRemiseDEntree, including the added display columns; it receives the
        ' copied detail and total lines.
        Dim dtRemiseDetail As DataTable
        Dim devise As String
        Dim fichierEdifact As String = ""
        Dim dateTmp As Date = Nothing

        ' The selected grid row is read even when a path is passed in, but its CHEMIN_COMPLET is
        ' used only when strFichier is blank.
        ligneSelection = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())
        strCheminComplet = strFichier
        ' "CHEMIN_COMPLET"
        If strFichier.Trim = "" Then strCheminComplet = ligneSelection("CHEMIN_COMPLET").ToString

        ' A table with no columns means the shared remittance table has not been built yet, so it
        ' is created and General.gintIdElementSelectionne is reset to 0. Otherwise the existing
        ' data is emptied and the schema is kept.
        If Transmission.TransmissionRecupererTableFichierDeRemise().Columns.Count = 0 Then
            Transmission.TransmissionCreerTableFichierDeRemise()
            General.gintIdElementSelectionne = 0
        Else
            ' Vider la table des données.
            Transmission.TransmissionViderTableDetailFichierDeRemise()
        End If

        ' Single quotes are doubled so the path stays a valid literal in the Select expression.
        ' For example, C:\l'envoi.xml becomes 'C:\l''envoi.xml'.
        dtRemiseDEntree = Transmission.TransmissionFromListeDeDataRowToDataTable(Transmission.TransmissionRecupererTableFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER = '" & strCheminComplet.Replace("'", "''") & "'"))
        ' When no rows exist for this path, the conformity check runs first. After it, the same
        ' filter runs again so that any rows present at that point are picked up.
        If dtRemiseDEntree.Rows.Count = 0 Then
            ' #1093 - Contrôle conformite XSD
            Dim strMessage As String = Nothing
            Transmission.TransmissionControleConformiteFichiersDeRemise(strCheminComplet, strMessage)
            ' A Nothing or blank message means the check passed; any other text is shown in an
            ' alert and the procedure stops without building a report.
            If (Not strMessage Is Nothing AndAlso strMessage.Trim.Length > 0) Then
                Alerte1.AlerteAfficherMessage(0, strMessage, "", "")
                Exit Sub
            End If

            dtRemiseDEntree = Transmission.TransmissionFromListeDeDataRowToDataTable(Transmission.TransmissionRecupererTableFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER = '" & strCheminComplet.Replace("'", "''") & "'"))

        End If

        'PROD-16948-Les fichier envoyés en SCT d'un donneur d'ordres doivent être anonymisés
        Dim objInfoFichier As New IO.FileInfo(strCheminComplet)
        blnSurchargerEdition = False
        ' FileInfo.Length is the size in bytes and throws FileNotFoundException when the file does
        ' not exist. The comparison is strict, so a file exactly at the limit keeps the normal
        ' edition.
        If objInfoFichier.Length > General.gintTailleFichierMaxTransmission Then
            blnSurchargerEdition = True
        End If

        ' With no rows and a file under the limit, no report class is chosen here, and execution
        ' goes straight to the node-specific block below.
        If dtRemiseDEntree.Rows.Count > 0 OrElse blnSurchargerEdition Then
            ' The simplified edition is built from the file path alone, not from dtRemiseDEntree.
            ' The path is the argument when one was given, otherwise the grid row's path.
            If blnSurchargerEdition OrElse General.IsEditionSimplifiee() Then
                If (strFichier.Trim <> "") Then
                    Rapport = New XR_TRANS_EditionSimplifiee(strFichier)
                Else
                    Rapport = New XR_TRANS_EditionSimplifiee(strCheminComplet)
                End If
                ' When the simplified report cannot recognise the remittance type (Unknown),
                ' nothing is set and there is no exit, so execution continues to the node-specific
                ' block with Rapport still holding that report.
                If (CType(Rapport, XR_TRANS_EditionSimplifiee).typeRemiseCourante <> XR_TRANS_EditionSimplifiee.TypeRemise.Unknown) Then
                    ' ShowOptionsBeforeExport = False skips the DevExpress export options dialog,
                    ' and UsingSaveFileDialog asks for the target file through a save dialog. The
                    ' same pair is applied to every report built below.
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                    ' Without blnForcerAffichageApercu the report is only left in Rapport and no
                    ' preview is opened.
                    If blnForcerAffichageApercu Then
                        ' The preview form is created on first use and then reused by later calls.
                        If IsNothing(gfrmImpressionDevExpress) Then
                            gfrmImpressionDevExpress = New FormImpressionDevExpress()
                        End If
                        gfrmImpressionDevExpress.ShowPreview(Rapport)
                    End If
                    Exit Sub
                End If
            Else
                'Prélèvement SEPA
                Select Case dtRemiseDEntree.Rows(0)("TYPE_REMISE")
                    '---------------------------------------------------------------------------
                    '- PROD-44359 - Fichiers PDD/CRMFML - Mise à jour gabarit d'édition Flux SEPA Diffusion
                    Case "Demande de règlement SEPAmail"
                        '---------------------------------------------------------------------------
                        Rapport = New XR_SMR_BordereauRemise(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SMR(strFichier), Nothing, Nothing, False)

                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        If blnForcerAffichageApercu Then
                            If IsNothing(gfrmImpressionDevExpress) Then
                                gfrmImpressionDevExpress = New FormImpressionDevExpress()
                            End If
                            gfrmImpressionDevExpress.ShowPreview(Rapport)
                        End If
                        Exit Sub
                        '---------------------------------------------------------------------------
                        '- PROD-44359 - Fichiers PDD/CRMFML - Mise à jour gabarit d'édition Flux SEPA Diffusion
                    Case "Prélèvement SEPA", "Prélèvement SEPA B2B"

                        ' The B2B variant uses the same SDD report class; only this flag passed to
                        ' its constructor differs.
                        Dim isProcessB2B As Boolean = False
                        If dtRemiseDEntree.Rows(0)("TYPE_REMISE") = "Prélèvement SEPA B2B" Then
                            isProcessB2B = True
                        End If
                        Rapport = New XR_SDD_BordereauRemise(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SDD(strFichier), Nothing, Nothing, isProcessB2B)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        If blnForcerAffichageApercu Then
                            If IsNothing(gfrmImpressionDevExpress) Then
                                gfrmImpressionDevExpress = New FormImpressionDevExpress()
                            End If
                            gfrmImpressionDevExpress.ShowPreview(Rapport)
                        End If
                        Exit Sub

                        '---------------------------------------------------------------------------

                    Case "Virement SEPA"

                        Dim categoryPurpose As String = String.Empty
                        Dim isProcessSalary As Boolean = False

                        Dim dsEntete As DataSet = Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT(strFichier)
                        ' If the pivot has no Entete table, no Entete row or no CATEGORY_PURPOSE
                        ' column, categoryPurpose stays empty and the full SCT bordereau is used.
                        If Not dsEntete Is Nothing AndAlso dsEntete.Tables.Contains("Entete") AndAlso dsEntete.Tables("Entete").Rows.Count > 0 AndAlso dsEntete.Tables("Entete").Columns.Contains("CATEGORY_PURPOSE") Then
                            categoryPurpose = TurboDLL.General.TransformeCStr(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT(strFichier).Tables("Entete").Rows(0)("CATEGORY_PURPOSE"), False, True)
                        End If

                        ' isProcessSalary is True only for "SALA" combined with a profile that is
                        ' not authorised. For example, "SALA" with
                        ' isProfilAutoriseVisuVirementsSalaire() True still gives the full
                        ' bordereau.
                        If categoryPurpose = "SALA" AndAlso General.isProfilAutoriseVisuVirementsSalaire() = False Then
                            isProcessSalary = True
                        End If

                        ' A salary transfer gets the simplified edition, built from the path in
                        ' the same way as the oversized-file case above.
                        If isProcessSalary Then

                            '---------------------------------------------------------------------------
                            'Surchage de l'édition au cas où le XML est trop grand.
                            '---------------------------------------------------------------------------
                            'Si le fichier est de type "Salary" (PROD-42584)
                            If strFichier.Trim <> "" Then
                                Rapport = New XR_TRANS_EditionSimplifiee(strFichier)
                            Else
                                Rapport = New XR_TRANS_EditionSimplifiee(strCheminComplet)
                            End If
                            If CType(Rapport, XR_TRANS_EditionSimplifiee).typeRemiseCourante <> XR_TRANS_EditionSimplifiee.TypeRemise.Unknown Then
                                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                                If blnForcerAffichageApercu Then
                                    If IsNothing(gfrmImpressionDevExpress) Then
                                        gfrmImpressionDevExpress = New FormImpressionDevExpress()
                                    End If
                                    gfrmImpressionDevExpress.ShowPreview(Rapport)
                                End If
                                Exit Sub
                            End If

                        Else

                            ' This is the non-salary branch, so isProcessSalary is always False
                            ' when it reaches the constructor.
                            Rapport = New XR_SCT_BordereauRemise(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_SCT(strFichier), Nothing, Nothing, isProcessSalary)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                            If blnForcerAffichageApercu Then
                                If IsNothing(gfrmImpressionDevExpress) Then
                                    gfrmImpressionDevExpress = New FormImpressionDevExpress()
                                End If
                                gfrmImpressionDevExpress.ShowPreview(Rapport)
                            End If
                            ' The simplified-bordereau flag is cleared after the full bordereau
                            ' has been built.
                            General.gblnEditerBordereauSimplifie = False
                            Exit Sub

                        End If

                    ' Same logic as the SEPA transfer case, using the XCT pivot and the XCT
                    ' bordereau class.
                    Case "Virement International XCT"
                        Dim categoryPurpose As String = String.Empty
                        Dim isProcessSalary As Boolean = False

                        Dim dsEntete As DataSet = Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_XCT(strFichier)
                        If Not dsEntete Is Nothing AndAlso dsEntete.Tables.Contains("Entete") AndAlso dsEntete.Tables("Entete").Rows.Count > 0 AndAlso dsEntete.Tables("Entete").Columns.Contains("CATEGORY_PURPOSE") Then
                            categoryPurpose = TurboDLL.General.TransformeCStr(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_XCT(strFichier).Tables("Entete").Rows(0)("CATEGORY_PURPOSE"), False, True)
                        End If

                        If categoryPurpose = "SALA" AndAlso General.isProfilAutoriseVisuVirementsSalaire() = False Then
                            isProcessSalary = True
                        End If

                        ' An Unknown type from the simplified edition falls out of this Select to
                        ' the CODE_OPERATION selection and the node block.
                        If isProcessSalary Then

                            '---------------------------------------------------------------------------
                            'Surchage de l'édition au cas où le XML est trop grand.
                            '---------------------------------------------------------------------------
                            'Si le fichier est de type "Salary" (PROD-42584)
                            If strFichier.Trim <> "" Then
                                Rapport = New XR_TRANS_EditionSimplifiee(strFichier)
                            Else
                                Rapport = New XR_TRANS_EditionSimplifiee(strCheminComplet)
                            End If
                            If CType(Rapport, XR_TRANS_EditionSimplifiee).typeRemiseCourante <> XR_TRANS_EditionSimplifiee.TypeRemise.Unknown Then
                                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                                If blnForcerAffichageApercu Then
                                    If IsNothing(gfrmImpressionDevExpress) Then
                                        gfrmImpressionDevExpress = New FormImpressionDevExpress()
                                    End If
                                    gfrmImpressionDevExpress.ShowPreview(Rapport)
                                End If
                                Exit Sub
                            End If

                        Else

                            Rapport = New XR_XCT_BordereauRemise(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_XCT(strFichier), Nothing, Nothing, isProcessSalary)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                            If blnForcerAffichageApercu Then
                                If IsNothing(gfrmImpressionDevExpress) Then
                                    gfrmImpressionDevExpress = New FormImpressionDevExpress()
                                End If
                                gfrmImpressionDevExpress.ShowPreview(Rapport)
                            End If
                            ' The simplified-bordereau flag is cleared here as well after the full
                            ' XCT bordereau.
                            General.gblnEditerBordereauSimplifie = False
                            Exit Sub

                        End If

                End Select


                ' The second selection uses the first row's CODE_OPERATION. The VC, CH, PI/RF and
                ' UNB cases do not exit, so they go on to the node block and the detail loop; the
                ' other cases stop once their report is built.
                Select Case dtRemiseDEntree.Rows(0)("CODE_OPERATION")
                    '---------------------------------------------------------------------------
                    '- PROD-4611 Visu et gestion des notifications de débit ou de crédit
                    '---------------------------------------------------------------------------
                    Case "VC"
                        ' The VC pivot receives strFichier, while the CH, "62", "60" and
                        ' "08"-family pivots below take no file argument.
                        Rapport = New XR_VC(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VC(strFichier))

                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                    Case "CH"
                        Rapport = New XR_TLMC(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_TLMC())

                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        '---------------------------------------------------------------------------
                        '- Virement SEPA
                    Case "PI", "RF"
                        ' DOS_INTITULE becomes the report's label, or an empty string when the
                        ' column holds DBNull.
                        Rapport = New XR_VIRINT_Historique(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VirIntEurMT101, CStr(IIf(dtRemiseDEntree.Rows(0)("DOS_INTITULE") IsNot DBNull.Value, dtRemiseDEntree.Rows(0)("DOS_INTITULE").ToString, "")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                    Case "62"
                        Rapport = New XR_REL_ReponseRLCR(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_ReponseLCR())
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        Exit Sub
                        '---------------------------------------------------------------------------
                        '- Suppression ancien gabarit d'édition des Remises PORTALIS
                    Case "60"
                        'RELEVE DES LEGS A PAYER
                        '---------------------------------------------------------------------------
                        '- PROD-9044 Mise à jour bordereau de remise PORTALIS pour impression PDF DevExpress
                        Rapport = New XR_PORT_BordereauRemise(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_LCR(), Nothing, Nothing)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        Exit Sub
                        '---------------------------------------------------------------------------

                    Case "02", "27", "28", "73", "76", "77", "78"
                        ' TRANSMISSION_VIREMENT
                        ' VIREMENTS : Pour mettre à jour la gestion des rejets techniques récupérés à partir des journaux de messages
                        If General.gstrNoeudSelectionne = ModuleTransmission.TRANS_OPERATION Then
                            ' On the operations node only, the selected remittance file is checked
                            ' again before the pivot is built; the table returned by the check is
                            ' not kept here.
                            SuiteEntreprise.Transmission.TransmissionVerifierLesFichiersDeRemise(Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True), Nothing, False)
                        End If
                        '---------------------------------------------------------------------------
                        Rapport = New XR_VIR_Historique(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VIR(strFichier))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        Exit Sub

                    Case "08", "85", "86"
                        ' TRANSMISSION_PRELEVEMENT
                        Rapport = New XR_PREL_Historique(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_PREL())
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        Exit Sub

                    Case "20"
                        ' The VMO pivot is always called with an empty string, not with the file
                        ' path.
                        Rapport = New XR_VMO_Remisevirements(Transmission.Transmission_PivotTableFichierDeRemisePourEditionDevExpress_VMO(""))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
                        Exit Sub

                    Case "UNB"
                        ' TRANSMISSION_EDIFACT
                        Dim dsEdifact As DataTable = Nothing
                        Dim dtJournal As DataTable = Nothing

                        ' The EDIFACT file comes from the selected remittance, not from
                        ' strFichier. Both tables are passed in as Nothing, so XR_VC_Edifact
                        ' depends on the loader assigning them through its arguments.
                        fichierEdifact = Transmission.TransmissionRecupererFichierDeRemiseSelectionne(False)
                        Edifact.LoadEdifactPourEdition(fichierEdifact, dsEdifact, dtJournal)
                        Rapport = New XR_VC_Edifact(dsEdifact, dtJournal)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog

                End Select
            End If
        End If

        ' On the TRANS_BOITE_DENVOI and PARAPH_FICHIERS_EN_ATTENTE nodes, the whole shared
        ' remittance table replaces the filtered copy and feeds the detail loop below.
        If General.gstrNoeudSelectionne = ModuleTransmission.TRANS_BOITE_DENVOI OrElse General.gstrNoeudSelectionne = ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE Then
            ' TRANSMISSION_BOITE_D_ENVOI
            dtRemiseDEntree = Transmission.TransmissionRecupererTableFichierDeRemise()
            fichierEdifact = Transmission.TransmissionRecupererFichierDeRemiseSelectionne(False)
        ElseIf General.gstrNoeudSelectionne = ModuleTransmission.TRANS_OPERATION Then

            ' VIREMENTS
            ligneSelection = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())

            ' On the operations node, the selected row's NOM_FICHIER is checked again and the
            ' returned table replaces dtRemiseDEntree. On any other node the table from above is
            ' kept.
            dtRemiseDEntree = Transmission.TransmissionVerifierLesFichiersDeRemise(ligneSelection("NOM_FICHIER"), Nothing, False)
            ' fichierEdifact keeps only the bare file name, and only when that file exists on
            ' disk; otherwise it is empty.
            If System.IO.File.Exists(ligneSelection("NOM_FICHIER")) Then
                fichierEdifact = System.IO.Path.GetFileName(ligneSelection("NOM_FICHIER"))
            Else
                fichierEdifact = ""
            End If

            ' A Nothing or empty check result ends the procedure and leaves Rapport as it was.
            If dtRemiseDEntree Is Nothing Then Exit Sub
            If dtRemiseDEntree.Rows.Count = 0 Then Exit Sub
            ' A non-empty RAPPORT_CONFORMITE_REMISE on the first row shows alert 5918 with the
            ' file name in double quotes (Chr(34)). Rapport is set to Nothing so that no earlier
            ' report is printed.
            If dtRemiseDEntree.Rows(0)("RAPPORT_CONFORMITE_REMISE").ToString <> "" Then
                Alerte1.AlerteAfficherMessage(5918, "Problème lors de l'édition du fichier " & Chr(34) & IO.Path.GetFileName(strCheminComplet) & Chr(34), "", "")
                Rapport = Nothing
                Exit Sub
            End If

        End If

        ' The display columns are added only when missing so the loop below can always write them.
        ' A DataColumn created without a type is a String column, like IBAN_OPERANT2 and
        ' DOS_IBAN_SUPL2.
        If Not dtRemiseDEntree.Columns.Contains("MONTANT_OPERATION2") Then
            dtRemiseDEntree.Columns.Add(New DataColumn("MONTANT_OPERATION2", System.Type.GetType("System.String")))
        End If
        If Not dtRemiseDEntree.Columns.Contains("IBAN_OPERANT2") Then
            dtRemiseDEntree.Columns.Add(New DataColumn("IBAN_OPERANT2"))
        End If
        If Not dtRemiseDEntree.Columns.Contains("DOS_IBAN_SUPL2") Then
            dtRemiseDEntree.Columns.Add(New DataColumn("DOS_IBAN_SUPL2"))
        End If
        ' VIR_MONTANT_PAR_DEVISE is always dropped and re-added as String, whatever its previous
        ' type, so it can hold an amount followed by a currency code. Any values it held before
        ' are discarded.
        If dtRemiseDEntree.Columns.Contains("VIR_MONTANT_PAR_DEVISE") Then
            dtRemiseDEntree.Columns.Remove("VIR_MONTANT_PAR_DEVISE")
            dtRemiseDEntree.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", System.Type.GetType("System.String")))
        Else
            dtRemiseDEntree.Columns.Add(New DataColumn("VIR_MONTANT_PAR_DEVISE", System.Type.GetType("System.String")))
        End If
        ' MONTANT_TOTAL_REMISE2 is numeric (Double), unlike the text column MONTANT_OPERATION2.
        If Not dtRemiseDEntree.Columns.Contains("MONTANT_TOTAL_REMISE2") Then
            dtRemiseDEntree.Columns.Add(New DataColumn("MONTANT_TOTAL_REMISE2", System.Type.GetType("System.Double")))
        End If

        ' Clone copies the columns, including those just added, but no rows.
        dtRemiseDetail = dtRemiseDEntree.Clone()
        dtvRemiseDEntree = New DataView(dtRemiseDEntree)
        ' CODE_ENREGISTREMENT is sorted as text, so within one remittance the "03" header comes
        ' before its "04" lines, which come before "08". The last key keeps lines of the same
        ' currency next to each other, for example EUR before USD.
        dtvRemiseDEntree.Sort = "NOM_FICHIER ASC, ID_REMISE ASC, CODE_ENREGISTREMENT ASC, VIR_DEVISE ASC"
        devise = ""
        ' -1 means no "03" header has been seen yet, so the first "04" line cannot emit a total
        ' for a previous group.
        idRemise = -1
        dblMontantTotal = 0
        dblMontantTotal_t = 0
        row = Nothing
        strNomFichier = ""
        strNomFichierSuivant = ""
        dtDateConvention = Nothing
        irow = 0
        For ii = 0 To dtvRemiseDEntree.Count - 1
            '-------
            'LCR
            If dtvRemiseDEntree(ii)("TYPE_FICHIER").ToString = "LCR" Then
                If strNomFichier = "" Then strNomFichier = dtvRemiseDEntree(ii)("NOM_FICHIER")
                strNomFichierSuivant = dtvRemiseDEntree(ii)("NOM_FICHIER")
                If strNomFichier = strNomFichierSuivant Then
                    ' Writing through the DataRowView changes the underlying row of
                    ' dtRemiseDEntree itself.
                    If dtDateConvention <> #12:00:00 AM# Then dtvRemiseDEntree(ii)("DATE_CONVENTION") = dtDateConvention
                Else
                    strNomFichier = strNomFichierSuivant
                    dtDateConvention = Nothing
                    If Not dtvRemiseDEntree(ii)("DATE_CONVENTION") Is System.DBNull.Value Then
                        dtDateConvention = dtvRemiseDEntree(ii)("DATE_CONVENTION")
                    End If
                End If
            End If

            ' Outside detailed edition, any row carrying a conformity report is skipped before
            ' both the transfer and the other branches.
            If Not General.gblnEditionDetailleeTrans AndAlso dtvRemiseDEntree(ii)("RAPPORT_CONFORMITE_REMISE").ToString <> "" Then
                'Ne pas éditer les fichiers Rejetés de niveau 1
                Continue For
            End If

            'VIREMENT_EUROPEEN
            If dtvRemiseDEntree(ii)("CODE_OPERATION").ToString = "PI" OrElse dtvRemiseDEntree(ii)("CODE_OPERATION").ToString = "RF" Then
                ' An "03" header is completed in place in dtRemiseDEntree and kept in row as the
                ' template for later total lines. It also resets the running total and the
                ' currency and records the remittance in idRemise.
                If dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT").ToString = "03" Then
                    row = dtvRemiseDEntree(ii).Row
                    row.BeginEdit()
                    row("IBAN_OPERANT2") = row("IBAN_OPERANT")
                    If row("MONTANT_TOTAL_REMISE") IsNot DBNull.Value Then
                        row("MONTANT_TOTAL_REMISE2") = CDbl(General.TransformerMontant(row("MONTANT_TOTAL_REMISE"), True, 0))
                    End If
                    If row("MONTANT_OPERATION") IsNot DBNull.Value Then
                        row("MONTANT_OPERATION2") = TurboDLL.General.FormaterMontant(row("MONTANT_OPERATION"), 0)
                    End If
                    row.EndEdit()
                    dblMontantTotal = 0
                    devise = ""
                    idRemise = dtvRemiseDEntree(ii)("ID_REMISE")
                    'si c'est le dernier num ordre, on peut le mettre ici pour être sur..
                Else
                    ' An "08" line closes the group: a copy of the last "03" header gets the
                    ' accumulated total with 2 decimals plus the currency, and VIR_DEVISE is
                    ' blanked. This relies on an earlier "03" row having set row.
                    If dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT").ToString = "08" Then
                        ' Creer la ligne Total du commentaire'
                        rowNew = dtRemiseDetail.NewRow()
                        rowNew.ItemArray = row.ItemArray
                        rowNew("VIR_MONTANT_PAR_DEVISE") = TurboDLL.General.FormaterMontant(CStr(dblMontantTotal), 2) & " " & devise
                        rowNew("VIR_DEVISE") = ""
                        dtRemiseDetail.Rows.Add(rowNew)
                        dblMontantTotal = 0
                    ElseIf dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT").ToString = "04" Then
                        ' A change of remittance or currency between "04" lines emits the previous
                        ' group's total first. For example, header 03 for remittance 7, then 04
                        ' EUR 100, 04 EUR 50 and 04 USD 20, gives a 150 EUR total line when USD
                        ' appears, and 20 USD at the "08".
                        If idRemise <> -1 AndAlso devise <> "" Then
                            If dtvRemiseDEntree(ii)("ID_REMISE") <> idRemise OrElse dtvRemiseDEntree(ii)("VIR_DEVISE").ToString <> devise Then
                                ' Creer la ligne Total du commentaire'
                                rowNew = dtRemiseDetail.NewRow()
                                rowNew.ItemArray = row.ItemArray
                                rowNew("VIR_MONTANT_PAR_DEVISE") = TurboDLL.General.FormaterMontant(CStr(dblMontantTotal), 2) & " " & devise
                                rowNew("VIR_DEVISE") = ""
                                dtRemiseDetail.Rows.Add(rowNew)
                                dblMontantTotal = 0
                            End If
                        End If
                        devise = dtvRemiseDEntree(ii)("VIR_DEVISE")
                        dblMontantTotal += CDbl(dtvRemiseDEntree(ii)("MONTANT_OPERATION"))

                        ' The individual "04" lines are copied only in detailed edition; the total
                        ' lines are produced in both modes.
                        If General.gblnEditionDetailleeTrans Then
                            rowToCopy = dtvRemiseDEntree(ii).Row
                            rowNew = dtRemiseDetail.NewRow()
                            rowNew.ItemArray = rowToCopy.ItemArray
                            rowNew("VIR_MONTANT_PAR_DEVISE") = ""
                            rowNew("IBAN_OPERANT2") = dtvRemiseDEntree(ii)("IBAN_OPERANT")
                            If dtvRemiseDEntree(ii)("MONTANT_TOTAL_REMISE") IsNot DBNull.Value Then
                                rowNew("MONTANT_TOTAL_REMISE2") = CDbl(General.TransformerMontant(dtvRemiseDEntree(ii)("MONTANT_TOTAL_REMISE"), True, 0))
                            End If
                            If dtvRemiseDEntree(ii)("MONTANT_OPERATION") IsNot DBNull.Value Then
                                ' Each detailed line's amount is formatted with that row's own
                                ' VIR_NBDECIMALES.
                                rowNew("MONTANT_OPERATION2") = TurboDLL.General.FormaterMontant(dtvRemiseDEntree(ii)("MONTANT_OPERATION"), dtvRemiseDEntree(ii)("VIR_NBDECIMALES"))
                            End If
                            dtRemiseDetail.Rows.Add(rowNew)
                        End If
                    End If

                End If 'Fin If remise VIREMENT 
            Else
                'Ne pas éditer les fichiers Rejetés de niveau 1
                If General.gblnEditionDetailleeTrans Then
                    'on édite tout!
                ElseIf Not General.gblnEditionDetailleeTrans Then
                    'ici, on n'édite pas les "rejets"
                    If dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT").ToString = "03" Then
                        'on accepte les entrees 03 qui sont des fichiers prelevements
                    ElseIf dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT").ToString = "08" And dtvRemiseDEntree(ii)("TYPE_FICHIER").ToString = "Reponse aux LCR" Then
                        'on accepte les entrees 08 qui sont des fichiers reponses LCR
                    ElseIf dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT") = "PII" And dtvRemiseDEntree(ii)("TYPE_FICHIER").ToString = "Virement SEPA" Then
                        'on accepte les entrees PII qui sont des fichiers "Virement SEPA"
                    ElseIf dtvRemiseDEntree(ii)("CODE_ENREGISTREMENT") = "09" And dtvRemiseDEntree(ii)("TYPE_FICHIER").ToString = "Virement multi-ordonnateur (VMO)" Then
                        'on accepte les entrees 09 qui sont des fichiers "Virement Multi-ordonnateur (VMO)"
                    Else
                        ' In non-detailed edition, only the record code and file type pairs
                        ' accepted above reach the copy below.
                        Continue For
                    End If

                End If
                'If remise <> VIREMENT 
                rowNew = dtRemiseDetail.NewRow()
                ' The row is copied whole, then its display columns are filled.
                ' VIR_MONTANT_PAR_DEVISE stays empty because only transfer groups get per-currency
                ' totals.
                rowNew.ItemArray = dtvRemiseDEntree(ii).Row.ItemArray
                rowNew("VIR_MONTANT_PAR_DEVISE") = ""
                rowNew("IBAN_OPERANT2") = dtvRemiseDEntree(ii)("IBAN_OPERANT")
                If dtvRemiseDEntree(ii)("MONTANT_TOTAL_REMISE") IsNot DBNull.Value Then
                    ' The remittance total is converted using the row's VIR_NBDECIMALES and 2,
                    ' whereas the "03" transfer header used True and 0.
                    rowNew("MONTANT_TOTAL_REMISE2") = CDbl(General.TransformerMontant(dtvRemiseDEntree(ii)("MONTANT_TOTAL_REMISE"), dtvRemiseDEntree(ii)("VIR_NBDECIMALES"), 2))
                End If
                If dtvRemiseDEntree(ii)("MONTANT_OPERATION") IsNot DBNull.Value Then
                    rowNew("MONTANT_OPERATION2") = TurboDLL.General.FormaterMontant(dtvRemiseDEntree(ii)("MONTANT_OPERATION"), dtvRemiseDEntree(ii)("VIR_NBDECIMALES"))
                End If
                dtRemiseDetail.Rows.Add(rowNew)

            End If

        Next ii
    End Sub

    ''' <summary>
    ''' Builds the journal history report. When an element is selected, the report covers the
    ''' focused row of gvFrame2TransmissionJournalAction; otherwise it covers every row of the
    ''' view's data.
    ''' </summary>
    Private Sub CreerReportDocumentTRANS_JOURNAL_ACTION()
        If blnElementSelectionne Then
            Dim row As DataRow = DirectCast(DataGrid1.gvFrame2TransmissionJournalAction, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow
            ' With no focused row, Rapport is not reassigned and keeps whatever report it held
            ' before.
            If Not row Is Nothing Then
                Rapport = New XR_PRH_HistoriqueElementSelectionne(row, False)
            End If

        Else
            ' The grid's DataSource is cast to a DataView. ToTable copies its rows in the view's
            ' current sort and filter, so the printed history matches what the grid shows.
            Rapport = New XR_PRH_Historique(TryCast(DataGrid1.gvFrame2TransmissionJournalAction.DataSource, DataView).ToTable())

        End If
        ' Export options are set only when a report exists, for example not when Rapport is
        ' Nothing because no row was focused and no earlier report was held.
        If Not Rapport Is Nothing Then
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
        End If

    End Sub
End Module
