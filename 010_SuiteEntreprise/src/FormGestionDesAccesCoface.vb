Imports System.Windows.Forms
Imports TurboDLL
Imports System.IO

Public Class FormGestionDesAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm
#Enable Warning BC42105 ' Cette fonction n'a pas de valeur de retour dans tous les chemins de code
#Enable Warning BC42107 ' Cette fonction n'a pas de valeur de retour dans tous les chemins de code

#Region "Variables Privées"

#Region "Evènements souris"
    ' Variable déterminant le bouton de la souris qui est cliqué
    Private btnBoutonClique As MouseButtons

    ' Variable sous forme de tableau contennant les coordonnées x et y
    ' de la position sur la tac sur clique sur une des lignes de la liste
    Private sngCoordonneesClique(1) As Single
#End Region

    ''' <summary>
    ''' Set only in Load and passed to the edit window, so it is empty before Load has run.
    ''' </summary>
    Private strURLRacine As String

#End Region

#Region "Variables Globales"
    ''' <summary>
    ''' This default can be replaced in Load by the configuration file.
    ''' </summary>
    Dim strProduit As String = General.gstrProduitCofaceRating
#End Region

#Region "Méthodes Privées"

    ''' <summary>
    ''' Méthode de préremplissage du DataGrid
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PreremplirDataGrid()
        ' Déclaration des variables
        Dim drowRowGestion As DataRow
        Dim dtableGestion As DataTable

        Dim drowRow As DataRow
        Dim dtableCompte As DataTable

        Dim strMDP As String
        Dim strMDPEncode As String
        Dim strChar As Char

        ' Redimenssionnement de la table
        dtableGestion = New DataTable
        ' The table is emptied before each refill so reloading after an edit does not duplicate
        ' rows.
        DataTableCompte.BeginInit()
        DataTableCompte.Clear()
        DataTableCompte.EndInit()

        ' Fabrication et execution de la requete
        Dim strRequete As String = " SELECT SOCIETE.SOC_CODE AS SOC_CODE, " & _
                                            " SOCIETE.SOC_NOM AS SOC_NOM, " & _
                                            " SOCIETE.ID_COFACE AS ID_COFACE, " & _
                                            " COMPTE_COFACE.ELLI_LOGIN AS ELLI_LOGIN, " & _
                                            " COMPTE_COFACE.ELLI_MDP AS ELLI_MDP, " & _
                                            " COMPTE_COFACE.ELLI_NumContrat AS ELLI_NumContrat, " & _
                                            " COMPTE_COFACE.ELLI_NumClient AS ELLI_NumClient " & _
                                            " FROM SOCIETE LEFT JOIN COMPTE_COFACE ON SOCIETE.ID_COFACE = COMPTE_COFACE.ID_COFACE " & _
                                            " ORDER BY SOCIETE.SOC_NOM;"
        dtableGestion = Nothing
        ' The LEFT JOIN lists every company sorted by name, even those without an account, whose
        ' account columns come back as DBNull.
        dtableGestion = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' ARRET DE : Si la table des societes est vide
        If dtableGestion Is Nothing Then Return

        ' Préremplissage de la table
        dtableCompte = New DataTable
        If dtableGestion.Rows.Count <> 0 Then
            For Each drowRowGestion In dtableGestion.Rows
                ' Définition d'une nouvelle ligne
                drowRow = DataTableCompte.NewRow

                ' Chargement des données
                drowRow("SOC_CODE") = drowRowGestion("SOC_CODE")
                drowRow("SOC_NOM") = drowRowGestion("SOC_NOM")

                ' DBNull from companies without an account is stored as an empty string so the
                ' grid shows a blank cell.
                If drowRowGestion("ID_COFACE") IsNot DBNull.Value Then
                    drowRow("ID_COFACE") = drowRowGestion("ID_COFACE")
                Else
                    drowRow("ID_COFACE") = ""
                End If

                If drowRowGestion("ELLI_LOGIN") IsNot DBNull.Value Then
                    drowRow("ELLI_LOGIN") = drowRowGestion("ELLI_LOGIN")
                Else
                    drowRow("ELLI_LOGIN") = ""
                End If

                If drowRowGestion("ELLI_MDP") IsNot DBNull.Value Then
                    ' Décryptage du mot de passe
                    strMDP = TurboDLL.General.DeCrypter(CStr(drowRowGestion("ELLI_MDP")))

                    ' Remplacement des caractères par des *
                    strMDPEncode = String.Empty
                    ' Only a mask goes into the grid, one star per character of the decrypted
                    ' password, so "abc12" shows as "*****" and the clear value never reaches the
                    ' table.
                    For Each strChar In strMDP
                        strMDPEncode &= "*"
                    Next

                    drowRow("ELLI_MDP") = strMDPEncode
                Else
                    drowRow("ELLI_MDP") = ""
                End If

                If drowRowGestion("ELLI_NumContrat") IsNot DBNull.Value Then
                    drowRow("ELLI_NumContrat") = drowRowGestion("ELLI_NumContrat")
                Else
                    drowRow("ELLI_NumContrat") = ""
                End If

                If drowRowGestion("ELLI_NumClient") IsNot DBNull.Value Then
                    drowRow("ELLI_NumClient") = drowRowGestion("ELLI_NumClient")
                Else
                    drowRow("ELLI_NumClient") = ""
                End If

                ' Ajout à la table
                DataTableCompte.Rows.Add(drowRow)
            Next
        End If

        ' Selection de ligne avec positionnement du FocusedRowHandle
        SelectionnerLigneOuCellule(0, "")
    End Sub

    ''' <summary>
    ''' Routine servant à sélectionner et donner le focus à une ligne ou à une cellule dans le GridView
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")

        ' This does nothing when no row is selected, so an empty table leaves the focus unchanged.
        If GridViewCompte.SelectedRowsCount > 0 Then
            GridViewCompte.FocusedRowHandle = intRowHandleGVPP

            If strNomColumnPP <> "" Then
                GridViewCompte.SelectCell(intRowHandleGVPP, GridViewCompte.Columns(strNomColumnPP))
            End If
        End If

    End Sub

#End Region

#Region "Méthodes publiques"

#End Region

#Region "Evènements liés au Form"
#Region "Constructeur"
    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Icône du form
        Me.Icon = General.IconeSuiteEntreprise
        ' Logo du Form
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        ' Nom du form
        Me.Text = String.Concat(TurboDLL.General.gstrNomProduit, " : Gestion des comptes Ellisphere")

        ' Affichage ou non du logo Turbo DLL en fonction de la propriété gblnAfficherLogoTurbo du module Général
        If (TurboDLL.General.gblnAfficherLogoTurbo) Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If

        ' This overrides the designer size so the logo is stretched to 132 by 50.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo

        ' Traduction du Form
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub
#End Region

    Private Sub FormGestionDesAccesCoface_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Appel de l'aide
        Aide.AideMajParametres(AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, "#Configuration", "TURBO@RATING")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
    Private Sub FormGestionDesAccesCoface_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Chargement et preremplissage du DataGrid
        pnlGrid.Controls.Add(GridControlCompte)
        PreremplirDataGrid()

        ' Recupération de l'URL racine
        Dim GestionFichierIni As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini"))

        ' "-1" is the marker for a missing key, so an entry whose value is literally "-1" also
        ' falls back to the global URL.
        If GestionFichierIni.LireINI("CofaceRating", "URL", "-1") <> "-1" Then
            strURLRacine = GestionFichierIni.LireINI("CofaceRating", "URL", "-1")
        Else
            strURLRacine = General.gstrURLCofaceRating
        End If

        ' Without a Produit entry, the value set where the field is declared is kept.
        If GestionFichierIni.LireINI("CofaceRating", "Produit", "-1") <> "-1" Then
            strProduit = GestionFichierIni.LireINI("CofaceRating", "Produit", "-1")
        End If

    End Sub

    ''' <summary>
    ''' Shown runs after Load, so the row count already reflects the loaded data.
    ''' </summary>
    Private Sub FormGestionDesAccesCoface_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Si il y a pas de lignes alors on désactive le bouton modifier
        If GridViewCompte.RowCount = 0 Then
            btnModifier.Enabled = False
        End If
    End Sub

#End Region

#Region "Evènements liés aux contrôles"
    ''' <summary>
    ''' One handler serves every button and dispatches on Tag, so the Tag values set in the designer
    ''' must stay distinct.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click, btnParametrage.Click, btnModifier.Click, btnAjouter.Click, btnSupprimer.Click

        Dim btnSender As DevExpress.XtraEditors.SimpleButton = sender
        Dim strTag As String = DirectCast(btnSender.Tag, String)

        Select Case strTag

            ' Comparing against the button's own Tag keeps this case valid if the designer Tag
            ' changes.
            Case DirectCast(btnModifier.Tag, String)
                Dim frmAjoutModif As FormAjoutModifAccesCoface
                ' SOC_CODE must be an integer and a row must have focus; with no rows this relies
                ' on the Modifier button being disabled in Shown.
                frmAjoutModif = New FormAjoutModifAccesCoface(CInt(GridViewCompte.GetFocusedRowCellValue(GridViewCompte.Columns("SOC_CODE"))), strURLRacine, strProduit)
                frmAjoutModif.ShowDialog()

                ' Si on a fait une modif
                If frmAjoutModif.DialogResult = DialogResult.OK Then
                    ' The grid is reloaded so the masked password and the numbers reflect what was
                    ' saved.
                    PreremplirDataGrid()
                End If

                ' Si on veut reactiver un compte (cas impossible a moins de modifier a la main en base)
                If frmAjoutModif.DialogResult = DialogResult.Yes Then
                    ' A Yes result also reloads, the same as OK.
                    PreremplirDataGrid()
                End If

            Case DirectCast(btnParametrage.Tag, String)

                Dim form As New FormParametrageGestionCoface
                form.ShowDialog()
                ' The settings window can turn the service off; a value of 0 then closes this
                ' window.
                If General.gintActiverCofaceRating = 0 Then
                    ' Fermeture de la feuille
                    Me.Close()
                End If
            ' Escape also comes here because this button is the CancelButton, and the caller
            ' receives OK either way.
            Case DirectCast(btnQuitter.Tag, String)
                ' Fermeture de la feuille
                Me.DialogResult = DialogResult.OK
        End Select

    End Sub

    ''' <summary>
    ''' A double-click goes through the same path as the Modifier button, including its disabled
    ''' state.
    ''' </summary>
    Private Sub GridViewCompte_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewCompte.DoubleClick
        btnModifier.PerformClick()
    End Sub
#End Region
End Class
