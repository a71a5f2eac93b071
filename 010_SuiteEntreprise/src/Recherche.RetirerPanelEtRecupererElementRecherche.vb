' Part of the Recherche module that serves the search panel. It derives the end date of the
' treasury table period from a start date and a period choice, and reads bank or company data for
' an account from DOMICILIATION_SOCIETE. It also picks the active portfolio node from checkboxes,
' hides the panel or reports whether it is visible, and exposes the stored SQL query and the
' search element array. The array is module-level state: the getter hands it out and the purge
' clears it. MAJDateSelectionnee branches on gstrNoeudSelectionne, so that node must already be
' set when it is called.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports System.IO

Partial Module Recherche

    ''' <summary>
    ''' Définit le tableau des éléments de la recherche
    ''' </summary>
    Private strTabRecupererElementRecherche As Object()

    ''' <summary>
    ''' Met à jour la date sélectionnée dans le panel recherche
    ''' </summary>
    Private Sub MAJDateSelectionnee()
        ' bpeuro.ini is read from the application folder; its
        ' Releves/ModeVisualisationTableauTresorerie key, default "1", decides the fallback start
        ' date below.
        Dim objGfi As New GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(Application.StartupPath, "bpeuro.ini"))
        ' A default Date value, used as the sentinel for a start editor that has no date yet.
        Dim dateTemp As New Date

        If gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE Then
            If IsDBNull(deselectionReleveTabTresoDateDebutMin.DateTime) OrElse IsNothing(deselectionReleveTabTresoDateDebutMin.DateTime) OrElse deselectionReleveTabTresoDateDebutMin.DateTime = dateTemp Then
                ' Mode 1 starts six days before today (today 15/03 gives 09/03); any other mode
                ' starts today.
                deselectionReleveTabTresoDateDebutMin.DateTime = If(TurboDLL.General.TransformeCInt(objGfi.LireINI("Releves", "ModeVisualisationTableauTresorerie", "1")) <> 1, Date.Now, Date.Now.AddDays(-6))
            Else
                ' In VB, comparing a Date to Nothing tests against the default date, so a
                ' previously chosen statement date replaces the editor value only when one was
                ' stored.
                If dateSelectionReleve <> Nothing Then
                    deselectionReleveTabTresoDateDebutMin.EditValue = dateSelectionReleve
                End If
            End If
            ' The end is derived from the start: Jour +6 days, Semaine +42 days, 2 semaines +84
            ' days, Mois +6 months, Trimestre +18 months. For example, a start of 01/01 with
            ' Semaine gives 12/02. Any other text leaves the end field unchanged.
            Select Case cboselectionReleveTabTresoPeriode.Text
                Case "Jour"
                    ' Jour uses the culture's short date format, while the other cases force
                    ' dd/MM/yyyy; Tag keeps the raw Date alongside the displayed text.
                    teselectionReleveTabTresoDateDebutMax.EditValue = deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(6).ToShortDateString
                    teselectionReleveTabTresoDateDebutMax.Tag = deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(6)
                Case "Semaine"
                    teselectionReleveTabTresoDateDebutMax.Text = Format(deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(42), "dd/MM/yyyy")
                    teselectionReleveTabTresoDateDebutMax.Tag = deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(42)
                Case "2 semaines"
                    teselectionReleveTabTresoDateDebutMax.Text = Format(deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(84), "dd/MM/yyyy")
                    teselectionReleveTabTresoDateDebutMax.Tag = deselectionReleveTabTresoDateDebutMin.DateTime.AddDays(84)
                Case "Mois"
                    teselectionReleveTabTresoDateDebutMax.Text = Format(deselectionReleveTabTresoDateDebutMin.DateTime.AddMonths(6), "dd/MM/yyyy")
                    teselectionReleveTabTresoDateDebutMax.Tag = deselectionReleveTabTresoDateDebutMin.DateTime.AddMonths(6)
                Case "Trimestre"
                    teselectionReleveTabTresoDateDebutMax.Text = Format(deselectionReleveTabTresoDateDebutMin.DateTime.AddMonths(18), "dd/MM/yyyy")
                    teselectionReleveTabTresoDateDebutMax.Tag = deselectionReleveTabTresoDateDebutMin.DateTime.AddMonths(18)
            End Select
        ElseIf gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE Then
            If IsDBNull(deselectionReleveTabTresoDetailleDateDebutMin.DateTime) OrElse IsNothing(deselectionReleveTabTresoDetailleDateDebutMin.DateTime) OrElse deselectionReleveTabTresoDetailleDateDebutMin.DateTime = dateTemp Then
                ' Same outcome as the simple table: mode 1 gives six days back, otherwise today.
                deselectionReleveTabTresoDetailleDateDebutMin.DateTime = If(TurboDLL.General.TransformeCInt(objGfi.LireINI("Releves", "ModeVisualisationTableauTresorerie", "1")) = 1, Date.Now.AddDays(-6), Date.Now)
            Else
                If dateSelectionReleve <> Nothing Then
                    deselectionReleveTabTresoDetailleDateDebutMin.EditValue = dateSelectionReleve
                End If

            End If
            ' Same period offsets as the simple table, but only Text is set here; no Date is
            ' stored in Tag.
            Select Case cboselectionReleveTabTresoDetaillePeriode.Text
                Case "Jour"
                    teselectionReleveTabTresoDetailleDateDebutMax.Text = Format(deselectionReleveTabTresoDetailleDateDebutMin.DateTime.AddDays(6), "dd/MM/yyyy")
                Case "Semaine"
                    teselectionReleveTabTresoDetailleDateDebutMax.Text = Format(deselectionReleveTabTresoDetailleDateDebutMin.DateTime.AddDays(42), "dd/MM/yyyy")
                Case "2 semaines"
                    teselectionReleveTabTresoDetailleDateDebutMax.Text = Format(deselectionReleveTabTresoDetailleDateDebutMin.DateTime.AddDays(84), "dd/MM/yyyy")
                Case "Mois"
                    teselectionReleveTabTresoDetailleDateDebutMax.Text = Format(deselectionReleveTabTresoDetailleDateDebutMin.DateTime.AddMonths(6), "dd/MM/yyyy")
                Case "Trimestre"
                    teselectionReleveTabTresoDetailleDateDebutMax.Text = Format(deselectionReleveTabTresoDetailleDateDebutMin.DateTime.AddMonths(18), "dd/MM/yyyy")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Récupérer la banque du compte selectionné
    ''' </summary>
    ''' <param name="blnNoeudRELEVE">Définit l'existence du noeud RELEVE</param>
    ''' <param name="blnNoeudECRITURE">Définit l'existence du noeud ECRITURE</param>
    ''' <returns>Retourne la banque du compte selectionné</returns>
    Private Function RecupererBanqueDuCompteSelectionne(ByVal intIDDuCompte As Integer, Optional ByVal blnNoeudRELEVE As Boolean = False, Optional ByVal blnNoeudECRITURE As Boolean = False) As String
        Dim dtBanqueSoc As New DataTable, dr As DataRow = Nothing
        ' The integer is concatenated straight into the SQL text.
        Dim strsql As String = "SELECT * FROM DOMICILIATION_SOCIETE WHERE Domiciliation_Societe.DOS_CODE=" & intIDDuCompte & ";"
        dtBanqueSoc = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleSociete.BDD)
        ' Only the first matching row is used; with no row the function returns Nothing.
        For Each dr In dtBanqueSoc.Rows
            ' As a side effect, the agency and bank are stored in control Tags for the statement
            ' or entry node. When both flags are False, the bank is only returned.
            If blnNoeudRELEVE Then
                lciselectionReleveExtraitsCompteBancaire.Tag = dr("DOS_AGENCE")
                ceselectionReleveExtraitsVisualiser.Tag = dr("DOS_BANQUE")
            ElseIf blnNoeudECRITURE Then
                lciselectionReleveEcrituresSociete.Tag = dr("DOS_AGENCE")
            End If
            Return CType(dr("DOS_BANQUE"), String)
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' Récupérer la societe du compte selectionné
    ''' </summary>
    Public Function RecupererSocieteDuCompteSelectionne(ByVal intIDDuCompte As Integer) As Integer
        Dim dtBanqueSoc As New DataTable, dr As DataRow = Nothing
        Dim strsql As String = "SELECT * FROM DOMICILIATION_SOCIETE WHERE Domiciliation_Societe.DOS_CODE=" & intIDDuCompte & ";"
        dtBanqueSoc = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleSociete.BDD)
        For Each dr In dtBanqueSoc.Rows
            ' The company code comes from the first matching row only.
            Return CInt(dr("SOC_CODE"))
        Next
        ' Because the return type is Integer, Nothing becomes 0, so a missing account and a
        ' SOC_CODE of 0 look the same to the caller.
        Return Nothing
    End Function


    ''' <summary>
    ''' Vérifie fonction du choix sélectionné pour le port en-cours dans le portefeuille
    ''' </summary>
    Public Sub RechercheVerifierChoixUtilisateurPORT_EN_COURS()
        ' When the layout is missing or not attached to a parent, the node falls back to the
        ' customer-code variant.
        If lcselectionPortEncours IsNot Nothing AndAlso lcselectionPortEncours.Parent IsNot Nothing Then
            If ceselectionPortEncoursCodeClient.Checked Then
                gstrNoeudSelectionne = ListeModule.ModulePortefeuille.PORT_EN_COURS_CC
            End If
            ' Tested after the customer-code box, so if both boxes are checked the bank-account
            ' node wins; if neither is checked, the node is left as it was.
            If ceselectionPortEncoursCompteBancaire.Checked Then
                gstrNoeudSelectionne = ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
            End If
        Else
            gstrNoeudSelectionne = ListeModule.ModulePortefeuille.PORT_EN_COURS_CC
        End If
    End Sub

    ''' <summary>
    ''' Retirer le panel recherche
    ''' </summary>
    Public Sub RechercheRetirerPanelRecherche(Optional ByVal blnRafraichirGrille As Boolean = True)
        ' Only the panel's visibility changes.
        If gfrmMainForm.PanelRecherche.Visible Then
            gfrmMainForm.PanelRecherche.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Vérifie la présence du panel recherche
    ''' </summary>
    Public Function RecherchePanelRecherchePresent() As Boolean
        ' The result mirrors PanelRecherche.Visible.
        If gfrmMainForm.PanelRecherche.Visible Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Récupére la requête SQL
    ''' </summary>
    ''' <returns>Retourne la requête SQL</returns>
    Public Function RechercheRecupererRequeteSQL() As String
        ' The module-level query is returned as it is.
        Return strRequeteSQL
    End Function

    ''' <summary>
    ''' Récupére le tableau des éléments de la recherche
    ''' </summary>
    ''' <returns>Retourne le tableau des éléments de la recherche</returns>
    Public Function RechercheRecupererElementRecherche() As Object()
        ' The array reference itself is returned, so changes the caller makes to its items also
        ' change the stored array.
        Return strTabRecupererElementRecherche
    End Function

    ''' <summary>
    ''' Purge du tableu construit
    ''' </summary>
    Public Sub RecherchePurgerElementRecherche()
        ' After this call the getter returns Nothing until the array is rebuilt.
        strTabRecupererElementRecherche = Nothing
    End Sub

End Module
