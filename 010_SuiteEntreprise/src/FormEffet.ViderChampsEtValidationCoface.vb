' Clears, snapshots, validates and risk-checks the entry fields of the effet form. ViderChamps
' empties the client, address and risk-display fields, then calls ViderChampsCompte for the
' bank-account fields, and leaves alone any control whose back colour equals couleurVerr.
' MAJstrTabDonneesInitialesForm copies field values into strTabDonneesInitialesForm, either all of
' them or only the account slots. TestValidationChamps returns the code of the first failing
' check, or 0 when all pass. TestValidationCoface gets three tables from
' RecupererTablesCalculRisque, passes them to PortefeuilleControleDuRisque and asks the user to
' confirm when a message comes back; blnActiverEventCboSelectChanged is lowered around combo
' changes throughout.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports TurboDLL
Imports ControlUtil
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports System.Data
Imports DevExpress.XtraEditors.Controls
Imports TableauComposantUI
Imports CodeStructures

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Baranger tous les infos saisies dans les champs dans un Tableau de string
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MAJstrTabDonneesInitialesForm(Optional blnCompte As Boolean = False)

        ' With blnCompte True only slots 3 to 7 (account value and the four RIB parts) are
        ' overwritten, so the array must already have been built by a full call.
        If blnCompte Then
            strTabDonneesInitialesForm(3) = cbosCompte.SelectedValue
            strTabDonneesInitialesForm(4) = txtnumRib1.Text
            strTabDonneesInitialesForm(5) = txtnumRib2.Text
            strTabDonneesInitialesForm(6) = txtRib3.Text
            strTabDonneesInitialesForm(7) = txtnumRib4.Text
        Else
            ' Full snapshot of 28 values in fixed positions; the account branch above writes by
            ' index, so inserting or moving an entry here shifts slots 3 to 7 as well. Check boxes
            ' and radio buttons are stored as their Boolean text.
            Me.strTabDonneesInitialesForm = {cbosCodeClient.SelectedValue,
                                         txtCodeClient.Text,
                                         txtRaisonSociale.Text,
                                         cbosCompte.SelectedValue,
                                         txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text,
                                         txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, cboVilles.SelectedValue, txtVille.Text, txtnumTelephone.Text,
                                         txtMail.Text, txtnumSiren.Text, txtMontant.getMontant(),
                                         dtpCreation.DateTime,
                                         txtEcheance.Text, dtpEcheance.Text, chkEffetVue.Checked.ToString(),
                                         radEnAttente.Checked.ToString, radAccepte.Checked.ToString, radBillet.Checked.ToString, radNonAccepte.Checked.ToString,
                                          txtRefTireur.Text, txtRefTire.Text, cbosCategorie.SelectedValue}
        End If

    End Sub

    ''' <summary>
    ''' initialise tous les champs et créer des objets client et compte vides
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional blnViderCombo As Boolean = True)

        ' With blnViderCombo False the selected client and the ids stay as they are, and only the
        ' dependent fields are emptied.
        If blnViderCombo Then
            ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            ' -1 means no effet or client is loaded; TestValidationCoface refuses intIdClient =
            ' -1, and the exclusion query in RecupererTablesCalculRisque filters on intIdEffet.
            intIdEffet = -1
            intIdClient = -1

            ' The flag is lowered before each SelectedIndex change so the selection-change handler
            ' ignores it. It is raised again only after the second -1 assignment, and ResetText
            ' then clears any leftover displayed text.
            blnActiverEventCboSelectChanged = False
            cbosCodeClient.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeClient.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeClient.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtnumCodePostal.Text = ""
        ' Keeps the stored initial postal code equal to the field it has just emptied.
        strCodePostalInitial = Me.txtnumCodePostal.Text
        txtVille.Text = ""
        ' Once cboVilles is hidden, TestValidationChamps puts focus on txtVille instead of the
        ' combo.
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False

        txtnumTelephone.Text = ""
        txtnumSiren.Text = ""

        txtRefTire.Text = ""
        txtMail.Text = ""

        strSirenTampon = ""

        ' Resets the risk display: black text and panel, no score value, the marker hidden and no
        ' trend image.
        lblRisqueValeur.ForeColor = ColorTranslator.FromHtml("#000000")
        lblRisqueValeur.Text = ""
        lblDateInfo.Text = "Score :"
        lblRisqueCouleur.Visible = False
        pnlCoface.BackColor = ColorTranslator.FromHtml("#000000")
        pctTendance.Image = Nothing

        ViderChampsCompte()

        ' The account list is unbound under the lowered flag so that the loss of its data source
        ' triggers no handler.
        blnActiverEventCboSelectChanged = False
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        lblCompte.Text = Traduire("Domiciliation *")

        ' Each guarded block skips controls painted couleurVerr, so locked values survive the
        ' reset. The colour is read from the text box inside txtMontant, and from the panels for
        ' the two dates.
        If Not txtMontant.getTextbox().BackColor = couleurVerr Then
            txtMontant.init()
        End If

        ' The due date and the "à vue" box are reset together, since both depend on pnlEcheance's
        ' colour.
        If Not pnlEcheance.BackColor = couleurVerr Then
            dtpEcheance.DateTime = Today
            chkEffetVue.Checked = False
        End If
        If Not pnlCreation.BackColor = couleurVerr Then
            dtpCreation.DateTime = Today
        End If
        If Not txtRefTireur.BackColor = couleurVerr Then
            txtRefTireur.ResetText()
        End If
        If Not txtRefTire.BackColor = couleurVerr Then
            txtRefTire.ResetText()
        End If

        ' The four acceptance radio buttons are cleared as a group according to radNonAccepte's
        ' colour.
        If Not radNonAccepte.BackColor = couleurVerr Then
            radNonAccepte.Checked = False
            radAccepte.Checked = False
            radEnAttente.Checked = False
            radBillet.Checked = False
        End If
        If Not cbosCategorie.BackColor = couleurVerr Then
            cbosCategorie.SelectedIndex = -1
            cbosCategorie.SelectedIndex = -1
            cbosCategorie.Text = ""
        End If
        ' SIREN becomes editable again whatever state it had before.
        txtnumSiren.ReadOnlyTexte = False

    End Sub

    ''' <summary>
    ''' initialise tous les champs Compte et créer un objet compte vide
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsCompte(Optional blnViderCombo As Boolean = True)

        ' The account id is reset even when the combo is kept.
        intIdCompte = -1

        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If

        txtnumRib1.Text = ""
        txtnumRib2.Text = ""
        txtRib3.Text = ""
        txtnumRib4.Text = ""

        blnMajRIB = True

        ' Three of the acceptance buttons are re-enabled here; radEnAttente is not touched.
        radAccepte.Enabled = True
        radBillet.Enabled = True
        radNonAccepte.Enabled = True

    End Sub


    ''' <summary>
    ''' vide, puis remplit la combo Categorie
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirComboCategorie()

        Dim strSQL As String
        Dim Row As DataRow

        blnActiverEventCboSelectChanged = False

        ' Distinct non-empty categories already used by effets of the selected company; the
        ' company code is concatenated into the SQL.
        strSQL = "SELECT DISTINCT EFF_CATEGORIE from EFFET WHERE EFF_CATEGORIE <> '' AND SOC_CODE = " & gintSocieteSelectionne & ";"

        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQL, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

        ' If the query returns Nothing the existing items stay; an empty table leaves the list
        ' cleared. The flag is raised again in both cases.
        If objTableTemp IsNot Nothing Then

            cbosCategorie.BeginUpdate()
            cbosCategorie.Items.Clear()
            cbosCategorie.EndUpdate()

            If objTableTemp.Rows.Count <> 0 Then

                For Each Row In objTableTemp.Rows

                    cbosCategorie.Items.Add(Row.Item("EFF_CATEGORIE"))

                Next

            End If

        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' vérifie la validité des champs RIB, Email, Montant
    ''' </summary>
    ''' <returns>code d'erreur associé</returns>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer

        Dim strTestRib As String
        Dim strRib As String

        ' Checks run in a fixed order and stop at the first failure, which gets focus and returns
        ' its code. For example, an empty raison sociale returns 5303 even when the RIB is also
        ' wrong.
        If cbosCodeClient.Text = "" Then
            cbosCodeClient.Focus()
            Return 5300
        End If

        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        ' The four RIB parts are joined and must total 23 characters. This length test comes
        ' before the key check below, so a short RIB gets 5305 rather than 5601.
        strRib = txtnumRib1.Text + txtnumRib2.Text + txtRib3.Text + txtnumRib4.Text
        If strRib.Length <> 23 Then
            txtnumRib1.Focus()
            Return 5305
        End If

        ' Address, postal code and town are required only when the global setting asks for them.
        If General.gblnSaisieAdresseObligatoire = True Then

            If Me.txtAdresse1.Text = "" Then
                txtAdresse1.Focus()
                Return 5307
            End If
            If Me.txtnumCodePostal.Text = "" Then
                txtnumCodePostal.Focus()
                Return 5308
            End If
            If Me.txtVille.Text = "" Then

                If cboVilles.Visible Then
                    cboVilles.Focus()
                Else
                    Me.txtVille.Focus()
                End If
                Return 5309
            End If
        End If
        ' The amount is compared as the text "0" returned by getMontant.
        If Me.txtMontant.getMontant() = "0" Then
            txtMontant.Focus()
            Return 5310
        End If

        ' At least one of the four acceptance options must be chosen; this is the only check that
        ' sets no focus.
        If (radEnAttente.Checked = False) And (radAccepte.Checked = False) And (radNonAccepte.Checked = False) And (radBillet.Checked = False) Then
            Return 5311
        End If


        ' GeneralControlerRib returns text, and only the result "97" passes.
        strTestRib = TurboDLL.General.GeneralControlerRib(strRib)
        If strTestRib <> "97" Then
            txtnumRib1.Focus()
            Return 5601
        End If

        ' Skipped for "à vue" effets. DateDiff(Day, due, creation) > 0 means creation is after the
        ' due date: due on the 10th and created on the 12th gives 2, so 8103; the same day gives 0
        ' and passes.
        If chkEffetVue.Checked = False Then
            If DateDiff(DateInterval.Day, dtpEcheance.DateTime, dtpCreation.DateTime) > 0 Then
                dtpCreation.Focus()
                Return 8103
            End If
        End If

        ' Called whether or not a mail was typed; whether an empty field passes depends on
        ' GeneralControlerEMail.
        If General.GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            Return 5612
        End If

        ' SIREN is optional, but when filled it must be exactly 9 characters long; only the length
        ' is checked.
        If txtnumSiren.Text.Length <> 0 Then

            If txtnumSiren.Text.Length <> 9 Then
                txtnumSiren.Focus()
                Return 5613
            End If

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Recupere les informations nécessaires au calcul du risque coface
    ''' </summary>   
    ''' <returns>Les tables nécessaires au calcul du risque</returns>
    Private Function RecupererTablesCalculRisque() As DataTable()

        Dim TableTotalDesMontantsParClients As DataTable
        Dim TableTotalDesMontantsParClientsExceptionnel As DataTable
        Dim TableauRisques() As DataTable


        Dim strSQL As String

        ' Gives four slots (0 to 3); only 0 to 2 are filled, so slot 3 stays Nothing.
        ReDim Preserve TableauRisques(3)

        'RISQUE-Code Coface Defaut = 1 si activé
        strSQL = "SELECT * FROM RISQUE WHERE SOC_CODE = " & General.gintSocieteSelectionne & ";"

        ' Risk settings of the company, read from the société database; TestValidationCoface reads
        ' RIS_ACTIVE from the first row.
        Dim TableCodeCofaceParDefaut As DataTable = Nothing
        TableCodeCofaceParDefaut = RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        'Total des montants par rapport aux effets
        strSQL = "SELECT EFFET.ID_CLIENT, Sum(EFFET.EFF_MONTANT) AS MONTANT_TOTAL, FIRST(EFFET.EFF_SIREN) As EFF_SIREN, '' as CLI_RATING " _
                 & "FROM EFFET WHERE ((REE_NUM is Null or REE_NUM = 0) or (REE_NUM is NOT NULL AND (Effet.EFF_ECHEANCE>" & FormaterDate(Today, False) & " OR Effet.EFF_ECHEANCE IS NULL))) " _
                 & "AND SOC_CODE=" & General.gintSocieteSelectionne & " " _
                 & " GROUP BY EFFET.ID_CLIENT ORDER BY Sum(EFFET.EFF_MONTANT) DESC;"

        ' Totals per client over effets whose REE_NUM is null or 0, or whose due date is after
        ' today or null, sorted by total descending, with an empty CLI_RATING column. The fresh
        ' DataTable is replaced at once by the query result.
        TableTotalDesMontantsParClients = New System.Data.DataTable
        TableTotalDesMontantsParClients = RecupererDonneesBase(strSQL, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)

        'Total des montants par rapport aux effets, hors effet en cours
        strSQL = "SELECT EFFET.ID_CLIENT, Sum(EFFET.EFF_MONTANT) AS MONTANT_TOTAL, FIRST(EFFET.EFF_SIREN) As EFF_SIREN, '' as CLI_RATING " _
                 & "FROM EFFET WHERE ((REE_NUM is Null or REE_NUM = 0) or (REE_NUM is NOT NULL AND (Effet.EFF_ECHEANCE>" & FormaterDate(Today, False) & " OR Effet.EFF_ECHEANCE IS NULL))) " _
                 & "AND SOC_CODE=" & General.gintSocieteSelectionne & " " _
                 & "AND EFFET.EFF_NUM <> " & intIdEffet & " " _
                 & "GROUP BY EFFET.ID_CLIENT ORDER BY Sum(EFFET.EFF_MONTANT) DESC;"

        ' Same totals with the currently loaded effet left out, so its stored amount is not
        ' counted. With intIdEffet at -1 the filter only drops a row numbered -1.
        TableTotalDesMontantsParClientsExceptionnel = New System.Data.DataTable
        TableTotalDesMontantsParClientsExceptionnel = RecupererDonneesBase(strSQL, ListeModule.ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        ' Callers read the tables by position: 0 settings, 1 all totals, 2 totals without the
        ' current effet.
        TableauRisques(0) = TableCodeCofaceParDefaut
        TableauRisques(1) = TableTotalDesMontantsParClients
        TableauRisques(2) = TableTotalDesMontantsParClientsExceptionnel
        Return TableauRisques
    End Function

    ''' <summary>
    ''' Returns True when saving may go on. blnForcage is reset first and then marks a save made
    ''' despite a risk message.
    ''' </summary>
    Private Function TestValidationCoface() As Boolean
        blnForcage = False
        Dim TableCodeCofaceParDefaut As DataTable
        Dim TableTotalDesMontantsParClients As DataTable
        Dim TableTotalDesMontantsParClientsExceptionnel As DataTable
        Dim TableauTotalDesMontantsParClients() As DataTable = RecupererTablesCalculRisque()
        TableCodeCofaceParDefaut = TableauTotalDesMontantsParClients(0)
        ' A missing settings table shows 8104 and blocks saving.
        If TableCodeCofaceParDefaut Is Nothing Then
            AlerteAfficherMessage(8104, "", "", "")
            Return False
        End If

        ' With no settings row or RIS_ACTIVE False the check is off, and the result is True before
        ' any client test.
        If TableCodeCofaceParDefaut.Rows.Count = 0 OrElse Not DirectCast(TableCodeCofaceParDefaut.Rows(0).Item("RIS_ACTIVE"), Boolean) Then
            Return True
        End If

        ' An active risk check needs a loaded client.
        If intIdClient = -1 Then
            AlerteAfficherMessage(5901, "", "", "")
            Return False
        End If

        TableTotalDesMontantsParClients = TableauTotalDesMontantsParClients(1)
        TableTotalDesMontantsParClientsExceptionnel = TableauTotalDesMontantsParClients(2)


        ' Passes the three tables, the gross amount and the current risk label text; a non-empty
        ' result means the check raised an issue.
        Dim strMessage As String = PortefeuilleControleDuRisque(TableCodeCofaceParDefaut, TableTotalDesMontantsParClients, TableTotalDesMontantsParClientsExceptionnel, txtMontant.getMontantBrutDouble(), lblRisqueValeur.Text)

        If strMessage <> "" Then
            ' A risk manager sets intEtatForcage to 2 and must answer Yes to 6561. Any other user
            ' passes silently if intEtatForcage is already 2, otherwise must answer Yes to 6560.
            ' blnForcage is True in every branch, even when the user refuses.
            If General.gblnDroitsManagerRisque Then
                intEtatForcage = 2
                blnForcage = True
                If AlerteAfficherMessage(6561, strMessage, "", "") <> MsgBoxResult.Yes Then Return False
            Else

                If intEtatForcage = 2 Then
                    blnForcage = True
                Else
                    blnForcage = True
                    If AlerteAfficherMessage(6560, strMessage, "", "") <> MsgBoxResult.Yes Then
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Cache ou affiche les informations concernant le risque coface
    ''' </summary>   
    Private Sub Afficher()

        ' When the rating is active only the trend image is hidden. Otherwise the whole risk panel
        ' is hidden, and both client groups, the effet group and the form shrink by its height,
        ' again on every call.
        If General.gintActiverCofaceRating = 1 Then
            pctTendance.Visible = False

        Else
            Me.SuspendLayout()
            pnlRisqueCoface.Visible = False
            gbxClient.Height -= Me.pnlRisqueCoface.Height
            gbxClient2.Height -= Me.pnlRisqueCoface.Height
            gbxEffet2.Height -= Me.pnlRisqueCoface.Height
            Me.Height -= Me.pnlRisqueCoface.Height
            Me.ResumeLayout()
        End If

    End Sub

End Class
