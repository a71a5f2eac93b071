' Lets the user move stored bank operation file paths from an old directory to a new one by
' rewriting the NOM_FICHIER prefix in the OPERATION table. The two browse buttons fill the old and
' new path boxes, and Load supplies defaults. All the work happens when the form closes with an OK
' result. The Closing handler normalizes both paths and counts the rows that match the old prefix.
' After the user confirms, it calls MAJOperationBancaire to run the update.
Imports TurboDLL
Imports TurboDLL.General
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Windows.Forms
Imports System.IO

Public Class FormConvOpeBancaire

    Public Sub New()
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        lblEnTete.Text = "Conversion des opérations bancaires de la " & gstrNomProduit
        LabelControl2.Text = "Nouveau chemin des opérations ou répertoire actuel de la " & gstrNomProduit
        Me.Text = gstrNomProduit & " : Conversion des opérations bancaires"
        FolderBrowserDialog.Description = "Sélectionnez l'ancien chemin des opérations à remplacer ou l'ancien répertoire de la " & gstrNomProduit & " : "
        FolderBrowserDialog.Description = "Sélectionnez le nouveau chemin des opérations ou le nouveau répertoire d'installation de la " & gstrNomProduit & " : "

        ' The Turbo logo is shown only when the global flag is set, and it is always resized and
        ' stretched to 132×50.
        If gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Replaces the leading strAncienChemin.Length characters of each matching NOM_FICHIER with the
    ''' uppercased new path and keeps the tail. For example, with old prefix "C:\Program
    ''' Files\SE2005\" (24 characters), "C:\Program Files\SE2005\OPE\a.txt" becomes the new path
    ''' followed by "OPE\a.txt". Single quotes are doubled so that the paths stay valid SQL
    ''' literals.
    ''' </summary>
    Private Function MAJOperationBancaire(ByVal strCheminActuel As String, ByVal strAncienChemin As String) As Integer
        Dim lngNbrOpeMAJ As Integer
        Dim strREQ As String

        strREQ = ""
        strREQ = "UPDATE OPERATION SET NOM_FICHIER = '" & strCheminActuel.ToUpper.Replace("'", "''") & "' & Right(NOM_FICHIER, Len(NOM_FICHIER) - " _
                & strAncienChemin.Length & ") WHERE LEFT(NOM_FICHIER, " & strAncienChemin.Length & ") = '" & strAncienChemin.Replace("'", "''") & "';"

        ' The count returned here is shown to the user by the Closing handler after the update.
        lngNbrOpeMAJ = BaseDeDonnees.ExecuterRequete(strREQ, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, True, -1, Nothing)
        Return lngNbrOpeMAJ
    End Function

    Private Sub FormConvOpeBancaire_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Call Aide.AideMajParametres("-1", "", "CONV_CARTE_PARAM")
        Call gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' The old path defaults to a fixed install folder, and the new path defaults to the running
    ''' application's folder.
    ''' </summary>
    Private Sub FormConvOpeBancaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtAncienRepertoireSE2005.Text = "C:\Program Files\SE2005"
        txtNouveauRepertoireSE2005.Text = My.Application.Info.DirectoryPath
    End Sub

    ''' <summary>
    ''' Opens the folder dialog on the current text when that folder exists, otherwise on the
    ''' application folder. The shared dialog's Description is reset on each click because both
    ''' browse buttons use the same dialog.
    ''' </summary>
    Private Sub btnParcourirAncien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirAncien.Click
        If Directory.Exists(txtAncienRepertoireSE2005.Text) Then
            FolderBrowserDialog.SelectedPath = txtAncienRepertoireSE2005.Text
        Else
            FolderBrowserDialog.SelectedPath = My.Application.Info.DirectoryPath
        End If

        FolderBrowserDialog.Description = "Sélectionnez l'ancien chemin des opérations à remplacer ou l'ancien répertoire de la " & gstrNomProduit & " : "

        If FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtAncienRepertoireSE2005.Text = FolderBrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub btnParcourirNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirNouveau.Click
        If Directory.Exists(txtNouveauRepertoireSE2005.Text) Then
            FolderBrowserDialog.SelectedPath = txtNouveauRepertoireSE2005.Text
        Else
            FolderBrowserDialog.SelectedPath = My.Application.Info.DirectoryPath
        End If

        FolderBrowserDialog.Description = "Sélectionnez le nouveau chemin des opérations ou le nouveau répertoire d'installation de la " & gstrNomProduit & " : "

        If FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtNouveauRepertoireSE2005.Text = FolderBrowserDialog.SelectedPath
        End If

    End Sub


    ''' <summary>
    ''' Runs only for an OK close. Answering anything other than Yes sets e.Cancel, which keeps the
    ''' form open so the user can adjust the paths. An exception is reported, but it does not cancel
    ''' the close.
    ''' </summary>
    Private Sub FormConvOpeBancaire_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = DialogResult.OK Then

            Dim strREQ As String = ""
            Dim lngNbrLignes As Integer = 0
            Dim dtDonnees As New DataTable
            Dim mtrg As VB.MsgBoxResult
            Dim strAncienChemin As String
            Dim strNouveauRepertoire As String
            Dim strAncienRepertoire As String
            Dim strFullPath As String
            Dim strFileName As String

            Try

                ' Forcing a trailing backslash keeps the prefix test from also matching sibling
                ' folders, such as SE2005X. It also makes GetFileName return an empty string, so
                ' the Substring below keeps the whole normalized path.
                If txtAncienRepertoireSE2005.Text.EndsWith("\") = False Then txtAncienRepertoireSE2005.Text &= "\"
                If txtNouveauRepertoireSE2005.Text.EndsWith("\") = False Then txtNouveauRepertoireSE2005.Text &= "\"

                ' GetFullPath resolves relative segments, so the prefix compared in SQL is an
                ' absolute path ending in a backslash.
                strFullPath = IO.Path.GetFullPath(txtAncienRepertoireSE2005.Text)
                strFileName = Path.GetFileName(txtAncienRepertoireSE2005.Text)
                strAncienChemin = strFullPath.Substring(0, strFullPath.Length - strFileName.Length)

                strFullPath = IO.Path.GetFullPath(txtNouveauRepertoireSE2005.Text)
                strFileName = Path.GetFileName(txtNouveauRepertoireSE2005.Text)
                strNouveauRepertoire = strFullPath.Substring(0, strFullPath.Length - strFileName.Length)

                strREQ = "SELECT * FROM OPERATION WHERE LEFT(NOM_FICHIER, " & strAncienChemin.Length & ") = '" & strAncienChemin.Replace("'", "''") & "';"
                dtDonnees = BaseDeDonnees.RecupererDonneesBase(strREQ, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

                ' A null or empty result falls back to a different message without a count. The
                ' user's answer to that message still decides whether the update runs.
                If Not IsNothing(dtDonnees) AndAlso dtDonnees.Rows.Count > 0 Then
                    lngNbrLignes = dtDonnees.Rows.Count
                    mtrg = Alerte1.AlerteAfficherMessage(6929, lngNbrLignes.ToString, "", "")
                Else
                    mtrg = Alerte1.AlerteAfficherMessage(5909, "", "", "")
                End If

                If mtrg = VB.MsgBoxResult.Yes Then
                    lngNbrLignes = MAJOperationBancaire(strNouveauRepertoire, strAncienChemin)
                    mtrg = Alerte1.AlerteAfficherMessage(1128, lngNbrLignes.ToString, "", "")
                Else
                    e.Cancel = True
                End If

            Catch ex As Exception
                Alerte1.AlerteAfficherMessage(8149, ex.Message, "", "")
            End Try

        End If

    End Sub

End Class
