' Shows one bank remittance (remise) at a time, taken from parsed remittance files, and lets the
' user edit, delete or regroup its operations before writing them as one RELEVE row plus ECRITURE
' rows. The Load handler gathers the parsed file rows into objTableEntiere, builds the working
' schema and calls RemplirDataGrid. RemplirDataGrid consumes rows from the front of
' objTableEntiere until the next remise starts, fills the header labels and builds objTableRemise.
' RafraichirDataGrid projects objTableRemise into DataTable1, the grid's source. Saving or
' ignoring calls RemplirDataGrid again while rows remain, so the form walks through every remise
' before it closes.
Imports TurboDLL
Imports System.ComponentModel
Imports TurboDLL.GestionDesFichiersIni
Imports DevExpress.XtraGrid
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Public Class FormIntegrerRemise
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Rows copied into the grid table: a plain copy of objTableRemise in unit mode, or one summed
    ''' row per due date and value date pair in grouped mode.
    ''' </summary>
    Dim objTableOperations As New DataTable
    ''' <summary>
    ''' Operations of the current remise, one row per detail record, rebuilt by RemplirDataGrid.
    ''' Grid edits and deletions never reach this table, so a rebuild of the grid starts again from
    ''' these values.
    ''' </summary>
    Dim objTableRemise As New DataTable
    ''' <summary>
    ''' Parsed rows of every file still to process. RemplirDataGrid removes each row it handles from
    ''' the front and leaves the first row of the next remise in place; Save and Ignore close the
    ''' form once it is empty.
    ''' </summary>
    Dim objTableEntiere As New DataTable
    ''' <summary>
    ''' Operation code to label table (ECR_CODEOPE, ECR_LIBOPE), used to fill the type column of the
    ''' grid.
    ''' </summary>
    Dim objTableTypesOperations As New DataTable
    ''' <summary>
    ''' ISO currency code to DEV_TAUX table, read for the account currency and for the currency of
    ''' PI rows.
    ''' </summary>
    Dim objTableCoursDevises As New DataTable
    Dim objTableTemp As New DataTable
    ''' <summary>
    ''' View over DataTable1, recreated by each RemplirDataGrid call; its Table is the same object
    ''' as DataTable1, so RafraichirDataGrid, AjouterEcritures and Supprimer_Click all work on the
    ''' bound grid data.
    ''' </summary>
    Dim DataViewGrid As New DataView
    ''' <summary>
    ''' Set once the user confirms integrate-all; from then on every RemplirDataGrid call saves its
    ''' remise straight away.
    ''' </summary>
    Dim blnIsToutIntegrer As Boolean = False
    ''' <summary>
    ''' Remise date from the header record. It is Nothing (01/01/0001) when the header has no date,
    ''' and several date rules then fall back to the row's due date or, in AjouterReleve, to Now.
    ''' </summary>
    Dim DateRemise As New Date
    ''' <summary>
    ''' Operation code of the last row read by RemplirDataGrid; it selects the amount sign, the
    ''' operation code of each row and the RELEVE type.
    ''' </summary>
    Dim strTypeOpe As String = ""
    ''' <summary>
    ''' Id of the RELEVE row created by AjouterReleve, written as REL_NUM on every ECRITURE inserted
    ''' afterwards.
    ''' </summary>
    Dim intIDReleve As Integer = 0
    ''' <summary>
    ''' Set by grid edits or deletions so that switching the display mode asks before rebuilding the
    ''' grid and dropping them.
    ''' </summary>
    Dim blnModifEffectuees As Boolean = False
    ''' <summary>
    ''' While False, radEcritureTotale_CheckedChanged does nothing; cleared whenever the radio
    ''' buttons are set by code.
    ''' </summary>
    Dim blnCheck As Boolean = True
    ''' <summary>
    ''' Constructor choice: when True, the Load handler rebuilds and processes the whole outbox
    ''' table instead of the selected rows.
    ''' </summary>
    Dim blnToutIntegrer As Boolean = False
    ''' <summary>
    ''' Set again when a row from another file starts, and cleared by AjouterReleve once a RELEVE
    ''' exists for a file not flagged as already integrated.
    ''' </summary>
    Dim blnTesterChecksum As Boolean = True
    Dim blnContinuer As Boolean = True
    ''' <summary>
    ''' Account id (DOS_CODE) of the current remise, reset to -1 for each remise; the value-date
    ''' shift lookup only runs once it is non-negative.
    ''' </summary>
    Dim intIdCompte As Int32
    ''' <summary>
    ''' Path of the file being integrated; recorded as integrated after each save.
    ''' </summary>
    Dim strCheminCompletFichier As String = ""
    ''' <summary>
    ''' Value-date shift in days for the current account and first operation code, with the mode
    ''' returned alongside it; any mode other than "Calendaire" converts the shift through
    ''' DecalageDateJourOuvre.
    ''' </summary>
    Dim intDecalageCourant As Integer = 0
    Dim strModeDecalageCourant As String = ""

    Private btnBoutonClique As System.Windows.Forms.MouseButtons
    Private sngCoordonneesClique(1) As Single
    Private WithEvents MenuClicDroit As New ContextMenu
    Private WithEvents mnuModifier As New System.Windows.Forms.MenuItem
    Private WithEvents mnuSupprimer As New System.Windows.Forms.MenuItem
    Dim blnActiverMotifPourTous As Boolean = False

    ''' <summary>
    ''' blnIntegrerTousFichiers switches the Load handler to the whole outbox. Translation runs
    ''' after InitializeComponent so every control already exists.
    ''' </summary>
    Sub New(Optional ByVal blnIntegrerTousFichiers As Boolean = False)
        MyBase.New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        blnToutIntegrer = blnIntegrerTousFichiers
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub
    ''' <summary>
    ''' Validation hook called when the form closes with OK; a non-zero alert number cancels the
    ''' close, and this version returns 0.
    ''' </summary>
    Private Function TestValidationChamps() As Integer


        Return 0
    End Function
    ''' <summary>
    ''' Loads the next remise. It walks a copy of objTableEntiere and removes each handled row from
    ''' objTableEntiere itself, stopping when a row belongs to another file or another ID_REMISE.
    ''' Header records ("03" or "PII") check the account and fill the labels. Detail records become
    ''' objTableRemise rows whose sign, code and dates depend on the operation type and TYPE_REMISE.
    ''' It then applies the account's value-date shift, refreshes the grid and, in integrate-all
    ''' mode, saves at once.
    ''' </summary>
    Private Sub RemplirDataGrid()
        Dim objRowOperation As DataRow
        Dim objRowRemise As DataRow
        Dim objTableEntree As DataTable
        Dim dateEcheance, dateValeur As Date
        Dim dblMontantMonnaieCompte, dblMontantMonnaieFichier, dblMontantMonnaieRejet As Double
        Dim intRetourCreationCompte As Integer = 0

        ' From here on DataViewGrid.Table and DataTable1 are the same table: RafraichirDataGrid
        ' fills the former and the grid is bound to the latter.
        DataViewGrid = New DataView(DataTable1)

        objTableRemise.Clear()
        objTableOperations.Clear()

        DataViewGrid.Table.BeginInit()
        DataViewGrid.Table.Clear()
        DataViewGrid.Table.EndInit()

        DataTable1.BeginInit()
        DataTable1.Clear()
        DataTable1.EndInit()

        'Vider tous les champs de descriptions de la remise courante
        lblRib1.ResetText()
        lblRib2.ResetText()
        lblRib3.ResetText()
        lblRib4.ResetText()
        lblCompte.ResetText()
        lblSociete.ResetText()
        lblIban.ResetText()
        lblDate.ResetText()
        lblType.ResetText()
        lblMonnaie.ResetText()
        lblNomFichier.ResetText()
        lblTypeOperation.ResetText()
        ' Reset per remise so a header without a date does not inherit the previous remise's date
        ' or account.
        DateRemise = Nothing
        strTypeOpe = ""
        ' -1 means no account yet; the shift lookup after the loop needs a non-negative id.
        intIdCompte = -1
        lblWarning2.Visible = False

        Dim blnAlerteImportation As Boolean = False

        Dim ni As Integer = 0
        Dim firstRIB As String = ""
        Dim indexNumRemise As Integer = 0

        ' The loop reads this copy by index while rows are removed from objTableEntiere. Each
        ' handled iteration removes exactly one row, so index ni of the copy is always row 0 of
        ' objTableEntiere.
        objTableEntree = objTableEntiere.Copy

        ' Rates start at 1, meaning no conversion, and keep their value for the whole call unless
        ' a header or a PI row sets them.
        dblMontantMonnaieCompte = 1
        dblMontantMonnaieFichier = 1
        dblMontantMonnaieRejet = 0

        ni = 0

        ' Default message for an empty grid; the branches below replace it with a more specific
        ' one.
        lblAucuneOpe.Text = TurboDLL.General.Traduire("Fichier incorrect, vide ou ne disposant d'aucun compte paramétré dans la " & TurboDLL.General.gstrNomProduit & ".") & vbNewLine & Chr(13) & TurboDLL.General.Traduire("Aucune opération disponible.")

        If Not objTableEntree Is Nothing Then
            If objTableEntree.Rows.Count > 0 Then
                For ni = 0 To objTableEntree.Rows.Count - 1
                    strTypeOpe = objTableEntree.Rows(ni)("CODE_OPERATION")

                    ' Unsupported operation codes are skipped row by row. A skipped row is
                    ' removed, except when it belongs to another file while
                    ' gblnIntegrationRemiseInconnues is set: the loop then stops and leaves that
                    ' row for the next call.
                    Select Case strTypeOpe
                        Case "SCT", "DDT", "SDD", "PI", "02", "08", "27", "28", "60", "73", "76", "77", "78", "85", "86", "SCTv4", "SMR"
                        Case Else

                            lblAucuneOpe.Text = TurboDLL.General.Traduire("Fichier :") & " " & objTableEntree.Rows(ni)("NOM_FICHIER").ToString & vbCrLf & Chr(13) & TurboDLL.General.Traduire("Le type du fichier n'est pas pris en charge.") & vbCrLf & Chr(13) & vbCrLf & Chr(13) & TurboDLL.General.Traduire("Les types de fichiers reconnus sont les remises de virements, prélèvements, lcr et virements etrangers")

                            If firstRIB = "" Then firstRIB = objTableEntree.Rows(ni)("NOM_FICHIER")
                            If objTableEntree.Rows(ni)("NOM_FICHIER").ToString <> firstRIB Then
                                If General.gblnIntegrationRemiseInconnues = True Then
                                    Exit For
                                Else
                                    objTableEntiere.Rows.Remove(objTableEntiere.Rows(0))
                                End If
                            Else
                                objTableEntiere.Rows.Remove(objTableEntiere.Rows(0))
                            End If
                            Continue For

                    End Select

                    ' firstRIB and indexNumRemise hold the file name and ID_REMISE of the remise
                    ' being built; the first supported row sets them.
                    If firstRIB = "" Then firstRIB = objTableEntree.Rows(ni)("NOM_FICHIER")
                    If indexNumRemise = 0 Then indexNumRemise = objTableEntree.Rows(ni)("ID_REMISE")

                    If objTableEntree.Rows(ni)("NOM_FICHIER").ToString <> firstRIB Then
                        blnTesterChecksum = True
                    End If

                    ' A change of file or ID_REMISE ends the current remise. If that remise was
                    ' rejected (blnAlerteImportation), this row starts a new one in the same call,
                    ' unless gblnIntegrationRemiseInconnues stops the loop. Otherwise the loop
                    ' stops and the row stays first in objTableEntiere for the next call.
                    If objTableEntree.Rows(ni)("NOM_FICHIER").ToString <> firstRIB Or objTableEntree.Rows(ni)("ID_REMISE") <> CType(indexNumRemise, Integer) Then
                        'fichier rejeté ou fichier ignoré
                        If blnAlerteImportation = True Then
                            blnAlerteImportation = False

                            firstRIB = objTableEntree.Rows(ni)("NOM_FICHIER")
                            indexNumRemise = objTableEntree.Rows(ni)("ID_REMISE")

                            If General.gblnIntegrationRemiseInconnues = True Then
                                Exit For
                            Else
                                'traiter la remise suivante
                            End If
                        Else
                            Exit For
                        End If
                    End If

                    ' Header record: sets the account, the labels and the account rate used by the
                    ' detail rows that follow.
                    If objTableEntree.Rows(ni)("CODE_ENREGISTREMENT").ToString = "03" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT").ToString = "PII" Then
                        ' The warning only shows whether IsFichierDejaIntegre returns something
                        ' for this path. It does not block integration, but AjouterReleve reads it
                        ' to decide on blnTesterChecksum.
                        If TurboDLL.Releve.IsFichierDejaIntegre(CType(objTableEntree.Rows(ni)("CHEMIN_COMPLET_FICHIER"), String)) Is Nothing = False Then
                            lblWarning.Visible = True
                        Else
                            lblWarning.Visible = False
                        End If
                        ' detetemination du type de remise
                        Select Case strTypeOpe
                            Case "SCT", "SCTv4"
                                intRetourCreationCompte = 8
                            Case "SDD", "SMR"
                                intRetourCreationCompte = 9
                            Case "PI"
                                intRetourCreationCompte = 7
                            Case "02", "27", "28", "76", "73", "78", "77"
                                intRetourCreationCompte = 4
                            Case "08", "85"
                                intRetourCreationCompte = 5
                            Case "60"
                                intRetourCreationCompte = 6


                        End Select

                        ' An empty currency is written as EUR in the copy, so the account check
                        ' and the labels below both see "EUR".
                        If objTableEntree.Rows(ni)("DOS_DEVISE").ToString = "" Then objTableEntree.Rows(ni)("DOS_DEVISE") = "EUR"
                        ' The return value picks the branch below: 0 lets the remise go on; 1, 2
                        ' and 3 select a specific rejection message; any other value rejects the
                        ' remise with only the file and remise lines.
                        intRetourCreationCompte = CInt(Releves.RelevesControleExistenceCompteRemise(intIdCompte, intRetourCreationCompte, objTableEntree.Rows(ni)("DOS_DEVISE"), 2, objTableEntree.Rows(ni)("DOS_CB"), objTableEntree.Rows(ni)("DOS_CG"), objTableEntree.Rows(ni)("DOS_COMPTE"), objTableEntree.Rows(ni)("DOS_CLERIB"), objTableEntree.Rows(ni)("DOS_IBAN"), objTableEntree.Rows(ni)("TYPE_IBAN"), lblCompte.Text, strCheminCompletFichier))

                        If intRetourCreationCompte = 0 Then ' Si le RIB donnée en param n'existe pas pour la remise alors on cree un compte
                            If objTableEntree.Rows(ni)("DOS_CB") IsNot DBNull.Value Then
                                lblRib1.Text = objTableEntree.Rows(ni)("DOS_CB")
                            End If
                            If objTableEntree.Rows(ni)("DOS_CG") IsNot DBNull.Value Then
                                lblRib2.Text = objTableEntree.Rows(ni)("DOS_CG")
                            End If
                            If objTableEntree.Rows(ni)("DOS_COMPTE") IsNot DBNull.Value Then
                                lblRib3.Text = objTableEntree.Rows(ni)("DOS_COMPTE")
                            End If
                            If objTableEntree.Rows(ni)("DOS_CLERIB") IsNot DBNull.Value Then
                                lblRib4.Text = objTableEntree.Rows(ni)("DOS_CLERIB")
                            End If
                            ' The currency label falls back to EUR when the value is null or
                            ' empty.
                            If objTableEntree.Rows(ni)("DOS_DEVISE") IsNot DBNull.Value Then 'Si la monnaie est renseignée
                                If (objTableEntree.Rows(ni)("DOS_DEVISE").ToString <> "") Then 'Si la monnaie est renseignée
                                    lblMonnaie.Text = objTableEntree.Rows(ni)("DOS_DEVISE")
                                Else 'Sinon par defaut EUR
                                    lblMonnaie.Text = "EUR"
                                End If

                            Else
                                lblMonnaie.Text = "EUR"
                            End If
                            ' The amount column caption names the account currency, because PI
                            ' amounts are converted into it.
                            colMONTANT_OPERATION.Caption = TurboDLL.General.Traduire("Montant en") & " " & lblMonnaie.Text
                            If objTableEntree.Rows(ni)("DOS_IBAN") IsNot DBNull.Value Then
                                lblIban.Text = objTableEntree.Rows(ni)("DOS_IBAN")
                            End If

                            ' An IBAN, when present, is shown instead of the four RIB parts.
                            If lblIban.Text <> "" Then
                                lblIban.Visible = True

                                lblRib1.Visible = False
                                lblRib2.Visible = False
                                lblRib3.Visible = False
                                lblRib4.Visible = False
                            Else
                                lblIban.Visible = False

                                lblRib1.Visible = True
                                lblRib2.Visible = True
                                lblRib3.Visible = True
                                lblRib4.Visible = True
                            End If

                            ' For a non-EUR account, dblMontantMonnaieCompte takes that currency's
                            ' DEV_TAUX. A missing rate row keeps the previous value, and a zero
                            ' rate becomes 1 so the division in the PI branch never divides by
                            ' zero.
                            If lblMonnaie.Text <> "EUR" Then 'Si la monnaie du dossier est différente de l'EURO

                                Dim objRowServerMonnaie As DataRow()
                                objRowServerMonnaie = Nothing
                                objRowServerMonnaie = objTableCoursDevises.Select("DEV_ISO_DEVISE = '" & objTableEntree.Rows(ni)("DOS_DEVISE").ToString & "'", "DEV_ISO_DEVISE")
                                If Not objRowServerMonnaie Is Nothing Then
                                    If objRowServerMonnaie.Length <> 0 Then
                                        dblMontantMonnaieCompte = objRowServerMonnaie(0)("DEV_TAUX")
                                    End If
                                End If

                                If dblMontantMonnaieCompte = 0 Then dblMontantMonnaieCompte = 1

                            Else 'sinon pas de conversion necessaire
                                dblMontantMonnaieCompte = 1
                            End If

                            If objTableEntree.Rows(ni)("NOM_FICHIER") IsNot DBNull.Value Then
                                lblNomFichier.Text = objTableEntree.Rows(ni)("NOM_FICHIER")
                            End If

                            If objTableEntree.Rows(ni)("CHEMIN_COMPLET_FICHIER") IsNot DBNull.Value Then
                                strCheminCompletFichier = objTableEntree.Rows(ni)("CHEMIN_COMPLET_FICHIER")
                            End If

                            If objTableEntree.Rows(ni)("RAISON_SOCIALE") IsNot DBNull.Value Then
                                lblSociete.Text = objTableEntree.Rows(ni)("RAISON_SOCIALE")
                            End If

                            ' Without DATE_REMISE, DateRemise stays Nothing and the label reads
                            ' "multidates"; the detail rows then rely on their own due dates.
                            If objTableEntree.Rows(ni)("DATE_REMISE") IsNot DBNull.Value Then
                                lblDate.Text = CStr(objTableEntree.Rows(ni)("DATE_REMISE"))
                                DateRemise = CType(objTableEntree.Rows(ni)("DATE_REMISE"), Date)
                            Else
                                lblDate.Text = "(" + TurboDLL.General.Traduire("multidates") + ")"
                            End If

                            ' dateValeur is read only on the header and kept for every detail row
                            ' of the call; only the discount TYPE_REMISE cases use it.
                            If objTableEntree.Rows(ni)("DATE_VALEUR") IsNot DBNull.Value Then
                                dateValeur = CType(objTableEntree.Rows(ni)("DATE_VALEUR"), Date)
                            End If

                            If objTableEntree.Rows(ni)("TYPE_FICHIER") IsNot DBNull.Value Then
                                lblTypeOperation.Text = objTableEntree.Rows(ni)("TYPE_FICHIER")
                            End If

                            If objTableEntree.Rows(ni)("TYPE_REMISE") IsNot DBNull.Value Then
                                lblType.Text = objTableEntree.Rows(ni)("TYPE_REMISE")
                            End If

                        Else


                            ' The rejection text always starts with the file name and remise
                            ' number, and the Select adds the reason for codes 1 to 3.
                            lblAucuneOpe.Text = TurboDLL.General.Traduire("Fichier :") & " " & objTableEntree.Rows(ni)("NOM_FICHIER").ToString & vbCrLf & Chr(13) & _
                                                TurboDLL.General.Traduire("Remise :") & " " & indexNumRemise.ToString & vbCrLf & Chr(13) & vbCrLf & Chr(13)

                            Select Case intRetourCreationCompte
                                Case 1
                                    lblAucuneOpe.Text = lblAucuneOpe.Text & TurboDLL.General.Traduire("La base de données est inaccessible ou vide.") & vbCrLf & Chr(13) & _
                                                        TurboDLL.General.Traduire("L'intégration de la remise n'aura pas lieu.")
                                Case 2
                                    lblAucuneOpe.Text = lblAucuneOpe.Text & TurboDLL.General.Traduire("La création ou la mise à jour du compte a été interrompue.") & vbCrLf & Chr(13) & _
                                                        TurboDLL.General.Traduire("L'intégration de la remise n'aura pas lieu.")
                                Case 3
                                    lblAucuneOpe.Text = lblAucuneOpe.Text & TurboDLL.General.Traduire("Le compte") & " " & objTableEntree.Rows(ni)("DOS_IBAN").ToString & " (" & CStr(objTableEntree.Rows(ni)("DOS_DEVISE")) & ") " & _
                                                        TurboDLL.General.Traduire("n'est pas renseigné.") & vbCrLf & Chr(13) & _
                                                        TurboDLL.General.Traduire("Veuillez vous rendre dans le module Société pour paramétrer ce compte.") & vbCrLf & Chr(13) & _
                                                        TurboDLL.General.Traduire("L'intégration de la remise n'aura pas lieu.")

                            End Select

                            ' Marks the remise as rejected: its detail rows are skipped below, and
                            ' the next change of file or remise starts a fresh one.
                            blnAlerteImportation = True

                        End If
                    Else
                        ' Details of a rejected remise add no row but are still removed from
                        ' objTableEntiere at the end of the iteration.
                        If (Not blnAlerteImportation) Then

                            ' Only these record codes are detail operations; other records are
                            ' consumed without adding a row.
                            If objTableEntree.Rows(ni)("CODE_ENREGISTREMENT").ToString = "06" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "04" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "DREP13" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "CTTI" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "DDTI" Then
                                objRowOperation = objTableRemise.NewRow
                                objRowOperation("LIBELLE_OPERATION") = objTableEntree.Rows(ni)("LIBELLE_OPERATION")
                                ' References are cut to 16 characters; for CTTI and DDTI the label
                                ' is taken from VIR_MOTIF1, cut to 31.
                                objRowOperation("REF_OPERATION") = Mid(CType(objTableEntree.Rows(ni)("REF_OPERATION"), String), 1, 16)
                                If objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "CTTI" Or objTableEntree.Rows(ni)("CODE_ENREGISTREMENT") = "DDTI" Then objRowOperation("LIBELLE_OPERATION") = Mid(CType(objTableEntree.Rows(ni)("VIR_MOTIF1"), String), 1, 31)

                                ' Without a due date on the row, the due date is the remise date
                                ' plus 10 days, so a remise of 2 March gives 12 March.
                                If objTableEntree.Rows(ni)("DATE_ECHEANCE") IsNot DBNull.Value Then
                                    dateEcheance = CType(objTableEntree.Rows(ni)("DATE_ECHEANCE"), Date)
                                Else
                                    dateEcheance = DateRemise.AddDays(10)
                                End If

                                ' SCT, PI, 02/27/28/73/78/77 and 76 negate the file amount;
                                ' SDD/SMR, 08/85 and 60 keep its sign. A null amount gives 0 in
                                ' every case.
                                Select Case strTypeOpe
                                    Case "SCT", "SCTv4"

                                        objRowOperation("CODE_OPERATION") = "06"

                                        ' With a header date, both dates are the remise date;
                                        ' without one, both are the row's due date.
                                        objRowOperation("DATE_ECHEANCE") = IIf(DateRemise = Nothing, dateEcheance, DateRemise)
                                        objRowOperation("DATE_VALEUR") = IIf(DateRemise = Nothing, dateEcheance, DateRemise)
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, -CDbl(objTableEntree.Rows(ni)("MONTANT_OPERATION")))
                                    Case "SDD", "SMR", "DREP13"
                                        ' B2B debit files get operation code A2; other debit files
                                        ' get A1.
                                        If objTableEntree.Rows(ni)("TYPE_FICHIER") = "Prélèvement SEPA B2B" Then
                                            objRowOperation("CODE_OPERATION") = "A2"
                                        Else
                                            objRowOperation("CODE_OPERATION") = "A1"
                                        End If
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, objTableEntree.Rows(ni)("MONTANT_OPERATION"))
                                        objRowOperation("DATE_ECHEANCE") = DateRemise
                                        objRowOperation("DATE_VALEUR") = DateRemise
                                    Case "PI"
                                        objRowOperation("CODE_OPERATION") = "06"
                                        objRowOperation("DATE_ECHEANCE") = IIf(DateRemise = Nothing, dateEcheance, DateRemise)
                                        objRowOperation("DATE_VALEUR") = IIf(DateRemise = Nothing, dateEcheance, DateRemise)
                                        ' The file rate is reset for every PI row so one row's
                                        ' currency is never carried over to the next.
                                        dblMontantMonnaieFichier = 1
                                        If objTableEntree.Rows(ni)("VIR_DEVISE") IsNot DBNull.Value Then
                                            If objTableEntree.Rows(ni)("VIR_DEVISE").ToString <> "" And objTableEntree.Rows(ni)("VIR_DEVISE") <> "EUR" Then 'Si la monnaie du dossier est différente de l'EURO
                                                Dim objRowServerMonnaie As DataRow()
                                                objRowServerMonnaie = Nothing
                                                objRowServerMonnaie = objTableCoursDevises.Select("DEV_ISO_DEVISE = '" & objTableEntree.Rows(ni)("VIR_DEVISE").ToString & "'", "DEV_ISO_DEVISE")
                                                If Not objRowServerMonnaie Is Nothing Then
                                                    If objRowServerMonnaie.Length <> 0 Then
                                                        dblMontantMonnaieFichier = objRowServerMonnaie(0)("DEV_TAUX")
                                                    End If
                                                End If

                                            Else 'sinon pas de conversion necessaire
                                                ' dblMontantMonnaieFichier is reset to 1 for each row.
                                                ' When VIR_DEVISE is null on a row, no conversion
                                                ' rate from the file currency is applied.
                                                dblMontantMonnaieFichier = 1
                                            End If

                                            ' The currency warning is raised at most once per
                                            ' call, as soon as a row currency differs from the
                                            ' account currency shown.
                                            If lblWarning2.Visible = False Then
                                                If lblMonnaie.Text <> objTableEntree.Rows(ni)("VIR_DEVISE").ToString Then
                                                    lblWarning2.Visible = True
                                                End If
                                            End If

                                        End If

                                        ' Converts into the account currency as amount × file rate
                                        ' ÷ account rate. For example, 100 with a file rate of 1.2
                                        ' on an EUR account (rate 1) gives -100 × 1.2 ÷ 1 = -120.
                                        dblMontantMonnaieRejet = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, -CDbl(objTableEntree.Rows(ni)("MONTANT_OPERATION")))
                                        dblMontantMonnaieRejet = dblMontantMonnaieRejet * dblMontantMonnaieFichier / dblMontantMonnaieCompte


                                        objRowOperation("MONTANT_OPERATION") = dblMontantMonnaieRejet
                                    Case "02", "27", "28", "73", "78", "77"
                                        objRowOperation("CODE_OPERATION") = "06"
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, -CDbl(objTableEntree.Rows(ni)("MONTANT_OPERATION")))
                                        objRowOperation("DATE_ECHEANCE") = DateRemise
                                        objRowOperation("DATE_VALEUR") = DateRemise
                                    Case "76"
                                        objRowOperation("CODE_OPERATION") = "14"
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, -CDbl(objTableEntree.Rows(ni)("MONTANT_OPERATION")))
                                        objRowOperation("DATE_ECHEANCE") = DateRemise
                                        objRowOperation("DATE_VALEUR") = DateRemise
                                    Case "08", "85"
                                        objRowOperation("CODE_OPERATION") = "09"
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, objTableEntree.Rows(ni)("MONTANT_OPERATION"))
                                        objRowOperation("DATE_ECHEANCE") = DateRemise
                                        objRowOperation("DATE_VALEUR") = DateRemise
                                    Case "60"
                                        objRowOperation("CODE_OPERATION") = "35"
                                        objRowOperation("MONTANT_OPERATION") = IIf(objTableEntree.Rows(ni)("MONTANT_OPERATION") Is DBNull.Value, 0, objTableEntree.Rows(ni)("MONTANT_OPERATION"))

                                        ' Code 60 rows take the label from NOM_OPERANT and the
                                        ' reference as "REF_TIREUR - REF_TIRE", each part cut to
                                        ' 16 characters; their dates come only from the
                                        ' TYPE_REMISE rules below.
                                        objRowOperation("LIBELLE_OPERATION") = objTableEntree.Rows(ni)("NOM_OPERANT")
                                        objRowOperation("REF_OPERATION") = Mid(CType(objTableEntree.Rows(ni)("REF_TIREUR"), String), 1, 16) & " - " & Mid(CType(objTableEntree.Rows(ni)("REF_TIRE"), String), 1, 16)
                                End Select

                                ' TYPE_REMISE overrides the code and dates set above. "Escompte
                                ' classique" gives code 37, with the header value date or else the
                                ' remise date. "Crédit après échéance" gives code 35, with both
                                ' dates 20 days after the due date, so a due date of 10 March
                                ' gives 30 March.
                                If objTableEntree.Rows(ni)("TYPE_REMISE") IsNot DBNull.Value Then
                                    Select Case objTableEntree.Rows(ni)("TYPE_REMISE").ToString
                                        Case "Escompte classique"
                                            objRowOperation("DATE_ECHEANCE") = DateRemise
                                            objRowOperation("DATE_VALEUR") = IIf(dateValeur = Nothing, DateRemise, dateValeur)
                                            objRowOperation("CODE_OPERATION") = "37"
                                        Case "Escompte valeur"
                                            objRowOperation("DATE_ECHEANCE") = DateRemise
                                            objRowOperation("DATE_VALEUR") = IIf(dateValeur = Nothing, dateEcheance, dateValeur)
                                            objRowOperation("CODE_OPERATION") = "37"
                                        Case "Encaissement (C.A.D.E.)"

                                            objRowOperation("DATE_ECHEANCE") = dateEcheance
                                            objRowOperation("DATE_VALEUR") = dateEcheance
                                            objRowOperation("CODE_OPERATION") = "35"
                                        Case "Crédit après échéance"
                                            objRowOperation("CODE_OPERATION") = "35"

                                            ' Here the fallback due date is the remise date
                                            ' itself, not the remise date plus 10 days used above.
                                            If objTableEntree.Rows(ni)("DATE_ECHEANCE") IsNot DBNull.Value Then
                                                dateEcheance = CType(objTableEntree.Rows(ni)("DATE_ECHEANCE"), Date)
                                            Else

                                                dateEcheance = DateRemise
                                            End If
                                            objRowOperation("DATE_ECHEANCE") = dateEcheance.AddDays(20)
                                            objRowOperation("DATE_VALEUR") = dateEcheance.AddDays(20)
                                        Case "Escompte en compte"
                                            objRowOperation("CODE_OPERATION") = "37"
                                            objRowOperation("DATE_ECHEANCE") = DateRemise
                                            objRowOperation("DATE_VALEUR") = IIf(dateValeur = Nothing, dateEcheance, dateValeur)
                                    End Select
                                End If
                                ' Type and piece number start empty; the edit dialog can fill
                                ' them.
                                objRowOperation("TYPE_OPERATION") = ""
                                objRowOperation("NUM_PIECE") = ""
                                objTableRemise.Rows.Add(objRowOperation)
                            End If

                        End If
                    End If
                    ' Every row that reaches this point (header, detail, rejected or ignored
                    ' record) is consumed from objTableEntiere.
                    objTableEntiere.Rows.Remove(objTableEntiere.Rows(0))
                Next
            End If
        End If

        ' Unless gblnIntegrationRemiseInconnues is set, a call that yields no operation sets
        ' DialogResult to Cancel, which closes the form when it is shown modally.
        If General.gblnIntegrationRemiseInconnues = True Then
        Else
            If objTableRemise.Rows.Count = 0 Then

                Me.DialogResult = DialogResult.Cancel

            End If
        End If

        strModeDecalageCourant = ""
        ' The shift is looked up once per remise, from the first operation's code and the account.
        If intIdCompte >= 0 AndAlso objTableRemise.Rows.Count > 0 Then
            intDecalageCourant = TurboDLL.Releve.ReleveDecalageDate(objTableRemise.Rows(0)("CODE_OPERATION"), intIdCompte, strModeDecalageCourant)
            If intDecalageCourant <> 0 Then
                lblDecalageDateValeur.Text = TurboDLL.General.Traduire("Décalage de la date de valeur :") & " " & CStr(intDecalageCourant) & " " & TurboDLL.General.Traduire("jour(s)") & " " & CStr(strModeDecalageCourant.ToLower) & "" + TurboDLL.General.Pluriel(intDecalageCourant)
            Else
                lblDecalageDateValeur.Text = TurboDLL.General.Traduire("Aucun décalage de date de valeur appliqué")
            End If
        Else
            lblDecalageDateValeur.Text = ""
        End If

        ' Every value date is moved by the shift. Outside "Calendaire" mode, DecalageDateJourOuvre
        ' turns the shift into a day count from that date; in calendar mode a shift of 2 moves 5
        ' March to 7 March.
        If intDecalageCourant <> 0 Then
            For Each objRowRemise In objTableRemise.Rows
                Dim dateValeur2 As Date = CType(objRowRemise("DATE_VALEUR"), Date)
                Dim decalage As Integer = intDecalageCourant
                If strModeDecalageCourant <> "Calendaire" Then decalage = TurboDLL.General.DecalageDateJourOuvre(dateValeur2, intDecalageCourant)
                objRowRemise("DATE_VALEUR") = dateValeur2.AddDays(decalage)
            Next
        End If

        RafraichirDataGrid()

        ' In integrate-all mode the remise is saved at once. btnEnregistrer_Click calls this
        ' method again while rows remain, so the chain runs through every remise.
        If blnIsToutIntegrer = True Then
            btnEnregistrer_Click(Nothing, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds DataTable1 from objTableRemise. Unit mode copies each operation; grouped mode
    ''' (radEcritureTotale) builds one row per existing due date and value date pair with the summed
    ''' amount. It numbers column 0 from 0, fills the type label from objTableTypesOperations and
    ''' enables the action buttons only when rows exist. Earlier grid edits are lost, which is why
    ''' blnModifEffectuees is reset.
    ''' </summary>
    Private Sub RafraichirDataGrid()
        Dim objRowOperation As DataRow
        Dim objRowTemp As DataRow
        Dim objRow As DataRow
        Dim objRowServer As DataRow()
        Dim objTable As New DataTable
        Dim strRequete As String = ""
        Dim strTri As String
        Dim dblSommeMontant As Double
        Dim i, j As Integer
        Dim k As Integer = 0
        Dim objViewTemp As DataView
        Dim arr() As System.DateTime
        Dim arr2() As System.DateTime


        blnModifEffectuees = False
        objTableOperations.Clear()

        If radEcritureTotale.Checked = False Then
            objTableOperations = objTableRemise.Copy
        Else
            k = 0
            i = 0
            j = 0
            dblSommeMontant = 0

            strTri = "DATE_ECHEANCE"
            objViewTemp = New DataView(objTableRemise)
            objViewTemp.Sort = strTri

            ' Sorted by due date, so each distinct date is kept by comparing it with the last one
            ' stored; arr ends up holding every due date once, in ascending order. arr2 is built
            ' the same way for value dates.
            arr = Nothing
            For i = 0 To objViewTemp.Count - 1
                If (arr Is Nothing = True) Then
                    ReDim Preserve arr(0)
                    arr(arr.Length - 1) = CType(objViewTemp.Item(i).Item("DATE_ECHEANCE"), Date)
                ElseIf (CType(objViewTemp.Item(i).Item("DATE_ECHEANCE"), Date) <> arr(arr.Length - 1)) Then
                    ReDim Preserve arr(arr.Length)
                    arr(arr.Length - 1) = CType(objViewTemp.Item(i).Item("DATE_ECHEANCE"), Date)
                End If
            Next i

            strTri = "DATE_VALEUR"
            objViewTemp = New DataView(objTableRemise)
            objViewTemp.Sort = strTri

            arr2 = Nothing
            For Each objRowView As DataRowView In objViewTemp
                If (arr2 Is Nothing = True) Then
                    ReDim Preserve arr2(0)
                    arr2(arr2.Length - 1) = CType(objRowView("DATE_VALEUR"), Date)
                ElseIf (CType(objRowView("DATE_VALEUR"), Date) <> arr2(arr2.Length - 1)) Then
                    ReDim Preserve arr2(arr2.Length)
                    arr2(arr2.Length - 1) = CType(objRowView("DATE_VALEUR"), Date)
                End If
            Next

            ' Every pair of distinct dates is tried, and pairs with no rows are skipped. For
            ' example, rows (1 Mar, 1 Mar, -100), (1 Mar, 1 Mar, -50) and (5 Mar, 5 Mar, 30) give
            ' one "GROUPE DE 2 OPERATION(S)" row of -150 and the 30 row with its own label.
            If arr IsNot Nothing AndAlso arr2 IsNot Nothing Then
                For i = 0 To arr.Length - 1
                    For j = 0 To arr2.Length - 1

                        ' A date equal to Nothing is matched as NULL or 01/01/0001, since an unset
                        ' date can be stored either way in the table.
                        If (arr(i) = Nothing AndAlso arr2(j) = Nothing) Then
                            strRequete = "(DATE_ECHEANCE IS NULL OR DATE_ECHEANCE = #01/01/0001#) AND (DATE_VALEUR IS NULL OR DATE_VALEUR = #01/01/0001#)"

                        ElseIf (arr(i) = Nothing AndAlso arr2(j) <> Nothing) Then
                            strRequete = "(DATE_ECHEANCE IS NULL OR DATE_ECHEANCE = #01/01/0001#) AND DATE_VALEUR  = " & TurboDLL.General.FormaterDate(arr2(j))
                        ElseIf (arr(i) <> Nothing AndAlso arr2(j) = Nothing) Then
                            strRequete = "DATE_ECHEANCE = " & TurboDLL.General.FormaterDate(arr(i)) & " AND (DATE_VALEUR IS NULL OR DATE_VALEUR = #01/01/0001#)"
                        ElseIf (arr(i) <> Nothing AndAlso arr2(j) <> Nothing) Then
                            strRequete = "DATE_ECHEANCE = " & TurboDLL.General.FormaterDate(arr(i)) & " AND DATE_VALEUR  = " & TurboDLL.General.FormaterDate(arr2(j))
                        End If

                        'Le montant passe en montant sommé par groupe de dates
                        objRowServer = objTableRemise.Select(strRequete, "DATE_ECHEANCE, DATE_VALEUR")

                        If objRowServer.Length <> 0 Then

                            dblSommeMontant = 0
                            For Each objRowTemp In objRowServer
                                dblSommeMontant = dblSommeMontant + CDbl(objRowTemp("MONTANT_OPERATION"))
                            Next

                            objRowOperation = objTableOperations.NewRow
                            objRowOperation("ID") = 0

                            ' A group of one keeps its label and reference; code and type always
                            ' come from the group's first row.
                            If objRowServer.Length = 1 Then
                                objRowOperation("LIBELLE_OPERATION") = objRowServer(0)("LIBELLE_OPERATION")
                                objRowOperation("REF_OPERATION") = objRowServer(0)("REF_OPERATION")
                            Else
                                objRowOperation("LIBELLE_OPERATION") = "GROUPE DE " & objRowServer.Length & " OPERATION(S)"
                                objRowOperation("REF_OPERATION") = ""
                            End If
                            objRowOperation("CODE_OPERATION") = objRowServer(0)("CODE_OPERATION")
                            objRowOperation("TYPE_OPERATION") = objRowServer(0)("TYPE_OPERATION")

                            objRowOperation("MONTANT_OPERATION") = dblSommeMontant
                            objRowOperation("DATE_ECHEANCE") = objRowServer(0)("DATE_ECHEANCE")
                            objRowOperation("DATE_VALEUR") = objRowServer(0)("DATE_VALEUR")
                            objRowOperation("NUM_PIECE") = ""
                            objTableOperations.Rows.Add(objRowOperation)

                        End If

                    Next
                Next 'Next date
            End If

        End If

        ' Both statements empty the same table before it is refilled.
        DataViewGrid.Table.BeginInit()
        DataViewGrid.Table.Clear()
        DataViewGrid.Table.EndInit()

        DataTable1.BeginInit()
        DataTable1.Clear()
        DataTable1.EndInit()

        objTable = New DataTable
        i = 0

        If objTableOperations.Rows.Count <> 0 Then

            ' Cells are set by position, following the column order built in the Load handler: 0
            ' ID, 1 label, 2 reference, 3 code, 4 type label, 5 amount, 6 due date, 7 value date,
            ' 8 piece number. Column 9, the comment, stays empty until an edit.
            For Each objRow In objTableOperations.Rows
                objRowTemp = DataViewGrid.Table.NewRow
                ' Column 0 is a fresh sequence number, which Supprimer_Click uses to find the row
                ' again.
                objRowTemp.Item(0) = i
                objRowTemp.Item(1) = objRow("LIBELLE_OPERATION")
                objRowTemp.Item(2) = objRow("REF_OPERATION")
                objRowTemp.Item(3) = objRow("CODE_OPERATION")
                strRequete = "ECR_CODEOPE = '" & objRow("CODE_OPERATION").ToString & "'"
                strTri = "ECR_CODEOPE"
                objRowServer = objTableTypesOperations.Select(strRequete, strTri)
                If Not objRowServer Is Nothing Then
                    If objRowServer.Length <> 0 Then
                        If Not objRowServer(0)("ECR_LIBOPE") Is DBNull.Value Then objRowTemp.Item(4) = objRowServer(0)("ECR_LIBOPE")
                    End If
                End If
                objRowTemp.Item(5) = objRow("MONTANT_OPERATION")
                objRowTemp.Item(6) = objRow("DATE_ECHEANCE")
                objRowTemp.Item(7) = objRow("DATE_VALEUR")
                objRowTemp.Item(8) = ""

                DataViewGrid.Table.Rows.Add(objRowTemp)
                i = i + 1
            Next

        End If

        ' An empty grid disables saving, editing, deleting and mode switching, and shows the
        ' message prepared by RemplirDataGrid.
        If DataViewGrid.Table.Rows.Count = 0 Then
            btnEnregistrer.Enabled = False
            btnModifier.Enabled = False
            btnSupprimer.Enabled = False
            sbToutIntegrer.Enabled = False
            radEcritureTotale.Enabled = False
            radEcritureUnitaire.Enabled = False
            lblWarning.Visible = False
            lblWarning2.Visible = False
            lblAucuneOpe.Visible = True
        Else
            btnEnregistrer.Enabled = True
            btnModifier.Enabled = True
            btnSupprimer.Enabled = True
            sbToutIntegrer.Enabled = True
            radEcritureTotale.Enabled = True
            radEcritureUnitaire.Enabled = True
            lblAucuneOpe.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Creates the RELEVE row for the current remise and stores its id in intIDReleve. The type
    ''' comes from strTypeOpe with the same mapping as in RemplirDataGrid, so "PI" gives 7. An
    ''' unknown code, a failed insert or an id ≤ 0 returns False, and then no ECRITURE is written.
    ''' Both balances are 0, the start date is today, the end date is the remise date or today, and
    ''' the currency comes from the label.
    ''' </summary>
    Private Function AjouterReleve() As Boolean

        Dim strRequete As String
        Dim intIdTypeReleve As Integer = 0
        intIDReleve = 0

        Select Case strTypeOpe
            Case "SCT", "SCTv4"
                intIdTypeReleve = 8
            Case "SDD", "SMR"
                intIdTypeReleve = 9
            Case "PI"
                intIdTypeReleve = 7
            Case "02", "27", "28", "76", "73", "78", "77"
                intIdTypeReleve = 4
            Case "08", "85"
                intIdTypeReleve = 5
            Case "60"
                intIdTypeReleve = 6
            Case Else
                Return False
        End Select

        strRequete = "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE, REL_CHECKSUM) " & _
                     "VALUES ( '" & CType(intIdCompte, String) & "', " & TurboDLL.General.FormaterDate(Now) & ", '0', "

        If DateRemise = Nothing Then
            strRequete += TurboDLL.General.FormaterDate(Now) & ", "
        Else
            strRequete += TurboDLL.General.FormaterDate(DateRemise) & ", "
        End If
        strRequete += "'0', '" & TurboDLL.General.CleanSqlArgument(lblMonnaie.Text) & "', " & CStr(intIdTypeReleve) & ", NULL);"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleReleve.BDD, True) < 1 Then
            Return False
        End If

        intIDReleve = TurboDLL.General.TransformeCInt(BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ListeModule.ModuleReleve.BDD))

        If intIDReleve <= 0 Then
            Return False
        End If

        ' Once the RELEVE exists, balance calculation is switched on for the account.
        TurboDLL.Releve.ReleveActiverCalculSoldes(intIdCompte)

        ' blnTesterChecksum is cleared when the file was not flagged as already integrated.
        If lblWarning.Visible = False Then blnTesterChecksum = False

        Return True

    End Function
    ''' <summary>
    ''' Inserts one ECRITURE per grid row under intIDReleve, reading cells by position as laid out
    ''' in RafraichirDataGrid. A row with a comment in column 9 gets a second, linked ECRITURE. The
    ''' first failing statement returns False at once; rows already inserted stay in the database.
    ''' </summary>
    Private Function AjouterEcritures() As Boolean
        Dim objRowTemp As DataRowView
        Dim strReq As String
        Dim dateOp, dateVal As Date
        Dim intNumEcr As Integer
        Dim dblMontant As Double
        Dim strMontant As String

        For Each objRowTemp In DataViewGrid

            ' Dates are rebuilt with DateSerial to drop any time part before they are formatted.
            dateVal = CType(objRowTemp(6), Date)
            dateOp = DateSerial(dateVal.Year, dateVal.Month, dateVal.Day)

            dateVal = CType(objRowTemp(7), Date)
            dateVal = DateSerial(dateVal.Year, dateVal.Month, dateVal.Day)

            dblMontant = CType(objRowTemp(5), Double)
            ' The amount text always uses a dot, so 1234,5 becomes 1234.5 when the decimal
            ' separator is a comma.
            strMontant = Replace(CStr(dblMontant), General.gstrSymboleSepDecimales, ".")

            ' Two SQL forms, chosen by whether the releve database is listed in glstBddSql. That
            ' branch uses SQLFormaterDate, FormaterMontantSQL and ECR_PREV '1'; the other uses
            ' FormaterDate(…, False), the raw amount text and '-1'.
            If TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD)) = True Then

                strReq = "INSERT INTO ECRITURE ( DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS," & _
                        " ECR_LIBELLE, ECR_REF, ECR_NUMPIECE , ECR_CODEOPE )" & _
                                 " VALUES ( '" & intIdCompte.ToString & "', '" & intIDReleve.ToString & "', " & _
                                 TurboDLL.General.SQLFormaterDate(dateOp) & ", " & TurboDLL.General.SQLFormaterDate(dateVal) & ", '1', " & _
                                 TurboDLL.BaseDeDonnees.FormaterMontantSQL(strMontant) & ", '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(1)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(2)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(8)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(3)) & "' );"
            Else
                strReq = "INSERT INTO ECRITURE ( DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS," & _
                        " ECR_LIBELLE, ECR_REF, ECR_NUMPIECE , ECR_CODEOPE )" & _
                                 " VALUES ( '" & intIdCompte.ToString & "', '" & intIDReleve.ToString & "', " & _
                                 TurboDLL.General.FormaterDate(dateOp, False) & ", " & TurboDLL.General.FormaterDate(dateVal, False) & ", '-1', " & _
                                 strMontant & ", '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(1)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(2)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(8)) & "', '" & _
                                 TurboDLL.General.CleanSqlArgument(objRowTemp(3)) & "' );"
            End If

            If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, ListeModule.ModuleReleve.BDD, True) = -1 Then
                Return False
            Else
                ' The new ECR_NUM is found again by matching account, releve, amount, ECR_PREV and
                ' both dates, newest first; the first row returned is taken as the entry just
                ' inserted.
                If TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD)) = True Then

                    ' On récupère le num de l'écriture vient d'être insérée
                    strReq = "SELECT ECR_NUM from ECRITURE Where DOS_CODE = " + intIdCompte.ToString + " AND REL_NUM = " + intIDReleve.ToString + " AND ECR_MONTANT_TRANSMIS = " + TurboDLL.BaseDeDonnees.FormaterMontantSQL(strMontant) + " AND ECR_PREV = 1 AND ECR_DATEOPE = " + TurboDLL.General.SQLFormaterDate(dateOp) + " AND ECR_DATEVAL = " + TurboDLL.General.SQLFormaterDate(dateVal) + " ORDER BY ECR_NUM DESC;"

                Else
                    ' On récupère le num de l'écriture vient d'être insérée
                    strReq = "SELECT ECR_NUM from ECRITURE Where DOS_CODE = " + intIdCompte.ToString + " AND REL_NUM = " + intIDReleve.ToString + " AND ECR_MONTANT_TRANSMIS = " + strMontant + " AND ECR_PREV = -1 AND ECR_DATEOPE = " + TurboDLL.General.FormaterDate(dateOp, False) + " AND ECR_DATEVAL = " + TurboDLL.General.FormaterDate(dateVal, False) + " ORDER BY ECR_NUM DESC;"

                End If

                objTableTemp = Nothing
                objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strReq, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True)

                If objTableTemp Is Nothing Then Return False
                If objTableTemp.Rows.Count = 0 Then Return False

                ' on récupère cette écriture
                intNumEcr = CInt(objTableTemp.Rows(0).Item("ECR_NUM"))

                ' A comment links a pair of entries. The first entry gets ECR_NUM_04 equal to its
                ' own number; then a second entry copies its dates, amount and texts, with
                ' ECR_COMMENTAIRE true, the same ECR_NUM_04 and the comment in ECR_COMPL.
                If objRowTemp.Item(9) IsNot DBNull.Value Then

                    If objRowTemp.Item(9).ToString <> "" Then
                        strReq = "UPDATE ECRITURE SET ECR_NUM_04 = " + intNumEcr.ToString + " WHERE ECR_NUM = " & intNumEcr.ToString & ";"

                        If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True) = -1 Then
                            Return False
                        End If

                        Dim strValTrue As String

                        ' The boolean literal depends on the database kind: "1" for SQL bases,
                        ' "True" otherwise.
                        If TurboDLL.SQLHelper.IsBaseSQL(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD) Then
                            strValTrue = "1"
                        Else
                            strValTrue = "True"
                        End If

                        If TurboDLL.BaseDeDonnees.glstBddSql IsNot Nothing AndAlso TurboDLL.BaseDeDonnees.glstBddSql.Contains(TurboDLL.BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD)) = True Then

                            strReq = "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_COMMENTAIRE, ECR_NUM_04, ECR_COMPL, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS," & _
                                             " ECR_LIBELLE, ECR_REF, ECR_NUMPIECE, ECR_CODEOPE )" & _
                             " VALUES ( '" & _
                                     CStr(intIdCompte) & "', '" & CStr(intIDReleve) & "', " & _
                                     strValTrue & ", '" & CStr(intNumEcr) & _
                                     "', '" + TurboDLL.General.CleanSqlArgument(objRowTemp.Item(9)) + _
                                     "', " & TurboDLL.General.SQLFormaterDate(dateOp) + _
                                     ", " & TurboDLL.General.SQLFormaterDate(dateVal) + ", '1', " & _
                                     strMontant & ", '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(1)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(2)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(8)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(3)) & "' );"

                        Else
                            strReq = "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_COMMENTAIRE, ECR_NUM_04, ECR_COMPL, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS," & _
                             " ECR_LIBELLE, ECR_REF, ECR_NUMPIECE, ECR_CODEOPE )" & _
                             " VALUES ( '" & _
                                     CStr(intIdCompte) & "', '" & CStr(intIDReleve) & "', " & _
                                     strValTrue & ", '" & CStr(intNumEcr) & _
                                     "', '" + TurboDLL.General.CleanSqlArgument(objRowTemp.Item(9)) + _
                                     "', " & TurboDLL.General.FormaterDate(dateOp, False) & _
                                     ", " & TurboDLL.General.FormaterDate(dateVal, False) & ", '-1', " & _
                                     strMontant & ", '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(1)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(2)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(8)) & "', '" & _
                                     TurboDLL.General.CleanSqlArgument(objRowTemp(3)) & "' );"
                        End If

                        If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD, True) = -1 Then
                            Return False
                        End If
                    End If

                End If


            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Enter moves focus as Tab does, and Escape acts as the Quit button.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then System.Windows.Forms.SendKeys.Send("{TAB}")
        If e.KeyCode = Keys.Escape Then btnQuitter.PerformClick()
    End Sub
    Private Sub FormIntegrerRemise_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Aide.AideMajParametres(ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI, "#Intégrer", "")
    End Sub
    ''' <summary>
    ''' Reads the saved display mode and loads the operation-type and currency tables. It then
    ''' builds the table of parsed file rows from the transmission module according to the selected
    ''' node: one or several selected outbox files, the whole outbox in integrate-all mode, or the
    ''' selected operation's path with wildcards expanded. Finally it builds the working schema and
    ''' starts the first remise with RemplirDataGrid.
    ''' </summary>
    Private Sub FormIntegrerRemise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strRequete As String
        Dim objFichierIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim strChoix As String
        Dim tabIds() As Integer
        Dim listCheminsComplets As List(Of String)
        Dim strCheminFichier As String
        Dim intIdFichierRemise As Integer
        Dim drRemiseCourante As DataRow
        Dim listCheminsComplets2 As List(Of String)
        Dim drDonneeFichierRemise() As DataRow
        Dim objView As DevExpress.XtraGrid.Views.Grid.GridView

        Const CST_CHOIX_INTEGRATION_ECRITURE As String = "0"

        ' blnCheck is False while the radio buttons are set, so the change handler does not
        ' refresh before the tables exist. "0" selects grouped mode; anything else, including the
        ' default "1", selects unit mode.
        blnCheck = False
        strChoix = objFichierIni.LireINI("TRESORERIE", "ChoixIntegrationEcriture", "1")
        If strChoix = CST_CHOIX_INTEGRATION_ECRITURE Then
            radEcritureTotale.Checked = True
            radEcritureUnitaire.Checked = False
        Else
            radEcritureTotale.Checked = False
            radEcritureUnitaire.Checked = True
        End If
        blnCheck = True

        'Récupération des types opérations (colonne TYPE_OPERATION)
        strRequete = "SELECT ECR_CODEOPE, ECR_LIBOPE FROM OPERATION ORDER BY ECR_CODEOPE;"
        objTableTypesOperations = Nothing
        objTableTypesOperations = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.BPEURO)

        'Récupération des cours de devises
        strRequete = "SELECT DEV_ISO_DEVISE, DEV_TAUX FROM DEVISE ORDER BY DEV_ISO_DEVISE;"
        objTableCoursDevises = Nothing
        objTableCoursDevises = BaseDeDonnees.RecupererDonneesBase(strRequete, BaseDeDonnees.ListeBDD.PAYSDEVISE)

        Dim objTableFichRemise As DataTable = Nothing

        Dim TabChemins() As String = Nothing

        If General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then

            If blnToutIntegrer = False Then

                tabIds = DataGrid1.DataGridRecupererIdLignesSelectionnees

                ' A single selected file is looked up by its full path in the shared remise table.
                If tabIds.Length = 1 Then

                    strCheminCompletFichier = Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True)

                    ' The file's earlier entries are cleaned first. If the table has no columns
                    ' yet it is created and the selection id is reset. Quotes in the path are
                    ' doubled for the Select filter.
                    Transmission.TransmissionCleanTableFichierRemise(strCheminCompletFichier)

                    If Transmission.TransmissionRecupererTableFichierDeRemise.Columns.Count = 0 Then
                        Transmission.TransmissionCreerTableFichierDeRemise()
                        General.gintIdElementSelectionne = 0
                    End If

                    drDonneeFichierRemise = Transmission.TransmissionRecupererTableFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER = '" & Replace(strCheminCompletFichier, "'", "''") & "'")
                    objTableFichRemise = Transmission.TransmissionFromListeDeDataRowToDataTable(drDonneeFichierRemise)

                    ' A file with no rows in the table goes through the conformity check, and the
                    ' table is then filtered again.
                    If objTableFichRemise.Rows.Count = 0 Then
                        Transmission.TransmissionControleConformiteFichiersDeRemise(strCheminCompletFichier, Nothing)
                        drDonneeFichierRemise = Transmission.TransmissionRecupererTableFichierDeRemise.Select("CHEMIN_COMPLET_FICHIER = '" & Replace(strCheminCompletFichier, "'", "''") & "'")
                        objTableFichRemise = Transmission.TransmissionFromListeDeDataRowToDataTable(drDonneeFichierRemise)
                    End If

                Else

                    ' Several selected files are resolved to their paths by id and verified
                    ' together.
                    listCheminsComplets = New List(Of String)

                    For Each intIdFichierRemise In tabIds
                        strCheminFichier = Transmission.TransmissionRecupererFichierDeRemiseSelectionneParID(intIdFichierRemise)
                        listCheminsComplets.Add(strCheminFichier)
                    Next

                    objTableFichRemise = Transmission.TransmissionVerifierLesFichiersDeRemise(Nothing, listCheminsComplets, False)

                End If
            Else

                ' Integrate-all mode empties the shared table, verifies every file and uses the
                ' whole table.
                Transmission.TransmissionRecupererTableFichierDeRemise.Clear()
                Transmission.TransmissionVerifierLesFichiersDeRemise(Nothing, Nothing, False)

                objTableFichRemise = Transmission.TransmissionRecupererTableFichierDeRemise()

            End If
        ElseIf General.gstrNoeudSelectionne = ListeModule.ModuleTransmission.TRANS_OPERATION Then

            objView = DataGrid1.DatagridRecupererView

            drRemiseCourante = DataGrid1.DataGridRecupererLigneSelectionnee(objView)

            ' A path containing * or ? is expanded with Directory.GetFiles when the directory may
            ' be read; otherwise the path is verified as it stands.
            If InStr(drRemiseCourante("CHEMIN_COMPLET"), "*") > 0 OrElse InStr(drRemiseCourante("CHEMIN_COMPLET"), "?") > 0 Then

                If General.isLectureRepertoireAuthorisee(System.IO.Path.GetDirectoryName(drRemiseCourante("CHEMIN_COMPLET"))) Then

                    TabChemins = System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(drRemiseCourante("CHEMIN_COMPLET")), System.IO.Path.GetFileName(drRemiseCourante("CHEMIN_COMPLET")))
                    listCheminsComplets2 = New List(Of String)
                    listCheminsComplets2.AddRange(TabChemins)
                    objTableFichRemise = Transmission.TransmissionVerifierLesFichiersDeRemise(Nothing, listCheminsComplets2, False)
                Else
                    strCheminCompletFichier = drRemiseCourante("CHEMIN_COMPLET")
                    objTableFichRemise = Transmission.TransmissionVerifierLesFichiersDeRemise(drRemiseCourante("CHEMIN_COMPLET"), Nothing, False)
                End If

            Else

                strCheminCompletFichier = drRemiseCourante("CHEMIN_COMPLET")
                objTableFichRemise = Transmission.TransmissionVerifierLesFichiersDeRemise(drRemiseCourante("CHEMIN_COMPLET"), Nothing, False)


            End If

        End If

        ' A working copy that RemplirDataGrid consumes; the Save and Ignore handlers then check
        ' how many rows remain.
        objTableEntiere = objTableFichRemise.Copy

        objTableRemise.BeginInit()

        ' This column order fixes the positional indexes used in RafraichirDataGrid and
        ' AjouterEcritures.
        If objTableRemise.Columns.Contains("ID") = False Then objTableRemise.Columns.Add(New DataColumn("ID", System.Type.GetType("System.Double")))
        If objTableRemise.Columns.Contains("LIBELLE_OPERATION") = False Then objTableRemise.Columns.Add(New DataColumn("LIBELLE_OPERATION", System.Type.GetType("System.String")))
        If objTableRemise.Columns.Contains("REF_OPERATION") = False Then objTableRemise.Columns.Add(New DataColumn("REF_OPERATION", System.Type.GetType("System.String")))
        If objTableRemise.Columns.Contains("CODE_OPERATION") = False Then objTableRemise.Columns.Add(New DataColumn("CODE_OPERATION", System.Type.GetType("System.String")))
        If objTableRemise.Columns.Contains("TYPE_OPERATION") = False Then objTableRemise.Columns.Add(New DataColumn("TYPE_OPERATION", System.Type.GetType("System.String")))
        If objTableRemise.Columns.Contains("MONTANT_OPERATION") = False Then objTableRemise.Columns.Add(New DataColumn("MONTANT_OPERATION", System.Type.GetType("System.Double")))
        If objTableRemise.Columns.Contains("DATE_ECHEANCE") = False Then objTableRemise.Columns.Add(New DataColumn("DATE_ECHEANCE", System.Type.GetType("System.DateTime")))
        If objTableRemise.Columns.Contains("DATE_VALEUR") = False Then objTableRemise.Columns.Add(New DataColumn("DATE_VALEUR", System.Type.GetType("System.DateTime")))
        If objTableRemise.Columns.Contains("NUM_PIECE") = False Then objTableRemise.Columns.Add(New DataColumn("NUM_PIECE", System.Type.GetType("System.String")))
        If objTableRemise.Columns.Contains("ECR_COMMENTAIRE") = False Then objTableRemise.Columns.Add(New DataColumn("ECR_COMMENTAIRE", System.Type.GetType("System.String")))

        objTableRemise.EndInit()

        ' objTableOperations and DataTable1 start as empty copies so they share this schema.
        objTableOperations = objTableRemise.Copy
        objTableOperations.Clear()

        DataTable1 = objTableRemise.Copy
        DataTable1.Clear()

        RemplirDataGrid()
        'Pour les flux etrangers on ne sait pas quel cours de devise ils utilisent
        If General.gintCoursDevise = 1 Then
            ' Only the warning text is set here; RemplirDataGrid decides whether it is visible.
            lblWarning2.Text = TurboDLL.General.Traduire("ATTENTION ! Cette remise contient des montants dans une devise différente de celle du compte.") & " " & TurboDLL.General.Traduire("Taux de conversion réalisés à partir du 'COURS FIXING' et à utiliser à titre indicatif.")
        Else
            lblWarning2.Text = TurboDLL.General.Traduire("ATTENTION ! Cette remise contient des montants dans une devise différente de celle du compte.") & " Les valeurs ci-dessous sont le résultat de leur conversion dans cette devise. Vos taux de conversion doivent être à jour."
        End If

        ' Bound once RemplirDataGrid has filled DataTable1.
        GridControl1.DataSource = DataTable1

        General.GeneralAfficherForm(Me)

    End Sub
    ''' <summary>
    ''' The display mode is saved as "0" for grouped and "1" for unit, whatever the result. An OK
    ''' close runs TestValidationChamps and cancels the close on a non-zero alert number.
    ''' </summary>
    Private Sub FormIntegrerRemise_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim objFichier As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim intEcritureUnitaire As Integer

        objFichier.EcrireINI("TRESORERIE", "ChoixIntegrationEcriture", IIf(radEcritureTotale.Checked = True, "0", "1"))

        If Me.DialogResult = DialogResult.OK Then
            intEcritureUnitaire = TestValidationChamps()
            If intEcritureUnitaire > 0 Then
                Alerte1.AlerteAfficherMessage(intEcritureUnitaire, "", "", "")
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub mnuModifier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuModifier.Click
        Modifier_Click(sender, e)
    End Sub
    Private Sub mnuSupprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSupprimer.Click
        Supprimer_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Writes the current remise, then moves on. The RELEVE is created first, and ECRITURE rows
    ''' only if that succeeds. Controls are disabled during the write, and a wait form stays up
    ''' until its minimum time has passed. The file path is recorded as integrated in either case.
    ''' If rows of other remises remain, the next one is loaded; otherwise the form closes with OK.
    ''' </summary>
    Private Sub btnEnregistrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click
        Dim frmAttenteUtilisateur2 As FormAttenteUtilisateur2

        If DataViewGrid.Table.Rows.Count <> 0 Then
            btnSupprimer.Enabled = False
            btnModifier.Enabled = False
            btnEnregistrer.Enabled = False
            btnIgnorer.Enabled = False
            btnQuitter.Enabled = False
            radEcritureTotale.Enabled = False
            radEcritureUnitaire.Enabled = False

            frmAttenteUtilisateur2 = New FormAttenteUtilisateur2(("Intégration en cours."), False, 1, True)
            frmAttenteUtilisateur2.Show()
            ' Lets the wait form paint before the blocking database work starts.
            Application.DoEvents()

            If AjouterReleve() Then
                AjouterEcritures()
            End If
            frmAttenteUtilisateur2.ArreterProgression()
            ' Keeps pumping messages until the wait form reports that its minimum display time is
            ' over.
            Do Until (frmAttenteUtilisateur2.blnTempsMini = True)
                Application.DoEvents()
            Loop

            '- Aucun message sur l'intégration d'un fichier effectuée ou non
            '- Message si le même fichier est éventuellement déjà intégré
            ' Memorisation du fichier integré

            TurboDLL.Releve.AjoutIntegrationFichier(strCheminCompletFichier)

            btnSupprimer.Enabled = True
            btnModifier.Enabled = True
            btnEnregistrer.Enabled = True
            btnIgnorer.Enabled = True
            btnQuitter.Enabled = True
            radEcritureTotale.Enabled = True
            radEcritureUnitaire.Enabled = True
        End If

        If objTableEntiere.Rows.Count <> 0 Then
            RemplirDataGrid()
        Else
            Me.DialogResult = DialogResult.OK
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, sets integrate-all mode and saves the current remise; each following
    ''' RemplirDataGrid call then saves its own remise.
    ''' </summary>
    Private Sub sbToutIntegrer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles sbToutIntegrer.Click

        ' question Etes vous sur de vouloir tout intégrer ?

        If Alerte1.AlerteAfficherMessage(69681, "", "", "") = MsgBoxResult.Yes Then

            Me.blnIsToutIntegrer = True
            btnEnregistrer_Click(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Skips the current remise without writing anything: loads the next one, or closes with Ignore
    ''' when none remain.
    ''' </summary>
    Private Sub btnIgnorer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIgnorer.Click
        If objTableEntiere.Rows.Count <> 0 Then
            RemplirDataGrid()
        Else
            Me.DialogResult = DialogResult.Ignore
        End If
    End Sub
    Private Sub btnQuitter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Fires on both checking and unchecking of the grouped option. With pending edits the user
    ''' confirms first, because RafraichirDataGrid rebuilds from objTableRemise and drops them.
    ''' </summary>
    Private Sub radEcritureTotale_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radEcritureTotale.CheckedChanged
        If blnCheck = True Then
            If blnModifEffectuees = True Then
                If Alerte1.AlerteAfficherMessage(6928, "", "", "") = MsgBoxResult.Yes Then
                    RafraichirDataGrid()
                Else
                    ' On refusal the radio choice is put back with blnCheck cleared, so this
                    ' handler does not run again for the revert.
                    blnCheck = False
                    If radEcritureTotale.Checked = True Then radEcritureUnitaire.Checked = True Else radEcritureTotale.Checked = True
                    blnCheck = True
                End If
            Else
                RafraichirDataGrid()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Edits the focused grid row in FormReleveCreerEcriture, passing the row plus an array of
    ''' header texts, the row's code and the account id. On OK the dialog's Tag is read as nine
    ''' strings and written back by column name: label, reference, code, type, amount, due date,
    ''' value date, piece number and comment. Only DataTable1 changes, so blnModifEffectuees is set.
    ''' </summary>
    Private Sub Modifier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModifier.Click
        Dim objFormReleveCreerEcriture As FormReleveCreerEcriture
        Dim strResultat() As String
        Dim objRow As DataRow

        objRow = DataGrid1.DataGridRecupererLigneSelectionnee(GridView1)

        Dim DonneeTupperware() As String = {lblSociete.Text, lblCompte.Text, lblMonnaie.Text, lblCompte.Text, lblRib1.Text & lblRib2.Text & lblRib3.Text & lblRib4.Text, CStr(False), CStr(False), CStr(False), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "", CStr(objRow(3)), "", CStr(intIdCompte), CStr(2)}

        objFormReleveCreerEcriture = New FormReleveCreerEcriture(False, objRow, DonneeTupperware, False, Nothing, False, False, Nothing)

        If objFormReleveCreerEcriture.ShowDialog() = DialogResult.OK Then
            blnModifEffectuees = True
            strResultat = CType(objFormReleveCreerEcriture.Tag, String())
            With GridView1
                .SetRowCellValue(.FocusedRowHandle, "LIBELLE_OPERATION", strResultat(0))
                .SetRowCellValue(.FocusedRowHandle, "REF_OPERATION", strResultat(1))
                .SetRowCellValue(.FocusedRowHandle, "CODE_OPERATION", strResultat(2))
                .SetRowCellValue(.FocusedRowHandle, "TYPE_OPERATION", strResultat(3))
                .SetRowCellValue(.FocusedRowHandle, "MONTANT_OPERATION", strResultat(4))
                .SetRowCellValue(.FocusedRowHandle, "DATE_ECHEANCE", strResultat(5))
                .SetRowCellValue(.FocusedRowHandle, "DATE_VALEUR", strResultat(6))
                .SetRowCellValue(.FocusedRowHandle, "NUM_PIECE", strResultat(7))
                .SetRowCellValue(.FocusedRowHandle, "ECR_COMMENTAIRE", strResultat(8))
            End With
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected row, found in DataViewGrid.Table by its column 0 sequence number. Once
    ''' the grid is empty it disables saving, editing and mode switching. The row stays in
    ''' objTableRemise, so a mode switch would bring it back, which is why blnModifEffectuees is
    ''' set.
    ''' </summary>
    Private Sub Supprimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimer.Click
        Dim objRow As DataRow
        Dim intLigne As Integer

        objRow = DataGrid1.DataGridRecupererLigneSelectionnee(GridView1)

        Dim strIdLigne As String = objRow.Item(0).ToString
        intLigne = 0
        While intLigne <= DataViewGrid.Table.Rows.Count - 1
            If DataViewGrid.Table.Rows(intLigne).Item(0).ToString = objRow.Item(0).ToString Then
                DataViewGrid.Table.Rows.Remove(DataViewGrid.Table.Rows(intLigne))
                blnModifEffectuees = True
                Exit While
            Else
                intLigne += 1
            End If
        End While

        If DataViewGrid.Table.Rows.Count = 0 Then
            btnEnregistrer.Enabled = False
            btnModifier.Enabled = False
            btnSupprimer.Enabled = False
            radEcritureTotale.Enabled = False
            radEcritureUnitaire.Enabled = False
            lblWarning.Visible = False
            lblWarning2.Visible = False
            lblAucuneOpe.Visible = True
        End If

        intLigne = 0
        While intLigne <= DataTable1.Rows.Count - 1
            If DataTable1.Rows(intLigne).Item(0).ToString = strIdLigne Then
                GridView1.DeleteSelectedRows()
                blnModifEffectuees = True
                Exit While
            Else
                intLigne += 1
            End If
        End While

        If DataTable1.Rows.Count = 0 Then
            btnEnregistrer.Enabled = False
            btnModifier.Enabled = False
            btnSupprimer.Enabled = False
            radEcritureTotale.Enabled = False
            radEcritureUnitaire.Enabled = False
            lblWarning.Visible = False
            lblWarning2.Visible = False
            lblAucuneOpe.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Context menu entries route to the same handlers as the buttons.
    ''' </summary>
    Private Sub ToolStripMenuItemModifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemModifier.Click
        Modifier_Click(Nothing, Nothing)
    End Sub
    Private Sub ToolStripMenuItemSupprimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSupprimer.Click
        Supprimer_Click(Nothing, Nothing)
    End Sub
End Class
