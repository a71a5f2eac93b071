' Builds the DevExpress report for the complementary-information rows of the statement file
' selected in DataGrid1. Rows are first narrowed to the selected NOM_FICHIER. When profile
' management is on and the current profile restricts companies, every statement flagged as
' restricted is then dropped. The first row's TYPE_ID and TYPE_EXTRAIT can pick a dedicated
' layout, several of which parse the file under gstrCheminAFB directly; those branches assign the
' shared Rapport and return at once. Otherwise rows are grouped by CODE_OPERATION: one code
' replaces Rapport with that code's layout and returns (LC excepted), while several codes render
' each layout and append its pages to one combined Rapport, which is previewed modally and then
' disposed.
Option Strict Off
Option Explicit On
Imports System.IO
Imports Microsoft.VisualBasic.Strings
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.GestionFichierXML
Imports TurboDLL
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.DataAccess.ObjectBinding
Imports SuiteEntreprise.DisplayReport
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraPrinting
Imports DevExpress.DataAccess
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Utils
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports System.Globalization.CultureInfo
Imports System.Linq
Imports System.Xml.Linq


Partial Module Impression


#Region "Impression  rapport des doublons par operation des Releves"


    ''' <summary>
    ''' isSMR only changes which source table is read: with it set, or with gblnEditionExtraitsVides
    ''' on, the full detail table is used instead of the one returned by
    ''' ReleveSupprimerExtraitsVidesFichierInfoComplementaire. The method reads the grid's selected
    ''' row and writes the module-level Rapport, which is left assigned on every early return and
    ''' set to Nothing only after the final preview path.
    ''' </summary>
    Private Sub CreerReportDocumentREL_INFORMATIONS_COMPLEMENTAIRES(Optional ByVal isSMR As Boolean = False)


        ' Creation du document Rapport
        Dim drSelected As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)
        Dim drFiltre As DataRow()
        Dim listeCodeOperationTermine As List(Of String)
        Dim sFiltre As String
        ' iNombredOperation holds the number of distinct operation codes left after the profile
        ' restriction, and decides whether layouts become pages of a combined report or a single
        ' layout is used directly.
        Dim iNombredOperation As Integer

        ' These four stay Nothing when no row matches the selected file; the TYPE_ID dispatch then
        ' finds no match and the loop below runs over zero codes, ending in alert 1133.
        Dim sCodeOperation As String = Nothing
        Dim sCodeEnregistrement As String = Nothing
        Dim sCodeTypeId As String = Nothing
        Dim sCodeTypeExtrait As String = Nothing


        Dim dataTableInfoComp As DataTable

        ' Each single quote in the file name is doubled so the row filter stays valid: a name such
        ' as d'avril.txt becomes NOM_FICHIER='d''avril.txt'.
        If Not gblnEditionExtraitsVides AndAlso Not isSMR Then
            Dim dv As DataView
            dv = New DataView(Releves.ReleveSupprimerExtraitsVidesFichierInfoComplementaire,
                                          "NOM_FICHIER='" & drSelected("NOM_FICHIER").ToString().Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)

            ' ToTable copies the filtered view into a new DataTable, so the row removals for
            ' profile restrictions below act on this copy and not on the table the view was built
            ' from.
            dataTableInfoComp = dv.ToTable()
        Else
            Dim dv As DataView
            dv = New DataView(Releves.ReleveRecupererTableDetailFichierInfoComplementaire(),
                                          "NOM_FICHIER='" & drSelected("NOM_FICHIER").ToString().Replace("'", "''") & "'", "", DataViewRowState.CurrentRows)

            dataTableInfoComp = dv.ToTable()
        End If
        ' Selecting the same file name on the already filtered table returns all its rows; only
        ' the first is read, so the file's TYPE_ID, TYPE_EXTRAIT and CODE_ENREGISTREMENT all come
        ' from that one row.
        drFiltre = dataTableInfoComp.Select("NOM_FICHIER='" & drSelected("NOM_FICHIER").ToString().Replace("'", "''") & "'")

        ' These values are read before the profile restriction removes rows, so they can come from
        ' a statement that is later dropped from dataTableInfoComp.
        If (Not (drFiltre Is Nothing)) AndAlso (drFiltre.Length > 0) Then
            ' recuperer les variables utiles ici 
            sCodeOperation = drFiltre(0).Item("CODE_OPERATION")
            ' This first-row CODE_ENREGISTREMENT is also what the Case Else of the operation loop
            ' tests, for every unrecognised operation code alike.
            sCodeEnregistrement = drFiltre(0).Item("CODE_ENREGISTREMENT")
            sCodeTypeId = TransformeCStr(drFiltre(0).Item("TYPE_ID"), False, True)

            sCodeTypeExtrait = TransformeCStr(drFiltre(0).Item("TYPE_EXTRAIT"), False, True)
        End If

        'FICHE#28102
        'Creation du rapport
        Dim listOfSOC_CODE As New List(Of Integer)
        Dim listOfDOS_CODE As New List(Of Integer)
        ' The restriction applies only when the decrypted GESTION_DES_PROFILS setting equals "oui"
        ' and the current user's profile has RESTREINDRE_SOCIETES_COMPTES set.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
            Dim gblnRestreindreAuxSelectionsAutorisees As Boolean = False
            ' The profile is found by the current user's profile name through RecupIndexProfils
            ' and read from PROFILSCollection.
            Dim profil As PROFILS = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours))
            gblnRestreindreAuxSelectionsAutorisees = profil.RESTREINDRE_SOCIETES_COMPTES
            If (gblnRestreindreAuxSelectionsAutorisees) Then
                For Each soc As SOCIETE_COMPTE In profil.LISTE_SOCIETES_COMPTES
                    If Not listOfSOC_CODE.Contains(soc.SOC_CODE) Then
                        listOfSOC_CODE.Add(soc.SOC_CODE)
                    End If
                    If Not listOfDOS_CODE.Contains(soc.DOS_CODE) Then
                        listOfDOS_CODE.Add(soc.DOS_CODE)
                    End If
                Next
                ' Restriction is carried by record type "31": a "31" row whose RESTRICTION
                ' converts to True flags its ID_RELEVE, and the next loop removes every row
                ' sharing that ID_RELEVE, whatever its record type.
                Dim lstRow As List(Of Integer) = New List(Of Integer)
                'récupération des releve incorrecte du profil sans info comp
                For Each dr As DataRow In dataTableInfoComp.Rows
                    If TransformeCStr(dr.Item("CODE_ENREGISTREMENT"), False, True) = "31" Then
                        If TransformeCBool(dr.Item("RESTRICTION")) = True Then
                            lstRow.Add(dr.Item("ID_RELEVE"))
                        End If
                    End If
                Next
                ' IDs are gathered first so that no row is removed from dataTableInfoComp.Rows
                ' while the loop above enumerates it. Example: rows (ID 5, "31", RESTRICTION
                ' True), (ID 5, "04") and (ID 7, "31", False) leave only the ID 7 row.
                For Each val As Integer In lstRow
                    'suppression de tout les enregistrement restriction 
                    Dim drReleveFiltered = SelectionTable(dataTableInfoComp, "ID_RELEVE = " & val, "")
                    For Each row As DataRow In drReleveFiltered
                        dataTableInfoComp.Rows.Remove(row)
                    Next
                Next
            End If
        End If
        'FIN FICHE#28102

        If Not IsEmpty(sCodeTypeId, True) Then

            ' Only these TYPE_ID values pick a dedicated layout. Any other TYPE_ID, and a SEPAmail
            ' file whose TYPE_EXTRAIT matches none of its three cases, leaves this Select and
            ' continues to the per-operation path below.
            Select Case sCodeTypeId
                Case "SEPAmail"
                    Select Case sCodeTypeExtrait
                        Case "SEPAmail - Acknowledgement"
                            ' Each SEPAmail layout is built from the restricted table and assigned
                            ' to Rapport; Return skips both the preview and the Dispose at the
                            ' end, so Rapport stays assigned after the call.
                            Rapport = New XR_SMR_ACK(dataTableInfoComp, "", "")
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            Return

                        Case "SEPAmail - Report"
                            Rapport = New XR_SMR_ActivationReport(dataTableInfoComp, "", "")
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            Return
                        Case "SEPAmail - Enroll"
                            ' Unlike the other two SEPAmail layouts, Enroll receives the selected
                            ' file name as its second argument.
                            Rapport = New XR_SMR_ActivationEnroll(dataTableInfoComp, TransformeCStr(drSelected("NOM_FICHIER"), False, True))
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            Return
                    End Select
                Case "RETOUR_SEPA"
                    ' IIf passes an empty string when NOM_FICHIER is DBNull; IIf evaluates both
                    ' arguments, which only reads the column twice here.
                    Rapport = New XR_REL_InfosComplementaires_RestitutionSepa(dataTableInfoComp, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                    Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Return

                Case "ZENMEVEL"

                    Dim pain002_001_03 As pain_002_001_03.Document = Nothing
                    ' The ZENMEVEL layouts parse the file at this path rather than
                    ' dataTableInfoComp, so the profile restriction above has no effect on what
                    ' they show.
                    Dim nomFich As String = gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True)
                    ' IsPain212 is tried first, then IsPSRProtocolaireSEPAmail, IsHac213 and
                    ' IsPain213; the first check that returns True picks the layout.
                    If IsPain212(nomFich, Nothing) Then
                        Rapport = New XR_REL_InfosComplementaires_ZENMEVEL_Protocolaire(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile

                    Else
                        Dim nfbPsrProtocolaire = gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True)
                        Dim tabSEPA As DataTable = Nothing

                        ' pain002_001_03 is handed to the Bancaire layout after this check; the
                        ' IsPain213 branch below builds the same layout with Nothing in its place.
                        If IsPSRProtocolaireSEPAmail(nfbPsrProtocolaire, pain002_001_03, tabSEPA, "") Then
                            Rapport = New XR_REL_InfosComplementaires_ZENMEVEL_Bancaire(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), pain002_001_03)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                        ElseIf IsHac213(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), Nothing) Then
                            Rapport = New XR_REL_InfosComplementaires_HAC(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), Nothing)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                        ElseIf IsPain213(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), Nothing) Then
                            Rapport = New XR_REL_InfosComplementaires_ZENMEVEL_Bancaire(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), Nothing)
                            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                        End If
                    End If
                    ' When none of the four checks passes, this branch assigns nothing to Rapport,
                    ' yet the method still returns here.
                    Return
                Case "CDM_ACMT"
                    Dim acmt2801 As acmt_02z_001_01.Document = Nothing
                    ' acmt2801 is passed to IsAcmt02z, but the Flux5 layout receives only the file
                    ' path; any file failing the check gets the CorrectionDomiciliation layout
                    ' instead.
                    If IsAcmt02z(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True), acmt2801) Then
                        Rapport = New XR_REL_InfosComplementaires_Flux5(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_CorrectionDomiciliation(gstrCheminAFB & "\" & TransformeCStr(drSelected("NOM_FICHIER"), False, True))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If
                    Return
            End Select
        End If

        ' Distinct CODE_OPERATION values are kept in first-seen row order, and each becomes one
        ' page group, so the combined report follows row order. Example: codes 20, 41, 20, CB give
        ' three groups 20, 41 and CB, and iNombredOperation is 3.
        listeCodeOperationTermine = New List(Of String)
        For Each dr As DataRow In dataTableInfoComp.Rows

            If Not listeCodeOperationTermine.Contains(dr("CODE_OPERATION")) Then
                listeCodeOperationTermine.Add(dr("CODE_OPERATION"))
            End If

        Next
        ' recuperer le nombre d'operation type (Virement emis par ex 2 qui obliege a avoir une page different )
        iNombredOperation = listeCodeOperationTermine.Count()

        ' Boucle sur les code operations fin de creer une page par categorie code operation

        Rapport = New XtraReport
        ' Rapport starts as an empty XtraReport that collects pages; with one code most branches
        ' replace it outright. With zero codes, as when no row matches the file or the restriction
        ' removed every row, the loop does not run and alert 1133 is shown below.
        For Each sType As String In listeCodeOperationTermine
            Dim dTableReportsPage As DataTable = Nothing
            Dim rapportPage As XtraReport = Nothing

            ' Creer un filtre par tye d'operation

            sFiltre = "CODE_OPERATION = '" & sType & "'"
            ' Each group's table is a copy holding only the rows of that operation code, and it is
            ' what that group's layout receives.
            Dim dv As DataView
            dv = New DataView(dataTableInfoComp, sFiltre, "", DataViewRowState.CurrentRows)
            dTableReportsPage = dv.ToTable()

            ' In each case below except LC, a count above one builds rapportPage so its pages are
            ' appended to Rapport, while a count of one assigns the layout to Rapport itself and
            ' leaves rapportPage Nothing, which ends the method just after this Select.
            Select Case sType

                Case "20", "22", "76", "77", "79" '"Virement emis", "Virement Recu"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_VirementRecu(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        ' ShowOptionsBeforeExport is True only here and in the INTRADAY page
                        ' layout; those settings stay on rapportPage, and the combined Rapport
                        ' gets its own export options before its preview.
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = True
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_VirementRecu(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If


                ' Select Case runs the first Case that matches, so "23" always lands here and
                ' never reaches the Rectification case further down.
                Case "21", "23", "12"  '""Virement retourné""
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_VirementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_VirementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "CB"

                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_CB(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_CB(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "IC"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_CBImpaye(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_CBImpaye(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If
                Case "CD"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_CBDebit(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_CBDebit(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If
                ' LC always builds rapportPage, even as the only code, so a file holding only LC
                ' rows goes through CreateDocument, the page copy and the final preview instead of
                ' returning early.
                Case "LC"
                    rapportPage = New XR_REL_InfosComplementaires_LC(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                    rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                    rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile

                ' These three cases share the PrelevementRejete layout and differ only in the
                ' TypeOperation passed: PrélèvementRejeté here, PrélèvementsDomiciliés for A1, A2,
                ' B1 and B2, and DébitTIPRejeté for 71.
                Case "81", "B3", "B4", "B5", "B6", "A3", "A4", "A5", "A6"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.PrélèvementRejeté)
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.PrélèvementRejeté)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "A1", "A2", "B1", "B2"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.PrélèvementsDomiciliés)
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.PrélèvementsDomiciliés)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "71"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.DébitTIPRejeté)
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_PrelevementRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")), XR_REL_InfosComplementaires_PrelevementRejete.TypeOperation.DébitTIPRejeté)
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                ' ReleveFormatPivotLCR reshapes this code's rows, with the file name and the
                ' REL_INFORMATIONS_COMPLEMENTAIRES module value, into the table
                ' XR_REL_FichierDeReleveLCR receives; ToString on a DBNull file name yields an
                ' empty string.
                Case "60"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_FichierDeReleveLCR(ReleveFormatPivotLCR(dTableReportsPage, drSelected("NOM_FICHIER").ToString,
                                                                                         ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES), IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_FichierDeReleveLCR(ReleveFormatPivotLCR(dTableReportsPage, drSelected("NOM_FICHIER").ToString,
                                                                                         ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES), IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "61"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_LCRRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_LCRRejete(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "88"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_ImpayeTeleReglement(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_ImpayeTeleReglement(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "41"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_ChequeImpaye(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_ChequeImpaye(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                ' Because "23" already matched the earlier Case, this branch only runs for "63"
                ' and "83".
                Case "23", "63", "83"  'suppression rejet

                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_Rectification(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_Rectification(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If

                Case "80"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_PrelevementRecu(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_PrelevementRecu(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If
                Case "INTRADAY_DORVIMEX"
                    If iNombredOperation > 1 Then
                        rapportPage = New XR_REL_InfosComplementaires_Intraday_DORVIMEX(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = True
                        rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    Else
                        Rapport = New XR_REL_InfosComplementaires_Intraday_DORVIMEX(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                        Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                        Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                    End If
                Case Else
                    ' Unrecognised operation codes fall back on the first row's
                    ' CODE_ENREGISTREMENT, which is the same on every pass, so several
                    ' unrecognised codes all get the same layout or all raise the alert.
                    Select Case sCodeEnregistrement
                        Case "NF"
                            If iNombredOperation > 1 Then
                                rapportPage = New XR_REL_InfosComplementaires_NoteDeFrais(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                                rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            Else
                                Rapport = New XR_REL_InfosComplementaires_NoteDeFrais(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            End If

                        Case "COURS_DEVISE"
                            ' The exchange rate layout reads the file itself from gstrCheminAFB,
                            ' replacing the filtered rows in dTableReportsPage.
                            Dim filePath As String = IO.Path.Combine(gstrCheminAFB, drSelected("NOM_FICHIER"))
                            dTableReportsPage = CoursDeDeviseToDataTable(filePath)
                            If iNombredOperation > 1 Then
                                rapportPage = New XR_CoursDevise(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                                rapportPage.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                rapportPage.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            Else
                                Rapport = New XR_CoursDevise(dTableReportsPage, IIf(drSelected("NOM_FICHIER") Is DBNull.Value, "", drSelected("NOM_FICHIER")))
                                Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                                Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
                            End If
                        Case Else
                            ' Alert 1134 leaves rapportPage Nothing: with one code the method ends
                            ' right after the Select, and with several codes this group adds no
                            ' page and the alert appears once per such code.
                            Alerte1.AlerteAfficherMessage(1134, "", "", "")
                    End Select


            End Select
            ' With a single operation type, every branch that leaves rapportPage as Nothing ends
            ' the method here, skipping the preview and Dispose below. Every branch except LC does
            ' this, so Rapport still holds that one layout when the method returns. With several
            ' operation types, an unrecognised code adds no page and the loop goes on.
            If Not IsNothing(rapportPage) Then
                ' A layout has no pages until CreateDocument generates its document, so it must
                ' run before Pages is read; AddRange then appends them after the pages of earlier
                ' groups.
                rapportPage.CreateDocument()
                Rapport.Pages.AddRange(rapportPage.Pages)
            ElseIf iNombredOperation <= 1 Then
                Exit Sub
            End If
        Next

        ' Pages.Count is zero when the loop ran for no code or when every group was unrecognised,
        ' and alert 1133 is then shown in place of the preview.
        If Rapport.Pages.Count > 0 Then
            Rapport.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            Rapport.ExportOptions.PrintPreview.SaveMode = SaveMode.SingleFile
            Rapport.ShowPreviewMarginLines = False
            Rapport.ShowPrintingWarnings = False

            ' ShowPreviewDialog is modal, so the Dispose below only runs after the user closes the
            ' preview.
            Rapport.ShowPreviewDialog()
        Else
            Alerte1.AlerteAfficherMessage(1133, "", "", "")

        End If

        ' Rapport is disposed and cleared only on this path; every earlier Return or Exit Sub
        ' leaves the module-level Rapport assigned.
        Rapport.Dispose()
        Rapport = Nothing

        Exit Sub


    End Sub


#End Region

End Module
