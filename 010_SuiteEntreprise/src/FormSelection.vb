' Lets the user choose what an imported value should map to: either an account from the
' DOMICILIATION_SOCIETE table, filtered by company, or an operation code from the OPERATION table,
' filtered by the debit/credit direction read from the file. The constructor stores the imported
' text, the selection type and the resolved direction, and the Load handler then fills the
' matching tab. The combo-box handlers and the confirm button read the form fields and write the
' choice into the IntegrationEcrituresComptables dictionaries. The caller reads DialogResult to
' tell a confirmed choice (OK) from an abort button click (Abort) or the form losing focus
' (Cancel).
Imports DevExpress.XtraEditors

Public Class FormSelection

    Private _strContenu As String = String.Empty
    ''' <summary>
    ''' True only while the Load handler runs. It stops the company combo's change handler from
    ''' requerying accounts while data binding sets the selection.
    ''' </summary>
    Private _blnChargement As Boolean = False
    Private _enumType As EnumerateursEcrituresComptables.EnumTypeSelection

  
    ''' <summary>
    ''' These three values are the only strings RemplirCbeOperations matches on, and
    ''' RemplirChampsOperation passes them in.
    ''' </summary>
    Private DEBIT As String = "DEBIT"
    Private CREDIT As String = "CREDIT"
    Private TOUT As String = "TOUT"

    ''' <summary>
    ''' Stays Inconnu unless the constructor receives a non-empty direction that it can resolve.
    ''' </summary>
    Private _enumSens As Sens = Sens.Inconnu

    Dim _strSensFichier As String = String.Empty
    Dim _strCodeOpe As String
    Dim _strSensFormat As String = String.Empty
    Dim _strCompteInput As String

    ''' <summary>
    ''' Code of the selected company. When it is 0, Remplir_CboCompte adds no company filter.
    ''' </summary>
    Dim _strSocCodeSelectionne As Integer
    Dim _strDosCodeSelectionne As Integer

    Dim DataTableSoc As New DataTable
    Dim DataTableDom As New DataTable

    Private Enum Sens
        Inconnu = -1
        Credit = 0
        Debit = 1
    End Enum

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    ''' <summary>
    ''' The window title set here is replaced during load by RemplirChampsCompte or
    ''' RemplirChampsOperation.
    ''' </summary>
    Public Sub New(ByVal strContenuPP As String, ByVal enumType As EnumerateursEcrituresComptables.EnumTypeSelection, Optional ByVal strSensFichier As String = "", Optional ByVal strSensFormat As String = "")

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        _strContenu = strContenuPP
        _enumType = enumType


        Select Case _enumType
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Compte
                Me.Text = "Sélectionnez le compte à associer"
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Operation
                Me.Text = "Sélectionnez l'opération à associer"
        End Select

        If strSensFichier <> "" Then

            _strSensFichier = strSensFichier

            _enumSens = Sens.Inconnu

            ' With custom indicators, the debit indicator is tested first, then the credit one,
            ' and a value matching neither stays Inconnu. For example, "D" with indicators "D"/"C"
            ' gives Debit.
            If General.gFormatIntegrationEcrituresComptables.ElementsCustom IsNot Nothing AndAlso General.gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit IsNot Nothing Then
                If General.gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurDebit = strSensFichier Then
                    _enumSens = Sens.Debit
                ElseIf General.gFormatIntegrationEcrituresComptables.ElementsCustom.IndicateurCredit = strSensFichier Then
                    _enumSens = Sens.Credit
                End If
            Else
                ' Without custom indicators, only the exact text "DEBIT" means debit, and any
                ' other value, even "D", is treated as credit.
                If strSensFichier = "DEBIT" Then
                    _enumSens = Sens.Debit
                Else
                    _enumSens = Sens.Credit
                End If
            End If

            _strSensFormat = strSensFormat
        End If

    End Sub

    Private Sub FormSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The flag is raised before the combos are bound, so their change events are ignored until
        ' loading ends.
        _blnChargement = True

        Me.Icon = General.IconeSuiteEntreprise
        Select Case _enumType
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Compte
                XTC.SelectedTabPage = XTPCompte
                Call RemplirChampsCompte()
                ' The "attach to no account" option starts unchecked, which keeps the memorise
                ' checkbox hidden through its CheckedChanged handler.
                chkRattacheAAucunCompte.Checked = False
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Operation
                XTC.SelectedTabPage = XTPOperation
                ' The lookup is bound to DataTableOperation before RemplirChampsOperation fills
                ' it, so the rows added later appear through the binding.
                Call AssocierLueOperationADataTable()
                lblOperationAAssocier.Text = _strContenu
                Call RemplirChampsOperation()
        End Select

        _blnChargement = False
    End Sub

    Private Sub Remplir_CboCompte()

        Dim rqComptes As String
        Dim nombreTrouve As Integer
        Dim AddAND As String

        Dim strTable = "DOMICILIATION_SOCIETE"

        Dim ds_Compte As New DataSet("DOM")

        ' RIB is built by concatenating four columns. The query text is then extended piece by
        ' piece, with AddAND holding " WHERE " until a first condition is added.
        rqComptes = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM DOMICILIATION_SOCIETE "
        AddAND = " WHERE "
        nombreTrouve = 1

        Dim indexProfil As Integer = TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)
        ' Profile restrictions apply only when the current user's profile is found and decrypted
        ' profile management equals "oui".
        If indexProfil <> -1 Then
            Dim ObjProfilSelectionne As TurboDLL.GestionFichierXML.PROFILS = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(indexProfil)

            If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

                If General.gblnRestreindreSociete Then

                    rqComptes = rqComptes & AddAND & " ( "
                    AddAND = " AND "
                    ' Each profile entry adds a (SOC_CODE = x AND DOS_CODE = y) pair, and pairs
                    ' after the first are joined with OR. For example, entries (3,10) and (5,2)
                    ' give "( (SOC_CODE = 3 AND DOS_CODE = 10) OR (SOC_CODE = 5 AND DOS_CODE = 2)
                    ' )".
                    For i As Integer = 0 To ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES.Count - 1
                        Dim soc_code As String = ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                        Dim dos_code As Integer = ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES(i).DOS_CODE.ToString
                        If nombreTrouve = 1 Then
                            rqComptes = rqComptes & " (SOC_CODE = " & soc_code & " AND DOS_CODE = " & dos_code & ") "
                            nombreTrouve = 0
                        Else
                            rqComptes = rqComptes & " OR (SOC_CODE = " & soc_code & " AND DOS_CODE = " & dos_code & ") "
                        End If
                    Next
                    ' An empty list would leave "( )". Using "1 = 0" instead keeps the SQL valid
                    ' and returns no account.
                    If nombreTrouve = 1 Then rqComptes = rqComptes & " 1 = 0 "
                    rqComptes = rqComptes & " ) "
                End If
            End If

        End If

        ' This limits the accounts to the company chosen in cboSocieteImport, so
        ' Remplir_CboSociete must run first to set the code.
        If _strSocCodeSelectionne <> 0 Then
            rqComptes = rqComptes & AddAND & " SOC_CODE = " & _strSocCodeSelectionne
            AddAND = " AND "
        End If

        rqComptes = rqComptes & " ORDER BY DOS_INTITULE ASC;"

        Try
            Me.DataTableDom = Nothing

            Me.DataTableDom = TurboDLL.BaseDeDonnees.RecupererDonneesBase(rqComptes, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The binding is cleared before the new result is applied, so an empty result leaves
            ' an empty list instead of the previous company's accounts.
            cboCompteExport.DataSource = Nothing

            If Not Me.DataTableDom Is Nothing Then
                If Me.DataTableDom.Rows.Count <> 0 Then
                    cboCompteExport.DataSource = Me.DataTableDom
                    cboCompteExport.ValueMember = "DOS_CODE"
                    cboCompteExport.DisplayMember = "DOS_INTITULE"
                    _strDosCodeSelectionne = cboCompteExport.SelectedValue
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show("Une erreur inconnue s'est produite dans Remplir_CboCompte. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs even after a query error, so the combo is disabled whenever it ends up
            ' with no items.
            If cboCompteExport.Items.Count = 0 Then
                cboCompteExport.Enabled = False
            Else
                cboCompteExport.Enabled = True
            End If
        End Try

    End Sub

    Private Sub Remplir_CboSociete()

        Dim rqSoc As String

        Dim strTable = "SOCIETE"

        Dim ds_Soc As New DataSet("SOC")

        rqSoc = "SELECT societe.SOC_CODE, societe.SOC_NOM FROM societe "
        Dim indexProfil As Integer = TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)
        If indexProfil <> -1 Then
            Dim ObjProfilSelectionne As TurboDLL.GestionFichierXML.PROFILS = TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(indexProfil)

            Dim nombreTrouve As Integer = 1


            If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then

                If ObjProfilSelectionne.RESTREINDRE_SOCIETES_COMPTES Then


                    ' The profile's company codes are listed as "code, " and the final two
                    ' characters are then removed. For example, codes 3 and 7 give "WHERE SOC_CODE
                    ' IN (3, 7 ) ".
                    rqSoc = rqSoc & " WHERE SOC_CODE IN ("
                    For i As Integer = 0 To ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES.Count - 1
                        Dim soc_code As String = ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(i).SOC_CODE.ToString
                        rqSoc = rqSoc & soc_code & ", "
                    Next
                    ' With an empty list, "IN (NULL)" keeps the SQL valid and matches no company.
                    If ObjProfilSelectionne.objLISTE_SOCIETES_COMPTES.Count = 0 Then rqSoc = rqSoc & "NULL, "
                    rqSoc = rqSoc.Remove(rqSoc.Length - 2, 2)
                    rqSoc = rqSoc & " ) "
                End If
            End If

        End If

        rqSoc = rqSoc & " ORDER BY societe.SOC_NOM ASC;"

        Try
            Me.DataTableSoc = Nothing

            Me.DataTableSoc = TurboDLL.BaseDeDonnees.RecupererDonneesBase(rqSoc, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

            If Not Me.DataTableSoc Is Nothing Then
                If Me.DataTableSoc.Rows.Count <> 0 Then
                    cboSocieteImport.DataSource = Me.DataTableSoc
                    cboSocieteImport.ValueMember = "SOC_CODE"
                    cboSocieteImport.DisplayMember = "SOC_NOM"
                    ' After binding, the first company by name is selected, and its code becomes
                    ' the account filter.
                    _strSocCodeSelectionne = cboSocieteImport.SelectedValue
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show("Une erreur inconnue s'est produite dans Remplir_CboSociete. Détail : " & vbNewLine & vbNewLine & ex.Message, "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub LancerAssociation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Select Case _enumType
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Compte
                ' Choosing "no account" empties the entire account dictionary, not only the entry
                ' for this account. A failure is reported through
                ' IntegrationEcrituresComptables.Erreur and does not stop the dialog from closing
                ' with OK.
                If chkRattacheAAucunCompte.Checked = True Then
                    Try
                        IntegrationEcrituresComptables.gDictionaryComptes.Clear()
                    Catch ex As Exception
                        IntegrationEcrituresComptables.Erreur(ex, "Erreur lors du vidage du ductionary des comptes depuis la form de sélection du compte à associer")
                    End Try

                    If chkMemoriserRattacheAAucunCompte.Checked = True Then
                        ' The memorise flag is only ever set to True here, never reset.
                        IntegrationEcrituresComptables.gblnMemoriserRattacherAAucunCompte = True
                    End If
                Else
                    If cboCompteExport.SelectedValue Is Nothing Then
                        XtraMessageBox.Show("Aucun compte n'est sélectionné.", "Import/Export", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                    ' This maps the imported account text to the chosen DOS_CODE as a string,
                    ' replacing any earlier mapping for that text.
                    IntegrationEcrituresComptables.gDictionaryComptes(_strCompteInput) = cboCompteExport.SelectedValue.ToString
                End If

                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case EnumerateursEcrituresComptables.EnumTypeSelection.Operation
                ' The stored code is whatever lueOperation last reported through EditValueChanged.
                IntegrationEcrituresComptables.gDictionaryOperations(_strContenu) = _strCodeOpe
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select

    End Sub

    Private Sub cboSocieteImport_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSocieteImport.SelectedIndexChanged, cboSocieteImport.SelectedValueChanged
        If _blnChargement = True Then
            Exit Sub
        End If

        Try
            ' Reading the selected value updates the company filter, and the account list is then
            ' rebuilt for that company.
            _strSocCodeSelectionne = cboSocieteImport.SelectedValue
        Catch ex As Exception
            'Erreur sur ligne 28129 - 02/02/2018 : Select à trois valeurs
            'Contournement solution : La première correspondant à SOCIETE_NOM provenant de la table LIAISON_TABLES
            'Il faut donc ici ne prendre que la première
            Try
                Dim tabSoc As Integer() = cboSocieteImport.SelectedValue
                _strSocCodeSelectionne = tabSoc(0)
            Catch err As Exception

            End Try

        End Try

        Remplir_CboCompte()
    End Sub

    Private Sub chkRattacheAAucunCompte_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRattacheAAucunCompte.CheckedChanged

        If chkRattacheAAucunCompte.Checked Then
            chkMemoriserRattacheAAucunCompte.Visible = True
        Else
            chkMemoriserRattacheAAucunCompte.Visible = False
        End If

    End Sub

    Private Sub FormSelectionCompte_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Losing focus closes the dialog as Cancel, which the caller can tell apart from OK and
        ' Abort.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub RemplirChampsCompte()
        _strCompteInput = _strContenu
        lblCompteAAssocier.Text = _strCompteInput
        Me.Text = "Veuillez sélectionner le compte à associer"
        Remplir_CboSociete()
        Remplir_CboCompte()
        ' Each combo is enabled only when its query returned at least one row.
        If Me.cboCompteExport.Items.Count = 0 Then
            cboCompteExport.Enabled = False
        Else
            cboCompteExport.Enabled = True
        End If
        If Me.cboSocieteImport.Items.Count = 0 Then
            cboSocieteImport.Enabled = False
        Else
            cboSocieteImport.Enabled = True
        End If
    End Sub

    Private Sub RemplirChampsOperation()

        Me.Text = "Veuillez sélectionner l'opération à associer"
        lblOperationAAssocier.Text = _strContenu
        ' The resolved direction picks the operation filter: debit or credit operations only, or
        ' every operation when the direction is Inconnu.
        Select Case _enumSens
            Case Sens.Debit
                lblSensFichier.Text = _strSensFichier & " => " & "Débit"
                RemplirCbeOperations("DEBIT")
            Case Sens.Credit
                lblSensFichier.Text = _strSensFichier & " => " & "Crédit"
                RemplirCbeOperations("CREDIT")
            Case Sens.Inconnu
                lblSensFichier.Text = "Non reconnu (" & _strSensFichier & ")"
                RemplirCbeOperations("TOUT")
        End Select

        lblSensFormat.Text = _strSensFormat

    End Sub

    Private Sub RemplirCbeOperations(ByVal strSens As String)

        ' The table is emptied first so that repeated calls do not pile up rows in the bound
        ' lookup.
        DataTableOperation.Clear()
        Dim rqChercheOperation As String

        rqChercheOperation = "SELECT * FROM "

        Dim dt As DataTable = Nothing

        Select Case strSens
            Case DEBIT
                rqChercheOperation = "SELECT * FROM OPERATION WHERE DEBIT = True ORDER BY ECR_CODEOPE ASC"
            Case CREDIT
                rqChercheOperation = "SELECT * FROM OPERATION WHERE CREDIT = True ORDER BY ECR_CODEOPE ASC"
            Case TOUT
                rqChercheOperation = "SELECT * FROM OPERATION ORDER BY ECR_CODEOPE ASC"
        End Select

        ' Operations come from the BPEURO database, while companies and accounts come from the
        ' company module database.
        dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(rqChercheOperation, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        For Each dr As DataRow In dt.Rows
            Dim drRemplir As DataRow = DataTableOperation.NewRow
            ' The display text joins code and label, for example 12 and "Virement" give "12 -
            ' Virement", while CODEOPE keeps the bare code as the value.
            drRemplir("LIBELLE") = String.Concat(dr("ECR_CODEOPE"), " - ", dr("ECR_LIBOPE"))
            drRemplir("CODEOPE") = dr("ECR_CODEOPE")
            DataTableOperation.Rows.Add(drRemplir)
        Next

        ' Selecting the first row raises EditValueChanged, so _strCodeOpe holds a code even if the
        ' user changes nothing.
        lueOperation.ItemIndex = 0

    End Sub

    Private Sub AssocierLueOperationADataTable()
        Dim lue As LookUpEdit = lueOperation

        lue.Properties.DataSource = DataTableOperation
        lue.Properties.DisplayMember = "LIBELLE"
        lue.Properties.ValueMember = "CODEOPE"
        ' At load _strCodeOpe has not been set yet, so the initial edit value is Nothing until
        ' RemplirCbeOperations selects a row.
        lue.Properties.BeginUpdate()
        lue.EditValue = _strCodeOpe
        lue.GetColumnValue("CODEOPE")
        lue.Properties.EndUpdate()
    End Sub

    Private Sub lueOperation_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueOperation.EditValueChanged
        ' This keeps _strCodeOpe in step with the lookup, and LancerAssociation stores that value.
        _strCodeOpe = lueOperation.EditValue
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Abort lets the caller tell this button apart from the Cancel set when the form loses
        ' focus.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub
End Class
