Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports System.Data.SqlClient
Imports System.Resources
Imports TurboDLL.Cryptage_et_Adressage
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.Export
Imports DevExpress.XtraBars
Imports System.Security.Permissions
Imports DevExpress.XtraPrinting
Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ReinitVariablesPrivees()
    End Sub

#Region "SUPER SIGNATAIRES"

    Private Sub RemplirSuperSignatairesDisponibles()

        ' 1ère PHASE, on duplique la table des profils potentiels de panier ou de collège
        Select Case _strModeSign
            Case "PANIER"
                ' Copy gives a separate table, so taking candidates out of the super-signer list
                ' leaves the basket or college candidate list untouched.
                DataTableProfilsPotentielsPanierSuperSignataire = DataTableProfilsPotentielsPanier.Copy
            Case "COLLEGE"
                DataTableProfilsPotentielsPanierSuperSignataire = DataTableProfilsPotentielsCollege.Copy
            Case "P2P"
                ' On selectionne tous les profils habilités à signer
                ' s'il y a déjà des super signataires on les écarte de la table
                ' donc il y aura l'ensemble des profils
                If DataTablePanierSuperSignataire.Rows.Count = 0 Then
                    strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL " & _
                                    "WHERE DROITS_S = 1 "
                Else
                    ' This branch only runs when the super-signer basket has rows, so the NOT IN list is never
                    ' empty. Each profile has its quotes doubled and is followed by a comma, and
                    ' the trailing comma is cut off before the closing parenthesis.
                    strRequeteSQL = "SELECT * FROM SIGN_PROFIL WHERE DROITS_S = 1 AND PROFIL_SE NOT IN ("
                    For Each DTRow As DataRow In DataTablePanierSuperSignataire.Rows
                        strRequeteSQL &= "'" & Replace(TransformeCStr(DTRow("PROFIL_SE"), False, True), "'", "''") & "',"
                    Next
                    strRequeteSQL = strRequeteSQL.Substring(0, strRequeteSQL.Length - 1) & ");"
                End If
                ' The query result replaces the table. When super-signers were already
                ' chosen, the new table holds only the entitled profiles that were not among
                ' them. The first query returns only PROFIL_SE, the second returns every column.
                DataTableProfilsPotentielsPanierSuperSignataire = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)
        End Select

        ' boutons Ajouter / Retirer Super Signataire
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()

    End Sub


    Private Sub RemplirListeProfilsPanierSuperSignataire()
        Dim DTProcSign As DataTable
        strRequeteSQL = "SELECT * FROM SIGN_SUPER_SIGNATAIRE WHERE ID_SERVICE = " & _intIDService
        DTProcSign = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

        ' A null or empty result leaves DataTablePanierSuperSignataire as it was.
        If Not DTProcSign Is Nothing Then
            If DTProcSign.Rows.Count > 0 Then
                For Each DTRow As DataRow In DTProcSign.Rows
                    ' A stored ceiling equal to _dblPasDeLimite is shown as _strPasDeLimite. Any
                    ' other value is shown as its text.
                    AjouterRowDataTable("PROFIL_SE", DTRow("PROFIL_SE"), DataTablePanierSuperSignataire, "PLAFOND", _
                                            If(TransformeCDbl(DTRow("PLAFOND"), 0) = _dblPasDeLimite, _strPasDeLimite, _
                                            TransformeCStr(DTRow("PLAFOND"), False, True)))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list is filled first because the button states depend on the row counts.
    ''' </summary>
    Private Sub RemplirProfilsPanierSuperSignataire()
        RemplirListeProfilsPanierSuperSignataire()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

    ''' <summary>
    ''' Remove is enabled only when the basket has rows. Add is enabled only while candidates
    ''' remain.
    ''' </summary>
    Private Sub Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
        If DataTablePanierSuperSignataire.Rows.Count = 0 Then
            RetirerDuPanierSuperSignataire.Enabled = False
        Else
            RetirerDuPanierSuperSignataire.Enabled = True
        End If
        If DataTableProfilsPotentielsPanierSuperSignataire.Rows.Count = 0 Then
            AjouterAuPanierSuperSignataire.Enabled = False
        Else
            AjouterAuPanierSuperSignataire.Enabled = True
        End If
    End Sub
#End Region

#Region "LISTE DES PROFILS CLASSIQUE"

    Private Sub RemplirProfilsPanier()
        RemplirListeProfilsPanier()
        Panier_MiseAJourBoutonsAjoutSuppr()
    End Sub

    Private Sub Panier_MiseAJourBoutonsAjoutSuppr()
        If DataTablePanier.Rows.Count = 0 Then
            RetirerDuPanier.Enabled = False
        Else
            RetirerDuPanier.Enabled = True
        End If
        If DataTableProfilsPotentielsPanier.Rows.Count = 0 Then
            AjouterAuPanier.Enabled = False
        Else
            AjouterAuPanier.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' A profile moved into the basket is removed from the super-signer candidates too, so it
    ''' cannot be in both lists. It starts with no ceiling.
    ''' </summary>
    Private Sub AjouterAuPanier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AjouterAuPanier.Click
        Dim strProfilASupprimer As String
        ' This assumes an item is selected in LBCPanierProfilsDispo.
        strProfilASupprimer = LBCPanierProfilsDispo.SelectedValue.ToString
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanier, strProfilASupprimer, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilASupprimer, DataTablePanier, "PLAFOND", _strPasDeLimite)
        ' Gestion de la case a cocher Super Signataire
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanierSuperSignataire, strProfilASupprimer, 0)
        ''''    Gestion des boutons Panier
        Panier_MiseAJourBoutonsAjoutSuppr()
        ' Both sets of buttons are refreshed because two tables changed.
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub


    ''' <summary>
    ''' The returned profile goes back to both candidate lists without its ceiling.
    ''' </summary>
    Private Sub RetirerDuPanier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RetirerDuPanier.Click
        Dim strProfilARemettre As String
        strProfilARemettre = TransformeCStr(gvPanier.GetFocusedRowCellValue("PROFIL_SE"), False, True)
        SupprimeLigneDansDatatable(DataTablePanier, strProfilARemettre, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsPanier, Nothing, Nothing)
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsPanierSuperSignataire, Nothing, Nothing)
        ''''    Gestion des boutons Panier
        Panier_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

#End Region

#Region "LISTES ET GROUPES DE COLLEGES"

#Region "ON PEUPLE LES LISTES"

#Region "LISTE DES PROFILS COLLEGE"
    Private Sub RemplirProfilsCollege()
        RemplirListeProfilsCollege()
    End Sub

    ''' <summary>
    ''' Both Add buttons share the single college candidate list, so they are always enabled or
    ''' disabled together.
    ''' </summary>
    Private Sub College_MiseAJourBoutonsAjoutSuppr()
        If DataTableGroupeA.Rows.Count = 0 Then
            SupprimerDuGroupeA.Enabled = False
        Else
            SupprimerDuGroupeA.Enabled = True
        End If
        If DataTableGroupeB.Rows.Count = 0 Then
            SupprimerDuGroupeB.Enabled = False
        Else
            SupprimerDuGroupeB.Enabled = True
        End If
        If DataTableProfilsPotentielsCollege.Rows.Count = 0 Then
            AjouterAuGroupeA.Enabled = False
            AjouterAuGroupeB.Enabled = False
        Else
            AjouterAuGroupeA.Enabled = True
            AjouterAuGroupeB.Enabled = True
        End If
    End Sub

    Private Sub AjouterProfilAuGroupeA(ByVal sender As Object, ByVal e As EventArgs) Handles AjouterAuGroupeA.Click
        Dim strProfilASupprimer As String

        'dans le cas ou il reste plus qu'un profil dispo on ne doit pas le faire basculer
        'puisqu'il represente la focntion support du rédacteur
        If DataTableGroupeB.Rows.Count = 0 AndAlso DataTableProfilsPotentielsCollege.Rows.Count = 1 Then
            Alerte1.AlerteAfficherMessage(89589, "", "", "")
            Exit Sub
        End If

        strProfilASupprimer = TransformeCStr(LBCProfilsSignataires.SelectedValue, False, True)
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsCollege, strProfilASupprimer, 0)
        ' A profile placed in a group also leaves the super-signer candidates, the same as for the
        ' basket.
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanierSuperSignataire, strProfilASupprimer, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilASupprimer, DataTableGroupeA, "PLAFOND", _strPasDeLimite)
        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

    Private Sub SupprimerProfilDuGroupeA(ByVal sender As Object, ByVal e As EventArgs) Handles SupprimerDuGroupeA.Click
        Dim strProfilARemettre As String
        strProfilARemettre = TransformeCStr(gvCollegeA.GetFocusedRowCellValue("PROFIL_SE"), False, True)
        SupprimeLigneDansDatatable(DataTableGroupeA, strProfilARemettre, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsCollege, Nothing, Nothing)
        ' Gestion de la case a cocher Super Signataire
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsPanierSuperSignataire, Nothing, Nothing)

        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

    '' BOUTON B 
    Private Sub AjouterProfilAuGroupeB(ByVal sender As Object, ByVal e As EventArgs) Handles AjouterAuGroupeB.Click
        Dim strProfilASupprimer As String
        ' This mirrors the group A check with the groups swapped.
        If DataTableGroupeA.Rows.Count = 0 AndAlso DataTableProfilsPotentielsCollege.Rows.Count = 1 Then
            Alerte1.AlerteAfficherMessage(89589, "", "", "")
            Exit Sub
        End If
        strProfilASupprimer = TransformeCStr(LBCProfilsSignataires.SelectedValue, False, True)
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsCollege, strProfilASupprimer, 0)
        SupprimeLigneDansDatatable(DataTableProfilsPotentielsPanierSuperSignataire, strProfilASupprimer, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilASupprimer, DataTableGroupeB, "PLAFOND", _strPasDeLimite)
        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub


    Private Sub SupprimerProfilDuGroupeB(ByVal sender As Object, ByVal e As EventArgs) Handles SupprimerDuGroupeB.Click
        Dim strProfilARemettre As String
        strProfilARemettre = TransformeCStr(gvCollegeB.GetFocusedRowCellValue("PROFIL_SE"), False, True)
        SupprimeLigneDansDatatable(DataTableGroupeB, strProfilARemettre, 0)
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsCollege, Nothing, Nothing)
        ' Gestion de la case a cocher Super Signataire
        AjouterRowDataTable("PROFIL_SE", strProfilARemettre, DataTableProfilsPotentielsPanierSuperSignataire, Nothing, Nothing)

        College_MiseAJourBoutonsAjoutSuppr()
        Panier_MiseAJourBoutonsAjoutSupprSuperSignataire()
    End Sub

#End Region

#End Region

#End Region

#Region "GESTION DU P2P"

    Private Sub NettoyerDataTableP2PAvantEnregistrement()
        Dim dtRes() As DataRow
        Dim dtRow As DataRow

        dtRes = DataTableP2P.Select("PROFIL_SE_1 = '" & strP2PNouveau & "' OR PROFIL_SE_2 = '" & strP2PNouveau & "'")
        If dtRes.Length > 0 Then
            ' The rows are first collected by Select, so removing them does not change the array
            ' being looped over. Both columns are checked, so every couple involving strP2PNouveau
            ' is dropped before a single placeholder row is added back.
            For Each dtRow In dtRes
                DataTableP2P.Rows.Remove(dtRow)
            Next
        End If
        sub_P2P_AjouterLigneVide()
    End Sub

    Private Sub sub_P2P_AjouterLigneVide()
        Dim blnPresenceLigneVide As Boolean
        Dim drLigneVide As DataRow
        ' A placeholder is only added for a new rule or after RemplirProfilsP2P has loaded the
        ' stored couples. Before that, focus events add nothing.
        If Not _blnNouvelleRegle AndAlso Not P2P_blnCouplesAjoutes Then Exit Sub

        blnPresenceLigneVide = False
        ' The placeholder is recognised by PROFIL_SE_1 = strP2PNouveau, so at most one is added
        ' however many events call this.
        For Each DTRow As DataRow In DataTableP2P.Rows
            If TransformeCStr(DTRow("PROFIL_SE_1"), False, True) = strP2PNouveau Then
                blnPresenceLigneVide = True
                Exit For
            End If
        Next
        If Not blnPresenceLigneVide Then
            drLigneVide = DataTableP2P.NewRow
            drLigneVide("PROFIL_SE_1") = strP2PNouveau
            drLigneVide("PLAFOND") = _strPasDeLimite
            drLigneVide("PROFIL_SE_2") = Nothing
            DataTableP2P.Rows.Add(drLigneVide)
        End If
    End Sub

    Private Sub RemplirProfilsP2P()
        Dim DTCoupleP2P As DataTable
        Dim DTRowCopyList As DataRow
        Dim DTRowNew As DataRow

        strRequeteSQL = "SELECT * FROM SIGN_P2P WHERE ID_SERVICE = " & _intIDService

        DTCoupleP2P = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

        For Each DTRowCopyList In DTCoupleP2P.Rows
            DTRowNew = DataTableP2P.NewRow()
            DTRowNew("PROFIL_SE_1") = DTRowCopyList("PROFIL_SE_1")
            DTRowNew("PROFIL_SE_2") = DTRowCopyList("PROFIL_SE_2")
            ' The same ceiling mapping as for super-signers.
            DTRowNew("PLAFOND") = If(TransformeCDbl(DTRowCopyList("PLAFOND"), 0) = _dblPasDeLimite, _strPasDeLimite, _
                                     TransformeCStr(DTRowCopyList("PLAFOND"), False, True))
            DataTableP2P.Rows.Add(DTRowNew)
        Next
        ' The flag must be set before the call below, or an existing rule would get no placeholder
        ' row.
        P2P_blnCouplesAjoutes = True
        sub_P2P_AjouterLigneVide()

        ' The grid is bound only after the stored couples and the placeholder are in the table.
        GridControlP2P.DataSource = DataTableP2P


    End Sub

    ''' <summary>
    ''' This handler and RIIProfil2_EditValueChanged both run on FocusedColumnChanged. This one
    ''' records profile 1 of the focused row for the profile 2 editor.
    ''' </summary>
    Private Sub GridViewP2P_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewP2P.FocusedColumnChanged

        P2P_Profil1_Selectionne = CType(GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_1"), String)
        ' Si on garnit une seule colonne (plafond ou profil1) on crée malgré tout une nouvelle ligne
        sub_P2P_AjouterLigneVide()
    End Sub

    ''' <summary>
    ''' Returns False only when strProfil is already paired with as many partners as there are other
    ''' profiles in SIGN_PROFIL, with no DROITS_S filter. For example, with profiles A, B, C and D,
    ''' checking A counts 3 others, so A paired with B, C and D gives False. Only the counts are
    ''' compared, and rows with an empty side are not counted.
    ''' </summary>
    Private Function fct_P2P_VerifProfilPossedeUnCouplePossible(ByVal strProfil As String) As Boolean
        fct_P2P_VerifProfilPossedeUnCouplePossible = True
        Dim DTRowCoupleP2P As DataRow
        Dim DTRowListeProfils As DataRow
        Dim listeProfils As New List(Of String)
        Dim listeProfilsCouples As List(Of String)
        ' recuperation de la liste des profils
        strRequeteSQL = "SELECT * FROM SIGN_PROFIL WHERE PROFIL_SE NOT IN ('" & Replace(strProfil, "'", "''") & "')"

        ' This runs once for every candidate in GridViewP2P_ShowingEditor, so each opening of a
        ' profile editor sends one query per listed profile.
        DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

        If Not DTResult Is Nothing Then
            ' remplissage de la dataTable des profils
            If DTResult.Rows.Count > 0 Then
                For Each DTRowListeProfils In DTResult.Rows
                    ' A DBNull PROFIL_SE makes CStr throw.
                    listeProfils.Add(CStr(DTRowListeProfils("PROFIL_SE")))
                Next
            End If
        End If
        listeProfilsCouples = New List(Of String)
        ' Remplissage de la liste des profils deja en couples
        For Each DTRowCoupleP2P In DataTableP2P.Rows
            If Not IsDBNull(DTRowCoupleP2P("PROFIL_SE_1")) AndAlso Not IsDBNull(DTRowCoupleP2P("PROFIL_SE_2")) Then
                If DTRowCoupleP2P("PROFIL_SE_1").ToString = strProfil Then
                    listeProfilsCouples.Add(CStr(DTRowCoupleP2P("PROFIL_SE_2")))
                ElseIf DTRowCoupleP2P("PROFIL_SE_2").ToString = strProfil Then
                    listeProfilsCouples.Add(CStr(DTRowCoupleP2P("PROFIL_SE_1")))
                End If
            End If
        Next

        If listeProfilsCouples.Count = listeProfils.Count Then
            fct_P2P_VerifProfilPossedeUnCouplePossible = False
        End If

    End Function


    Private Sub GridViewP2P_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewP2P.ShowingEditor
        Dim strProfil As String
        Dim blnPremier As Boolean
        Dim DTRowCopyList As DataRow
        Dim strProfilAExclure As String
        Dim intRowSupprimee As Integer

        ' The dropdown items are rebuilt every time the editor opens, so they reflect the couples
        ' currently in the grid.
        If GridViewP2P.FocusedColumn Is colProfil1 Then
            ' controle des données de la grille et remplissage d'une liste
            RIIProfil1.BeginUpdate()
            ' nettoyage de la liste
            RIIProfil1.Items.Clear()

            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1"
            ' traitement des utilisateurs Superieurs signataires (SS)
            ' il faut exclure de la liste tout profil ayant un SuperSignataire
            If DataTablePanierSuperSignataire.Rows.Count > 0 Then
                strRequeteSQL &= " AND PROFIL_SE NOT IN ("
                blnPremier = True
                For Each DTRowCopyList In DataTablePanierSuperSignataire.Rows
                    If blnPremier = False Then strRequeteSQL &= ","
                    strRequeteSQL &= "'" & Replace(TransformeCStr(DTRowCopyList("PROFIL_SE"), False, True), "'", "''") & "'"
                    blnPremier = False
                Next
                strRequeteSQL &= ")"
            End If
            ' traitement des controles de la grille
            ' il y a une exclusion si le 2 eme profil est renseigné
            If Not GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2") Is Nothing Then
                strProfilAExclure = GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2").ToString
                strRequeteSQL &= " AND PROFIL_SE NOT IN ('" & Replace(strProfilAExclure, "'", "''") & "')"
            End If

            DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

            If Not DTResult Is Nothing Then
                ' remplissage de la dataTable des profils
                If DTResult.Rows.Count > 0 Then
                    For Each DTRowCopyList In DTResult.Rows
                        ' on verifie que le profil a un "couple possible"
                        ' c'est à dire au moins un couple non deja utilisé dans la dataTable
                        ' ceci reste vrai dans nos 2 cas (editeur profil 1 et editeur profil 2)
                        If fct_P2P_VerifProfilPossedeUnCouplePossible(CType(DTRowCopyList("Profil_SE"), String)) Then
                            If Not GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2") Is Nothing Then
                                ' le 2 eme profil est renseigné
                                ' on propose dans la liste 
                                strProfil = GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2").ToString
                                ' ' ' Si le couple est déjà utilisé on ne le propose pas
                                If Not fct_P2P_VerifPresenceCouple(CStr(DTRowCopyList("PROFIL_SE")), strProfil) Then
                                    RIIProfil1.Items.Add(DTRowCopyList("PROFIL_SE"))
                                End If
                            Else
                                ' le 2 eme profil est vide 
                                ' donc tout profil pas encore utilisé peut être proposé
                                RIIProfil1.Items.Add(DTRowCopyList("PROFIL_SE"))
                            End If
                        End If
                    Next
                End If
            End If
            RIIProfil1.EndUpdate()
        End If

        If GridViewP2P.FocusedColumn Is colProfil2 Then
            ' controle des données de la grille et remplissage d'une liste
            RIIProfil2.BeginUpdate()
            ' nettoyage de la liste
            RIIProfil2.Items.Clear()
            ' P2P_Profil1_Selectionne is captured on the column focus change, so a profile cannot
            ' be offered as its own partner.
            strRequeteSQL = "SELECT PROFIL_SE FROM SIGN_PROFIL WHERE DROITS_S = 1 AND PROFIL_SE NOT IN ( '" & Replace(P2P_Profil1_Selectionne, "'", "''") & "')"
            ' traitement des utilisateurs Superieurs signataires (SS)
            ' il faut exclure de la liste tout profil ayant un SuperSignataire
            If DataTablePanierSuperSignataire.Rows.Count > 0 Then
                strRequeteSQL &= " AND PROFIL_SE NOT IN ("
                blnPremier = True
                For Each DTRowCopyList In DataTablePanierSuperSignataire.Rows
                    If blnPremier = False Then strRequeteSQL &= ","
                    strRequeteSQL &= "'" & Replace(TransformeCStr(DTRowCopyList("PROFIL_SE"), False, True), "'", "''") & "'"
                    blnPremier = False
                Next
                strRequeteSQL &= ")"
            End If

            DTResult = RecupererDonneesBase(strRequeteSQL, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

            If Not DTResult Is Nothing Then
                ' remplissage de la dataTable des profils
                If DTResult.Rows.Count > 0 Then
                    For Each DTRowCopyList In DTResult.Rows

                        ' on verifie que le profil a un "couple possible"
                        ' c'est à dire au moins un couple non deja utilisé dans la dataTable
                        ' ceci reste vrai dans nos 2 cas (editeur profil 1 et editeur profil 2)
                        If fct_P2P_VerifProfilPossedeUnCouplePossible(CType(DTRowCopyList("Profil_SE"), String)) Then
                            If Not GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_1") Is Nothing Then
                                ' le 1 er profil est renseigné
                                ' on propose dans la liste 
                                strProfil = GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_1").ToString
                                ' ' ' Si le couple est déjà utilisé on ne le propose pas
                                If Not fct_P2P_VerifPresenceCouple(CStr(DTRowCopyList("PROFIL_SE")), strProfil) Then
                                    RIIProfil2.Items.Add(DTRowCopyList("PROFIL_SE"))
                                End If
                            Else
                                ' le 1 er profil est vide 
                                ' donc tout profil pas encore utilisé peut être proposé
                                RIIProfil2.Items.Add(DTRowCopyList("PROFIL_SE"))
                            End If
                        End If
                    Next
                End If
            End If
            RIIProfil2.EndUpdate()
        End If

        ' Opening the editor on the delete column removes the focused row. The placeholder is then
        ' added again if it was the row deleted.
        If GridViewP2P.FocusedColumn Is colSupprimer Then
            intRowSupprimee = GridViewP2P.FocusedRowHandle
            GridViewP2P.DeleteRow(intRowSupprimee)
            sub_P2P_AjouterLigneVide()
        End If

    End Sub

    ''' <summary>
    ''' Nothing is recorded while the profile 2 column has focus or its cell is empty, so
    ''' P2P_Profil2_Selectionne keeps the last non-empty value.
    ''' </summary>
    Private Sub RIIProfil2_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewP2P.FocusedColumnChanged, GridViewP2P.FocusedRowChanged
        If GridViewP2P.FocusedColumn Is colProfil2 Then Exit Sub
        If GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2") Is Nothing OrElse IsDBNull(GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2")) Then Exit Sub

        P2P_Profil2_Selectionne = CType(GridViewP2P.GetFocusedRowCellValue("PROFIL_SE_2"), String)
        ' Si on garnit une seule colonne (plafond ou profil2) on crée malgré tout une nouvelle ligne
        sub_P2P_AjouterLigneVide()
    End Sub

    Private Function fct_P2P_VerifPresenceCouple(ByVal strProfil1 As String, ByVal strProfil2 As String) As Boolean
        'Fonction qui va vérifier qu'un couple existe dans la datatable, si oui 
        'elle retournera TRUE sinon FALSE
        Dim blnMoins1OK As Boolean = False

        Dim DTRow As DataRow
        For Each DTRow In DataTableP2P.Rows
            Dim profil1 As String
            Dim profil2 As String

            If IsDBNull(DTRow("PROFIL_SE_1")) OrElse IsDBNull(DTRow("PROFIL_SE_2")) Then
                Continue For
            End If

            profil1 = CStr(DTRow("PROFIL_SE_1"))
            profil2 = CStr(DTRow("PROFIL_SE_2"))
            If strProfil1 = profil1 AndAlso strProfil2 = profil2 Then
                blnMoins1OK = True
            End If
            If strProfil1 = profil2 AndAlso strProfil2 = profil1 Then
                blnMoins1OK = True
            End If
        Next
        Return blnMoins1OK
    End Function

#End Region

    ''' <summary>
    ''' The connection is chosen through ModuleBase with no connection object given. A null or empty
    ''' result gives an empty list. A DBNull in Champ makes CStr throw.
    ''' </summary>
    Public Function RecupResultatsRequete(ByVal strRequeteSQL As String, ByVal Champ As String, ByVal ModuleBase As String) As List(Of String)
        Dim lstResultats As New List(Of String)
        DTResult = RecupererDonneesBase(strRequeteSQL, ModuleBase, True, Nothing, -1, Nothing, Nothing)

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
            For Each DTRow As DataRow In DTResult.Rows
                lstResultats.Add(CStr(DTRow(Champ)))
            Next
        End If
        Return lstResultats
    End Function

End Class
