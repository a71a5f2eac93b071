' Detects whether the account form's controls differ from the values held in donnees, and reports
' for each option group what was changed or newly ticked. It also fills the country combos from
' the PAYS and DEVISE tables, pre-fills a new account from CAMT053 integration values, and loads
' the company lookup. The three Test functions build the same 39-value snapshot of the controls,
' so donnees must follow the same index order. In that snapshot, checkboxes appear as
' "True"/"False" text and the three account numbers are trimmed. RemplirComboPays loads
' objTableCodesPays and must run before RemplirComboPaysSwift. Both fill routines clear
' blnActiverEventCboSelectChanged while rebinding and set it back afterwards.
Imports TurboDLL
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraReports.UI

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True at the first index where the on-screen value differs from donnees, and False if
    ''' none differs. An option's fields are compared only while its checkbox is ticked, but the
    ''' checkbox itself is always compared. So edits in the fields of an unticked option are
    ''' ignored, while ticking or unticking it is still detected.
    ''' </summary>
    Private Function TestModificationChamps() As Boolean
        Dim intI As Int32
        Dim strIbanComplete As String
        Dim strIbanFraisComplet As String
        Dim strIbanDebiterComplet As String

        ' Trimmed so that trailing spaces in the assembled account numbers do not register as a
        ' change.
        strIbanComplete = RecupererIbanBban().Trim()
        strIbanFraisComplet = RecupererIbanBbanFrais().Trim()
        strIbanDebiterComplet = RecupererIbanBbanDebiter().Trim()
        ' Index layout shared with donnees and the other two Test functions: 0-14 account and
        ' charges-account fields, 15-19 chkVirInt and its fields, and 20-22 statement, overdraft
        ' and file name. Then come 23-30 for Swift and the debit account, followed by pairs 31-32
        ' SCT, 33-34 SDD, 35-36 SMR and 37-38 SDD B2B, each checkbox first. Combo SelectedValue
        ' objects are converted to String here.
        Dim donneesFromInterface() As String = {txtIntitule.Text, cbosBanque.Text, _
                                cboCodePaysBanque.SelectedValue, txtAdresse1.Text, _
                                txtAdresse2.Text, txtAdresse3.Text, txtBIC.Text, txtnumFax.Text, _
                                cboDevise.SelectedValue, radBBAN.Checked.ToString, strIbanComplete, cbosCompteFrais.Text, cboDeviseFrais.SelectedValue, _
                                radBBANFrais.Checked.ToString, strIbanFraisComplet, chkVirInt.Checked.ToString, txtVirInt.Text _
                                , cboTypeRemise.SelectedValue, blnVerrueNBP.ToString, blnVerrueAncNorme.ToString _
                                , chkReleve.Checked.ToString _
                                , txtMontantDecouvert.getMontant _
                                , txtNomFichier.Text, chkSwift.Checked.ToString, txtSwift.Text, cboTypeRemiseSwift.SelectedValue, _
                                 cbosBanqueDebiter.Text, txtBICDebiter.Text, cboCodePaysDebiter.SelectedValue _
                                , cboDeviseDebiter.SelectedValue, strIbanDebiterComplet, ChkSCT.Checked.ToString, txtSCT.Text, chkSDD.Checked.ToString _
                                , txtSDD.Text, chkSMR.Checked.ToString, txtSEPAmailICQX.Text, chkSDD_B2B.Checked.ToString, txtSDDB2B.Text}

        For intI = 0 To 14
            If donnees(intI) <> donneesFromInterface(intI) Then
                Return True
            End If

        Next
        If donnees(15) <> donneesFromInterface(15) Then
            Return True
        End If
        ' Indices 16-19 (txtVirInt, cboTypeRemise and the two blnVerrue flags) count only while
        ' chkVirInt is ticked.
        If chkVirInt.Checked = True Then
            For intI = 16 To 19
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next
        End If


        ' Statement checkbox, overdraft amount and file name are compared whatever options are
        ' ticked.
        For intI = 20 To 22
            If donnees(intI) <> donneesFromInterface(intI) Then
                Return True
            End If

        Next

        If donnees(23) <> donneesFromInterface(23) Then
            Return True
        End If
        ' The Swift group 24-30 includes the whole debit account (bank, BIC, country, currency,
        ' trimmed number), so none of these counts while chkSwift is unticked.
        If chkSwift.Checked = True Then
            For intI = 24 To 30
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next

        End If

        ' The remaining groups follow one pattern: the checkbox index is always compared, and the
        ' text after it only while that box is ticked.
        If donnees(31) <> donneesFromInterface(31) Then
            Return True
        End If
        If ChkSCT.Checked = True Then
            For intI = 31 To 32
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next

        End If

        If donnees(33) <> donneesFromInterface(33) Then
            Return True
        End If
        If chkSDD.Checked = True Then
            For intI = 33 To 34
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next

        End If

        If donnees(35) <> donneesFromInterface(35) Then
            Return True
        End If
        If chkSMR.Checked = True Then
            For intI = 35 To 36
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next

        End If

        If donnees(37) <> donneesFromInterface(37) Then
            Return True
        End If

        If chkSDD_B2B.Checked = True Then
            For intI = 37 To 38
                If donnees(intI) <> donneesFromInterface(intI) Then
                    Return True
                End If

            Next

        End If

        Return False

    End Function
    ''' <summary>
    ''' Returns seven flags, one per group, each True when any value of that group differs from
    ''' donnees, whether or not the group's checkbox is ticked. The groups are 0 = indices 15-19, 1
    ''' = 20-21, 2 = 23-30, 3 = 31-32, 4 = 33-34, 5 = 35-36 and 6 = 37-38. Indices 0-14 and 22 raise
    ''' no flag. Unlike TestModificationChamps, every group is checked instead of stopping at the
    ''' first difference.
    ''' </summary>
    Private Function TestModificationAppli() As Boolean()
        Dim intI As Int32
        Dim strIbanComplete As String
        Dim strIbanDebiterComplet As String
        Dim strIbanFraisComplet As String
        Dim donneesAppli() As String
        ' Upper bound 6 gives seven elements, indices 0 to 6.
        Dim Resultat(6) As Boolean

        Resultat(0) = False
        Resultat(1) = False
        Resultat(2) = False
        Resultat(3) = False
        Resultat(4) = False
        Resultat(5) = False
        Resultat(6) = False

        strIbanComplete = RecupererIbanBban().Trim()
        strIbanFraisComplet = RecupererIbanBbanFrais().Trim()
        strIbanDebiterComplet = RecupererIbanBbanDebiter().Trim()
        Dim donneesFromInterface() As String = {txtIntitule.Text, cbosBanque.Text, _
                                cboCodePaysBanque.SelectedValue, txtAdresse1.Text, _
                                txtAdresse2.Text, txtAdresse3.Text, txtBIC.Text, txtnumFax.Text, _
                                cboDevise.SelectedValue, radBBAN.Checked.ToString, strIbanComplete, cbosCompteFrais.Text, cboDeviseFrais.SelectedValue, _
                                radBBANFrais.Checked.ToString, strIbanFraisComplet, chkVirInt.Checked.ToString, txtVirInt.Text, _
                                cboTypeRemise.SelectedValue, blnVerrueNBP.ToString, blnVerrueAncNorme.ToString, chkReleve.Checked.ToString, _
                                txtMontantDecouvert.getMontant, _
                                txtNomFichier.Text, chkSwift.Checked.ToString, txtSwift.Text _
                                , cboTypeRemiseSwift.SelectedValue, _
                    cbosBanqueDebiter.Text, txtBICDebiter.Text, cboCodePaysDebiter.SelectedValue _
                                , cboDeviseDebiter.SelectedValue, strIbanDebiterComplet, ChkSCT.Checked.ToString, txtSCT.Text, chkSDD.Checked.ToString, txtSDD.Text, chkSMR.Checked.ToString, txtSEPAmailICQX.Text, chkSDD_B2B.Checked.ToString _
                                , txtSDDB2B.Text}

        ' Assigns the same array reference, so donneesAppli and donneesFromInterface are
        ' interchangeable below.
        donneesAppli = donneesFromInterface
        ' Example: changing only cboTypeRemise (index 17) sets flag 0 even while chkVirInt stays
        ' unticked.
        If donnees(15) <> donneesAppli(15) Or donnees(16) <> donneesAppli(16) Or donnees(17) <> donneesAppli(17) Or donnees(18) <> donneesAppli(18) Or donnees(19) <> donneesAppli(19) Then
            'ATTENTION ERREUR sur la facturation d'opérations transactionnelles
            Resultat(0) = True

        End If
        If donnees(20) <> donneesAppli(20) Or donnees(21) <> donneesAppli(21) Then
            'ATTENTION facturation 
            Resultat(1) = True

        End If

        ' One difference is enough for the flag, so Exit For stops the scan; e.g. a changed
        ' txtBICDebiter (index 27) alone sets Resultat(2).
        For intI = 23 To 30
            If donnees(intI) <> donneesAppli(intI) Then
                Resultat(2) = True
                Exit For
            End If
        Next

        For intI = 31 To 32
            If donnees(intI) <> donneesFromInterface(intI) Then
                Resultat(3) = True
                Exit For
            End If
        Next
        For intI = 33 To 34
            If donnees(intI) <> donneesAppli(intI) Then
                Resultat(4) = True
                Exit For
            End If
        Next
        For intI = 35 To 36
            If donnees(intI) <> donneesAppli(intI) Then
                Resultat(5) = True
                Exit For
            End If
        Next
        For intI = 37 To 38
            If donnees(intI) <> donneesAppli(intI) Then
                Resultat(6) = True
                Exit For
            End If
        Next

        Return Resultat
    End Function

    ''' <summary>
    ''' Uses the same seven groups as TestModificationAppli, but raises a flag only when a group's
    ''' checkbox goes from stored "False" to ticked now. For example, chkSwift unticked in donnees
    ''' and ticked on screen sets Resultat(2). Unticking a box or editing a group's fields sets
    ''' nothing.
    ''' </summary>
    Private Function TestAjoutAppli() As Boolean()
        Dim strIbanComplete As String
        Dim strIbanFraisComplet As String
        Dim strIbanDebitComplet As String
        Dim donneesAppli() As String
        Dim Resultat(6) As Boolean

        Resultat(0) = False
        Resultat(1) = False
        Resultat(2) = False
        Resultat(3) = False
        Resultat(4) = False
        Resultat(5) = False
        Resultat(6) = False
        strIbanComplete = RecupererIbanBban().Trim()
        strIbanFraisComplet = RecupererIbanBbanFrais().Trim()
        strIbanDebitComplet = RecupererIbanBbanDebiter().Trim()
        Dim donneesFromInterface() As String = {txtIntitule.Text, cbosBanque.Text, _
                        cboCodePaysBanque.SelectedValue, txtAdresse1.Text, _
                        txtAdresse2.Text, txtAdresse3.Text, txtBIC.Text, txtnumFax.Text, _
                        cboDevise.SelectedValue, radBBAN.Checked.ToString, strIbanComplete, cbosCompteFrais.Text, cboDeviseFrais.SelectedValue, _
                        radBBANFrais.Checked.ToString, strIbanFraisComplet, chkVirInt.Checked.ToString, txtVirInt.Text, _
                        cboTypeRemise.SelectedValue, blnVerrueNBP.ToString, blnVerrueAncNorme.ToString, chkReleve.Checked.ToString, _
                        txtMontantDecouvert.getMontant, _
                        txtNomFichier.Text, chkSwift.Checked.ToString, txtSwift.Text _
                        , cboTypeRemiseSwift.SelectedValue, cbosBanqueDebiter.Text, txtBICDebiter.Text, _
                    cboCodePaysDebiter.SelectedValue, cboDeviseDebiter.SelectedValue, strIbanDebitComplet, ChkSCT.Checked.ToString, txtSCT.Text, chkSDD.Checked.ToString, txtSDD.Text, chkSMR.Checked.ToString, txtSEPAmailICQX.Text, chkSDD_B2B.Checked.ToString _
                    , txtSDDB2B.Text}
        donneesAppli = donneesFromInterface
        ' Each string is compared with a Boolean, so VB converts the text to Boolean. Both sides
        ' must therefore hold "True"/"False" text, as Boolean.ToString produces; other text raises
        ' InvalidCastException.
        If donnees(15) = False And donneesAppli(15) = True Then
            'ATTENTION ERREUR sur la facturation d'opérations transactionnelles
            Resultat(0) = True
        End If
        If donnees(20) = False And donneesAppli(20) = True Then
            'ATTENTION facturation 
            Resultat(1) = True
        End If

        If donnees(23) = False And donneesAppli(23) = True Then
            Resultat(2) = True

        End If

        If donnees(31) = False And donneesAppli(31) = True Then
            Resultat(3) = True

        End If

        If donnees(33) = False And donneesAppli(33) = True Then
            Resultat(4) = True

        End If

        If donnees(35) = False And donneesAppli(35) = True Then
            Resultat(5) = True

        End If
        If donnees(37) = False And donneesAppli(37) = True Then
            Resultat(6) = True

        End If


        Return Resultat
    End Function


    ''' <summary>
    ''' Affiche la liste des pays dans la combo Pays
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboPays()

        ' Rebinding and resetting SelectedIndex raise selection changes; the flag is restored only
        ' after all three combos are filled.
        blnActiverEventCboSelectChanged = False 'On ne veut pas que l'affichage de la banque fasse apparaître le bouton d'ajout de banque

        Dim strRequeteSQL As String

        ' Joins each country to its currency, leaves out the row coded '**' and sorts by country
        ' label. DEV_ISO_DEVISE is loaded but not bound to any combo here.
        strRequeteSQL = "SELECT " & _
        "PAYS.DEV_ISO_PAYS, " & _
        "PAYS.DEV_INTITULE_PAYS, " & _
        "DEVISE.DEV_ISO_DEVISE  " & _
        "FROM PAYS, DEVISE " & _
        "WHERE DEV_ISO_PAYS <> '**' " & _
        "AND PAYS.ID_DEVISE = DEVISE.ID_DEVISE " & _
         " ORDER BY DEV_INTITULE_PAYS;"

        objTableCodesPays = Nothing
        objTableCodesPays = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE)

        ' One table feeds three combos. The bank-country combo displays the label and the other
        ' two display the ISO code; all three use the ISO code as value and start with no
        ' selection.
        If Not objTableCodesPays Is Nothing Then
            cboCodePaysBanque.DataSource = Nothing
            cboCodePaysBanque.DataSource = objTableCodesPays
            cboCodePaysBanque.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboCodePaysBanque.ValueMember = "DEV_ISO_PAYS".ToUpper
            cboCodePaysBanque.SelectedIndex = -1

            cboCodePays.DataSource = Nothing
            cboCodePays.DataSource = objTableCodesPays
            cboCodePays.DisplayMember = "DEV_ISO_PAYS".ToUpper
            cboCodePays.ValueMember = "DEV_ISO_PAYS".ToUpper
            cboCodePays.SelectedIndex = -1

            cboCodesPaysFrais.DataSource = Nothing
            cboCodesPaysFrais.DataSource = objTableCodesPays
            cboCodesPaysFrais.DisplayMember = "DEV_ISO_PAYS".ToUpper
            cboCodesPaysFrais.ValueMember = "DEV_ISO_PAYS".ToUpper
            cboCodesPaysFrais.SelectedIndex = -1

           
        End If
        blnActiverEventCboSelectChanged = True
        ' Runs after the flag is back on, so handlers testing it see these two selections. The row
        ' is looked up by the string TurboDLL.General.CutString returns for _strIban and 2. When
        ' no country matches, both combos keep no selection.
        If _strIban <> String.Empty Then
            Dim rowPays As DataRow() = objTableCodesPays.Select("DEV_ISO_PAYS = '" & TurboDLL.General.CutString(_strIban, 2) & "'")
            If rowPays IsNot Nothing Then
                If rowPays.Length > 0 Then
                    cboCodePays.SelectedValue = rowPays(0)("DEV_ISO_PAYS").ToString
                    cboCodePaysBanque.SelectedValue = rowPays(0)("DEV_ISO_PAYS").ToString
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Binds the debit-account country combo to a Copy of objTableCodesPays, so its list is a
    ''' separate table from the one bound to the three combos filled by RemplirComboPays. Copy is
    ''' called before the Nothing test, so objTableCodesPays must already be loaded.
    ''' </summary>
    Private Sub RemplirComboPaysSwift()

        blnActiverEventCboSelectChanged = False 'On ne veut pas que l'affichage de la banque fasse apparaître le bouton d'ajout de banque


        objTableTemp = Nothing
        objTableTemp = objTableCodesPays.Copy

        If Not objTableCodesPays Is Nothing Then
            cboCodePaysDebiter.DataSource = Nothing
            cboCodePaysDebiter.DataSource = objTableTemp
            cboCodePaysDebiter.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboCodePaysDebiter.ValueMember = "DEV_ISO_PAYS".ToUpper
            cboCodePaysDebiter.SelectedIndex = -1

        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' Inialiser les combo dans le cas de création de compte compte à partir de l'integration du CAMT053.
    ''' En effet, à partir de celle ci, un nouveau compte et une nouvelle banque sont créés.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirCombosCreationCompteDepuisIntegrationCAMT053()
        Dim strIntitule As String

        ' A non-IBAN account is entered through the BBAN choice, and its number goes whole into
        ' txtBban0 below.
        If Not _isIban Then
            ' on est en présence d'un compte BBAN
            radBBAN.Checked = True
        End If

        If _strIban <> String.Empty Then
            ' The IBAN is spread over the separate txtIban boxes using the offset and length pairs
            ' passed to CutString.
            If _isIban Then
                txtIban2.Text = TurboDLL.General.CutString(_strIban, 2, 2)
                txtIban3.Text = TurboDLL.General.CutString(_strIban, 4, 4)
                txtIban4.Text = TurboDLL.General.CutString(_strIban, 8, 4)
                txtIban5.Text = TurboDLL.General.CutString(_strIban, 12, 4)
                txtIban6.Text = TurboDLL.General.CutString(_strIban, 16, 4)
                txtIban7.Text = TurboDLL.General.CutString(_strIban, 20, 4)
                txtIban8.Text = TurboDLL.General.CutString(_strIban, 24, 4)
                txtIban9.Text = TurboDLL.General.CutString(_strIban, 28, 4)
                txtIban10.Text = TurboDLL.General.CutString(_strIban, 30, 3)
            Else
                txtBban0.Text = _strIban
            End If
        End If

        If _strBic <> String.Empty Then
            txtBIC.Text = _strBic
        End If
        ' An explicit country code wins; otherwise the country comes from the BIC, whose fifth and
        ' sixth characters are the country code. For example, "ABCDFRPP" gives Substring(4, 2) =
        ' "FR". The length test requires at least seven characters.
        If _strCodePays <> String.Empty Then
            cboCodePaysBanque.SelectedValue = _strCodePays
        Else
            If _strBic <> String.Empty Then
                If _strBic.Length > 6 Then
                    cboCodePaysBanque.SelectedValue = _strBic.Substring(4, 2)
                End If
            End If
        End If

        If _strDevise <> String.Empty Then
            cboDevise.SelectedValue = _strDevise
        End If
        Dim strBanque As String
        Dim strIsocode As String

        strIsocode = String.Empty
        ' cbosBanque is not set in this method, so the label uses whatever bank value is already
        ' selected, followed by a space and _strDevise.
        strBanque = cbosBanque.SelectedValue
        strIntitule = TurboDLL.General.CutString(strBanque, 16) & " " & _strDevise

        txtIntitule.Text = strIntitule
        ' on coche par défaut relevé BGL pour un nouveau compte !
        chkReleve.Checked = True
        ' The file name is the label with spaces turned into underscores plus "_EXT", e.g.
        ' "BANQUEX EUR" gives "BANQUEX_EUR_EXT".
        txtNomFichier.Text = txtIntitule.Text.Replace(" ", "_") & "_EXT"


    End Sub
    ''' <summary>
    ''' Loads every company, sorted by name, into the lookup and picks the initial one. For a new
    ''' record it takes the first row in SOC_CODE descending order. Otherwise it takes
    ''' General.gintSocieteSelectionne when strBbanIbanCreation is Nothing, or else the company
    ''' whose name equals _strSocParDefaut.
    ''' </summary>
    Private Sub LoadListeSociete(Optional blnNew As Boolean = False)
        Dim obj As DataView

        obj = New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT SOC_CODE, SOC_NOM FROM SOCIETE", TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD), "", "SOC_NOM ASC", System.Data.DataViewRowState.CurrentRows)

        LookUpEditSociete.Properties.DataSource = obj
        If blnNew = True AndAlso obj.Count > 0 Then
            ' The sort is switched only to read the top row and is then restored, so the lookup
            ' list stays in name order.
            obj.Sort = "SOC_CODE DESC"
            LookUpEditSociete.EditValue = obj.Item(0)("SOC_CODE")
            obj.Sort = "SOC_NOM ASC"
        Else
            ' The ElseIf is also reached when the list is empty; Select then finds no row and
            ' EditValue is left unchanged.
            If obj.Count > 0 AndAlso strBbanIbanCreation Is Nothing Then
                LookUpEditSociete.EditValue = General.gintSocieteSelectionne
            ElseIf _strSocParDefaut IsNot Nothing Then
                Try
                    ' Single quotes are doubled because the name is embedded in a DataTable filter
                    ' expression. Any exception from Select is swallowed, leaving no company
                    ' chosen.
                    Dim objRow As DataRow() = obj.Table.Select("SOC_NOM='" & _strSocParDefaut.Replace("'", "''") & "'")
                    If objRow.Length >= 1 Then
                        LookUpEditSociete.EditValue = objRow(0)("SOC_CODE")
                    End If
                Catch
                End Try
            End If
        End If
    End Sub
End Class
