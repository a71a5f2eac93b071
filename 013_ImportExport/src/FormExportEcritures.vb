' Picks a company and bank account, loads their entries joined to statements, marks each row
' included (INCLUS = 1) or excluded (2), recalculates running balances and writes either an
' entries file or statement text built by ReleveCFONB. Load fills both combos, loads the grid and
' restores INI settings before clearing isLoading and calling RefreshGrille. RefreshGrille hands
' _dtSource to BackgroundWorker1, which marks and recalculates it. On completion the result is
' kept in _dtSource and a copy is shown in the grid. Manual include, exclude and delete act on
' that copy, and the exports read the grid's view one account at a time.
Imports TurboDLL.General
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraEditors.Controls


Public Class FormExportEcritures

    ''' <summary>
    ''' True from the constructor until the end of Load. While it is set, RefreshGrille and both
    ''' marking methods return at once, so the change events raised while controls are built and
    ''' settings restored start no background run.
    ''' </summary>
    Private isLoading As Boolean = False
    ''' <summary>
    ''' View over the table that LoadGrille last queried; it stays Nothing until an account is
    ''' selected. UpdateLabels tests it for emptiness in entries mode and, in statements mode,
    ''' points it at whatever view the grid currently shows.
    ''' </summary>
    Private dv As DataView = Nothing

    ''' <summary>
    ''' Company code (as text) to company name, filled from the company combo query;
    ''' GetSocNomFromSocCode resolves SOC_NOM through it. The first name stored for a code is kept.
    ''' </summary>
    Private lstSocNom As New Generic.Dictionary(Of String, String)
    ''' <summary>
    ''' Account code (as text) to account label, added to each time the account combo is filled.
    ''' Nothing is removed, so labels loaded for a previous company stay available to
    ''' GetDosIntituleFromDosCode.
    ''' </summary>
    Private lstDosIntitule As New Generic.Dictionary(Of String, String)

    ''' <summary>
    ''' Fixed in the constructor; None makes the constructor throw, so the other methods only see
    ''' Ecritures or Releves.
    ''' </summary>
    Private TypeExport As EnumTypeExport = EnumTypeExport.None

    ''' <summary>
    ''' isLoading is raised before InitializeComponent so that change events fired while the
    ''' designer code configures the controls find the form still loading and do not start a run.
    ''' </summary>
    Public Sub New(typeExportPP As EnumTypeExport)
        Me.isLoading = True
        Me.InitializeComponent()
        Me.Icon = Main.IconeSuiteEntreprise
        Me.TypeExport = typeExportPP
        ' Entries mode shows the planned and realised check boxes and hides the balance
        ' recalculation box; statements mode shows it. Load selects the same tabs again by index.
        Select Case typeExportPP

            Case EnumTypeExport.Ecritures
                Me.Text = "Exportation des écritures"
                Me.lblEcrituresRelevesDu.Text = "Ecritures du : "
                Me.chkExporterEcrituresPrevisionnelles.Visible = True
                Me.chkExporterEcrituresRealisees.Visible = True
                Me.chkRecalculerSoldes.Visible = False

                Me.TabControl1.SelectedTab = Me.TabPage2

            Case EnumTypeExport.Releves
                Me.Text = "Exportation des relevés CFONB"
                Me.chkRecalculerSoldes.Visible = True
                Me.lblEcrituresRelevesDu.Text = "Relevés du : "
                Me.TabControl1.SelectedTab = Me.TabPage1

            Case Else
                ' An unset type is refused before any data is loaded.
                Throw New Exception("Type d'export non renseigné")

        End Select
    End Sub

    ''' <summary>
    ''' Marque les écritures incluses/exportables dans le fichier CFONB120
    ''' </summary>
    Private Sub CalculerEcrituresIncluses_Releve(ByRef dt As DataTable)

        ' Marks every row of dt in place with INCLUS 1 or 2. With recalculation on, each entry is
        ' tested against the date window; with it off, entries follow their statement. Any
        ' exception is caught and discarded, and rows not yet reached keep their previous mark.
        Try

            If Me.isLoading Then
                Exit Sub
            End If

            Dim rowFilter As String = Me.dv.RowFilter


            Dim isRecalculerSoldesReleves As Boolean = Me.chkRecalculerSoldes.Checked
            ' The window bounds come from the two date editors; the entries export uses the same
            ' editors for its balance lines.
            Dim RelevesDebut As DateTime = TransformeCDateTime(CType(Me.dateDebutReleve, DevExpress.XtraEditors.DateEdit).EditValue)
            Dim RelevesFin As DateTime = TransformeCDateTime(CType(Me.dateFinReleve, DevExpress.XtraEditors.DateEdit).EditValue)

            Dim dateOperationEcriture As DateTime = DateTime.MinValue

            ' In entries mode the date window rule is used whatever the state of the hidden
            ' recalculation box.
            If Me.TypeExport = EnumTypeExport.Ecritures Then
                isRecalculerSoldesReleves = True
            End If


            If isRecalculerSoldesReleves Then

                For Each row As DataRow In dt.Rows

                    ' The operation date is used when chkDateOpe is ticked and the value date
                    ' otherwise, so chkDateValeur itself is not read here.
                    If Me.chkDateOpe.Checked Then
                        dateOperationEcriture = TransformeCDateTime(row("ECR_DATEOPE"))
                    Else
                        dateOperationEcriture = TransformeCDateTime(row("ECR_DATEVAL"))
                    End If

                    Dim isEcritureIncluse As Boolean = True

                    ' Example with a window starting on day D: an entry dated D is kept unless
                    ' chkSuperieurStrict is ticked, and an entry dated the day before D is always
                    ' dropped. The end bound works the same way with chkInferieurStrict.
                    If Me.chkSuperieurStrict.Checked Then
                        If dateOperationEcriture <= RelevesDebut Then
                            isEcritureIncluse = False
                        End If
                    Else
                        If dateOperationEcriture < RelevesDebut Then
                            isEcritureIncluse = False
                        End If
                    End If

                    If Me.chkInferieurStrict.Checked Then
                        If dateOperationEcriture >= RelevesFin Then
                            isEcritureIncluse = False
                        End If
                    Else
                        If dateOperationEcriture > RelevesFin Then
                            isEcritureIncluse = False
                        End If
                    End If
                    ' Every row gets 1 or 2 in this branch; the grid filter, UpdateLabels and the
                    ' exports all look for INCLUS = 1.
                    If isEcritureIncluse Then
                        row("INCLUS") = 1
                    Else
                        row("INCLUS") = 2
                    End If
                Next

            Else


                ' On doit commencer par tous les relevés inclus
                Dim lstRelNum As New System.Collections.Generic.List(Of Integer)

                ' Statements come from the shared General.dvRel, not from dt. A statement counts
                ' only if it lies wholly inside the window: with a window from day 1 to day 31, a
                ' statement for days 1 to 15 is kept and one running from day 16 past day 31 is
                ' not.
                For Each rowReleve As DataRowView In General.dvRel

                    Dim relNum As Integer = TransformeCInt(rowReleve("REL_NUM"), 0)
                    Dim dateDebut As DateTime = TransformeCDateTime(rowReleve("REL_DATE_DEBUT"))
                    Dim dateFin As DateTime = TransformeCDateTime(rowReleve("REL_DATE_FIN"))

                    ' ex: le releve commence 1 jour avant cette période : doit être exclu
                    If dateDebut >= RelevesDebut AndAlso dateFin <= RelevesFin Then

                        ' The check keeps each statement number once, even when the view lists a
                        ' statement twice.
                        If lstRelNum.Contains(relNum) = False Then
                            lstRelNum.Add(relNum)
                        End If

                    End If

                Next

                ' Each entry inherits its statement's verdict. An entry with no statement has an
                ' empty REL_NUM, which TransformeCInt turns into 0, so it is included only if a
                ' statement numbered 0 was retained.
                For Each rowEcr As DataRow In dt.Rows

                    Dim relNum As Integer = TransformeCInt(rowEcr("REL_NUM"), 0)

                    If lstRelNum.Contains(relNum) Then
                        rowEcr("INCLUS") = 1
                    Else
                        rowEcr("INCLUS") = 2
                    End If

                Next

            End If

            Return

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same date window test as the first branch of CalculerEcrituresIncluses_Releve,
    ''' unconditionally; in entries mode the worker and sbInclure call it.
    ''' </summary>
    Private Sub CalculerEcrituresIncluses_Ecriture(ByRef dt As DataTable)


        Try

            If Me.isLoading Then
                Exit Sub
            End If

            Dim rowFilter As String = Me.dv.RowFilter
            Dim RelevesDebut As DateTime = TransformeCDateTime(CType(Me.dateDebutReleve, DevExpress.XtraEditors.DateEdit).EditValue)
            Dim RelevesFin As DateTime = TransformeCDateTime(CType(Me.dateFinReleve, DevExpress.XtraEditors.DateEdit).EditValue)

            Dim dateOperationEcriture As DateTime = DateTime.MinValue

            ' Each row is judged on its own. The bounds are inclusive unless chkSuperieurStrict or
            ' chkInferieurStrict makes one of them strict, and a row is dropped if either bound
            ' rejects it.
            For Each row As DataRow In dt.Rows

                If Me.chkDateOpe.Checked Then
                    dateOperationEcriture = TransformeCDateTime(row("ECR_DATEOPE"))
                Else
                    dateOperationEcriture = TransformeCDateTime(row("ECR_DATEVAL"))
                End If

                Dim isEcritureIncluse As Boolean = True

                If Me.chkSuperieurStrict.Checked Then
                    If dateOperationEcriture <= RelevesDebut Then
                        isEcritureIncluse = False
                    End If
                Else
                    If dateOperationEcriture < RelevesDebut Then
                        isEcritureIncluse = False
                    End If
                End If

                If Me.chkInferieurStrict.Checked Then
                    If dateOperationEcriture >= RelevesFin Then
                        isEcritureIncluse = False
                    End If
                Else
                    If dateOperationEcriture > RelevesFin Then
                        isEcritureIncluse = False
                    End If
                End If

                ' 1 marks the row exportable and 2 excluded. The value is overwritten on every
                ' run, so marks set by hand in the grid's copy do not survive a rerun.
                If isEcritureIncluse Then
                    row("INCLUS") = 1
                Else
                    row("INCLUS") = 2
                End If

            Next


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. The combos must be filled before LoadGrille reads them, and LoadSettings
    ''' then assigns the saved company and account, whose change handlers reload the account list
    ''' and the grid. Their RefreshGrille calls return early because isLoading is still set, so the
    ''' single run starts after it is cleared.
    ''' </summary>
    Private Sub FormParametrage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.RemplirComboSocietes()
        Me.RemplirComboComptes()
        Me.addRowTousComptesToutesSocietes()

        Me.LoadGrille()

        ' The entry number column is shown only when Main.gDebug is set.
        Me.GridView1.Columns("ECR_NUM").Visible = Main.gDebug

        ' In entries mode the masking box is ticked and hidden; ticking it applies the INCLUS = 1
        ' grid filter through its CheckedChanged handler, and LoadSettings afterwards restores the
        ' saved value of this box. The statement balance columns are hidden and the exclude button
        ' becomes a delete.
        If Me.TypeExport = EnumTypeExport.Ecritures Then
            Me.chkMasquerEcrituresNonIncluses.Checked = True
            Me.chkMasquerEcrituresNonIncluses.Visible = False
            Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = False
            Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = False
            Me.GridView1.Columns("REL_SOLDE_DEBUT").Visible = False
            Me.GridView1.Columns("REL_SOLDE_FIN").Visible = False
            Me.sbExclure.Text = "Supprimer"
            Me.sbExclure.ToolTip = "Retire les écritures de l'exportation"

            Me.sbInclure.Visible = False

            Me.TabControl1.SelectedIndex = 1
        Else
            Me.TabControl1.SelectedIndex = 0

            If Me.chkRecalculerSoldes.Checked Then
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = True
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = True
                ' Column count minus two and minus one move the recalculated balances to the last
                ' two visible positions.
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").VisibleIndex = Me.GridView1.Columns.Count - 2
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").VisibleIndex = Me.GridView1.Columns.Count - 1
            Else
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = False
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = False
            End If
        End If

        Me.LoadSettings()

        Me.isLoading = False

        Me.RefreshGrille()

    End Sub

    Private Sub LoadGrille()

        ' {0} receives the field list and {1} the comma-separated account codes through
        ' String.Format below. The LEFT JOIN keeps entries that belong to no statement, with their
        ' RELEVE fields null.
        Dim SQL As String = "SELECT {0} FROM ECRITURE "

        SQL &= " LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE ECRITURE.DOS_CODE IN({1})"
        SQL &= " AND ECR_05 = 0 AND ECR_COMMENTAIRE = 0"

        ' Only one kind of row is loaded: rows with ECR_PREV = -1 when entries mode has the
        ' planned box ticked, otherwise rows with ECR_PREV = 0.
        If Me.TypeExport = EnumTypeExport.Ecritures AndAlso Me.chkExporterEcrituresPrevisionnelles.Checked Then
            SQL &= " AND ECR_PREV = -1 "
        Else
            SQL &= " AND ECR_PREV = 0 "
        End If

        ' REL_NUM is taken from RELEVE, so it is null for entries without a statement, and
        ' DOS_CODE is taken from ECRITURE. Both are aliased because the joined tables share these
        ' column names.
        Dim lstChamps As New Generic.List(Of String)
        lstChamps.Add("REL_DATE_DEBUT")
        lstChamps.Add("REL_DATE_FIN")

        lstChamps.Add("REL_SOLDE_DEBUT")
        lstChamps.Add("REL_SOLDE_FIN")

        lstChamps.Add("ECR_LIBELLE")
        lstChamps.Add("ECR_REF")
        lstChamps.Add("ECR_MONTANT_TRANSMIS")
        lstChamps.Add("ECR_DATEOPE")
        lstChamps.Add("ECR_DATEVAL")
        lstChamps.Add("RELEVE.REL_NUM AS REL_NUM")
        lstChamps.Add("ECR_NUM")
        lstChamps.Add("ECR_NUM_04")
        lstChamps.Add("ECR_CODEOPE")


        lstChamps.Add("ECRITURE.DOS_CODE AS DOS_CODE")


        lstChamps.Add("ECR_NUMPIECE")
        lstChamps.Add("ECR_OPE_INTERNE")
        lstChamps.Add("ECR_MOTIF_REJET")
        lstChamps.Add("ECR_EXO")
        lstChamps.Add("ECR_NUM_04")

        ' Nothing is queried while no account is selected, and the grid and dv keep their previous
        ' content.
        If General.IsEmpty(cboCompteExport.EditValue, True) = False Then
            Dim lstDOS_CODE As New Generic.List(Of String)
            ' Account 0 is the 'Tous Comptes' row: it takes every authorised account, or only
            ' those of the chosen company. Example: company 3 with authorised pairs (3,12), (3,15)
            ' and (4,20) gives accounts 12 and 15, and company 0 gives all three.
            If cboCompteExport.EditValue = 0 Then
                General.ChargerListeSocEtComptesAutorises(Main.frmExport.txtCheminBasesDeDonnees.Text)
                ' soc_code is text and is compared with 0 and with each pair's SOC_CODE through
                ' implicit conversion.
                Dim soc_code As String = TransformeCStr(cboSocieteExport.EditValue, False, True)
                For i = 0 To General.lstSocEtComptesAutorises.Count - 1
                    If soc_code = 0 Then
                        If lstDOS_CODE.Contains(General.lstSocEtComptesAutorises(i).DOS_CODE) = False Then
                            lstDOS_CODE.Add(General.lstSocEtComptesAutorises(i).DOS_CODE)
                        End If
                    Else
                        If lstDOS_CODE.Contains(General.lstSocEtComptesAutorises(i).DOS_CODE) = False AndAlso General.lstSocEtComptesAutorises(i).SOC_CODE = soc_code Then
                            lstDOS_CODE.Add(General.lstSocEtComptesAutorises(i).DOS_CODE)
                        End If
                    End If
                Next
            Else
                lstDOS_CODE.Add(TransformeCStr(cboCompteExport.EditValue, False, True))
            End If

            ' An empty list becomes a single -1, so the IN clause stays well formed and returns no
            ' row.
            If lstDOS_CODE.Count = 0 Then lstDOS_CODE.Add(-1)
            ' Example: accounts 12 and 15 give 'WHERE ECRITURE.DOS_CODE IN(12,15)' in the final
            ' query.
            Dim sqlEcritures As String = String.Format(SQL, String.Join(",", lstChamps.ToArray), String.Join(",", lstDOS_CODE.ToArray))
            Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sqlEcritures, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, Nothing, -1, Nothing, Nothing)


            If dt IsNot Nothing Then
                Try
                    ' Setting the default view's sort is attempted and any failure is ignored; the
                    ' grid uses dv, whose sort is set further down.
                    dt.DefaultView.Sort = "DOS_CODE ASC"
                Catch ex As Exception

                End Try

                ' These columns are computed in memory. INCLUS stays empty until a marking run and
                ' the recalculated balances until UpdateSoldesRecalcules; the company and account
                ' names are resolved below from the combo lookups.
                dt.Columns.Add("INCLUS", GetType(Integer))
                dt.Columns.Add("REL_SOLDE_DEBUT_RECALCULE", GetType(Decimal))
                dt.Columns.Add("REL_SOLDE_FIN_RECALCULE", GetType(Decimal))
                dt.Columns.Add("SOC_CODE")
                dt.Columns.Add("SOC_NOM")
                dt.Columns.Add("DOS_INTITULE")

                Dim soc_code As String = String.Empty

                For i = 0 To dt.Rows.Count - 1
                    ' SOC_CODE must be written before SOC_NOM is looked up from it. Codes missing
                    ' from the authorised list or from the combo maps resolve to empty strings.
                    dt.Rows(i)("SOC_CODE") = Me.GetSocCodeFromDosCode(TransformeCStr(dt.Rows(i)("DOS_CODE"), False, True))
                    dt.Rows(i)("SOC_NOM") = Me.GetSocNomFromSocCode(TransformeCStr(dt.Rows(i)("SOC_CODE"), False, True))
                    dt.Rows(i)("DOS_INTITULE") = Me.GetDosIntituleFromDosCode(TransformeCStr(dt.Rows(i)("DOS_CODE"), False, True))
                Next


                ' _dtSource is a separate copy. The worker marks and recalculates it while the
                ' grid shows dt, and because each load makes a new object, RunWorkerCompleted can
                ' recognise a result computed from an older load.
                _dtSource = dt.Copy()

                ' The grid first shows the unmarked rows; RunWorkerCompleted later replaces its
                ' data source with the processed copy.
                dv = New DataView(dt)

            Else
                dv = New DataView
            End If

            ' Sorting by account, then by statement start and end, matches the order
            ' UpdateSoldesRecalcules uses for the running balances.
            dv.Sort = "DOS_CODE ASC, REL_DATE_DEBUT ASC, REL_DATE_FIN ASC"

            Me.GridControl1.DataSource = dv

            Me.GridView1.ExpandAllGroups()
        End If

    End Sub

    ''' <summary>
    ''' An unknown code gives an empty name rather than an error.
    ''' </summary>
    Private Function GetSocNomFromSocCode(ByVal SOC_CODE As String) As String
        If Me.lstSocNom.ContainsKey(SOC_CODE) Then
            Return Me.lstSocNom(SOC_CODE)
        Else
            Return String.Empty
        End If
    End Function

    Private Function GetDosIntituleFromDosCode(ByVal DOS_CODE As String) As String
        If Me.lstDosIntitule.ContainsKey(DOS_CODE) Then
            Return Me.lstDosIntitule(DOS_CODE)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Linear search of the authorised pairs: the first pair with the account code wins, and an
    ''' unlisted account gives an empty string. General.lstSocEtComptesAutorises must already be
    ''' loaded.
    ''' </summary>
    Private Function GetSocCodeFromDosCode(ByVal DOS_CODE As String) As String
        For i = 0 To General.lstSocEtComptesAutorises.Count - 1
            If General.lstSocEtComptesAutorises(i).DOS_CODE = DOS_CODE Then
                Return General.lstSocEtComptesAutorises(i).SOC_CODE
            End If
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' Each assignment below fires that control's change handler. The company and account
    ''' assignments reload the account list and the grid, while the RefreshGrille requests are
    ''' ignored because isLoading is still set.
    ''' </summary>
    Private Sub LoadSettings()
        Dim dossier As SocieteEtCompte
        General.ChargerListeSocEtComptesAutorises(Main.frmExport.txtCheminBasesDeDonnees.Text)

        ' The first authorised pair, if any, gives the defaults for the INI values below; without
        ' one they default to 0.
        Dim soc_code As Integer = 0
        Dim dos_code As Integer = 0
        If General.lstSocEtComptesAutorises.Count > 0 Then
            dossier = General.lstSocEtComptesAutorises(0)
            soc_code = CInt(dossier.SOC_CODE)
            dos_code = CInt(dossier.DOS_CODE)
        End If


        ' Charger les settings
        Me.chkDateOpe.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkDateOpe.Name, "True"))
        ' Keys are the control names in the IMPEXP section, so renaming a control loses its stored
        ' value; the default applies when a key is absent.
        Me.chkDateValeur.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkDateValeur.Name, "False"))
        Me.chkInferieurStrict.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkInferieurStrict.Name, "False"))
        Me.chkSuperieurStrict.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkSuperieurStrict.Name, "False"))

        ' The default window runs from ten days before today to one day after it; dates are stored
        ' as short date strings in the current culture.
        Me.dateDebutReleve.EditValue = TransformeCDateTime(Main.GBPEuroIni.LireINI("IMPEXP", Me.dateDebutReleve.Name, DateTime.Now.AddDays(-10).ToShortDateString))
        Me.dateFinReleve.EditValue = TransformeCDateTime(Main.GBPEuroIni.LireINI("IMPEXP", Me.dateFinReleve.Name, DateTime.Now.AddDays(1).ToShortDateString))

        Me.chkExporterEcrituresRealisees.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkExporterEcrituresRealisees.Name, "True"))
        Me.chkExporterEcrituresPrevisionnelles.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkExporterEcrituresPrevisionnelles.Name, "False"))

        ' The saved codes are converted to integers, with 0, the 'all' entry, as the fallback.
        Me.cboSocieteExport.EditValue = TransformeCInt(Main.GBPEuroIni.LireINI("IMPEXP", Me.cboSocieteExport.Name, CStr(soc_code)), 0)

        Me.cboCompteExport.EditValue = TransformeCInt(Main.GBPEuroIni.LireINI("IMPEXP", Me.cboCompteExport.Name, CStr(dos_code)), 0)

        Me.chkMasquerEcrituresNonIncluses.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkMasquerEcrituresNonIncluses.Name, "False"))
        Me.chkExporterEcrituresComplementaires.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkExporterEcrituresComplementaires.Name, "False"))

        Me.chkRecalculerSoldes.Checked = TransformeCBool(Main.GBPEuroIni.LireINI("IMPEXP", Me.chkRecalculerSoldes.Name, "True"))

        ' With a saved folder, the export path is that folder combined with the file name of the
        ' main form's export file; without one, the main form's path is used as is. Example: a
        ' saved folder Exports and a main path ending in releve.txt give Exports\releve.txt.
        Dim dossierEcritures As String = Main.GBPEuroIni.LireINI("IMPEXP", "DossierExportEcritures", "")
        If String.IsNullOrEmpty(dossierEcritures) Then
            Me.beCheminExport.Text = Main.frmExport.txtFichierExport.Text
        Else
            Me.beCheminExport.Text = Path.Combine(dossierEcritures, Path.GetFileName(Main.frmExport.txtFichierExport.Text))
        End If

        ' The save dialog starts from the main form's path, not from the saved folder.
        Me.SaveFileDialog1.FileName = Path.GetFileName(Main.frmExport.txtFichierExport.Text)
        Me.SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(Main.frmExport.txtFichierExport.Text)

    End Sub

    ''' <summary>
    ''' Writes the same keys that LoadSettings reads. The folder is stored only when an export path
    ''' is set, and only its directory part, so the file name keeps following the main form.
    ''' </summary>
    Private Sub SaveSettings()
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkDateOpe.Name, Me.chkDateOpe.Checked.ToString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkDateValeur.Name, Me.chkDateValeur.Checked.ToString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkInferieurStrict.Name, Me.chkInferieurStrict.Checked.ToString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkSuperieurStrict.Name, Me.chkSuperieurStrict.Checked.ToString)

        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.dateDebutReleve.Name, TransformeCDateTime(Me.dateDebutReleve.EditValue).ToShortDateString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.dateFinReleve.Name, TransformeCDateTime(Me.dateFinReleve.EditValue).ToShortDateString)


        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkExporterEcrituresRealisees.Name, Me.chkExporterEcrituresRealisees.Checked.ToString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkExporterEcrituresPrevisionnelles.Name, Me.chkExporterEcrituresPrevisionnelles.Checked.ToString)

        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.cboSocieteExport.Name, Me.cboSocieteExport.EditValue.ToString)

        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.cboCompteExport.Name, Me.cboCompteExport.EditValue.ToString)

        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkMasquerEcrituresNonIncluses.Name, Me.chkMasquerEcrituresNonIncluses.Checked.ToString)
        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkExporterEcrituresComplementaires.Name, Me.chkExporterEcrituresComplementaires.Checked.ToString)

        Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkRecalculerSoldes.Name, Me.chkRecalculerSoldes.Checked.ToString)

        If Not String.IsNullOrEmpty(Me.beCheminExport.Text) Then
            Main.GBPEuroIni.EcrireINI("IMPEXP", "DossierExportEcritures", Path.GetDirectoryName(Me.beCheminExport.Text).ToString)
        End If

    End Sub

    Private Sub FormParametrage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.SaveSettings()
    End Sub

    ''' <summary>
    ''' Entries mode hides the balance labels and counts INCLUS = 1 over the whole table behind the
    ''' grid, whatever the grid filter. Statements mode shows the included count and the balances of
    ''' the focused row's account.
    ''' </summary>
    Private Sub UpdateLabels()
        Try


        If Me.TypeExport = EnumTypeExport.Ecritures Then
            Me.lblSoldeDebut.Visible = False
            Me.lblSoldeFin.Visible = False
            Me.lblSoldeDebutApresRecalcul.Visible = False
            Me.lblSoldeFinApresRecalcul.Visible = False

            Me.LabelControl1.Visible = False
            Me.LabelControl16.Visible = False
            Me.LabelControl11.Visible = False
            Me.LabelControl15.Visible = False
            Me.LabelControl10.Visible = False

            ' With no rows, the count is cleared and nothing else is shown.
            If Me.dv Is Nothing OrElse Me.dv.Count = 0 Then
                Me.lblNombreEcrituresIncluses.Text = ""

                Exit Sub
            End If

            Dim dt As DataTable = CType(Me.GridView1.DataSource, DataView).Table

            Dim count As Integer = dt.Select("INCLUS = 1").Length

            Me.lblNombreEcrituresIncluses.Text = CStr(count) & " écriture" & Pluriel(count) & " exportable" & Pluriel(count)

        Else

            ' '--' remains when there is no focused data row, no account on it, or no included row
            ' for that account.
            Me.lblSoldeDebut.Text = "--"
            Me.lblSoldeFin.Text = "--"
            Me.lblSoldeDebutApresRecalcul.Text = "--"
            Me.lblSoldeFinApresRecalcul.Text = "--"
            Me.lblNombreEcrituresIncluses.Text = "--"

            If Me.GridView1.FocusedRowHandle < 0 Then
                Exit Sub
            End If
            ' Group rows have negative handles and end the update here, leaving the placeholders.
            Dim dos_code As String = TransformeCStr(Me.GridView1.GetRow(Me.GridView1.FocusedRowHandle).item("DOS_CODE"))
            If General.IsEmpty(dos_code, True) Then
                Exit Sub
            End If

            Dim soldeDebut As Decimal? = Nothing
            Dim soldeFin As Decimal? = Nothing

            Dim soldeDebutApresRecalcul As Decimal? = Nothing
            Dim soldeFinApresRecalcul As Decimal? = Nothing

            ' From here on, dv refers to the grid's current view instead of the one LoadGrille
            ' built.
            Me.dv = CType(Me.GridView1.DataSource, DataView)
            Dim ecrCount As Integer = 0

            ' Walks the view in its order: the first included row of the account gives both
            ' starting balances and the last gives both ending ones. Example: included rows with
            ' REL_SOLDE_DEBUT 100 and 100 and REL_SOLDE_FIN 140 and 180 show 100 and 180.
            For i = 0 To Me.dv.Count - 1

                If TransformeCStr(Me.dv(i)("DOS_CODE"), False, True) = dos_code AndAlso Not IsEmpty(Me.dv(i)("INCLUS"), True) AndAlso Me.dv(i)("INCLUS") = 1 Then

                    If soldeDebut Is Nothing Then
                        soldeDebut = TransformeCDec(Me.dv(i)("REL_SOLDE_DEBUT"))
                    End If
                    If soldeDebutApresRecalcul Is Nothing Then
                        soldeDebutApresRecalcul = TransformeCDec(Me.dv(i)("REL_SOLDE_DEBUT_RECALCULE"))
                    End If
                    soldeFin = TransformeCDec(Me.dv(i)("REL_SOLDE_FIN"))
                    soldeFinApresRecalcul = TransformeCDec(Me.dv(i)("REL_SOLDE_FIN_RECALCULE"))
                    ecrCount += 1
                End If
            Next

            ' Here the count covers only the focused account's included rows.
            Me.lblNombreEcrituresIncluses.Text = CStr(ecrCount) & " écriture" & Pluriel(ecrCount) & " incluse" & Pluriel(ecrCount)

            If Not soldeDebut Is Nothing Then
                Me.lblSoldeDebut.Text = FormatCurrency(soldeDebut, 2)
            End If

            If Not soldeFin Is Nothing Then
                Me.lblSoldeFin.Text = FormatCurrency(soldeFin, 2)
            End If

            If Not soldeDebutApresRecalcul Is Nothing Then
                Me.lblSoldeDebutApresRecalcul.Text = FormatCurrency(soldeDebutApresRecalcul, 2)
            End If

            If Not soldeFinApresRecalcul Is Nothing Then
                Me.lblSoldeFinApresRecalcul.Text = FormatCurrency(soldeFinApresRecalcul, 2)
            End If

        End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the company combo from SOCIETE and records each name in lstSocNom. The list is
    ''' restricted to the profile's companies when the decrypted profile setting equals 'oui' and
    ''' the profile restricts companies.
    ''' </summary>
    Private Sub RemplirComboSocietes()

        Dim Tablesociete As String = "SOCIETE"
        Dim DsAjSociete As New DataSet("SOC")
        Dim ConnectionChaine As String
        Dim dbConnectionInDbFrom As OleDbConnection = Nothing


        Dim req As String = "Select societe.SOC_CODE, societe.SOC_NOM FROM societe "

        If Main.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso Main.gProfil.RESTREINDRE_SOCIETES_COMPTES Then
            ' Each code is appended with a trailing ', ', and the last one is removed before
            ' closing. Example: codes 1 and 4 give 'WHERE SOC_CODE In (1, 4 )'; an empty profile
            ' list gives 'In (NULL )', which matches no company.
            req = req & " WHERE SOC_CODE In ("
            For ct As Integer = 0 To Main.gProfil.objLISTE_SOCIETES_COMPTES.Count - 1
                Dim ch As String = Main.gProfil.objLISTE_SOCIETES_COMPTES.SOCIETE_COMPTECollection(ct).SOC_CODE.ToString
                req = req & ch & ", "
            Next
            If Main.gProfil.objLISTE_SOCIETES_COMPTES.Count = 0 Then req = req & "NULL, "
            req = req.Remove(req.Length - 2, 2)
            req = req & " ) "
        End If

        req = req & " ORDER BY societe.SOC_NOM ASC;"

        ' A blank database folder on the main form is replaced by the default data path and
        ' written back there, so later connections and ChargerListeSocEtComptesAutorises use the
        ' same folder.
        If IsEmpty(Main.frmExport.txtCheminBasesDeDonnees.Text, True) Then
            Main.frmExport.txtCheminBasesDeDonnees.Text = TurboDLL.BaseDeDonnees.gstrCheminDonnees
        End If

        ' Opens SE_SOCW.accdb in that folder through the ACE OLEDB 12.0 provider.
        ConnectionChaine = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";data source=" & Path.Combine(Main.frmExport.txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

        Try

            dbConnectionInDbFrom = New OleDbConnection(ConnectionChaine)
            dbConnectionInDbFrom.Open()

            DsAjSociete = Fonctions_gestion_bdd.Recup_Donnees_Base(req, Tablesociete, dbConnectionInDbFrom)

            Dim mytable As DataTable = Nothing

            mytable = DsAjSociete.Tables(Tablesociete)

            ' An empty result leaves the combo's previous data source in place.
            If Not mytable Is Nothing AndAlso mytable.Rows.Count <> 0 Then

                Me.cboSocieteExport.Properties.DataSource = mytable
                Me.cboSocieteExport.Properties.ValueMember = "SOC_CODE"
                Me.cboSocieteExport.Properties.DisplayMember = "SOC_NOM"
                If Not IsNothing(mytable) Then
                    If mytable.Rows.Count > 0 Then
                        ' Selecting the first company fires cboSocieteExport_EditValueChanged,
                        ' which refills the account combo for it.
                        Me.cboSocieteExport.EditValue = mytable.Rows(0)("SOC_CODE")
                    End If
                End If

                For i = 0 To mytable.Rows.Count - 1
                    If Not Me.lstSocNom.ContainsKey(mytable.Rows(i)("SOC_CODE")) Then
                        Me.lstSocNom.Add(TransformeCStr(mytable.Rows(i)("SOC_CODE"), False, True), TransformeCStr(mytable.Rows(i)("SOC_NOM"), False, True))
                    End If
                Next
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The connection is closed whatever happens; failures are reported in a message box
            ' and the combo keeps its previous content.
            If Not dbConnectionInDbFrom Is Nothing Then dbConnectionInDbFrom.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the account combo from DOMICILIATION_SOCIETE, limited to authorised companies and
    ''' accounts, and records labels in lstDosIntitule. Replacing the data source drops the 'Tous
    ''' Comptes' row, which is added again at the end.
    ''' </summary>
    Private Sub RemplirComboComptes()

        Dim TableDomiciliation As String = "DOMICILIATION_SOCIETE"
        Dim DsAjSociete As New DataSet("DOM")

        Dim ConnectionChaine As String

        General.ChargerListeSocEtComptesAutorises(Main.frmExport.txtCheminBasesDeDonnees.Text)

        Dim dbInDbFromConnection As OleDbConnection = Nothing
        Dim Req As String

        Dim lstSOC_CODE As New Generic.List(Of String)
        Dim lstDOS_CODE As New Generic.List(Of String)

        ' -> Utilise uniquement des société autorisées
        For i = 0 To General.lstSocEtComptesAutorises.Count - 1
            ' Distinct authorised company codes, used when every company is chosen.
            If lstSOC_CODE.Contains(General.lstSocEtComptesAutorises(i).SOC_CODE) = False Then
                lstSOC_CODE.Add(General.lstSocEtComptesAutorises(i).SOC_CODE)
            End If
        Next
        ' With no authorised account, -1 keeps the IN list valid and matches nothing.
        If lstSOC_CODE.Count = 0 Then lstSOC_CODE.Add(-1)
        ' Company 0 or no company takes every distinct authorised account, while a specific
        ' company takes only its own accounts. Example: pairs (3,12), (3,15) and (4,20) with
        ' company 4 give account 20.
        Dim tmpSOC_CODE As String = CStr(Me.cboSocieteExport.EditValue)

        If Not General.IsEmpty(tmpSOC_CODE, True) AndAlso tmpSOC_CODE <> 0 Then
            For Each soc_et_compte As SocieteEtCompte In General.lstSocEtComptesAutorises
                If soc_et_compte.SOC_CODE = tmpSOC_CODE Then
                    lstDOS_CODE.Add(soc_et_compte.DOS_CODE)
                End If
            Next
        Else
            For Each soc_et_compte As SocieteEtCompte In General.lstSocEtComptesAutorises
                If lstDOS_CODE.Contains(soc_et_compte.DOS_CODE) = False Then
                    lstDOS_CODE.Add(soc_et_compte.DOS_CODE)
                End If
            Next
        End If

        ' Without a selected company the combo is left unchanged.
        If Not General.IsEmpty(Me.cboSocieteExport.EditValue, True) Then
            If Me.cboSocieteExport.EditValue = 0 Then
                ' The RIB column is built in the query from the four DOS_ fields. The account
                ' filter is added whenever the authorised list has entries.
                Req = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM DOMICILIATION_SOCIETE WHERE SOC_CODE IN (" & String.Join(",", lstSOC_CODE.ToArray) & ")"

                If Not lstDOS_CODE Is Nothing AndAlso lstDOS_CODE.Count > 0 Then
                    Req &= " AND DOS_CODE IN (" & String.Join(",", lstDOS_CODE.ToArray) & ")"
                End If

            Else

                Req = "SELECT DOS_INTITULE, DOS_CODE, (DOS_CB + DOS_CG + DOS_COMPTE + DOS_CLERIB) AS RIB FROM DOMICILIATION_SOCIETE WHERE SOC_CODE = " & Me.cboSocieteExport.EditValue

                If Not lstDOS_CODE Is Nothing AndAlso lstDOS_CODE.Count > 0 Then
                    Req &= " AND DOS_CODE IN (" & String.Join(",", lstDOS_CODE.ToArray) & ")"
                End If

            End If

            Req = Req & " ORDER BY DOS_INTITULE ASC;"

            ConnectionChaine = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & getBddPass() & ";data source=" & Path.Combine(Main.frmExport.txtCheminBasesDeDonnees.Text, "SE_SOCW.accdb") & ";persist security info=false"

            Try

                dbInDbFromConnection = New OleDbConnection(ConnectionChaine)
                dbInDbFromConnection.Open()

                DsAjSociete = Fonctions_gestion_bdd.Recup_Donnees_Base(Req, TableDomiciliation, dbInDbFromConnection)

                Dim mytable As DataTable = Nothing

                mytable = DsAjSociete.Tables(TableDomiciliation)

                If Not mytable Is Nothing Then
                    Me.cboCompteExport.Properties.DataSource = mytable
                    Me.cboCompteExport.Properties.ValueMember = "DOS_CODE"
                    Me.cboCompteExport.Properties.DisplayMember = "DOS_INTITULE"
                    If Not IsNothing(mytable) Then
                        If mytable.Rows.Count > 0 Then
                            ' Selecting the first real account fires
                            ' cboCompteExport_EditValueChanged, which reloads the grid and reruns
                            ' the marking. After a company change the selection therefore lands on
                            ' that account rather than on 'Tous Comptes'.
                            Me.cboCompteExport.EditValue = mytable.Rows(0)("DOS_CODE")
                        End If
                    End If

                    For i = 0 To mytable.Rows.Count - 1
                        If Not Me.lstDosIntitule.ContainsKey(mytable.Rows(i)("DOS_CODE")) Then
                            Me.lstDosIntitule.Add(TransformeCStr(mytable.Rows(i)("DOS_CODE"), False, True), TransformeCStr(mytable.Rows(i)("DOS_INTITULE"), False, True))
                        End If
                    Next
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur : " & ex.Message, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not dbInDbFromConnection Is Nothing Then dbInDbFromConnection.Close()
            End Try

            ' The new table has no code-0 row, so one is inserted again at the top.
            Me.addRowTousComptesToutesSocietes()

        End If

    End Sub

    ''' <summary>
    ''' Master table processed by the background worker. LoadGrille replaces it with a fresh copy
    ''' and RunWorkerCompleted with the sorted result, while the grid always shows a separate copy.
    ''' Its identity tells a finished run whether a reload happened in the meantime.
    ''' </summary>
    Private _dtSource As DataTable = Nothing

#Region "EVENEMENTS"
    ''' <summary>
    ''' Each day button moves its date by one day; the resulting EditValueChanged reruns the marking
    ''' through RefreshGrille.
    ''' </summary>
    Private Sub sbReleveDebutJourPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReleveDebutJourPrecedent.Click
        Me.dateDebutReleve.EditValue = TransformeCDateTime(Me.dateDebutReleve.EditValue).AddDays(-1)
    End Sub

    Private Sub sbReleveDebutJourSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReleveDebutJourSuivant.Click
        Me.dateDebutReleve.EditValue = TransformeCDateTime(Me.dateDebutReleve.EditValue).AddDays(1)
    End Sub

    Private Sub sbReleveFinJourPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReleveFinJourPrecedent.Click
        Me.dateFinReleve.EditValue = TransformeCDateTime(Me.dateFinReleve.EditValue).AddDays(-1)
    End Sub

    Private Sub sbReleveFinJourSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbReleveFinJourSuivant.Click
        Me.dateFinReleve.EditValue = TransformeCDateTime(Me.dateFinReleve.EditValue).AddDays(1)
    End Sub

    ''' <summary>
    ''' A new company refills the account combo, which selects its first account and so reloads the
    ''' grid.
    ''' </summary>
    Private Sub cboSocieteExport_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSocieteExport.EditValueChanged
        Me.RemplirComboComptes()
    End Sub

    ''' <summary>
    ''' Date and comparison options only rerun the marking on the current _dtSource; the database is
    ''' not queried again.
    ''' </summary>
    Private Sub dateDebutReleve_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateDebutReleve.EditValueChanged
        Me.RefreshGrille()
    End Sub

    Private Sub dateFinReleve_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateFinReleve.EditValueChanged
        Me.RefreshGrille()
    End Sub

    Private Sub chkDateOpe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateOpe.CheckedChanged
        Me.RefreshGrille()
    End Sub

    Private Sub chkDateValeur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateValeur.CheckedChanged
        Me.RefreshGrille()
    End Sub

    Private Sub chkInferieurStrict_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInferieurStrict.CheckedChanged
        Me.RefreshGrille()
    End Sub

    Private Sub chkSuperieurStrict_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSuperieurStrict.CheckedChanged
        Me.RefreshGrille()
    End Sub

    ''' <summary>
    ''' Toggling this box reloads the entries from the database before the run.
    ''' </summary>
    Private Sub chkExporterEcrituresRealisees_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExporterEcrituresRealisees.CheckedChanged
        Me.LoadGrille()
        Me.RefreshGrille()
    End Sub

    ''' <summary>
    ''' Starts a background marking and balance run on _dtSource. Calls made while loading or during
    ''' an active run are dropped, not queued. A reload during a run is caught instead by
    ''' RunWorkerCompleted, which starts a new run.
    ''' </summary>
    Public Sub RefreshGrille()

        If Me.isLoading Then
            Exit Sub
        End If

        If Me.BackgroundWorker1.IsBusy = True Then
            Exit Sub
        End If

        Me.MarqueeProgressBarControl1.Visible = True
        ' _dtSource itself is passed, so the worker marks that table in place; the grid is not
        ' touched until completion.
        Me.BackgroundWorker1.RunWorkerAsync(Me._dtSource)

    End Sub

    ''' <summary>
    ''' Inserts 'Toutes Sociétés' and 'Tous Comptes' rows with code 0 at the top of the combos'
    ''' tables, unless a code-0 row is already there. Code 0 is the value that LoadGrille and
    ''' RemplirComboComptes treat as 'all'.
    ''' </summary>
    Private Sub addRowTousComptesToutesSocietes()


        Dim dt_soc As DataTable = CType(Me.cboSocieteExport.Properties.DataSource, DataTable)
        Dim dt_dos As DataTable = CType(Me.cboCompteExport.Properties.DataSource, DataTable)
        Dim ajouterToutesSocietes As Boolean = True
        Dim ajouterTousComptes As Boolean = True

        ' Existing code-0 rows are found by scanning, so repeated calls add each 'all' row only
        ' once.
        If dt_soc.Rows.Count > 0 Then
            For Each row As DataRow In dt_soc.Rows
                If row("SOC_CODE") = 0 Then
                    ajouterToutesSocietes = False
                    Exit For
                End If
            Next
        End If

        If dt_dos.Rows.Count > 0 Then
            For Each row As DataRow In dt_dos.Rows
                If row("DOS_CODE") = 0 Then
                    ajouterTousComptes = False
                    Exit For
                End If
            Next
        End If

        If ajouterToutesSocietes Then
            ' A company table with no columns is refilled from the database before the row is
            ' created.
            If dt_soc.Columns.Count = 0 Then
                Me.RemplirComboSocietes()
                Me.RemplirComboComptes()
            End If

            Dim row As DataRow = dt_soc.NewRow
            row("SOC_CODE") = 0
            row("SOC_NOM") = "Toutes Sociétés"
            dt_soc.Rows.InsertAt(row, 0)

        End If

        If ajouterTousComptes Then
            Dim row As DataRow = dt_dos.NewRow
            row("DOS_CODE") = 0
            row("DOS_INTITULE") = "Tous Comptes"
            dt_dos.Rows.InsertAt(row, 0)
        End If

    End Sub

    ''' <summary>
    ''' Reloads from the database and reruns, which discards marks and deletions made by hand in the
    ''' grid.
    ''' </summary>
    Private Sub btnReinit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReinit.Click
        Me.LoadGrille()
        Me.RefreshGrille()
    End Sub

    ''' <summary>
    ''' This grid-level filter hides excluded rows on screen only; the exports set their own
    ''' RowFilter on the underlying view.
    ''' </summary>
    Private Sub chkMasquerEcrituresNonIncluses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMasquerEcrituresNonIncluses.CheckedChanged

        If Me.chkMasquerEcrituresNonIncluses.Checked Then
            Me.GridView1.ActiveFilterString = "INCLUS = 1"
        Else
            Me.GridView1.ActiveFilterString = ""
        End If

    End Sub

    ''' <summary>
    ''' Computes a running balance per account over every row, whatever its INCLUS mark. Each row's
    ''' recalculated start is the balance before its amount and its end is the balance after it. The
    ''' chain restarts from REL_SOLDE_DEBUT at each new account. Example: a first row with
    ''' REL_SOLDE_DEBUT 100 and amounts 20 then -5 give (100, 120) and (120, 115).
    ''' </summary>
    Private Sub UpdateSoldesRecalcules(Optional ByRef dt As DataTable = Nothing)
        Dim dvRecalcul As DataView = Nothing

        Try

            If dt Is Nothing Then
                ' With no table given, the grid's current table is used and updated in place.
                dt = Me.GridView1.DataSource.Table
            End If

            dvRecalcul = New DataView(dt)
            dvRecalcul.Sort = "DOS_CODE ASC, REL_DATE_DEBUT ASC, REL_DATE_FIN ASC"

            ' On efface le solde recalculé en cas de lancement d'un nouveau recalcul 
            For Each rowView As System.Data.DataRowView In dvRecalcul
                ' Because values are cleared first, rows not reached after an error stay empty
                ' instead of keeping figures from an earlier run.
                rowView("REL_SOLDE_DEBUT_RECALCULE") = DBNull.Value
                rowView("REL_SOLDE_FIN_RECALCULE") = DBNull.Value
            Next

            Dim index As Integer = -1
            Dim dosCodeLast As String = String.Empty
            Dim soldeDebut As Decimal? = Nothing
            Dim soldeFin As Decimal? = Nothing

            For Each rowView As System.Data.DataRowView In dvRecalcul

                index = index + 1

                Dim soldeFinRecalcule As Decimal = 0
                Dim soldeDebutRecalcule As Decimal = 0

                ' Accounts are compared as text. dvRecalcul(index) is the same row as rowView,
                ' because the index advances with the enumeration.
                If dosCodeLast = TransformeCStr(dvRecalcul(index)("DOS_CODE"), False, True) Then
                    If IsEmpty(soldeDebut, True) Then
                        soldeDebutRecalcule = TransformeCDec(dvRecalcul(index)("REL_SOLDE_DEBUT"), 0)
                    Else
                        soldeDebutRecalcule = soldeDebut
                    End If

                    If soldeDebut Is Nothing Then
                        soldeDebut = soldeDebutRecalcule
                    End If

                    If IsEmpty(soldeFin, True) Then
                        soldeFinRecalcule = TransformeCDec(dvRecalcul(index)("REL_SOLDE_DEBUT"), 0)
                    Else
                        soldeFinRecalcule = soldeFin
                    End If

                Else
                    ' A new account starts both figures from this row's stored opening balance.
                    dosCodeLast = TransformeCStr(dvRecalcul(index)("DOS_CODE"), False, True)

                    soldeDebutRecalcule = TransformeCDec(dvRecalcul(index)("REL_SOLDE_DEBUT"), 0)
                    soldeFinRecalcule = TransformeCDec(dvRecalcul(index)("REL_SOLDE_DEBUT"), 0)

                    soldeDebut = soldeDebutRecalcule
                    soldeFin = soldeFinRecalcule

                End If

                ' soldeFin and soldeDebut both carry the balance after this row into the next row
                ' of the same account.
                soldeFinRecalcule = soldeFinRecalcule + TransformeCDec(dvRecalcul(index)("ECR_MONTANT_TRANSMIS"), 0)
                rowView("REL_SOLDE_DEBUT_RECALCULE") = soldeDebutRecalcule
                rowView("REL_SOLDE_FIN_RECALCULE") = soldeFinRecalcule

                soldeFin = soldeFinRecalcule
                soldeDebut = soldeDebutRecalcule + TransformeCDec(dvRecalcul(index)("ECR_MONTANT_TRANSMIS"), 0)

            Next

        Catch ex As Exception
        End Try

        If Not dvRecalcul Is Nothing Then
            ' The ByRef argument is replaced by a sorted copy. When the worker passes its table,
            ' the copy becomes _dtSource on completion, holding its rows in account and statement-date order, and
            ' UpdateLabels and the exports rely on that order for "first" and "last". When
            ' sbInclure passes Nothing, the grid's table has already been updated in place and the
            ' copy is discarded.
            dt = dvRecalcul.ToTable
        End If

    End Sub

    ''' <summary>
    ''' Changing the account reloads the entries for it and reruns the marking.
    ''' </summary>
    Private Sub cboCompteExport_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboCompteExport.EditValueChanged
        Me.LoadGrille()
        Me.RefreshGrille()
    End Sub

    ''' <summary>
    ''' Marks the selected data rows; group rows have negative handles and are skipped. It then
    ''' recalculates balances on the grid's table and, when no run is in progress, re-marks _dtSource from the date rules. The
    ''' grid is not refreshed here.
    ''' </summary>
    Private Sub sbInclure_Click(sender As Object, e As EventArgs) Handles sbInclure.Click
        Try
            Dim lstRowHandle() As Integer = Me.GridView1.GetSelectedRows
            For i = 0 To lstRowHandle.Length - 1
                Dim i_ligne_grille = lstRowHandle(i)
                If i_ligne_grille >= 0 Then
                    Me.GridView1.GetRow(i_ligne_grille).item("INCLUS") = 1
                End If
            Next
        Catch ex As Exception

        End Try

        Dim dt As DataTable = Nothing
        Me.UpdateSoldesRecalcules(dt)

        If Not Me.BackgroundWorker1.IsBusy Then
            Select Case Me.TypeExport
                Case EnumTypeExport.Ecritures
                    Me.CalculerEcrituresIncluses_Ecriture(_dtSource)
                Case Else
                    Me.CalculerEcrituresIncluses_Releve(_dtSource)
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Statements mode marks the selected rows 2 in the grid's copy and, when no run is active,
    ''' re-marks _dtSource from the rules; unlike sbInclure it does not recalculate balances.
    ''' Entries mode deletes the selected rows from the grid's view instead.
    ''' </summary>
    Private Sub sbExclure_Click(sender As Object, e As EventArgs) Handles sbExclure.Click

        If Me.TypeExport <> EnumTypeExport.Ecritures Then

            Try
                Dim lstRowHandle() As Integer = Me.GridView1.GetSelectedRows
                For i = 0 To lstRowHandle.Length - 1
                    Dim i_ligne_grille = lstRowHandle(i)
                    If i_ligne_grille >= 0 Then
                        Me.GridView1.GetRow(i_ligne_grille).item("INCLUS") = 2
                    End If
                Next
            Catch ex As Exception

            End Try

            If Not Me.BackgroundWorker1.IsBusy Then
                Select Case Me.TypeExport
                    Case EnumTypeExport.Ecritures
                        Me.CalculerEcrituresIncluses_Ecriture(_dtSource)
                    Case Else
                        Me.CalculerEcrituresIncluses_Releve(_dtSource)
                End Select
            End If

        Else

            ' Deletion affects only the grid's copy; the next run rebuilds the grid from
            ' _dtSource, where the rows are still present.
            Me.GridView1.DeleteSelectedRows()
            Me.UpdateLabels()


        End If

    End Sub

    ''' <summary>
    ''' The statement balances depend on the focused account, so the labels follow the focus.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Me.UpdateLabels()
    End Sub

    ''' <summary>
    ''' Each export returns 'OK' or an error message. An error is shown in a message box; success
    ''' opens the import report form.
    ''' </summary>
    Private Sub sbExporter_Click(sender As Object, e As EventArgs) Handles sbExporter.Click

        Dim strResultatExport As String = String.Empty

        If Me.TypeExport = EnumTypeExport.Releves Then
            If Me.chkSeparerParMois.Checked Then
                strResultatExport = Me.ExporterReleves_SeparesParMois(Me.beCheminExport.Text)
            Else
                strResultatExport = Me.ExporterReleves(Me.beCheminExport.Text)
            End If

        ElseIf Me.TypeExport = EnumTypeExport.Ecritures Then
            strResultatExport = Me.ExporterEcritures()
        End If

        If strResultatExport <> "OK" Then

            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'exportation : " & strResultatExport, "Erreur lors de l'exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else

            Using frmRapportImportation As New FormRapportImportation("")
                frmRapportImportation.ShowDialog()
            End Using

        End If

    End Sub

    ''' <summary>
    ''' Splits the RIB into four space-separated groups, using CutString with the argument pairs
    ''' (0,5), (5,5), (10,11) and (21,2).
    ''' </summary>
    Private Function PrettyPrintRIB(ByVal RIB As String) As String
        Return String.Format("{0} {1} {2} {3}", CutString(RIB, 0, 5), CutString(RIB, 5, 5), CutString(RIB, 10, 11), CutString(RIB, 21, 2))
    End Function

#End Region


    ''' <summary>
    ''' Writes one delimited line per included entry, headed by the field names and grouped by
    ''' account, optionally framed by opening and closing balance lines. It also appends a report
    ''' entry for each exported row. The same lstChamps instance is refilled for each row, and its
    ''' ToString gives that row's line.
    ''' </summary>
    Private Function ExporterEcritures() As String

        Dim lstChamps As New HashTableWithToString
        ' Company and account names are exported only when bpeuro.ini (FormParametrage) asks for them.
        Dim exporterNomSocieteEtNomDosIntitule As Boolean = TransformeCBool(New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(Application.StartupPath, "bpeuro.ini")).LireINI("IMPEXP", "chkExporterSocNomDosIntitule", "False"))
        If exporterNomSocieteEtNomDosIntitule = True Then
            lstChamps.Add("NOM_SOCIETE", "")
            lstChamps.Add("NOM_COMPTE", "")

        End If
        lstChamps.Add("ECR_DATEVAL", "")
        lstChamps.Add("ECR_DATEOPE", "")
        lstChamps.Add("ECR_MONTANT_TRANSMIS", "")
        lstChamps.Add("ECR_DEVISE_TRANSMISE", "")
        lstChamps.Add("ECR_MONTANT_ORIGINE", "")
        lstChamps.Add("ECR_RIB", "")
        lstChamps.Add("ECR_LIBELLE", "")
        lstChamps.Add("ECR_REF", "")
        lstChamps.Add("ECR_NUMPIECE", "")
        lstChamps.Add("ECR_CODEOPE", "")
        lstChamps.Add("ECR_OPE_INTERNE", "")
        lstChamps.Add("ECR_MOTIF_REJET", "")
        lstChamps.Add("ECR_EXO", "")
        lstChamps.Add("ECR_NUM_04", "")
        lstChamps.Add("ECR_COMPL", "")

        Try

            ' The report file is deleted first, then reopened in append mode with code page 1252
            ' and written one entry per exported row.
            If IO.File.Exists(Main.gstrCheminRapportImportation) Then IO.File.Delete(Main.gstrCheminRapportImportation)

            Dim dv As DataView = CType(Me.GridView1.DataSource, DataView)

            ' The filter is set on the grid's own view, so after the export the grid shows only
            ' the last account's included rows.
            dv.RowFilter = "INCLUS = 1"

            'Créer la chaine et écriture 

            Dim sb As New System.Text.StringBuilder

            ' The header line is built from the keys while their values are still empty.
            sb.AppendLine(lstChamps.toStringKeys)

            Dim ecr_count As Integer = 0

            Dim lstDosCode As New Generic.List(Of String)
            ' Distinct account codes among the included rows, in the view's order.
            Dim dt As DataTable = dv.ToTable(True, "DOS_CODE")



            For i = 0 To dt.Rows.Count - 1
                '' ''Recuperer le DOS_CODE
                lstDosCode.Add(TransformeCStr(dt.Rows(i)("DOS_CODE"), False, True))
            Next

            Dim firstFichierExport As Boolean = False

            Using sw As New IO.StreamWriter(Main.gstrCheminRapportImportation, True, System.Text.Encoding.GetEncoding(1252))

                'Pour tout les DOS_CODE sélectionnés
                For Each dos_code As String In lstDosCode

                    dv.RowFilter = "DOS_CODE = '" & dos_code & "' AND INCLUS = 1"

                    If dv.Count = 0 Then Continue For

                    ' Starts at -1 and is raised before use, so the report numbers entries 1, 2, 3
                    ' and so on within each account.
                    Dim nbEcritures As Integer = -1
                    Dim RelEcrSoldeCalc As Decimal = 0
                    Dim DOS_INTITULE As String = String.Empty
                    ' When balances are requested, the opening line uses the first row's stored
                    ' REL_SOLDE_DEBUT and the start date, and the running total then adds each
                    ' amount. Example: an opening balance of 100 with amounts 20 and -5 gives a
                    ' closing line of 115.
                    If Me.chkEcrituresAjouterSoldes.Checked AndAlso dv.Count > 0 Then
                        Dim tmpDateDebut As DateTime = CType(Me.dateDebutReleve.EditValue, DateTime)
                        Dim dateDebutString As String = tmpDateDebut.ToString("dd/MM/yyyy")

                        RelEcrSoldeCalc = TransformeCDec(dv(0)("REL_SOLDE_DEBUT"), 0)
                        DOS_INTITULE = TransformeCStr(dv(0)("DOS_INTITULE"), False, True)
                        sb.AppendLine("------ COMPTE " & DOS_INTITULE & " - SOLDE AU " & dateDebutString & " = " & CStr(RelEcrSoldeCalc) & " EUR")
                    End If

                    Dim RelEcrSoldeCalcEnCour As Decimal = RelEcrSoldeCalc

                    For Each rowView As System.Data.DataRowView In dv

                        Dim ecrEcrMontantTransmis As Decimal = TransformeCDec(rowView("ECR_MONTANT_TRANSMIS"), 0)
                        RelEcrSoldeCalcEnCour += ecrEcrMontantTransmis

                        ' The RIB is looked up for each row from its account and formatted by
                        ' PrettyPrintRIB; the same text goes to the report and to the ECR_RIB
                        ' field.
                        Dim ribFinal As String = PrettyPrintRIB(General.GetRIBFromDosCode(rowView("DOS_CODE")))

                        Dim rowReleve As EntreeRapport = New EntreeRapport()
                        nbEcritures += 1

                        rowReleve.Add("NomFichier", Me.beCheminExport.Text)
                        rowReleve.Add("Ecriture", nbEcritures + 1)
                        rowReleve.Add("Date d'opération", TransformeCDateTime(rowView("ECR_DATEOPE")).ToShortDateString)
                        rowReleve.Add("Date de valeur", TransformeCDateTime(rowView("ECR_DATEVAL")).ToShortDateString)
                        rowReleve.Add("Compte", ribFinal)
                        rowReleve.Add("Correct", True)
                        rowReleve.Add("Commentaire", "Traitement Correct")

                        rowReleve.Write(sw, firstFichierExport)

                        ' The name columns are filled only when the header also lists them, which
                        ' keeps each line aligned with the header.
                        If exporterNomSocieteEtNomDosIntitule Then
                            lstChamps.Add("NOM_SOCIETE", TransformeCStr(rowView("SOC_NOM"), False, True))
                            lstChamps.Add("NOM_COMPTE", TransformeCStr(rowView("DOS_INTITULE"), False, True))
                        End If

                        lstChamps.Add("ECR_DATEVAL", TransformeCDateTime(rowView("ECR_DATEVAL")).ToShortDateString)
                        lstChamps.Add("ECR_DATEOPE", TransformeCDateTime(rowView("ECR_DATEOPE")).ToShortDateString)
                        lstChamps.Add("ECR_MONTANT_TRANSMIS", TransformeCStr(rowView("ECR_MONTANT_TRANSMIS"), False, True))
                        lstChamps.Add("ECR_DEVISE_TRANSMISE", "EUR")
                        lstChamps.Add("ECR_MONTANT_ORIGINE", "")
                        lstChamps.Add("ECR_RIB", ribFinal)
                        lstChamps.Add("ECR_LIBELLE", TransformeCStr(rowView("ECR_LIBELLE"), False, True))
                        lstChamps.Add("ECR_REF", TransformeCStr(rowView("ECR_REF"), False, True))
                        lstChamps.Add("ECR_NUMPIECE", TransformeCStr(rowView("ECR_NUMPIECE"), False, True))
                        lstChamps.Add("ECR_CODEOPE", TransformeCStr(rowView("ECR_CODEOPE"), False, True))
                        lstChamps.Add("ECR_OPE_INTERNE", TransformeCStr(rowView("ECR_OPE_INTERNE"), False, True))
                        lstChamps.Add("ECR_MOTIF_REJET", TransformeCStr(rowView("ECR_MOTIF_REJET"), False, True))
                        lstChamps.Add("ECR_EXO", TransformeCStr(rowView("ECR_EXO"), False, True))
                        lstChamps.Add("ECR_NUM_04", TransformeCStr(rowView("ECR_NUM_04"), False, True))
                        ' The complementary texts come from GetEcrituresComplFromEcr04, joined
                        ' with '|'.
                        lstChamps.Add("ECR_COMPL", GetEcrituresComplFromEcr04(TransformeCStr(rowView("ECR_NUM_04"), False, True)))


                        sb.AppendLine(lstChamps.ToString)

                        ecr_count += 1

                    Next
                    'ajout SOLDES
                    If Me.chkEcrituresAjouterSoldes.Checked Then
                        ' The closing line uses the end date editor and the total after the last
                        ' entry of this account.
                        Dim tmpDateFin As DateTime = CType(Me.dateFinReleve.EditValue, DateTime)
                        Dim dateFinString As String = tmpDateFin.ToString("dd/MM/yyyy")
                        sb.AppendLine("------ COMPTE " & DOS_INTITULE & " - SOLDE AU " & dateFinString & " = " & CStr(RelEcrSoldeCalcEnCour) & " EUR")
                    End If
                Next

            End Using

            ' One recap entry holds the total number of exported rows across all accounts.
            Dim rowRecap As New clsRecapRapport
            rowRecap.cle = "Nombre d'écritures exportées"
            rowRecap.valeur = CStr(ecr_count)
            rowRecap.Write()

            ' The export file is overwritten in one piece after the loop. WriteAllText without an
            ' encoding writes UTF-8, unlike the report file.
            System.IO.File.WriteAllText(Me.beCheminExport.Text, sb.ToString)

            Return "OK"

        Catch ex As Exception
            Return "Erreur lors de la création du relevé au format CFONB 120 : " & ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns the non-empty ECR_COMPL values of every row that shares this ECR_NUM_04, separated
    ''' by '|'. Example: matches holding 'A', an empty value and 'B' give 'A|B'. An empty key
    ''' returns an empty string without any lookup.
    ''' </summary>
    Private Function GetEcrituresComplFromEcr04(ByVal strEcrNum04 As String) As String
        If General.IsEmpty(strEcrNum04, True) Then
            Return String.Empty
        Else

            ' The shared view is reloaded on every call, that is, once for each exported row that
            ' has an ECR_NUM_04.
            General.chargerDataViewEcrituresEtReleves(Main.frmExport.txtCheminBasesDeDonnees.Text, Me.chkRecalculerSoldes.Checked, False)

            ' FindRows searches on the sort key, so the view must be sorted on ECR_NUM_04. The
            ' sort is reassigned only when it differs, which avoids rebuilding the index.
            If Not General.dvEcrituresEtReleves.Sort = "ECR_NUM_04" Then
                General.dvEcrituresEtReleves.Sort = "ECR_NUM_04"
            End If
            Dim rowViews() As DataRowView = General.dvEcrituresEtReleves.FindRows(strEcrNum04)
            Dim sb As New System.Text.StringBuilder
            Dim separateur As String = ""
            For i = 0 To rowViews.Length - 1
                Dim ecr_Compl As String = General.TransformeCStr(rowViews(i)("ECR_COMPL"), False, True)
                If Not General.IsEmpty(ecr_Compl, True) Then
                    sb.Append(separateur)
                    separateur = "|"
                    sb.Append(ecr_Compl)
                End If
            Next
            Return sb.ToString
        End If
    End Function

    ''' <summary>
    ''' Builds one statement per account from its included rows through ReleveCFONB, concatenates
    ''' them into one file and records the total entry count in the report.
    ''' </summary>
    Private Function ExporterReleves(ByVal CheminFichierExporte As String) As String

        Try
            If IO.File.Exists(Main.gstrCheminRapportImportation) Then
                IO.File.Delete(Main.gstrCheminRapportImportation)
            End If

            Dim dv As DataView = CType(Me.GridView1.DataSource, DataView)

            'Créer la chaine et écriture 
            Dim sb As New System.Text.StringBuilder
            Dim ecr_count As Integer = 0

            Dim lstDosCode As New Generic.List(Of String)
            ' Accounts are listed from all rows of the view, included or not; those with no
            ' included row are skipped below.
            Dim dt As DataTable = dv.ToTable(True, "DOS_CODE")

            For i = 0 To dt.Rows.Count - 1
                '' ''Recuperer le DOS_CODE
                lstDosCode.Add(TransformeCStr(dt.Rows(i)("DOS_CODE"), False, True))
            Next

            'Pour tout les DOS_CODE sélectionnés
            For Each dos_code As String In lstDosCode

                dv.RowFilter = "DOS_CODE = '" & dos_code & "' AND INCLUS = 1"

                If dv.Count = 0 Then Continue For

                Dim dateDebutReleve As DateTime = DateTime.MinValue
                Dim dateFinReleve As DateTime = DateTime.MinValue
                Dim soldeDebut As Decimal? = Nothing

                ' The first row gives the period start and the recalculated opening balance, and
                ' the last row gives the period end. Example: statements A then B for one account
                ' give a period from A's start to B's end.
                For Each rowView As System.Data.DataRowView In dv

                    If dateDebutReleve = DateTime.MinValue Then
                        dateDebutReleve = TransformeCDateTime(rowView("REL_DATE_DEBUT"))
                    End If
                    dateFinReleve = TransformeCDateTime(rowView("REL_DATE_FIN"))

                    If soldeDebut Is Nothing Then
                        soldeDebut = TransformeCDec(rowView("REL_SOLDE_DEBUT_RECALCULE"), 0)
                    End If

                Next

                Dim objReleve As New ReleveCFONB
                objReleve.CheminFichierExporte = CheminFichierExporte
                objReleve.DateDebut = dateDebutReleve
                objReleve.DateFin = dateFinReleve
                objReleve.DosCode = dos_code
                objReleve.SoldeDebut = soldeDebut
                ' The filtered view itself is handed over, so ReleveCFONB reads it while this
                ' account's filter is set; that happens when ToString runs below.
                objReleve.LstEcritures = dv

                objReleve.isExportEcrituresComplementaires = Me.chkExporterEcrituresComplementaires.Checked

                Dim strReleve As String = objReleve.ToString()

                ecr_count += objReleve.NbEcritures

                sb.Append(strReleve)

            Next

            Dim rowRecap As New clsRecapRapport
            rowRecap.cle = "Nombre d'écritures exportées"
            rowRecap.valeur = CStr(ecr_count)
            rowRecap.Write()


            ' The text is written to beCheminExport.Text, the same path the caller passed as
            ' CheminFichierExporte.
            System.IO.File.WriteAllText(Me.beCheminExport.Text, sb.ToString)

            Return "OK"

        Catch ex As Exception
            Return "Erreur lors de la création du relevé au format CFONB 120 : " & ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Gathers each account's rows as ExporterReleves does and also takes the ending balance. Each
    ''' account's text is split into files by Generer_SepareParMois, which returns file paths with
    ''' their contents.
    ''' </summary>
    Private Function ExporterReleves_SeparesParMois(ByVal CheminFichierExporte As String) As String

        Try
            If IO.File.Exists(Main.gstrCheminRapportImportation) Then
                IO.File.Delete(Main.gstrCheminRapportImportation)
            End If

            Dim dv As DataView = CType(Me.GridView1.DataSource, DataView)

            Dim ecr_count As Integer = 0

            Dim lstDosCode As New Generic.List(Of String)
            Dim dt As DataTable = dv.ToTable(True, "DOS_CODE")

            For i = 0 To dt.Rows.Count - 1
                '' ''Recuperer le DOS_CODE
                lstDosCode.Add(TransformeCStr(dt.Rows(i)("DOS_CODE"), False, True))
            Next

            'Pour tout les DOS_CODE sélectionnés
            For Each dos_code As String In lstDosCode
                dv.RowFilter = "DOS_CODE = '" & dos_code & "' AND INCLUS = 1"
                If dv.Count = 0 Then Continue For

                Dim dateDebutReleve As DateTime = DateTime.MinValue
                Dim dateFinReleve As DateTime = DateTime.MinValue
                Dim soldeDebut As Decimal? = Nothing
                Dim soldeFin As Decimal = 0

                For Each rowView As System.Data.DataRowView In dv

                    If dateDebutReleve = DateTime.MinValue Then
                        dateDebutReleve = TransformeCDateTime(rowView("REL_DATE_DEBUT"))
                    End If

                    dateFinReleve = TransformeCDateTime(rowView("REL_DATE_FIN"))

                    If soldeDebut Is Nothing Then
                        soldeDebut = TransformeCDec(rowView("REL_SOLDE_DEBUT_RECALCULE"), 0)
                    End If

                    ' Overwritten on each row, so the last included row gives the recalculated
                    ' closing balance.
                    soldeFin = TransformeCDec(rowView("REL_SOLDE_FIN_RECALCULE"), 0)

                Next

                Dim objReleve As New ReleveCFONB
                objReleve.CheminFichierExporte = CheminFichierExporte
                objReleve.DateDebut = dateDebutReleve
                objReleve.DateFin = dateFinReleve
                objReleve.DosCode = dos_code
                objReleve.SoldeDebut = soldeDebut
                objReleve.SoldeFin = soldeFin
                objReleve.LstEcritures = dv

                objReleve.isExportEcrituresComplementaires = Me.chkExporterEcrituresComplementaires.Checked

                Dim lstEcritureNotExported As String = String.Empty

                Dim dicoExport As Generic.Dictionary(Of String, String) = objReleve.Generer_SepareParMois(Me.beCheminExport.Text, lstEcritureNotExported)

                ' Any entry reported as not exported aborts the whole export through the catch
                ' below; files already written for earlier accounts stay on disk.
                If Not String.IsNullOrEmpty(lstEcritureNotExported) Then
                    Throw New Exception(String.Format("ERREUR GENERATION EXTRAITS > {0}", lstEcritureNotExported))
                End If

                ecr_count += objReleve.NbEcritures

                If Not dicoExport Is Nothing AndAlso dicoExport.Count > 0 Then
                    For Each kvp As KeyValuePair(Of String, String) In dicoExport
                        Dim mPath As String = kvp.Key
                        Dim mContenu As String = kvp.Value
                        ' Each returned file is created or overwritten with its content.
                        IO.File.WriteAllText(mPath, mContenu)
                    Next
                End If
            Next

            Dim rowRecap As New clsRecapRapport
            rowRecap.cle = "Nombre d'écritures exportées"
            rowRecap.valeur = CStr(ecr_count)
            rowRecap.Write()

            Return "OK"

        Catch ex As Exception
            Return "Erreur lors de la création du relevé au format CFONB 120 : " & ex.Message
        End Try

    End Function

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        ' The Delete key acts like the delete button, in entries mode only.
        If e.KeyCode = Keys.Delete AndAlso Me.TypeExport = EnumTypeExport.Ecritures Then
            Me.GridView1.DeleteSelectedRows()
            Me.UpdateLabels()
        End If
    End Sub

    Private Sub beCheminExport_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles beCheminExport.ButtonClick

        ' Cancelling the dialog leaves the current path unchanged.
        Dim res As DialogResult = Me.SaveFileDialog1.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            Me.beCheminExport.Text = Me.SaveFileDialog1.FileName
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Errors are swallowed, so RunWorkerCompleted still shows whatever
    ''' the run's table holds. The table given by RefreshGrille is passed ByRef and comes back as
    ''' the sorted copy from UpdateSoldesRecalcules; the result pairs it with the starting table.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim dtTravail As DataTable = CType(e.Argument, DataTable)
        Try
            ' The shared views are reloaded first, with the recalculation flag, before the table
            ' is marked and recalculated.
            General.chargerDataViewEcrituresEtReleves(Main.frmExport.txtCheminBasesDeDonnees.Text, Me.chkRecalculerSoldes.Checked, False)

            Select Case Me.TypeExport
                Case EnumTypeExport.Ecritures
                    Me.CalculerEcrituresIncluses_Ecriture(dtTravail)
                Case Else
                    Me.CalculerEcrituresIncluses_Releve(dtTravail)
            End Select
            Me.UpdateSoldesRecalcules(dtTravail)
        Catch ex As Exception

        End Try
        ' Element 0 is the table the run started from, which completion compares by identity;
        ' element 1 is the processed copy.
        e.Result = New DataTable() {CType(e.Argument, DataTable), dtTravail}

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' A table replaced by LoadGrille during the run is computed again rather than overwritten
        ' by the older result.
        Dim resultat() As DataTable = CType(e.Result, DataTable())
        If resultat(0) IsNot Me._dtSource Then
            Me.MarqueeProgressBarControl1.Visible = False
            Me.RefreshGrille()
            Exit Sub
        End If
        ' The processed table becomes the new master.
        Me._dtSource = resultat(1)

        ' The grid gets a copy, so manual marks and deletions do not reach _dtSource.
        Dim dt As DataTable = Me._dtSource.Copy
        Me.GridControl1.DataSource = New DataView(dt)
        Me.GridView1.ExpandAllGroups()
        Me.UpdateLabels()

        If Me.GridView1.RowCount > 0 Then
            ' Focusing the first row normally raises FocusedRowChanged. If the focus is already on
            ' row 0, no event fires, and the UpdateLabels call above still refreshes the labels.
            Me.GridView1.FocusedRowHandle = 0
        End If

        Me.MarqueeProgressBarControl1.Visible = False

    End Sub

    ''' <summary>
    ''' Statements mode saves the choice at once and shows the recalculated columns at the end of
    ''' the grid. Entries mode forces the box off: unchecking re-enters this handler once, and the
    ''' inner call finds the box already unchecked, so no further event fires. Each call ends in
    ''' RefreshGrille.
    ''' </summary>
    Private Sub chkRecalculerSoldes_CheckedChanged(sender As Object, e As EventArgs) Handles chkRecalculerSoldes.CheckedChanged

        If Me.TypeExport = EnumTypeExport.Releves Then

            Main.GBPEuroIni.EcrireINI("IMPEXP", Me.chkRecalculerSoldes.Name, CStr(Me.chkRecalculerSoldes.Checked))

            If Me.chkRecalculerSoldes.Checked Then
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = True
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = True
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").VisibleIndex = Me.GridView1.Columns.Count - 2
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").VisibleIndex = Me.GridView1.Columns.Count - 1
            Else
                Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = False
                Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = False
            End If

        Else
            Me.chkRecalculerSoldes.Checked = False
            Me.GridView1.Columns("REL_SOLDE_DEBUT_RECALCULE").Visible = False
            Me.GridView1.Columns("REL_SOLDE_FIN_RECALCULE").Visible = False
        End If
        Me.RefreshGrille()

    End Sub

    Private Sub chkRelDebutSuperieurOuEgal_CheckedChanged(sender As Object, e As EventArgs)
        Me.RefreshGrille()
    End Sub

    Private Sub GridView1_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridView1.CustomDrawGroupRow

        Try
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = e.Info

            Dim intDataRowHandle As Integer = Me.GridView1.GetDataRowHandleByGroupRowHandle(e.RowHandle)
            ' For groups on REL_NUM, the caption becomes the statement's period in dd/MM/yyyy,
            ' read from the group's first data row.
            If info.Column.FieldName <> "SOC_NOM" AndAlso info.Column.FieldName = "REL_NUM" Then

                Dim nom_releve As String = "Relevé du " & TransformeCDateTime(Me.GridView1.GetRowCellValue(Me.GridView1.GetDataRowHandleByGroupRowHandle(e.RowHandle), "REL_DATE_DEBUT")).ToString("dd/MM/yyyy") _
                     & " au " & TransformeCDateTime(Me.GridView1.GetRowCellValue(Me.GridView1.GetDataRowHandleByGroupRowHandle(e.RowHandle), "REL_DATE_FIN")).ToString("dd/MM/yyyy")

                info.GroupText = nom_releve

            End If

        Catch ex As Exception
            ' Drawing errors are logged instead of raised, so the default caption stays.
            TurboDLL.General.AddErreurSev2ToLog("GridView1_CustomDrawGroupRow > Erreur > " & ex.Message & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' None is a guard value that the constructor rejects.
    ''' </summary>
    Public Enum EnumTypeExport
        None = 0
        Ecritures = 1
        Releves = 2
    End Enum
End Class
