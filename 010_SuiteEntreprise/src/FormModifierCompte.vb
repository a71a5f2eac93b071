' Shows a dialog for choosing a company and one of its bank domiciliation accounts, or for ticking
' a box for unattached entries. The caller reads the choice from the public SocCode and DosCode
' fields after DialogResult OK. On load the company list is filled first, and its selection sets
' SocCode. The account list is then filled for that company, and each later company change refills
' it. When profile management is on, both queries are narrowed to the company/account pairs stored
' in the current user's profile.
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors

Public Class FormModifierCompte
    ''' <summary>
    ''' SocCode also feeds the account query through Val, so an empty or non-numeric value filters
    ''' on company 0.
    ''' </summary>
    Public SocCode As String = String.Empty
    Public DosCode As String = String.Empty
    Private DataTableSoc As New DataTable
    Private DataTableDom As New DataTable

   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
      If chkEcrituresNonRattachees.Checked Then
         ' Both codes become the string "-1" here, which marks unattached entries for the caller
         ' instead of a real company and account.
         SocCode = -1
         DosCode = -1
         DialogResult = Windows.Forms.DialogResult.OK
      Else
         If cboSocieteImport.Text = "" Then
            XtraMessageBox.Show("Veuillez renseigner la société", "Renseigner la société", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
         End If
         If cboCompteExport.Text = "" Then
            XtraMessageBox.Show("Veuillez renseigner le compte", "Renseigner la société", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
         End If

         ' If SelectedValue is a DataRowView rather than a scalar, the conversion to String
         ' throws, and the Catch takes the first column of the row instead; for the company query
         ' that column is SOC_CODE.
         Try
            SocCode = cboSocieteImport.SelectedValue
         Catch
            Dim i As Integer = -1
            If cboSocieteImport.Items.Count > 0 Then
               Dim rowView As System.Data.DataRowView = cboSocieteImport.SelectedValue
               SocCode = rowView(0).ToString
            End If
         End Try

         Try
            DosCode = cboCompteExport.SelectedValue
         Catch
            Dim rowView As System.Data.DataRowView = cboCompteExport.SelectedValue
            DosCode = rowView(0).ToString
         End Try
         DialogResult = Windows.Forms.DialogResult.OK
      End If
   End Sub

   Private Sub FormModifierCompte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      Icon = IconeSuiteEntreprise
      'Remplir les cbo
      Call Remplir_CboSociete()
      ' This call must follow Remplir_CboSociete, because the account query reads the SocCode that
      ' the company fill has just set.
      Call Remplir_CboCompte()

      If cboCompteExport.Items.Count = 0 Then
         cboCompteExport.Enabled = False
      Else
         cboCompteExport.Enabled = True
      End If

      If cboSocieteImport.Items.Count = 0 Then
         cboSocieteImport.Enabled = False
      Else
         cboSocieteImport.Enabled = True
      End If
   End Sub

   Private Sub chkEcrituresNonRattachees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEcrituresNonRattachees.CheckedChanged
      If chkEcrituresNonRattachees.Checked Then
         cboCompteExport.Enabled = False
         cboSocieteImport.Enabled = False
      Else
         cboCompteExport.Enabled = True
         cboSocieteImport.Enabled = True
      End If
   End Sub

   Private Sub Remplir_CboCompte()
      Dim myDs As DataSet
      Dim TableName As String = "DOMICILIATION_SOCIETE"
      myDs = New DataSet("DOM")
      ' RIB is built by concatenating the bank, branch, account and key columns, and only accounts
      ' of the current SocCode are selected.
      Dim requete As String = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM " _
      & "DOMICILIATION_SOCIETE WHERE SOC_CODE = " & Val(SocCode)
      Dim sAnd As Integer = 1
      Dim Ind_PROFIL As Integer = RecupIndexProfils(gstrNomUtilisateurProfilEnCours)

      If Ind_PROFIL <> -1 Then
         Dim P As PROFILS = PROFILSCollection(Ind_PROFIL)

         ' Here the restriction depends on the global gblnRestreindreSociete, whereas the company
         ' list checks the profile's own RESTREINDRE_SOCIETES_COMPTES flag.
         If DeCrypter(GESTION_DES_PROFILS) = "oui" Then
            If gblnRestreindreSociete Then
               requete += " AND ( "
               For i As Integer = 0 To P.objLISTE_SOCIETES_COMPTES.Count - 1
                  Dim SocCode2 As String = P.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                  Dim DosCode2 As Integer = P.objLISTE_SOCIETES_COMPTES(i).DOS_CODE.ToString
                  ' sAnd is 1 only until the first pair is written, so only later pairs get an OR
                  ' prefix. For pairs (1,3) and (2,5) the clause becomes "AND ( (SOC_CODE = 1 AND
                  ' DOS_CODE = 3) OR (SOC_CODE = 2 AND DOS_CODE = 5) )".
                  If sAnd = 1 Then
                     requete &= " (SOC_CODE = " & SocCode2 & " AND DOS_CODE = " & DosCode2 & ") "
                     sAnd = 0
                  Else
                     requete &= " OR (SOC_CODE = " & SocCode2 & " AND DOS_CODE = " & DosCode2 & ") "
                  End If
               Next
               ' An empty profile list leaves sAnd at 1, and "1 = 0" then closes the parentheses
               ' with a condition that returns no rows.
               If sAnd = 1 Then requete &= " 1 = 0 "
               requete += " ) "
            End If
         End If
      End If

      requete += " ORDER BY DOS_INTITULE ASC;"

      Try
         DataTableDom = Nothing
         DataTableDom = RecupererDonneesBase(requete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
         ' The old binding is cleared first, so a company with no accounts leaves the combo empty
         ' rather than showing the previous company's accounts.
         cboCompteExport.DataSource = Nothing
         If Not DataTableDom Is Nothing AndAlso DataTableDom.Rows.Count <> 0 Then
            cboCompteExport.DataSource = DataTableDom
            cboCompteExport.ValueMember = "DOS_CODE"
            cboCompteExport.DisplayMember = "DOS_INTITULE"
            ' After binding, DosCode holds the code of the first account in name order.
            DosCode = cboCompteExport.SelectedValue
         End If

      Catch ex As Exception
         XtraMessageBox.Show("Une erreur inconnue s'est produite dans Remplir_CboCompte. Détail : " & _
                             vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Finally
         ' This runs in Finally, so the combo is disabled whenever it ended up empty, including
         ' after a query error.
         If cboCompteExport.Items.Count = 0 Then
            cboCompteExport.Enabled = False
         Else
            cboCompteExport.Enabled = True
         End If
      End Try
   End Sub

   Private Sub Remplir_CboSociete()
      Dim myDs As DataSet
      Dim TableName As String = "SOCIETE"
      myDs = New DataSet("SOC")
      Dim requete As String = "SELECT societe.SOC_CODE, societe.SOC_NOM FROM societe "

      Dim Ind_PROFIL As Integer = RecupIndexProfils(gstrNomUtilisateurProfilEnCours)

      If Ind_PROFIL <> -1 Then
         Dim P As PROFILS = PROFILSCollection(Ind_PROFIL)
         Dim encours As Integer = 1
         If DeCrypter(GESTION_DES_PROFILS) = "oui" Then
            If P.RESTREINDRE_SOCIETES_COMPTES Then
               ' Each company code is followed by ", " and the trailing separator is removed at
               ' the end. Codes 4 and 7 give "WHERE SOC_CODE IN (4, 7 )".
               requete += " WHERE SOC_CODE IN ("
               For i As Integer = 0 To P.objLISTE_SOCIETES_COMPTES.Count - 1
                  Dim SocCode1 As String = P.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                  requete += SocCode1 + ", "
               Next
               ' With no companies in the profile, the list becomes IN (NULL), which matches no
               ' row.
               If P.objLISTE_SOCIETES_COMPTES.Count = 0 Then requete += "NULL, "
               requete = requete.Remove(requete.Length - 2, 2)
               requete += " ) "
            End If
         End If
      End If

      requete += " ORDER BY societe.SOC_NOM ASC;"

      Try
         DataTableSoc = Nothing
         DataTableSoc = RecupererDonneesBase(requete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
         If Not DataTableSoc Is Nothing AndAlso DataTableSoc.Rows.Count <> 0 Then
            cboSocieteImport.DataSource = DataTableSoc
            cboSocieteImport.ValueMember = "SOC_CODE"
            cboSocieteImport.DisplayMember = "SOC_NOM"
            ' This assignment gives SocCode its initial value, which the account fill that follows
            ' on load relies on.
            SocCode = cboSocieteImport.SelectedValue
         End If

      Catch ex As Exception
         XtraMessageBox.Show("Une erreur inconnue s'est produite dans Remplir_CboSociete. Détail : " & _
                             vbCrLf & vbCrLf & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cboSocieteImport_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSocieteImport.SelectedIndexChanged
      Try
         ' Every company change updates SocCode the same way as the OK button does, then reloads
         ' the accounts for the new company.
         SocCode = cboSocieteImport.SelectedValue
      Catch
         Dim rowView As System.Data.DataRowView = cboSocieteImport.SelectedValue
         SocCode = rowView(0).ToString
      End Try
      Call Remplir_CboCompte()
   End Sub

   Private Sub FormModifierCompte_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
      ' The help topic node and parameters are set before the request is handed to the main form's
      ' help handler.
      gstrNoeudSelectionne = ModuleReleve.REL_INTEGRATION_ECRITURES_COMPTABLES
      AideMajParametres("-1", "#Deplacer", "REL_INTEGRATION_ECRITURES_COMPTABLES")
      gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
   End Sub
End Class
