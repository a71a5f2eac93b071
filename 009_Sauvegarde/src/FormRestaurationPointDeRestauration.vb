Imports System.IO
Public Class FormRestaurationPointDeRestauration
    Inherits DevExpress.XtraEditors.XtraForm


    Dim lblAucunPointDeRestauration As New Label() 'Peut être affiche element ou il n'y a pas de point de restauration disponible

#Region "Constructeur"
    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = Logo.IconeSuiteEntreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau
        If Logo.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' This overrides the designer size. StretchImage scales any logo to 132x50.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Logo.LogoTurbo
    End Sub
#End Region

#Region "Fonctions"
    Private Sub RemplirDataGridPointDeRestauration()
        Dim dtstTemp As New DataTable()
        Dim objDataRow As DataRow
        Dim strdestination As String
        Dim strprofil As String

        'Vidage du set et du datagrid (pas d'autre solution trouvée !!!)
        DataTablePointDeRestauration.BeginLoadData()        'I had to do this because I was calling it earlier, I need a solid way to clear a subtable.
        DataTablePointDeRestauration.Clear()                'Clears all rows.
        DataTablePointDeRestauration.EndLoadData()          'Without this I cannot re-add rows to a cleared sub table.
        ' Every path from here must reach EndDataUpdate, or the grid stays frozen and shows none
        ' of the new rows.
        gvPointDeRestauration.BeginDataUpdate()             'Start to disable painting (redraw) of the grid.
        Try

        'Récupération de toutes les sauvegardes .zip dans le répertoire de sauvegarde auto
        Dim listSauvegardes() As String = Directory.GetFiles(LanceurSauvegarde.gstrCheminRepertoireSauvegardeAuto)

        'Test de la validité des fichiers sauvegardes
        For Each strChaqueSauvegarde As String In listSauvegardes
            'Si c'est un fichier .ZIP Et que c'est un fichier sauvegarde valide
            If StrComp(UCase(System.IO.Path.GetExtension(strChaqueSauvegarde)), ".ZIP", CompareMethod.Text) = 0 _
                AndAlso LanceurSauvegarde.VerificationFichierSauvegarde(strChaqueSauvegarde) Then

                Dim Fichier As New ZipClass(strChaqueSauvegarde, "")
                'Récupération de toutes les clé du registre relative au BPeuro de la sauvegarde
                strprofil = Fichier.RecupererNomProfilDuBPEuroDansLaSauvegarde()
                strdestination = Fichier.RecupererCheminDonneesDuConfigDansLaSauvegarde(strprofil)
                'Si clé du chemin des données trouvé (donc :=> Sauvegarde correcte)
                If strdestination IsNot Nothing Then
                    'Récupérer le nom du fichier de sauvegarde
                    objDataRow = DataTablePointDeRestauration.NewRow() 'Create a new row.
                    objDataRow.Item("DESTINATION") = strdestination 'Set the individual columns.
                    ' The date is the archive file's last write time, not a value read from inside
                    ' it. The grid sorts on DATE descending, so copying or touching an archive
                    ' moves it up the list.
                    objDataRow.Item("DATE") = File.GetLastWriteTime(strChaqueSauvegarde) 'Set the individual columns.
                    objDataRow.Item("PROFIL") = strprofil
                    'Test si la sauvegarde est valide
                    'Si la validité est bonne
                    If Fichier.VerificationValiditeDeLaSauvegarde() Then
                        objDataRow.Item("SAUVEGARDE_VALIDE") = True
                        objDataRow.Item("CHEMIN_SAUVEGARDE") = strChaqueSauvegarde
                    Else
                        ' Invalid archives are still listed, flagged False, so that the Closing
                        ' check can refuse them with a message instead of hiding them.
                        objDataRow.Item("SAUVEGARDE_VALIDE") = False
                        objDataRow.Item("CHEMIN_SAUVEGARDE") = strChaqueSauvegarde
                    End If
                    DataTablePointDeRestauration.Rows.Add(objDataRow) 'Add the row to the collection of rows.
                End If
            End If
        Next
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Impossible de lire les points de restauration : " & ex.Message, "Points de restauration", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            gvPointDeRestauration.EndDataUpdate()               'Enable painting and show added rows.
        End Try

        'Si aucun point de restauration trouvé
        If DataTablePointDeRestauration Is Nothing OrElse DataTablePointDeRestauration.Rows.Count = 0 Then
            lblAucunPointDeRestauration.Location = New Point(0, 25)
            lblAucunPointDeRestauration.Size = New Size(gcPointDeRestauration.Width, 20)
            lblAucunPointDeRestauration.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            ' The label joins the grid's controls only once, so a second fill does not add it
            ' twice.
            If lblAucunPointDeRestauration.Parent Is Nothing Then
                gcPointDeRestauration.Controls.Add(lblAucunPointDeRestauration)
            End If
            lblAucunPointDeRestauration.Show()
            ' With no rows, Suivant is the only way to OK, so disabling it keeps OK from being
            ' reached on an empty list.
            btnSuivant.Enabled = False
        Else
            btnSuivant.Enabled = True
        End If
    End Sub

    Function DataGridRecupererLigneSelectionnee() As System.Data.DataRow
        DataGridRecupererLigneSelectionnee = gvPointDeRestauration.GetDataRow(gvPointDeRestauration.FocusedRowHandle)
    End Function
#End Region

#Region "Evènements"
    Private Sub FormRestaurationPointDeRestauration_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/Sauvegarde_restauration.htm")
        hlpevent.Handled = True
    End Sub


    Private Sub FormRestaurationPointDeRestauration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAucunPointDeRestauration.Hide()
        RemplirDataGridPointDeRestauration()
    End Sub

    Private Sub FormRestaurationPointDeRestauration_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'Selection du point de restauration
                Dim LigneSelectionnee As DataRow = DataGridRecupererLigneSelectionnee()

                ' Si un point de restauration est sélectionné et valide
                If Not LigneSelectionnee Is Nothing AndAlso DirectCast(LigneSelectionnee("SAUVEGARDE_VALIDE"), Boolean) Then
                    ' These two values are set only when OK passes the check. Retry (Précédent)
                    ' and Cancel close without touching them.
                    LanceurSauvegarde.gstrNomFichierSauvegarde = CStr(LigneSelectionnee("CHEMIN_SAUVEGARDE"))
                    LanceurSauvegarde.gstrCheminRepertoireDonnees = CStr(LigneSelectionnee("DESTINATION"))
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Le point de restauration sélectionné n'est pas valide. Veuillez en choisir un autre.", "Point de restauration non valide", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Abort, Windows.Forms.DialogResult.Retry
                'Rien
            Case Else
                'Rien
        End Select
    End Sub

    Private Sub DataGridPointDeRestauration_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcPointDeRestauration.DoubleClick
        btnSuivant.PerformClick()
    End Sub

    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        ' Answering No leaves DialogResult unset, so the form stays open. Setting OK closes the
        ' form and runs the Closing check.
        If DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Le point de restauration sélectionné va être restauré. Voulez-vous continuer ?", "Confirmation de la restauration", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

#End Region

End Class
