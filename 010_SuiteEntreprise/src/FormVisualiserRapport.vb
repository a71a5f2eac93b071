' Lets the user either open an archived credit report for one company, identified by a name and a
' SIREN, or ask for a new one. On load it picks the archive folder, "Rapports XML" or "Rapports
' JSON" depending on gblnEllisphereFonctionnel, and lists the files whose path contains the SIREN
' in DataTableRapport. When the form closes with OK it passes the choice back through Tag. Tag is
' "1" when a listed report was decrypted and written to a fixed file for the rest of the program,
' and "2" when a new report is wanted.
Imports System.Xml
Imports System.Text
Imports System.IO
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports TurboDLL

Public Class FormVisualiserRapport

   Private DataViewGrid As New DataView
   ''' <summary>
   ''' Created once and reused. It is only attached to the grid the first time no report is found.
   ''' </summary>
   Private lblAucunRapport As New Label
   ''' <summary>
   ''' Empty until the Load handler sets it. RemplirDataGridSelectionRapport reads it, so the grid
   ''' must not be filled before Load.
   ''' </summary>
   Private mstrCheminRepertoireRapport As String = ""
   Private mstrNom As String = ""
   Private mstrSIREN As String = ""
   ''' <summary>
   ''' Only stores the name and SIREN. Labels and the grid are filled later in Load, once these
   ''' values are set.
   ''' </summary>
   Sub New(ByVal strNOM As String, ByVal strSIREN As String)
      InitializeComponent()

      mstrNom = strNOM
      mstrSIREN = strSIREN

      'Attribution de l'icône de Suite Entreprise à la Form
      Me.Icon = General.IconeSuiteEntreprise

      'Attribution du logo de Suite Entreprise au picturebox
      Logo.Image = General.LogoSuiteEntreprise

      LogoEvreRa.Image = General.LogoBandeau

      'AFFICHAGE LOGOS TURBO
      If TurboDLL.General.gblnAfficherLogoTurbo Then
         Me.imgLogoTurbo.Visible = True
      Else
         Me.imgLogoTurbo.Visible = False
      End If
      Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50) 'FICHIER BMP. UTILE CAR CE SIZE L'ÉCRASE SI MODIF VIA PROPRIETES. ATTENTION : RENDU FONCTION DE LA DEF. DE L'ÉCRAN !!!
      Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
      imgLogoTurbo.Image = General.LogoTurbo

      'SUITE ENTREPRISE - Appel de la fonction de traduction
      Dim Form As Control = Me
      ' Passes the whole form so that its controls' captions are translated once the designer has
      ' created them.
      TurboDLL.General.GeneralRechercherControlATraduire(Form)

   End Sub
   ''' <summary>
   ''' Rebuilds the list of archived reports for the current SIREN. It then enables or disables the
   ''' option to choose an existing report.
   ''' </summary>
   Private Sub RemplirDataGridSelectionRapport()

      'OBJET CONTENANT MES DONNEES
      Dim objTable As New DataTable

      'OBJECT DECRIVANT UNE LIGNE DES DONNEES
      Dim objRow As DataRow


      ' Built the same way as mstrCheminRepertoireRapport. It is only used to create the folder
      ' when it is missing; the file scan reads the member field.
      Dim strCheminDossierRapport As String = Nothing 'Chemin + Dossier dans lequel on récupère ou dépose les rapports Ellisphère passés
      If gblnEllisphereFonctionnel = False Then
         strCheminDossierRapport = Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Rapports XML")
      Else
         strCheminDossierRapport = Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Rapports JSON")
      End If
      ' Empties the table before the scan, so calling this again does not duplicate rows.
      Me.DataTableRapport.BeginLoadData()
      Me.DataTableRapport.Clear()
      Me.DataTableRapport.EndLoadData()

      If Directory.Exists(strCheminDossierRapport) = False Then
         Directory.CreateDirectory(strCheminDossierRapport)
      End If

      Me.DataTableRapport.BeginLoadData()

      'Pour chaque fichier présent dans le répertoire
      Dim strFichierRapport As String
      ' Scans only the top level of the folder. Extensions are compared without regard to case.
      For Each strFichierRapport In Directory.GetFiles(mstrCheminRepertoireRapport)
         If StrComp(UCase(System.IO.Path.GetExtension(strFichierRapport)), ".XML", CompareMethod.Text) = 0 OrElse StrComp(UCase(System.IO.Path.GetExtension(strFichierRapport)), ".JS", CompareMethod.Text) = 0 Then
            ' InStr returns the 1-based position, or 0 when absent. The match covers the full
            ' path: for SIREN "123456789", "...\Rapport_123456789.xml" gives a non-zero position
            ' and is listed.
            If InStr(strFichierRapport, mstrSIREN, CompareMethod.Text) Then
               objRow = Me.DataTableRapport.NewRow

               objRow("NOM") = mstrNom
               objRow("SIREN") = mstrSIREN
               ' The file's last write time stands in for the report date.
               objRow("DATE_RAPPORT") = File.GetLastWriteTime(strFichierRapport)
               objRow("CHEMIN_RAPPORT") = strFichierRapport

               Me.DataTableRapport.Rows.Add(objRow)
            End If
         End If
      Next

      Me.DataTableRapport.EndLoadData()

      If Me.DataTableRapport Is Nothing OrElse Me.DataTableRapport.Rows.Count = 0 Then
         lblAucunRapport.Location = New Point(0, 23)
         lblAucunRapport.Size = New Size(Me.GridControlRapport.Width, 20)
         lblAucunRapport.Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
         lblAucunRapport.Text = TurboDLL.General.Traduire("Aucun rapport n'a été récupéré pour ce tiré.")
         ' Without this check, each refill with no results would add the label to the grid again.
         If lblAucunRapport.Parent Is Nothing Then
            Me.GridControlRapport.Controls.Add(lblAucunRapport)
         End If
         lblAucunRapport.Show()
         ' With no report, the user can only ask for a new one.
         Me.radSelectionnerRapport.Enabled = False
      Else
         Me.radSelectionnerRapport.Enabled = True
      End If




   End Sub
   ''' <summary>
   ''' Must set mstrCheminRepertoireRapport before RemplirDataGridSelectionRapport runs, because the
   ''' scan uses that field.
   ''' </summary>
   Private Sub FormRestaurationPointDeRestauration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      If gblnEllisphereFonctionnel = False Then
         mstrCheminRepertoireRapport = Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Rapports XML")
      Else
         mstrCheminRepertoireRapport = Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Rapports JSON")
      End If

      Me.Text = TurboDLL.General.Traduire("Visualisation du Rapport pour : ") & mstrNom & " (" & mstrSIREN & ")"

      lblInfosTire.Text = TurboDLL.General.Traduire("Rapport de ") & mstrNom & " (" & mstrSIREN & ")"

      lblInfoRapports.Text = TurboDLL.General.Traduire("Les rapports archivés : ") & vbNewLine & mstrCheminRepertoireRapport


      'REMPLISSAGE DU DATAGRID
      RemplirDataGridSelectionRapport()

      Me.radSelectionnerRapport.Select()
      Me.radSelectionnerRapport.Focus()

   End Sub
   ''' <summary>
   ''' Runs when btnValider sets DialogResult to OK. Setting e.Cancel keeps the form open after an
   ''' alert, so the user can try again.
   ''' </summary>
   Private Sub FormViualiserRapport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
      Select Case Me.DialogResult
         Case DialogResult.OK
            If Me.radSelectionnerRapport.Checked Then
               'ON SUPPRIME LE FICHIER TEMPORAIRE SI IL EST DEJA PRESENT
               If Me.DataTableRapport.Rows.Count > 0 Then
                  ' Reads the row currently selected in GridViewRapport.
                  Dim drResultat As DataRow = DataGrid1.DataGridRecupererLigneSelectionnee(Me.GridViewRapport)
                  If File.Exists(drResultat("CHEMIN_RAPPORT")) Then
                     ' Set before the copy. A failure while reading or writing would still leave
                     ' "1".
                     Me.Tag = "1"
                     'ON COPIE LE FICHIER CHOISI SOUS UN NOM GÉNÉRIQUE "Rapport.xml" ET ON LE MET 
                     '-	Soit directement dans le dossier de Turbo sous le répertoire de base
                     '-	Soit dans le dossier .NET s'il s'agit du rapport de TurboRating
                     Dim strCompteRenduAUtiliser As String = drResultat("CHEMIN_RAPPORT")
                     Dim CheminEtNomFic As String = Nothing
                     ' Archived files hold encrypted text. They are decrypted here and written out
                     ' as plain text.
                     Dim objStreamReader As New StreamReader(strCompteRenduAUtiliser)
                     'On lit le contenu du fichier 
                     Dim Reponse As String = objStreamReader.ReadToEnd()
                     'Décryptage du fichier
                     Dim strRapport As String = TurboDLL.General.DeCrypter(Reponse)
                     'fermeture du Streamreader
                     objStreamReader.Close()
                     'Si le rapport est JSON
                     If gblnEllisphereFonctionnel Then
                        ' The path differs by format: a fixed JSON file under the startup folder's
                        ' "rapportturborating\data", or "rapport.xml" next to the application.
                        CheminEtNomFic = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "rapportturborating\data\rapport_new_total.json")
                     Else
                        CheminEtNomFic = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "rapport.xml")
                     End If
                     ' Deletes any earlier copy so that only the chosen report is left under the
                     ' generic name.
                     If File.Exists(CheminEtNomFic) Then
                        File.Delete(CheminEtNomFic)
                     End If
                     Dim objStreamWriter As New StreamWriter(CheminEtNomFic, False, System.Text.Encoding.UTF8)
                     objStreamWriter.Write(strRapport)
                     objStreamWriter.Close()
                  Else
                     ' The listed file has disappeared since the scan.
                     Alerte1.AlerteAfficherMessage(8144, "", "", "")
                     e.Cancel = True
                  End If
               Else
                  ' Choosing an existing report while none is listed.
                  Alerte1.AlerteAfficherMessage(8145, "", "", "")
                  e.Cancel = True
               End If
            ElseIf Me.radCreerRapport.Checked Then
               ' No file is written; the caller reads "2" and handles creation.
               Me.Tag = "2"
            End If

         Case DialogResult.Cancel


      End Select


   End Sub
   Private Sub btnValider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValider.Click
      Me.DialogResult = Windows.Forms.DialogResult.OK
   End Sub
   Private Sub FormVisualiserRapport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Enter Then
         ' Makes Enter act like the validate button, so it follows the same closing path.
         Me.btnValider.PerformClick()

      End If

   End Sub
   Private Sub radSelectionnerRapport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radSelectionnerRapport.CheckedChanged
      If Me.radSelectionnerRapport.Checked = True Then
         ' The grid can only be used while "choose a report" is checked.
         Me.GridControlRapport.Enabled = True
      ElseIf Me.radSelectionnerRapport.Checked = False Then
         Me.GridControlRapport.Enabled = False
      End If
   End Sub
   Private Sub DataGridSelectionRapport_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
      ' Double-clicking a row confirms it like the validate button.
      Me.btnValider.PerformClick()
   End Sub
End Class
