' Fills the detail panels under the main grid for two kinds of selection: an outbox entry and a
' transfer scenario. The outbox routine first sets which status, signer, validator and attachment
' items are visible from the licence flags and installation settings. It then reads the selected
' main-grid row, loads the file that row points to, and fills labels, list boxes and one
' detail-grid row per remise. The scenario routine queries the operations linked to the selected
' scenario id and copies them into the scenario grid, or overlays a message when there are none.
' Both routines add rows to the DataTable behind a grid whose DataSource must already be a
' DataView.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.Acceuil
Imports TurboDLL.Langues
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.LiaisonSql
Imports ComponentFactory.Krypton.Navigator
Imports ControlUtil.Utils_Controls
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System
Imports System.IO
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars


Partial Module Details

#Region "Module TRANS_BOITE_DENVOI"

    ''' <summary>
    ''' Works in two phases: layout visibility is decided from module settings alone, then the
    ''' selected row's file is read to fill the values. The visibility rules run before the
    ''' selection is checked, so they apply even when the base detail is shown instead.
    ''' </summary>
    Public Sub DetailRemplirRafraichirDatagridTRANS_BOITE_DENVOI()
        ' Rôle : Remplir le gcFrame3TransmissionBoiteEnvoi de détail TRANS_BOITE_DENVOI.
        Dim dt As New DataTable ' Datatable qui contiendra la remise à créer.
        Dim nomDocument As String = Nothing ' Contient le chemin complet du document à traiter (flux).
        Dim docXml As ParapheurValideur.ClassParapheurValideur ' Contient le document à traiter (flux).
        ' Both settings are read once and reused throughout. A module counts as on only when its
        ' NumeroSerie licence flag and this installation setting are both true.
        Dim bIsParapheurActive As Boolean = ParapheurValideur.Parapheur_fct_Parapheur_Active() ' Contient la valeur du paramétrage de l'installation sur le module Parapheur. 
        Dim bIsTSSActive As Boolean = TSS.IsSuiteActive() ' Contient la valeur du paramétrage de l'installation sur le module TSS.
        Try

            ' The status area and the detail panel appear when Parapheur or TSS is on. Otherwise
            ' the detail panel is hidden, and the status area stays only for the amount control by
            ' country.
            If (AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso bIsParapheurActive) OrElse (AccesModules.AccesModule.NumeroSerie.TSS AndAlso bIsTSSActive) Then
                lcFrame3TransmissionBoiteEnvoiEtat.Visible = True
                pcFrame3TransmissionBoiteEnvoiDetail.Visible = True
            Else
                ' Controle des pays montants Italie / San Marin / Malte
                If isControlePaysMontantActive() Then
                    lcFrame3TransmissionBoiteEnvoiEtat.Visible = True
                Else
                    lcFrame3TransmissionBoiteEnvoiEtat.Visible = False
                End If
                pcFrame3TransmissionBoiteEnvoiDetail.Visible = False
            End If

            ' With Parapheur on, the first status label and both signer lists are shown. Otherwise
            ' the second status label is shown and the signer lists are hidden.
            If AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso bIsParapheurActive Then
                lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Visibility = LayoutVisibility.Always
                lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Visibility = LayoutVisibility.Always
                lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Visibility = LayoutVisibility.Always
            Else
                lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Visibility = LayoutVisibility.Always
                lciFrame3TransmissionBoiteEnvoiSignataireAyantSigne.Visibility = LayoutVisibility.Never
                lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Visibility = LayoutVisibility.Never
            End If

            ' Traced across all four combinations, the second status label ends up Always visible.
            ' With both modules on, the first label stays visible from the Parapheur branch, so
            ' both labels show. The validator list follows TSS alone.
            If AccesModules.AccesModule.NumeroSerie.TSS AndAlso bIsTSSActive Then
                If AccesModules.AccesModule.NumeroSerie.Parapheur Then
                    If bIsParapheurActive Then
                        lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Visibility = LayoutVisibility.Always
                    End If
                End If

                lciFrame3TransmissionBoiteEnvoiValideurPossible.Visibility = LayoutVisibility.Always
            Else
                If AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso bIsParapheurActive Then
                    lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Visibility = LayoutVisibility.Always
                Else
                    lciFrame3TransmissionBoiteDEnvoiEtatDuFlux1.Visibility = LayoutVisibility.Never
                    lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Visibility = LayoutVisibility.Always
                End If
                lciFrame3TransmissionBoiteEnvoiValideurPossible.Visibility = LayoutVisibility.Never
            End If

            ' The row comes from the view currently shown in the main grid. A row whose
            ' COMMENTAIRE reads "En cours d'analyse" gets the same treatment as no selection.
            Dim drDetail As DataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView())
            If drDetail Is Nothing OrElse TransformeCStr(drDetail.Item("COMMENTAIRE"), False, True) = "En cours d'analyse" Then
                ' Si la sélection est vide, on met le flux détail "TRANS_BOITE_DENVOI" par défaut.
                DetailCacherDetail(True)
            Else
                DetailCacherDetail(False)

                Dim cheminEtFichier As String = IO.Path.GetFileName(drDetail.Item("CHEMIN_COMPLET"))
                ' CHEMIN_COMPLET holds the full path of the file on disk. Everything shown below
                ' is read from that file, not from the grid row.
                nomDocument = drDetail.Item("CHEMIN_COMPLET")

                If nomDocument Is Nothing OrElse Not File.Exists(nomDocument) Then
                    ' Si le fichier n'existe plus, on ne peut pas rafraichir la donnée, donc on force le rafraichissement du datagrid global et le rafraichissement du flux détail.
                    DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                Else
                    ' Si le document existe encore on continue l'affichage.
                    lblPBRemiseTRANS_BOITE_DENVOI.Hide()

                    ' Every later read goes through docXml. The signer, validator, attachment and
                    ' amount sections below all take their values from this object.
                    docXml = ContenuFichier.GetAvailableObjParapheurValideur(nomDocument)

                    ' Only the installation setting is tested here, not the licence flag used for
                    ' visibility.
                    If bIsParapheurActive Then
                        lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Items.Clear()

                        lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Text = docXml.LibelleRetourSignature

                        ' A Nothing list hides the possible-signer item entirely, while an empty
                        ' list shows "Aucun". Profiles are added in the order received and, unlike
                        ' signers and validators, are not sorted.
                        Dim liste As List(Of String) = docXml.ProfilsSignatairesPossibles
                        If liste Is Nothing Then
                            lciFrame3TransmissionBoiteDEnvoiSignaturePossible.Visibility = LayoutVisibility.Never
                        ElseIf liste.Count = 0 Then
                            lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Items.Add("Aucun")
                        Else
                            Dim i As Integer = 0
                            Dim nomProfil As String

                            lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Items.Clear()
                            For Each nomProfil In liste
                                lbcFrame3TransmissionBoiteEnvoiSignatairePossible.Items.Add(nomProfil)
                                i += 1
                            Next nomProfil
                        End If

                        lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Items.Clear()
                        ' The already-signed list is cleared first, so refreshing the same row
                        ' does not duplicate entries.
                        If docXml.Signataires.Count = 0 Then
                            lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Items.Add("Aucun")
                        Else
                            Dim i As Integer = 0
                            Dim nomSignataire As String

                            ' Trie par ordre alphabétique insensible à la casse
                            docXml.Signataires.Sort()
                            For Each nomSignataire In docXml.Signataires
                                lbcFrame3TransmissionBoiteEnvoiSignataireAyantDejaSigne.Items.Add(nomSignataire)
                                i += 1
                            Next nomSignataire
                        End If
                    End If

                    If AccesModules.AccesModule.NumeroSerie.TSS AndAlso bIsTSSActive Then
                        ' A date equal to Nothing means no failed automatic send is recorded. A
                        ' date at least one minute old adds the failure note and turns a valid
                        ' flux red. Example: last try 10:00 and now 10:00:30 gives 0.5 minutes, so
                        ' no note and green; at 10:02 it gives 2 minutes, so the note and red.
                        Dim dateEssaiEnvoi As DateTime = docXml.DateDernierEssaiEnvoi

                        lbcFrame3TransmissionBoiteEnvoiValideurPossible.Items.Clear()

                        If lciFrame3TransmissionBoiteDEnvoiEtatDuFlux2.Visibility = LayoutVisibility.Always Then
                            lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Text = docXml.LibelleRetourValidation & If(dateEssaiEnvoi <> Nothing AndAlso (Now - dateEssaiEnvoi).TotalMinutes >= 1, String.Format(" (Echec d'envoi en mode automatique le {0} à {1})", dateEssaiEnvoi.ToShortDateString(), dateEssaiEnvoi.ToShortTimeString()), "")

                            ' The colour depends on the validation state. States listed in the
                            ' last Case change nothing, so the label keeps whatever colour it had
                            ' before.
                            Select Case docXml.FluxValide
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.EnCoursValidation, TurboDLL.ParapheurValideur.EtatValidationFlux.TelecollecteEffectueOk
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = Color.Black
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.FluxValide
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = If(dateEssaiEnvoi <> Nothing AndAlso (Now - dateEssaiEnvoi).TotalMinutes >= 1, Color.Red, Color.Green)
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.FluxRejete
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = Color.Red
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.FluxSupprimeOK, TurboDLL.ParapheurValideur.EtatValidationFlux.FluxSupprimeNonOK, TurboDLL.ParapheurValideur.EtatValidationFlux.TelecollecteEnAttente, TurboDLL.ParapheurValideur.EtatValidationFlux.TelecollecteNonEffectue, TurboDLL.ParapheurValideur.EtatValidationFlux.TelecollecteNonIntegraleOk
                            End Select
                        Else
                            lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Text = docXml.LibelleRetourValidation & If(dateEssaiEnvoi <> Nothing AndAlso (Now - dateEssaiEnvoi).TotalMinutes >= 1, String.Format(" (Echec d'envoi en mode automatique le {0} à {1})", dateEssaiEnvoi.ToShortDateString(), dateEssaiEnvoi.ToShortTimeString()), "")

                            Select Case docXml.FluxValide
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.EnCoursValidation, TurboDLL.ParapheurValideur.EtatValidationFlux.TelecollecteEffectueOk
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Appearance.ForeColor = Color.Black
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.FluxValide
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Appearance.ForeColor = If(dateEssaiEnvoi <> Nothing AndAlso (Now - dateEssaiEnvoi).TotalMinutes >= 1, Color.Red, Color.Green)
                                Case TurboDLL.ParapheurValideur.EtatValidationFlux.FluxRejete
                                    lblFrame3TransmissionBoiteEnvoiEtatDuFlux1.Appearance.ForeColor = Color.Red
                            End Select
                        End If

                        ' Nothing and an empty list both display "Aucun". Otherwise the validators
                        ' are sorted and added one per line.
                        If docXml.ProfilsValideurPossibles Is Nothing OrElse docXml.ProfilsValideurPossibles.Count = 0 Then
                            lbcFrame3TransmissionBoiteEnvoiValideurPossible.Items.Add("Aucun")
                        Else
                            Dim nomValideur As String

                            docXml.ProfilsValideurPossibles.Sort() 'Trie les valideurs par ordre alpha, insensible à la casse.
                            For Each nomValideur In docXml.ProfilsValideurPossibles
                                lbcFrame3TransmissionBoiteEnvoiValideurPossible.Items.Add(nomValideur)
                            Next nomValideur
                        End If
                    End If

                    ' Pièce Jointe
                    If docXml.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.FluxRejete OrElse docXml.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.EnCoursValidation OrElse docXml.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.FluxValide OrElse docXml.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.TelecollecteNonIntegraleOk OrElse docXml.FluxValideWithPieceJointe = ParapheurValideur.EtatValidationFlux.TelecollecteEffectueOk Then
                        ' The attachment item is hidden for the five states just tested: rejected,
                        ' being validated, valid, partial collection and completed collection. It
                        ' is shown for every other state.
                        lciFrame3TransmissionBoiteEnvoiPieceJointe.Visibility = LayoutVisibility.Never

                    Else
                        lciFrame3TransmissionBoiteEnvoiPieceJointe.Visibility = LayoutVisibility.Always

                        ' Comments longer than 50 characters are cut to their first 50 followed by
                        ' "...", and the tooltip keeps the full text. A 60-character comment
                        ' therefore shows 53 characters.
                        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.Text = If(docXml.Commentaire_Piece_Jointe.Length > 50, docXml.Commentaire_Piece_Jointe.Substring(0, 50) & "...", docXml.Commentaire_Piece_Jointe)
                        lblFrame3TransmissionBoiteEnvoiPieceJointeCommentaire_Value.ToolTip = docXml.Commentaire_Piece_Jointe

                        lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Text = docXml.Nom_Piece_Jointe

                        ' The attachment button appears only when both a name and non-empty data
                        ' exist. Without them, the name label is overwritten with "Aucune" even if
                        ' a name was read.
                        sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Visible = (docXml.Nom_Piece_Jointe IsNot Nothing AndAlso docXml.Data_Piece_Jointe IsNot Nothing AndAlso docXml.Data_Piece_Jointe.Length > 0)
                        If Not sbFrame3TransmissionBoiteEnvoiPieceJointeCommentaireAddPieceJointe.Visible Then
                            lblFrame3TransmissionBoiteEnvoiPieceJointeNomPiece_Value.Text = "Aucune"
                        End If
                        ' Fin Pièce Jointe
                    End If

                    ' Montant maximum France supplémentaire
                    Dim messageControleMontantFrance As String = ""
                    ' Runs after the TSS block, so it has the last word on the second status
                    ' label. When the file passes, the label text is replaced only if TSS is not
                    ' both licensed and active. When the file fails, the text is always replaced
                    ' and shown in red.
                    If isFichierAutorise(docXml.Contenu_Fichier, messageControleMontantFrance) Then
                        ' Ajout du message spécifique France si aucun des profils VALIDATEUR et/ou SIGNATAIRE n'a le droit d'intervenir ==> Flux non visible dans la boite de reception
                        If Not bIsTSSActive OrElse Not AccesModules.AccesModule.NumeroSerie.TSS Then
                            lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Text = messageControleMontantFrance
                        End If

                        ' Rejected or awaiting-collection flux are shown in red, and any other
                        ' state in black. This overrides the colours chosen in the TSS block.
                        If docXml.FluxValide = ParapheurValideur.EtatValidationFlux.FluxRejete OrElse docXml.FluxValide = ParapheurValideur.EtatValidationFlux.TelecollecteEnAttente Then
                            ' Si flux affichable alors que mode auto alors surcharge de la couleur du treetextstyle en rouge
                            lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = Color.Red
                        Else
                            ' Si mode manuel alors la couleur est voulue donc surcharge noire du treetextstyle
                            lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = Color.Black
                        End If
                    Else
                        ' Ajout du message spécifique France si aucun des profils VALIDATEUR et/ou SIGNATAIRE n'a le droit d'intervenir ==> Flux non visible dans la boite de reception
                        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Text = messageControleMontantFrance
                        ' Pour faire ressortir le message
                        lblFrame3TransmissionBoiteEnvoiEtatDuFlux2.Appearance.ForeColor = Color.Red
                    End If
                    ' Fin montant maximum France supplémentaire

                    Dim drNew As DataRow = Nothing
                    ' numRemise gives each remise a 1-based ordinal. The drNewDetail variable is
                    ' reused for each new grid row.
                    Dim numRemise As Integer = 0
                    Dim drNewDetail As DataRow = Nothing
                    Dim bErreurRemise As Boolean = False
                    Dim bOperationInvalide As Boolean = False

                    If nomDocument IsNot Nothing Then
                        ' A loaded file without parsed content falls back to the base detail, and
                        ' no remise rows are added.
                        If docXml.Contenu_Fichier Is Nothing Then
                            ' Si le fichier n'est pas affichable alors on remet le flux détail de base "TRANS_BOITE_DENVOI"
                            DetailCacherDetail(True)
                            ' Si le document n'est pas affichable on sort.
                        Else
                            ' Si le fichier est affichable alors on cache le flux détail de base "TRANS_BOITE_DENVOI" et on affiche le flux détail propre au type de fichier
                            DetailCacherDetail(False)
                            ' Remises are numbered in collection order starting at 1. Example: a
                            ' file with three remises produces NUM_REMISE 1, 2 and 3.
                            numRemise = 1
                            Dim remise As Remise
                            For Each remise In docXml.Contenu_Fichier.RemiseCollection
                                ' On ajoute une ligne dans le datagrid de la remise.
                                drNewDetail = DirectCast(gcFrame3TransmissionBoiteEnvoi.DataSource, DataView).Table.NewRow

                                ' These are the first and last line numbers of the remise inside
                                ' the file, kept with the row for later use.
                                drNewDetail.Item("NUM_DEBUT_REMISE") = remise.Numero_Ligne_Debut
                                drNewDetail.Item("NUM_FIN_REMISE") = remise.Numero_Ligne_Fin
                                drNewDetail.Item("NUM_REMISE") = numRemise
                                drNewDetail.Item("NOM_FICHIER") = docXml.Contenu_Fichier.Chemin_Fichier
                                drNewDetail.Item("NB_OPERATIONS") = remise.Nombre_Operations
                                drNewDetail.Item("TYPE_REMISE") = remise.Type_Remise
                                drNewDetail.Item("REF_REMISE") = remise.Reference_Remise
                                Try
                                    ' A DateExecution equal to Nothing is stored as DBNull so the
                                    ' cell stays empty. Any exception raised while setting the
                                    ' date is swallowed, so the row is still added with no date.
                                    If remise.DateExecution = Nothing Then
                                        drNewDetail.Item("DATE_REMISE") = DBNull.Value
                                    Else
                                        drNewDetail.Item("DATE_REMISE") = remise.DateExecution
                                    End If
                                Catch

                                End Try
                                ' The amount is formatted by FormaterMontant with two decimals,
                                ' then a space and the currency code are appended.
                                drNewDetail.Item("MONTANT_TOTAL") = TurboDLL.General.FormaterMontant(remise.Montant_Remise.Value, 2) & " " & remise.Montant_Remise.Currency

                                numRemise = numRemise + 1

                                ' Gestion de l'affichage.
                                DirectCast(gcFrame3TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Add(drNewDetail)
                            Next remise

                            ' Takes effect when the remise error flag is set: the grid's rows are
                            ' emptied and a message label is laid over the grid.
                            If bErreurRemise Then
                                ' On a eu des erreurs de calcul de ligne de remise
                                DirectCast(gcFrame3TransmissionBoiteEnvoi.DataSource, DataView).Table.Rows.Clear()
                                ' The label is added to the grid's controls only while it belongs
                                ' to no form, so repeated refreshes do not add it twice.
                                If lblPBRemiseTRANS_BOITE_DENVOI.FindForm Is Nothing Then
                                    gcFrame3TransmissionBoiteEnvoi.Controls.Add(lblPBRemiseTRANS_BOITE_DENVOI)
                                End If
                                lblPBRemiseTRANS_BOITE_DENVOI.Text = "La remise sélectionnée n'est pas correcte."
                                lblPBRemiseTRANS_BOITE_DENVOI.TextAlign = ContentAlignment.MiddleCenter
                                lblPBRemiseTRANS_BOITE_DENVOI.BackColor = Color.White
                                ' The label sits 23 pixels from the grid's top. It matches the
                                ' grid's width and, through its anchors, follows later horizontal
                                ' resizing.
                                lblPBRemiseTRANS_BOITE_DENVOI.Location = New Point(0, 23)
                                lblPBRemiseTRANS_BOITE_DENVOI.Size = New Size(gcFrame3TransmissionBoiteEnvoi.Width, 20)
                                lblPBRemiseTRANS_BOITE_DENVOI.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                                lblPBRemiseTRANS_BOITE_DENVOI.Show()
                            Else
                                ' Hiding the label when there is no error keeps an earlier error
                                ' message from lingering over a valid remise list.
                                lblPBRemiseTRANS_BOITE_DENVOI.Hide()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As System.InvalidOperationException
            ' Parfois le .Rows.Add est en erreur, dans ce cas on ne fait rien (Le datatable a déjà été supprimé)
        End Try
    End Sub
#End Region

#Region "Module TRANS_SCENARIO"

    ''' <summary>
    ''' Builds the operation list for the scenario whose id is in gintIdElementSelectionne. It joins
    ''' operations to their server and to the scenario through SCE_OPE, then copies the results into
    ''' the scenario grid's table.
    ''' </summary>
    Public Sub DetailRemplirRafraichirDatagridTRANS_SCENARIO()
        ' Rôle : Remplir le gcFrame3TransmissionScenarios de détail TRANS_SCENARIO.
        Dim dtGrid As New DataTable
        Dim intCompteurGrid As Integer = 0

        ' Récupération de la table TRANS_SCENARIO contenant les opérations du scénario.
        Dim strChaineGrid As String = "SELECT OPERATION.ID_OPERATION AS ID_OPERATION, SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, OPERATION.NOM_OPERATION, OPERATION.SENS_TRANSFERT, OPERATION.NOM_FICHIER " & _
            "FROM OPERATION, SERVEUR, SCENARIO, SCE_OPE " & _
            "WHERE SERVEUR.ID_SERVEUR=OPERATION.ID_SERVEUR " & _
            "AND OPERATION.ID_OPERATION=SCE_OPE.ID_OPERATION " & _
            "AND SCENARIO.ID_SCENARIO=SCE_OPE.ID_SCENARIO " & _
            "AND SCENARIO.ID_SCENARIO=" & gintIdElementSelectionne & " " & _
            "ORDER BY NOM_SERVEUR;"
        ' The query runs against the Transmission module's database. Its ORDER BY on NOM_SERVEUR
        ' sets the order in which rows are appended to the grid table.
        dtGrid = BaseDeDonnees.RecupererDonneesBase(strChaineGrid, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' The empty-scenario label is hidden first, so it reappears only when the query returns
        ' zero rows. A Nothing result adds no rows and shows no label.
        lblScenarioVideTRANS_SCENARIO.Hide()
        If Not dtGrid Is Nothing Then
            If dtGrid.Rows.Count <> 0 Then
                ' Un ou plusieurs éléments sont sélectionnés.
                DataTableGrid.BeginLoadData()
                ' Each result row is copied column by column into a new row of the scenario grid's
                ' table. Only the five selected columns are carried across.
                For Each dr As DataRow In dtGrid.Rows
                    Dim drNew As DataRow = DirectCast(gcFrame3TransmissionScenarios.DataSource, DataView).Table.NewRow
                    drNew.Item("ID_OPERATION") = dr.Item("ID_OPERATION")
                    drNew.Item("NOM_SERVEUR") = dr.Item("NOM_SERVEUR")
                    drNew.Item("NOM_OPERATION") = dr.Item("NOM_OPERATION")
                    drNew.Item("SENS_TRANSFERT") = dr.Item("SENS_TRANSFERT")
                    drNew.Item("NOM_FICHIER") = dr.Item("NOM_FICHIER")
                    DirectCast(gcFrame3TransmissionScenarios.DataSource, DataView).Table.Rows.Add(drNew)
                Next dr
                ' Ends the bulk load opened on DataTableGrid before the loop. BeginLoadData and
                ' EndLoadData suspend notifications, index maintenance and constraints on that
                ' table while rows are added.
                DataTableGrid.EndLoadData()
            Else
                ' Aucun scénario n'est sélectionnée.
                If lblScenarioVideTRANS_SCENARIO.FindForm Is Nothing Then
                    ' The label is attached to the grid only while it belongs to no form, so it is
                    ' added once even across repeated refreshes.
                    gcFrame3TransmissionScenarios.Controls.Add(lblScenarioVideTRANS_SCENARIO)
                End If
                lblScenarioVideTRANS_SCENARIO.Text = "Aucun élément sélectionné."
                lblScenarioVideTRANS_SCENARIO.TextAlign = ContentAlignment.MiddleCenter
                ' Unlike the remise error label, which has a white background, this message is
                ' drawn on a transparent background over the empty grid.
                lblScenarioVideTRANS_SCENARIO.BackColor = Color.Transparent
                lblScenarioVideTRANS_SCENARIO.Location = New Point(0, 23)
                lblScenarioVideTRANS_SCENARIO.Size = New Size(gcFrame3TransmissionScenarios.Width, 20)
                ' Anchoring left, top and right keeps the label the full width of the grid when it
                ' is resized after display.
                lblScenarioVideTRANS_SCENARIO.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                lblScenarioVideTRANS_SCENARIO.Show()
            End If
        End If

    End Sub

#End Region

End Module
