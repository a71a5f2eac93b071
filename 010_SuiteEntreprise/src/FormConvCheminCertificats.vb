' Lets the user repoint the certificate paths stored in the authentication, encryption and
' signature config columns of SERV_EBICS_PROFIL from an old folder to a new one. On load, the
' old-path box is filled with the distinct paths found after "PKCS12" in those columns. Each edit
' of that box reruns CalculeNombreOccurences to show how many column matches exist. Nothing is
' written until the form closes with DialogResult OK: the Closing handler recounts, asks for
' confirmation and, only on Yes, calls MAJCertificats, which queues UPDATE statements and runs
' them in one transaction. Any other answer cancels the close so the paths can be corrected.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Public Class FormConvCheminCertificats
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' Icon, logos, header and window title come from shared General and TurboDLL values, and
        ' both texts embed the product name.
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        Me.lblEnTete.Text = "Conversion des chemins de certificats de la " & TurboDLL.General.gstrNomProduit
        Me.Text = TurboDLL.General.gstrNomProduit & " : Utilitaire de remplacement des chemin des certificats EBICS"

        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The Turbo logo is always sized to 132x50 and stretched to fill it, whether or not it is
        ' visible.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Takes the new path first and the old one second, and upper-cases both, so every rewritten
    ''' config value is stored in upper case. It returns whatever ExecuterTransaction returns; the
    ''' Closing handler treats -1 as failure.
    ''' </summary>
    Private Function MAJCertificats(ByVal strCheminActuel As String, ByVal strAncienChemin As String) As Integer
        Dim listeCertificats As DataTable
        Dim strSQL As String = ""
        strCheminActuel = UCase(strCheminActuel)
        strAncienChemin = UCase(strAncienChemin)
        Dim auth, encr, sign, strChemins() As String
        Dim nouvellesAuth, nouvellesEncr, nouvellesSign, strListe As String
        Dim listeRequetes As New List(Of String)
        MAJCertificats = 0
        Dim stSQL As String
        '-stratégie : on sélectionne tous les certificats qui contiennent l'ancien chemin
        stSQL = "SELECT * FROM SERV_EBICS_PROFIL WHERE CERT_AUTH_CONFIG LIKE '%" & TurboDLL.General.CleanSqlArgument(strAncienChemin, True) & "%' OR CERT_ENCR_CONFIG LIKE '%" & TurboDLL.General.CleanSqlArgument(strAncienChemin, True) & "%' OR CERT_SIGN_CONFIG LIKE '%" & TurboDLL.General.CleanSqlArgument(strAncienChemin, True) & "%'"

        ' A row is fetched when any of its three columns contains the old path, so it can also be
        ' rewritten in columns that don't contain it; Replace then leaves those values unchanged
        ' apart from case.
        listeCertificats = TurboDLL.BaseDeDonnees.RecupererDonneesBase(stSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        For Each row As DataRow In listeCertificats.Rows
            auth = UCase(row("CERT_AUTH_CONFIG").ToString)
            encr = UCase(row("CERT_ENCR_CONFIG").ToString)
            sign = UCase(row("CERT_SIGN_CONFIG").ToString)
            'On récupère le chemin d'accès des fichiers
            strChemins = auth.Split(";"c)
            strListe = If(strChemins.Length > 1, strChemins(1), "")


            strChemins = encr.Split(";"c)
            strListe = If(strChemins.Length > 1, strChemins(1), "")

            strChemins = sign.Split(";"c)
            strListe = If(strChemins.Length > 1, strChemins(1), "")
            ' Replace swaps every occurrence of the old path. For example, with old C:\OLD and new
            ' D:\NEW, PKCS12;C:\OLD\A.P12 becomes PKCS12;D:\NEW\A.P12.
            nouvellesAuth = Replace(auth, strAncienChemin, strCheminActuel)
            nouvellesEncr = Replace(encr, strAncienChemin, strCheminActuel)

            nouvellesSign = Replace(sign, strAncienChemin, strCheminActuel)
            ' Each UPDATE matches on the whole previous column value rather than on a row key, so
            ' one statement changes every profile row holding that exact value.
            strSQL = "UPDATE SERV_EBICS_PROFIL SET " & _
              " CERT_AUTH_CONFIG = '" & TurboDLL.General.CleanSqlArgument(nouvellesAuth, True) & "' " & _
              " WHERE CERT_AUTH_CONFIG = '" & TurboDLL.General.CleanSqlArgument(auth, True) & "'"
            listeRequetes.Add(strSQL)
            'Ajout du chemin dans les certificats de cryptage
            strSQL = "UPDATE SERV_EBICS_PROFIL SET " & _
             " CERT_ENCR_CONFIG = '" & TurboDLL.General.CleanSqlArgument(nouvellesEncr, True) & "' " & _
             " WHERE CERT_ENCR_CONFIG = '" & TurboDLL.General.CleanSqlArgument(encr, True) & "'"
            listeRequetes.Add(strSQL)
            ' The signature column is queued only when its value begins with PKCS12, while the
            ' authentication and encryption columns are queued for every fetched row.
            If sign.ToUpper.StartsWith("PKCS12") = True Then
                strSQL = "UPDATE SERV_EBICS_PROFIL SET " & _
                             " CERT_SIGN_CONFIG = '" & TurboDLL.General.CleanSqlArgument(nouvellesSign, True) & "' " & _
                             " WHERE CERT_SIGN_CONFIG = '" & TurboDLL.General.CleanSqlArgument(sign, True) & "'"
                listeRequetes.Add(strSQL)
            End If

        Next
        ' No statement runs inside the loop; all queued statements go to a single
        ' ExecuterTransaction call here.
        MAJCertificats = TurboDLL.BaseDeDonnees.ExecuterTransaction(listeRequetes, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), Nothing)
    End Function

#Region " Procedure "
    ''' <summary>
    ''' Returns True only when GetAttributes succeeds and reports the Directory flag; any exception,
    ''' such as a missing path, yields False.
    ''' </summary>
    Private Shared Function IsDirectory(ByVal path As String) As Boolean
        'Détection d'un chemin
        Try
            Dim attr As System.IO.FileAttributes = System.IO.File.GetAttributes(path)

            Dim res As Boolean = False

            If (attr And System.IO.FileAttributes.Directory) <> 0 Then
                res = True
            End If
            Return res
        Catch e As Exception
            Return False
        End Try
    End Function
#End Region 'Procedure

#Region "Procedures d'événement"
    ''' <summary>
    ''' Records help parameters through Aide.AideMajParametres, then forwards the request to the
    ''' main form's help handler.
    ''' </summary>
    Private Sub FormConvOpeBancaire_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Aide.AideMajParametres("-1", "", "CONV_CARTE_PARAM")
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
    ''' <summary>
    ''' Every change to the old-path text, whether typed, picked from the list or set by the browse
    ''' button, reruns the three counting queries.
    ''' </summary>
    Private Sub txtAncienRepertoireCertificats_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAncienRepertoireCertificats.EditValueChanged
        CalculeNombreOccurences()
    End Sub
    ''' <summary>
    ''' Scans all three columns of every profile row. Only values containing PKCS12 contribute a
    ''' path, and the list is cleared first so it offers only paths present in the database.
    ''' </summary>
    Private Sub FormConvOpeBancaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim strSQL As String = "SELECT CERT_AUTH_CONFIG, CERT_ENCR_CONFIG, CERT_SIGN_CONFIG" & _
                                " FROM SERV_EBICS_PROFIL"
        dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        If dt IsNot Nothing Then
            txtAncienRepertoireCertificats.Properties.Items.Clear()
            Dim strChemins As New List(Of String)
            For Each row As DataRow In dt.Rows

                Dim strChemin As String = ""
                For i As Integer = 0 To 2 Step 1
                    If row.IsNull(i) = False AndAlso row(i).ToString.Contains("PKCS12") Then
                        strChemin = row(i).ToString
                        ' Takes the text between "PKCS12" plus one separator character and the
                        ' next ";". For example, "PKCS12;C:\CERTS;X" gives start 0+6+1 = 7 and
                        ' length 15-0-6-1 = 8, so "C:\CERTS". If no ";" follows, the path runs
                        ' to the end of the value.
                        Dim intFin As Integer = strChemin.IndexOf(";", strChemin.IndexOf("PKCS12") + "PKCS12".Length + 1)
                        If intFin = -1 Then intFin = strChemin.Length
                        strChemin = strChemin.Substring(strChemin.IndexOf("PKCS12") + "PKCS12".Length + 1, intFin - CDbl(strChemin.IndexOf("PKCS12").ToString) - "PKCS12".Length - 1)
                        ' A path shared by several columns or profiles is listed once.
                        If strChemins.Contains(strChemin) = False Then
                            strChemins.Add(strChemin)

                            txtAncienRepertoireCertificats.Properties.Items.Add(strChemin)
                        End If

                    End If
                Next

            Next
        End If

    End Sub


    ''' <summary>
    ''' Runs one LIKE query per column and sums the row counts, so the total counts column matches,
    ''' not profiles: a profile whose AUTH and ENCR both hold the path adds 2. With an empty box it
    ''' returns -1 without querying.
    ''' </summary>
    Private Function CalculeNombreOccurences() As Integer
        Dim total As Integer = 0
        Dim listeCertificats As DataTable
        Dim strSQL As String
        'On calcule le nombre d'occurences
        If txtAncienRepertoireCertificats.Text.Length = 0 Then
            txtOccurences.Text = "Aucune occurence trouvée"
            Return -1
        End If
        Dim texte() As String = {"AUTH", "ENCR", "SIGN"}

        For Each d As String In texte
            strSQL = "SELECT * FROM SERV_EBICS_PROFIL WHERE CERT_" & d & "_CONFIG LIKE '%" & TurboDLL.General.CleanSqlArgument(txtAncienRepertoireCertificats.Text, True) & "%'"
            listeCertificats = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

            total += listeCertificats.Rows.Count
        Next
        ' The Integer total is converted to Boolean, so any nonzero count takes the first branch.
        If total Then
            txtOccurences.Text = total & " Occurence(s) trouvée(s)"
        Else
            txtOccurences.Text = "Aucune occurence trouvée"
        End If
        Return total
    End Function
    ''' <summary>
    ''' Opens the folder dialog at the typed folder when it exists, otherwise at the application
    ''' folder.
    ''' </summary>
    Private Sub btnParcourirAncien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirAncien.Click


        'Détection du chemin des certificats et appel à l'explorer windows
        If System.IO.Directory.Exists(txtAncienRepertoireCertificats.Text) Then
            FolderBrowserDialog.SelectedPath = txtAncienRepertoireCertificats.Text
        Else
            FolderBrowserDialog.SelectedPath = My.Application.Info.DirectoryPath
        End If
        FolderBrowserDialog.Description = "Sélectionnez l'ancien chemin des certificats."

        If FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Setting the text changes the edit value, so the occurrence count is refreshed; the
            ' chosen folder is then passed to SaveSaisieSemiAuto.
            txtAncienRepertoireCertificats.Text = FolderBrowserDialog.SelectedPath
            General.SaveSaisieSemiAuto(txtAncienRepertoireCertificats)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same start-folder rule as the old-path button, but the chosen folder is neither
    ''' counted nor passed to SaveSaisieSemiAuto.
    ''' </summary>
    Private Sub btnParcourirNouveau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirNouveau.Click
        'Détection du chemin des certificats et appel à l'explorer windows
        If System.IO.Directory.Exists(txtNouveauRepertoireCertificats.Text) Then
            FolderBrowserDialog.SelectedPath = txtNouveauRepertoireCertificats.Text
        Else
            FolderBrowserDialog.SelectedPath = My.Application.Info.DirectoryPath
        End If
        FolderBrowserDialog.Description = "Sélectionnez le nouveau chemin des certificats"

        If (FolderBrowserDialog.ShowDialog() = DialogResult.OK) Then
            txtNouveauRepertoireCertificats.Text = FolderBrowserDialog.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Runs on every close but acts only when DialogResult is OK; any other close passes through
    ''' untouched.
    ''' </summary>
    Private Sub ConversionCheminCertificats(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim strBaseDeDonnees As String
        Dim oResultat As MsgBoxResult
        Dim strAncienRepertoireCertificats As String
        Dim strNouveauRepertoireCertificats As String
        Dim sequence As Integer
        strBaseDeDonnees = ""
        sequence = 0
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Dim listeClients As New DataTable
            Try
                strAncienRepertoireCertificats = txtAncienRepertoireCertificats.Text
                strNouveauRepertoireCertificats = txtNouveauRepertoireCertificats.Text
                ' Recomputes the count from the current text so the confirmation shows an
                ' up-to-date number. An empty box returns -1, which leads to message 5923.
                sequence = CalculeNombreOccurences()
                If sequence > 0 Then
                    oResultat = Alerte1.AlerteAfficherMessage(6957, sequence.ToString, "", "")
                Else
                    oResultat = Alerte1.AlerteAfficherMessage(5923, "", "", "")
                End If
                If oResultat = MsgBoxResult.Yes Then
                    sequence = MAJCertificats(strNouveauRepertoireCertificats, strAncienRepertoireCertificats)
                    ' A -1 result is reported as a conversion error, and any other value is shown
                    ' through message 1128; in both cases the form then closes.
                    If sequence <> -1 Then
                        oResultat = Alerte1.AlerteAfficherMessage(1128, sequence.ToString, "", "")
                    Else
                        oResultat = Alerte1.AlerteAfficherMessage(8149, "Erreur lors de la conversion", "", "")
                    End If

                Else
                    ' Keeps the form open when the user does not confirm.
                    e.Cancel = True
                End If
            Catch ex As Exception
                ' An exception is reported, but it does not cancel the close.
                Alerte1.AlerteAfficherMessage(8149, ex.Message, "", "")


            End Try


        End If


    End Sub
#End Region 'Procedures d'événement

End Class
