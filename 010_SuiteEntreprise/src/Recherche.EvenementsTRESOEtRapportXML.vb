' Handles the search panel's events and related helpers: choosing grid columns, bank
' reconciliation options and filters, balancing-transfer and placement filters, building the
' account list for statements, fetching a credit report, filling the outstanding-amount panels,
' and jumping to the detailed treasury table. The module-level flag blnLoading is shared by the
' reconciliation handlers; a handler that refreshes other combos raises it so that the handlers
' those combos fire return at once. A credit report is fetched in three steps.
' GestionDemandeRapportXML stores intIDSocieteDemandeRapport and strSIREN and starts a worker
' thread that writes intEtatRecupRapport and clears gblnThreadRecupRapportXMLEnCours. The UI
' thread shows a modal wait form and reads the state code only after that form returns.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Filtering
Imports System.Deployment.Application
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL.Référence
Imports TurboDLL.Constantes
Imports DevExpress.XtraEditors.Filtering
Imports ClassImpression
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports DevExpress.XtraGrid.Scrolling
Imports System.IO
Imports DevExpress.XtraPivotGrid
Imports TurboDLL
Imports DevExpress.XtraGrid.Columns
Imports ControlUtil.DataGridViewExtensions
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGauges.Core.Model
Imports System.ServiceModel
Imports Microsoft.Win32.TaskScheduler
Imports IWshRuntimeLibrary
Imports System.Globalization.CultureInfo
Imports System.Threading
Imports TurboDLL.STD
Imports ClassImpression.Impression
Imports ClassImpression.ImprRapportStande
Imports System.Xml.XPath

Partial Module Recherche

#Region "Déclarations"

#Region "Variables Globales"

#End Region
#Region "Variables Publiques"

#End Region
#End Region

#Region "Constructeur"
#End Region

#Region "Propriétés"
#End Region

#Region "Evènements"

#Region "Evènements Formulaire"
#End Region

#Region "Evènements Contrôles"

    Private Sub sbSelectionParapheurFichierEnAttenteChoixColonnes_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles sbSelectionParapheurFichierEnAttenteChoixColonnes.Click
        ' Builds the list of columns the chooser must not offer. The line ID column is always
        ' excluded.
        Dim arrDgvColonneIgnorer As List(Of GridColumn) = New List(Of GridColumn)
        arrDgvColonneIgnorer.Add(DataGrid1.colParapheurFichiersEnAttenteFrame2GrilleID_LIGNE)

        ' The validated-flow column is hidden unless the serial number has TSS set and
        ' TSS.IsSuiteActive() returns True. For example, TSS set with the suite inactive still
        ' hides it.
        If Not AccesModule.NumeroSerie.TSS OrElse (AccesModule.NumeroSerie.TSS AndAlso Not TSS.IsSuiteActive()) Then
            arrDgvColonneIgnorer.Add(DataGrid1.colParapheurFichiersEnAttenteFrame2GrilleFLUX_VALIDE)
        End If


        ' The Using block disposes the chooser once its modal dialog closes.
        Using frmChoixColonnes As FormChoixColonnes = New FormChoixColonnes(DataGrid1.gvFrame2ParapheurFichiersEnAttente, arrDgvColonneIgnorer.ToArray())
            frmChoixColonnes.ShowDialog()
        End Using

    End Sub
#End Region

#Region "Evènements Datagrid"
#End Region

#Region "Evènements Grid"

    ''' <summary>
    ''' One handler serves five check boxes. Options are saved on every change, even while
    ''' blnLoading is set, and the sender's Name then selects the action.
    ''' </summary>
    Private Sub EvenementsRapprochement_CheckChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CheckEditRegroupementParCompte.CheckedChanged, CheckEditRegroupementParTypeOpe.CheckedChanged,
                CheckEditInclureEcrNonAffectees.CheckedChanged, CheckEditAfficherEcritureRapprocheeAutomatiquement.CheckedChanged,
                CheckEditInclureToutEcritureNonRapprochee.CheckedChanged
        Dim ceTemp As CheckEdit

        ceTemp = TryCast(sender, CheckEdit)
        'sauvegarde des options
        SaveOptionsRapprochement()

        Select Case ceTemp.Name
            ' Showing automatically reconciled entries only changes the filter, so no data is
            ' reloaded.
            Case CheckEditAfficherEcritureRapprocheeAutomatiquement.Name
                UpdateFiltreRapprochement()
                Exit Select

            Case CheckEditInclureToutEcritureNonRapprochee.Name, CheckEditInclureEcrNonAffectees.Name
                ' During loading the reload is skipped, but the options were already saved above.
                If blnLoading Then Return
                ' IIf passes 1 for "include all unreconciled entries" and 2 for "include
                ' unassigned entries". For example, ticking the unassigned box calls
                ' LoadRapprochementBancaire(2).
                LoadRapprochementBancaire(CInt(IIf(ceTemp.Name = CheckEditInclureToutEcritureNonRapprochee.Name, 1, 2)))

                UpdateFiltreRapprochement()
                ' The wait form is shown only after the reload and the filter update have run.
                Using frm As FormAttenteUtilisateur3 = New FormAttenteUtilisateur3(Nothing, False)
                    frm.ShowDialog()
                End Using

                Exit Select

            ' Both grouping boxes lead to the same regrouping update.
            Case CheckEditRegroupementParCompte.Name
                UpdateRegroupementRapprochement()
                Exit Select

            Case CheckEditRegroupementParTypeOpe.Name
                UpdateRegroupementRapprochement()
                Exit Select
        End Select

    End Sub

    'evènements recup de la liste banque + la valeur de la banque + maj compte

    Private Sub lueSelectionTresorerieRapprochementSociete_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lueSelectionTresorerieRapprochementSociete.EditValueChanged
        ' Returning while blnLoading is set stops this handler from cascading when combos are
        ' filled in code.
        If blnLoading Then Return
        ' The order is purge, save the previous search, refresh the bank combo, then refresh the
        ' account combo. This refreshes each combo after the one it depends on.
        RecherchePurgerElementRecherche()

        'sauvegarde de la recherche précédente
        RechercheSauvegarderRechercheActuelle()

        'MAJ Combo Banque
        MAJcboBanquePanelRechercheTRESO_RAPPROCHEMENT(False)

        'MAJ Combo Compte
        MAJcboComptePanelRechercheTRESO_RAPPROCHEMENT()
        ' The filter is applied last, once all combos hold their new values.
        UpdateFiltreRapprochement()

    End Sub

    Private Sub lueSelectionTresorerieRapprochementBanque_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lueSelectionTresorerieRapprochementBanque.EditValueChanged
        ' The société is unchanged here, so only the account combo below is refreshed.
        If blnLoading Then Return
        RecherchePurgerElementRecherche()

        'sauvegarde de la recherche précédente
        RechercheSauvegarderRechercheActuelle()
        'maj combo compte
        MAJcboComptePanelRechercheTRESO_RAPPROCHEMENT()
        UpdateFiltreRapprochement()
    End Sub

    Private Sub lueSelectionTresorerieRapprochementCompte_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lueSelectionTresorerieRapprochementCompte.EditValueChanged
        ' blnLoading is raised so that refreshing the société and bank combos, whose
        ' EditValueChanged handlers test this flag, does not re-run those handlers. It is reset
        ' once the filter is updated.
        If blnLoading Then Return
        blnLoading = True
        RecherchePurgerElementRecherche()
        RechercheSauvegarderRechercheActuelle()
        MAJcboSocietePanelRechercheTRESO_RAPPROCHEMENT(True)
        MAJcboBanquePanelRechercheTRESO_RAPPROCHEMENT(True)
        UpdateFiltreRapprochement()
        blnLoading = False
    End Sub

    Private Sub CboLimiteAnalyse_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles CboLimiteAnalyse.SelectedValueChanged
        ' The limit is written to the INI file before the blnLoading check, so the choice is saved
        ' even during loading.
        GBPEuroIni.EcrireINI("RELEVES", "DATELIMITEFUTURE", CStr(CboLimiteAnalyse.EditValue))
        If blnLoading Then Return
        ' Both reconciliation grids must exist before the reload, so the handler returns if either
        ' is Nothing.
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev Is Nothing Then Return
        If DataGrid1.gvFrame2TresoRapprochementEcrRel Is Nothing Then Return
        blnLoading = True
        RecherchePurgerElementRecherche()
        RechercheSauvegarderRechercheActuelle()
        ' The reload uses mode 0, unlike the 1 and 2 sent by the option check boxes.
        LoadRapprochementBancaire(0)
        UpdateFiltreRapprochement()

        Using frm As New FormAttenteUtilisateur3(Nothing, False)
            frm.ShowDialog()
        End Using
        blnLoading = False
    End Sub

    ''' <summary>
    ''' Typing in the search box only re-applies the filter and never reloads. blnLoading is held
    ''' during the update to silence nested handlers.
    ''' </summary>
    Private Sub txtSelectionTresorerieRapprochementRecherche_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles txtSelectionTresorerieRapprochementRecherche.TextChanged
        If blnLoading Then Return
        If DataGrid1.gvFrame2TresoRapprochementEcrPrev Is Nothing Then Return
        If DataGrid1.gvFrame2TresoRapprochementEcrRel Is Nothing Then Return
        blnLoading = True
        UpdateFiltreRapprochement()
        blnLoading = False
    End Sub
#End Region
#End Region

#Region "Contrôles"

#End Region

#Region "Méthodes"

#Region "Méthodes Diverses"

    Private Sub ceTresorerieVirementsEquilibrage_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles ceTresorerieVirementsEquilibrageAvecOperation.CheckedChanged, _
                ceTresorerieVirementsEquilibrageCompteSousPiedCompte.CheckedChanged
        ' The settings are saved before the filter is rebuilt, so the filter runs on values
        ' already saved.
        SaveCheckBoxValueVirementsEquilibrage()

        UpdateFiltreVirementsEquilibrage()
    End Sub

    Private Sub cbeTresorerieVirementsEquilibrage_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles cbeTresorerieVirementsEquilibrageTypeDeGroupe.EditValueChanged, lueSelectionTresorerieVirementsEquilibrageGroupe.EditValueChanged
        ' The same save routine as for the check boxes also runs for the group type combo and the
        ' group lookup.
        SaveCheckBoxValueVirementsEquilibrage()
        UpdateFiltreVirementsEquilibrage()
    End Sub

    Private Sub lueSelectionTresoreriePlacementExcedentGroupe_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lueSelectionTresoreriePlacementExcedentGroupe.EditValueChanged
        UpdateFiltrePlacementExcedent()
    End Sub

    Private Sub lueSelectionTresorerieHistoriquePlacementExcedentGroupe_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lueSelectionTresorerieHistoriquePlacementGroupe.EditValueChanged, cbeSelectionTresorerieHistoriquePlacementType.EditValueChanged
        ' The filter is updated first and the detail grid is refreshed after it.
        UpdateFiltreHistoriquePlacementExcedent()
        DetailRemplirRafraichirDatagrid()
    End Sub

    ''' <summary>
    '''     Recherche le compte séectionné pour ça récupérer le relevé.
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub RechercherRenseignerListeCompteSelectionne()
        ' blnCompteEnCours records whether strCompteSelectionReleve already holds a code, which
        ' decides whether a comma goes before the next one.
        Dim blnCompteEnCours As Boolean = False
        strCompteSelectionReleve = ""
        ' A selected value of -1 means every account. The DOS_CODE of each item other than -1 is
        ' then joined; for example, items -1, 12 and 15 give "12,15".
        If DirectCast(cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValue, Integer) = -1 Then
            For Each rwCompte As DataRowView In cboselectionReleveTabTresoDetailleCompteBancaire.Items
                If DirectCast(rwCompte("DOS_CODE"), Integer) <> -1 Then
                    If Not blnCompteEnCours Then
                        blnCompteEnCours = True
                        strCompteSelectionReleve = strCompteSelectionReleve & CStr(rwCompte("DOS_CODE"))
                    Else
                        strCompteSelectionReleve = strCompteSelectionReleve & "," & CStr(rwCompte("DOS_CODE"))
                    End If
                End If
            Next


        Else
            ' With a single account chosen, the list is just that code.
            strCompteSelectionReleve = CStr(cboselectionReleveTabTresoDetailleCompteBancaire.SelectedValue)
            blnCompteEnCours = True
        End If

        ' When placement accounts are shown, each group's ID is added negated. For example,
        ' account 12 and group ID 3 give "12,-3".
        If gblnAfficherComptePlacement Then
            For Each rwCompte As DataRowView In DataViewNomGroupe
                If Not blnCompteEnCours Then
                    blnCompteEnCours = True
                    ' This case arises when no account code came first, for example when the combo
                    ' held only -1, so the first group ID gets no leading comma.
                    strCompteSelectionReleve = strCompteSelectionReleve & (-1 * TurboDLL.General.TransformeCInt(rwCompte("ID"), 0D))
                Else
                    strCompteSelectionReleve = strCompteSelectionReleve & "," & (-1 * TurboDLL.General.TransformeCInt(rwCompte("ID"), 0D)) & ""

                End If
            Next
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs on the worker thread started by GestionDemandeRapportXML. It repeats the request while
    ''' the state is 3, for at most three calls.
    ''' </summary>
    Private Sub RecupRapportXML()
        Try
            Dim intCompteur As Int32
            intCompteur = 0
            Do
                ' Reads intIDSocieteDemandeRapport and strSIREN, which the caller set before
                ' starting the thread, and stores the returned state where the UI thread reads it.
                intEtatRecupRapport = CofaceRatingRecupXMLRapportRating(intIDSocieteDemandeRapport, "", strSIREN, "")
                ' Trace with state 3 every time: at counter 0 and 1 the error request runs, and at
                ' counter 2 message 8146 is shown. The counter then reaches 3 and the loop ends.
                If intEtatRecupRapport = 3 Then
                    If intCompteur = 2 AndAlso intEtatRecupRapport = 3 Then
                        AlerteAfficherMessage(8146, "", "", "")
                    ElseIf intEtatRecupRapport = 3 Then
                        CofaceRatingRequeteErreurCoface(intIDSocieteDemandeRapport, strSIREN)
                    End If
                    intCompteur += 1
                Else
                    ' Any state other than 3 ends the loop at once and leaves that state for the
                    ' caller.
                    Exit Do
                End If
            Loop Until intCompteur > 2
            ' The running flag is cleared on both the normal and the exception path. An exception
            ' is swallowed, and intEtatRecupRapport keeps its last value.
            gblnThreadRecupRapportXMLEnCours = False
        Catch ex As Exception
            gblnThreadRecupRapportXMLEnCours = False
        End Try
    End Sub

    ''' <summary>
    ''' Worker thread body for the Ellisphere branch. The JSON report is requested up to three times
    ''' until neither problem flag is set.
    ''' </summary>
    Private Sub RecupRapportEllisphereXML()
        Try
            Dim objInfosIssuEllisphere As clsEllisphereInfosTireIssuEllisphere
            Dim intCompteur As Int32
            intCompteur = 0
            Do
                objInfosIssuEllisphere = ModuleEllisphere.EllisphereRecupJSONRapport(intIDSocieteDemandeRapport, "", strSIREN, "")
                ' Success sets state 0 and leaves the loop.
                If objInfosIssuEllisphere.ProblemeAutre = False AndAlso objInfosIssuEllisphere.ProblemeEllisphere = False Then
                    intEtatRecupRapport = 0
                    Exit Do
                Else
                    ' Only the third failure, at counter 2, sets state 3 and passes the result to
                    ' the error handler. Earlier failures leave intEtatRecupRapport at the 0 the
                    ' caller set.
                    If intCompteur = 2 AndAlso (objInfosIssuEllisphere.ProblemeAutre OrElse objInfosIssuEllisphere.ProblemeEllisphere) Then
                        intEtatRecupRapport = 3
                        ModuleEllisphere.EllisphereGestionErreurs(objInfosIssuEllisphere, False)
                    ElseIf intEtatRecupRapport = 3 Then
                        CofaceRatingRequeteErreurCoface(intIDSocieteDemandeRapport, strSIREN)
                    End If
                    intCompteur += 1
                End If
            Loop Until intCompteur > 2
            ' As in the Coface worker, the flag is cleared whether the loop ends or an exception
            ' is caught.
            gblnThreadRecupRapportXMLEnCours = False
        Catch ex As Exception
            gblnThreadRecupRapportXMLEnCours = False
        End Try

    End Sub
    Public Sub GestionDemandeRapportXML(Optional ByVal intIDSociete As Integer = -1, Optional ByVal Grille As GridView = Nothing)
        Dim intVisuRapport As Integer
        ' intPrepaRapport starts at 0, so closing the viewer without OK matches no case below and
        ' nothing happens.
        Dim intPrepaRapport As Integer
        If gintActiverCofaceRating = 1 Then

            If General.gblnEllisphereFonctionnel = False Then
                Dim rwData As DataRow
                Dim strTypeCLI As String
                Dim frmVisuRapport As FormVisualiserRapport
                Dim frmPreparerRapport As FormAttenteUtilisateur2

                If IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "rapport@rating.exe")) Then

                    If Grille Is Nothing Then
                        rwData = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())
                    Else
                        rwData = DataGrid1.DataGridRecupererLigneSelectionnee(Grille)
                    End If

                    ' These shared fields are set before the worker starts, and the state is reset
                    ' to 0 so a stale code from an earlier request is not read.
                    intIDSocieteDemandeRapport = intIDSociete
                    intEtatRecupRapport = 0

                    ' Column names take the prefix CLI in the portfolio module and DEST elsewhere.
                    ' For example, the SIREN is read from CLI_SIREN or DEST_SIREN.
                    If gstrModuleSelectionne = ListeModule.ModulePortefeuille.ValeurModule Then
                        strTypeCLI = "CLI"
                    Else
                        strTypeCLI = "DEST"
                    End If

                    ' A DBNull or empty SIREN stops the request with message 5902.
                    If Not rwData(strTypeCLI & "_SIREN") Is DBNull.Value AndAlso DirectCast(rwData(strTypeCLI & "_SIREN"), String) <> "" Then
                        ' If an archived report exists, the viewer asks what to do. Tag "2"
                        ' requests a fresh report and "1" opens the existing one. With no archive
                        ' a fresh request is made.
                        If CofaceRatingVeriferPresenceRapportXMLArchive(CStr(rwData(strTypeCLI & "_SIREN")), Nothing) Then
                            frmVisuRapport = New FormVisualiserRapport(CStr(rwData(strTypeCLI & "_RS")), CStr(rwData(strTypeCLI & "_SIREN")))
                            frmVisuRapport.ShowDialog()
                            DataGrid1.DataGridDonnerFocusGrille()

                            Select Case frmVisuRapport.DialogResult
                                Case System.Windows.Forms.DialogResult.OK
                                    If DirectCast(frmVisuRapport.Tag, String) = "2" Then
                                        intPrepaRapport = 2
                                    ElseIf DirectCast(frmVisuRapport.Tag, String) = "1" Then
                                        intPrepaRapport = 1
                                    End If
                            End Select
                            frmVisuRapport.Dispose()
                        Else
                            intPrepaRapport = 2
                        End If

                        Select Case intPrepaRapport
                            Case 2
                                'Si Ok
                                strSIREN = CStr(rwData(strTypeCLI & "_SIREN"))
                                ' The flag is raised before Start, and the worker clears it when
                                ' it ends, even after an exception.
                                gblnThreadRecupRapportXMLEnCours = True
                                ThreadRecupRapportXML = New Thread(AddressOf RecupRapportXML)
                                ThreadRecupRapportXML.Start()

                                ' The modal wait form blocks the UI thread, and
                                ' intEtatRecupRapport is read only after ShowDialog returns.
                                frmPreparerRapport = New FormAttenteUtilisateur2("Préparation du Rapport@Rating en cours.", True, 0, True)
                                frmPreparerRapport.ShowDialog()
                                frmPreparerRapport.Dispose()

                                ' State 0 refreshes the panel and launches the viewer program, and
                                ' states 1 and 2 show their messages. State 3 shows nothing here
                                ' because the worker already reported it.
                                If intEtatRecupRapport = 0 Then
                                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                                    LancerProcessus(IO.Path.Combine(My.Application.Info.DirectoryPath, "rapport@rating.exe"), gfrmMainForm, Nothing)
                                ElseIf intEtatRecupRapport = 1 Then
                                    AlerteAfficherMessage(8130, "", "", "")
                                ElseIf intEtatRecupRapport = 2 Then
                                    AlerteAfficherMessage(8131, "", "", "")
                                End If
                            Case 1
                                ' Opening the existing archived report skips the worker entirely.
                                LancerProcessus(IO.Path.Combine(My.Application.Info.DirectoryPath, "rapport@rating.exe"), gfrmMainForm, Nothing)
                        End Select
                    Else
                        AlerteAfficherMessage(5902, "", "", "")
                    End If
                Else
                    AlerteAfficherMessage(1125, "", "", "")
                End If
            Else
                ' The Ellisphere branch repeats the Coface flow without the executable check. It
                ' looks for an archived JSON report, runs RecupRapportEllisphereXML and opens
                ' results with EllisphereOuvrirRapport.
                Dim rwData As DataRow
                Dim strTypeCLI As String
                Dim frmVisuRapport As FormVisualiserRapport
                Dim frmPreparerRapport As FormAttenteUtilisateur2
                If Grille Is Nothing Then
                    rwData = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView())
                Else
                    rwData = DataGrid1.DataGridRecupererLigneSelectionnee(Grille)
                End If

                intIDSocieteDemandeRapport = intIDSociete
                intEtatRecupRapport = 0

                If gstrModuleSelectionne = ListeModule.ModulePortefeuille.ValeurModule Then
                    strTypeCLI = "CLI"
                Else
                    strTypeCLI = "DEST"
                End If

                If Not rwData(strTypeCLI & "_SIREN") Is DBNull.Value AndAlso DirectCast(rwData(strTypeCLI & "_SIREN"), String) <> "" Then
                    If ModuleEllisphere.EllisphereVeriferPresenceRapportJSONArchive(CStr(rwData(strTypeCLI & "_SIREN")), Nothing) Then
                        frmVisuRapport = New FormVisualiserRapport(CStr(rwData(strTypeCLI & "_RS")), CStr(rwData(strTypeCLI & "_SIREN")))
                        frmVisuRapport.ShowDialog()
                        DataGrid1.DataGridDonnerFocusGrille()

                        Select Case frmVisuRapport.DialogResult
                            Case System.Windows.Forms.DialogResult.OK
                                If DirectCast(frmVisuRapport.Tag, String) = "2" Then
                                    intPrepaRapport = 2
                                ElseIf DirectCast(frmVisuRapport.Tag, String) = "1" Then
                                    intPrepaRapport = 1
                                End If
                        End Select
                        frmVisuRapport.Dispose()
                    Else
                        intPrepaRapport = 2
                    End If

                    ' Case 2 fetches through the worker and case 1 opens the existing report. Any
                    ' other value does nothing.
                    Select Case intPrepaRapport
                        Case 2
                            'Si Ok
                            strSIREN = CStr(rwData(strTypeCLI & "_SIREN"))
                            gblnThreadRecupRapportXMLEnCours = True
                            ThreadRecupRapportXML = New Thread(AddressOf RecupRapportEllisphereXML)
                            ThreadRecupRapportXML.Start()

                            frmPreparerRapport = New FormAttenteUtilisateur2("Préparation du Rapport Ellisphère en cours.", True, 0, True)
                            frmPreparerRapport.ShowDialog()
                            frmPreparerRapport.Dispose()

                            If intEtatRecupRapport = 0 Then
                                RechercheMAJPanelRecherche(False, Nothing, False, True)
                                ModuleEllisphere.EllisphereOuvrirRapport()
                            ElseIf intEtatRecupRapport = 1 Then
                                AlerteAfficherMessage(8130, "", "", "")
                            ElseIf intEtatRecupRapport = 2 Then
                                AlerteAfficherMessage(8131, "", "", "")
                            End If
                        Case 1
                            ModuleEllisphere.EllisphereOuvrirRapport()
                    End Select
                Else
                    AlerteAfficherMessage(5902, "", "", "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    '''     Grise ou dégrise le bouton demande rapport
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RechercheGriserRapport(ByVal blnGriserRapport As Boolean)
        ' The button is enabled exactly when blnGriserRapport is False.
        If blnGriserRapport Then
            sbselectionPortClientsRapportRating.Enabled = False
        Else
            sbselectionPortClientsRapportRating.Enabled = True
        End If
    End Sub

    ''' <summary>
    '''     Renseigne les données du panel recherche concernant le total encours
    ''' </summary>
    ''' <remarks></remarks>
    '''
    Public Sub RechercheRensignerEnCoursGlobalPORT_RISQUE_CLIENT(ByVal dblTotalEnCours As Double, ByVal dblTotalEnCoursNotable As Double, ByVal dblNoteEnCours As Double, ByVal dblTotalNonRemis As Double, ByVal dblTotalRNE As Double)
        Dim strHorsNotation As String
        Dim strNoteEnCours As String
        strHorsNotation = ""
        strNoteEnCours = ""

        ' A weighted score of 0 is shown as "N.C" instead of a number.
        If dblNoteEnCours = 0 Then
            lblselectionPortGestionRisqueClientIndicePondere.Text = "N.C"
        Else
            lblselectionPortGestionRisqueClientIndicePondere.Text = CStr(dblNoteEnCours)
        End If
        ' The bands are checked from the top down, so 5.5 takes the ">= 4" colour. Anything below
        ' 1, including 0, gets black.
        Select Case dblNoteEnCours
            Case Is >= 7
                lblselectionPortGestionRisqueClientIndicePondere.ForeColor = ColorTranslator.FromHtml("#108C4D")
            Case Is >= 4
                lblselectionPortGestionRisqueClientIndicePondere.ForeColor = ColorTranslator.FromHtml("#94422A")
            Case Is >= 1
                lblselectionPortGestionRisqueClientIndicePondere.ForeColor = ColorTranslator.FromHtml("#D61818")
            Case Else
                lblselectionPortGestionRisqueClientIndicePondere.ForeColor = ColorTranslator.FromHtml("#000000")
        End Select
        ' Each amount passes through FormaterMontant and is then turned back into a Double and a
        ' String. The label therefore shows CStr of that value, not the formatter's text.
        lblselectionPortGestionRisqueClientEncoursNonRemis.Text =
            CStr(CDbl(FormaterMontant(CStr(dblTotalNonRemis), 2)))
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Text =
            CStr(CDbl(FormaterMontant(CStr(dblTotalRNE), 2)))
        ' Unrated outstanding equals total minus ratable. For example, a total of 10000 with 7500
        ' ratable shows 2500.
        lblselectionPortGestionRisqueClientEncoursNonEvalues.Text =
            CStr(CDbl(FormaterMontant(CStr(dblTotalEnCours - dblTotalEnCoursNotable), 2)))
        ' The group caption uses the formatter's text directly, followed by " EUR".
        lcgselectionPortGestionRisqueClientEncoursTotal.Text = Traduire("Encours total de") & " " & FormaterMontant(CStr(dblTotalEnCours), 2) & " EUR " & Traduire("dont :")

        ' The Tags keep the raw numbers. The weighted-score label's Tag holds the unrated amount,
        ' not the score. The search is saved only after all labels and Tags are set.
        lcgselectionPortGestionRisqueClientEncoursTotal.Tag = dblTotalEnCours
        lblselectionPortGestionRisqueClientIndicePondere.Tag = dblTotalEnCours - dblTotalEnCoursNotable
        lblselectionPortGestionRisqueClientEncoursNonRemis.Tag = dblTotalNonRemis
        lblselectionPortGestionRisqueClientEncoursRemisEtNonEchus.Tag = dblTotalRNE
        RechercheSauvegarderRechercheActuelle()
    End Sub

    ''' <summary>
    '''     Renseigne les données du panel recherche concernant le montant en cours
    ''' </summary>
    ''' <remarks></remarks>
    '''
    Public Sub RechercheRensignerMontantEtCotePORT_EN_COURS(ByVal dblCoteEtMontant() As Double)
        ' Pas Remis Non Echus                   Remis Non Echus                  Remis Echus
        If ceselectionPortEncoursNonRemis.Checked Then
            ' Indexes 0, 1 and 2 follow the column order in the comment above. An element is read
            ' only when its box is checked, and unchecked boxes blank the label.
            lblselectionPortEncoursMontantNonRemis.Text = CStr(CDbl(FormaterMontant(CStr(dblCoteEtMontant(0)), 2))) & " EUR"
        Else
            lblselectionPortEncoursMontantNonRemis.Text = ""
        End If
        If ceselectionPortEncoursRemisEtNonEchus.Checked Then
            lblselectionPortEncoursMontantremisEtNonEchus.Text = CStr(CDbl(FormaterMontant(CStr(dblCoteEtMontant(1)), 2))) & " EUR"
        Else
            lblselectionPortEncoursMontantremisEtNonEchus.Text = ""
        End If
        If ceselectionPortEncoursRemisEtEchus.Checked Then
            lblselectionPortEncoursMontantRemisEtEchus.Text = CStr(CDbl(FormaterMontant(CStr(dblCoteEtMontant(2)), 2))) & " EUR"
        Else
            lblselectionPortEncoursMontantRemisEtEchus.Text = ""
        End If
        ' Each Tag copies the label text as displayed, including " EUR" or an empty string.
        lblselectionPortEncoursMontantNonRemis.Tag = lblselectionPortEncoursMontantNonRemis.Text
        lblselectionPortEncoursMontantremisEtNonEchus.Tag = lblselectionPortEncoursMontantremisEtNonEchus.Text
        lblselectionPortEncoursMontantRemisEtEchus.Tag = lblselectionPortEncoursMontantRemisEtEchus.Text
        RechercheSauvegarderRechercheActuelle()
    End Sub

    Public Sub RechercheDetailREL_TABLEAU_DE_TRESORERIE()
        ' Acts only while the treasury table node is selected, and reads that grid's selected row.
        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
            Dim rwData As DataRow
            Dim dtb As DataTable
            Dim enmArg As DevExpress.XtraNavBar.NavBarLinkEventArgs
            Dim strSQL As String
            rwData = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2ReleveTableauTreso)
            dtb = New DataTable
            gstrAncienNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
            ' The account and société are stored in shared variables that the detailed view reads
            ' after the jump.
            intCompteSelectionReleve = CInt(rwData("DOS_CODE"))
            gintSocieteSelectionne = CInt(rwData("SOC_CODE"))
            ' The bank of the account is looked up by DOS_CODE. If no row comes back,
            ' strBanqueReleve keeps its previous value.
            strSQL = "SELECT DISTINCT Domiciliation_Societe.DOS_BANQUE FROM DOMICILIATION_SOCIETE WHERE Domiciliation_Societe.DOS_CODE=" & intCompteSelectionReleve & ";"
            dtb = RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            If Not dtb Is Nothing AndAlso dtb.Rows.Count > 0 Then
                strBanqueReleve = CStr(dtb.Rows(0)("DOS_BANQUE"))
            End If
            ' The detail-requested flag is raised before the link press is simulated.
            mblnDetailTabTresoDemande = True
            enmArg = New DevExpress.XtraNavBar.NavBarLinkEventArgs(gfrmMainForm.nbi_RelTabTresoDetaille.Links(0))
            ' The link-pressed handler is called directly with the detailed table's first link,
            ' and SelectedLink is then set so the navigation bar shows that link as selected.
            NavBarControl_nbcModulesFrame1_LinkPressed(gfrmMainForm.nbcModulesFrame1, enmArg)
            gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbi_RelTabTresoDetaille.Links(0)
        End If
    End Sub

#End Region

End Module
