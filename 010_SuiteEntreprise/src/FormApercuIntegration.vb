' Previews imported accounting entries held in DataTableEcritures before they are written to the
' ECRITURE table. Load removes rows whose value date is before a cutoff derived from the analysis
' depth. It then compares each remaining row with forecast entries and with reconciled entries
' already in the database, and writes the reason for any match into COMMENTAIRE. Checkboxes build
' two filter fragments that are combined into DataViewEcritures.RowFilter, and the grid and
' context menu edit rows through that view. FinaliserIntegration inserts every view row that has
' an amount and a due date, links each insert to itself through ECR_NUM_04, reports the counts and
' triggers a balance recalculation.
Imports System.Data.SqlClient
Imports TurboDLL
''' <summary>
''' Every filter, deletion, edit and insert works through DataViewEcritures or the grid bound to it,
''' so code must read the current field value rather than keep its own reference to the view.
''' </summary>
Public Class FormApercuIntegration
    ''' <summary>
    ''' The view is built over whatever DataTableEcritures refers to when the form is constructed.
    ''' The reset button replaces both the table and this view.
    ''' </summary>
    Dim DataViewEcritures As New DataView(DataTableEcritures)

    ''' <summary>
    ''' The depth is read once per form instance. The value -1 is treated as "no depth", and Load
    ''' then falls back to a 999-day window.
    ''' </summary>
    Dim _intProfondeurAnalyse As Integer = TresorerieGetProfondeurDAnalyse()
    Dim _ListeEcritures As List(Of CLSEcritureComptable)

    Dim _DictionarySociete As New Dictionary(Of Integer, String)
    Dim _DictionaryCompte As New Dictionary(Of Integer, String)

    ''' <summary>
    ''' Maps an operation code to its label. Load clears and refills it, then calls AjouterTypesOpe
    ''' again so that RICOpe receives the labels.
    ''' </summary>
    Public DictionaryOperations As New Dictionary(Of String, String)
    ''' <summary>
    ''' Maps SOC_CODE to SOC_NOM. RecupererLibellesComptesEtSociete fills it, and AssocierSociete
    ''' reads it.
    ''' </summary>
    Public DictionarySociete As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Maps DOS_CODE to DOS_INTITULE. Codes missing from it make AssocierCompte return
    ''' RATTACHE_A_AUCUN_COMPTE.
    ''' </summary>
    Public DictionaryCompte As New Dictionary(Of Integer, String)
    ''' <summary>
    ''' Used both as the fallback label and as a sentinel in the move-to-account menu, where
    ''' matching it leaves the row's amount untouched.
    ''' </summary>
    Public RATTACHE_A_AUCUN_COMPTE As String = "Rattaché à aucun compte"


    ''' <summary>
    ''' Value-date condition built by GererCoches. It is empty when older entries should be
    ''' included. GererRowFilter ANDs it with the next fragment.
    ''' </summary>
    Dim _strRowFilterAnterieurAJ As String = ""
    ''' <summary>
    ''' Condition that hides rows flagged as already present (non-empty COMMENTAIRE). It is empty
    ''' when those rows should be shown.
    ''' </summary>
    Dim _strRowFilterDejaIntegres As String = ""

    ''' <summary>
    ''' Set only by the automatic constructor. FinaliserIntegration uses it, together with a global
    ''' setting, to skip the summary dialogs.
    ''' </summary>
    Dim _blnIntegrationAuto As Boolean = False

    ''' <summary>
    ''' Reset to zero at the start of each FinaliserIntegration run and increased once per
    ''' successful main insert. The summary compares it with the view's row count.
    ''' </summary>
    Dim _intNbEnregistrementsAjoutes As Integer = 0
    ''' <summary>
    ''' Reset at the start of integration. The partial-success message reports it, and the
    ''' all-failed branch tests it together with the insert count.
    ''' </summary>
    Dim _intNbEcrituresDejaPresentes As Integer = 0

    ''' <summary>
    ''' Collects error texts from failed inserts, failed updates and per-row exceptions. When
    ''' nothing is inserted, the list is trimmed and written to the log.
    ''' </summary>
    Dim _lstErreurs As New List(Of String)
    ''' <summary>
    ''' Computed by AfficheNombreEcritures from the whole table, not from the filtered view.
    ''' </summary>
    Dim _intNombreEcrituresIntegrables As Integer = 0
    Dim _intNombreEcrituresDejaIntegrees As Integer = 0
    Dim _intNombreEcrituresAnterieuresAJ As Integer = 0
    ''' <summary>
    ''' Cutoff equal to now minus the analysis depth in days, including the current time of day. For
    ''' example, a depth of 30 gives exactly 30 days before this moment. Load's deletion, the
    ''' "earlier entries" filter and the count all compare DATE_VALEUR against it.
    ''' </summary>
    Dim _dateMinEcrituresPrev As DateTime

    ''' <summary>
    ''' Maps DOS_CODE to SOC_CODE. AssocierSociete chains it with DictionarySociete to turn an
    ''' account code into a company name.
    ''' </summary>
    Public DictionaryCompteSociete As New Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' Set by FocusedRowChanged and read by RowUpdated. It becomes Nothing when a group row takes
    ''' focus.
    ''' </summary>
    Dim _DataRowEnCours As DataRow = Nothing
    Dim _DataRowMAJ As DataRow = Nothing
    ''' <summary>
    ''' Snapshot taken at the end of Load, after pruning and COMMENTAIRE flagging. The reset button
    ''' therefore restores that state, not the raw input.
    ''' </summary>
    Dim _datatableBackup As DataTable = Nothing

    Public strDateEnCoursSelectionnee As String = String.Empty
    Public strRequeteSQLInsertionEcritureDebut As String = "INSERT INTO ECRITURE ( DOS_CODE, ECR_CODEOPE, ECR_PREV, ECR_DATEOPE, ECR_DATEVAL,  ECR_LIBELLE, ECR_NUMPIECE, ECR_REF, ECR_MONTANT_TRANSMIS, ECR_COMMENTAIRE ) VALUES ("

    Dim _ListeRequetes As New List(Of String)
    Dim _DictionaryCompteSociete As New Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' True only while the parameterless constructor sets both combos to index 0. This stops the
    ''' debit and credit handlers from rewriting the operation code of selected rows during
    ''' construction.
    ''' </summary>
    Dim _blnChargementForm As Boolean = False

    ''' <summary>
    ''' Off-screen editor used only by FormaterMontant, so that DevExpress mask formatting can be
    ''' applied to a plain string.
    ''' </summary>
    Dim TextEdit1 As New DevExpress.XtraEditors.TextEdit


    ''' <summary>
    ''' Constructeur sans paramètres
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.new()
        InitializeComponent()
        _blnChargementForm = True
        ' With 10 integer digits and 2 decimals, setEditMaskMontant returns "#,###,###,##0.00;".
        RITMontant.Mask.EditMask = setEditMaskMontant(10, 2)
        ' DictionaryOperations is still empty here, so this call fills only the debit and credit
        ' combos from the database.
        AjouterTypesOpe()
        ' Selecting index 0 assumes each OPERATION query returned at least one row. The guard flag
        ' above keeps this selection from touching grid rows.
        tscbCredit.SelectedIndex = 0
        tscbDebit.SelectedIndex = 0
        _blnChargementForm = False
    End Sub

    ''' <summary>
    ''' Constructeur avec paramètres
    ''' </summary>
    ''' <param name="ListeEcrituresPP"></param>
    ''' <param name="blnAuto"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ListeEcrituresPP As List(Of CLSEcritureComptable), Optional ByVal blnAuto As Boolean = False)
        MyBase.new()
        InitializeComponent()
        _ListeEcritures = ListeEcrituresPP

        ' In automatic mode the form is not shown and the integration runs from the constructor,
        ' after Load's pruning, duplicate flagging and filters are applied to DataViewEcritures.
        If blnAuto = True Then
            'Integration automatique
            _blnIntegrationAuto = True
            ' Load catches and logs its own errors, so integration still proceeds on whatever
            ' state the view reached when a failure occurs there.
            FormApercuIntegration_Load(Me, EventArgs.Empty)
            ' The Yes/No confirmation about already-flagged rows is shown before the
            ' automatic-mode check, so it can still appear in automatic mode.
            FinaliserIntegration()
            ' This is set after FinaliserIntegration, so in automatic mode the caller receives OK
            ' unless the integration reported Cancel.
            If Me.DialogResult <> Windows.Forms.DialogResult.Cancel Then Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub
    ''' <summary>
    ''' Retourne une ecriture comptable selon son id
    ''' </summary>
    ''' <param name="ListeEcritures"></param>
    ''' <param name="intID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getEcriture(ByVal ListeEcritures As List(Of CLSEcritureComptable), ByVal intID As Integer) As CLSEcritureComptable
        ' List.Find returns Nothing when no entry has the ID. A Nothing list raises an exception,
        ' which is also turned into Nothing.
        Try
            Dim ECR = ListeEcritures.Find(Function(e) e.ID = intID)
            Return ECR
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' The order matters. Pruning must happen before duplicate detection, flagging must happen
    ''' before the backup copy, and the dictionaries must be filled before AjouterTypesOpe and the
    ''' grouping that use them.
    ''' </summary>
    Private Sub FormApercuIntegration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = IconeSuiteEntreprise

        Try

            Dim lstIDsRapprochees As New List(Of Integer)

            ' The column is added when absent because the flagging loop writes to it, and the
            ' filters and counts refer to it by name. Without it they would throw.
            If Not DataTableEcritures.Columns.Contains("COMMENTAIRE") Then DataTableEcritures.Columns.Add("COMMENTAIRE")

            ' Renseigner la date minimale des écritures prévisionnelles
            If _intProfondeurAnalyse <> -1 Then
                _dateMinEcrituresPrev = DateTime.Now.AddDays(-1 * _intProfondeurAnalyse)
            Else
                _dateMinEcrituresPrev = DateTime.Now.AddDays(-999)
            End If

            'Ne pas afficher les écritures dont la date de valeur est antérieure à la date minimale
            DataViewEcritures.RowFilter = "DATE_VALEUR < " & TurboDLL.General.FormaterDate(_dateMinEcrituresPrev, False)
            ' Each row matching the cutoff filter is marked deleted, so neither the later steps
            ' nor integration see it. Rows with a null DATE_VALEUR do not satisfy "<" and are
            ' kept. This RowFilter stays on the view until GererCoches replaces it near the end of
            ' Load.
            For Each ROWV As DataRowView In DataViewEcritures
                ROWV.Delete()
            Next

            'Chargement des dataviews avec les écritures de la BDD
            Dim DVEcrituresPP As DataView = Nothing
            ' The ECRITURE rows with ECR_PREV = -1 are loaded once into an in-memory view.
            ' isEcriturePresenteDansBDD re-filters that view for every incoming row instead of
            ' querying again.
            chargerDVEcritures(DVEcrituresPP)

            Dim dvEcrituresPrevBDDDejaIntegrees As DataView = Nothing
            ' Reconciliation rows are joined to their realised entry. The ECR_PREV_ columns used
            ' by the second match come from this result.
            chargerDVEcrituresPrevDejaRapprochees(dvEcrituresPrevBDDDejaIntegrees)

            'afficher que les écritures pas encore présentes
            Dim strPourQuoiEcrituresDejaPresente As String
            ' Row-by-row pass. Every row gets a COMMENTAIRE: the match reason, or an empty string
            ' when no match is found.
            For i As Integer = 0 To DataTableEcritures.Rows.Count - 1

                strPourQuoiEcrituresDejaPresente = String.Empty
                'Suppression ligne par ligne
                If isEcriturePresenteDansBDD(DataTableEcritures.Rows(i), DVEcrituresPP, dvEcrituresPrevBDDDejaIntegrees, strPourQuoiEcrituresDejaPresente) Then
                    'Si la donnée existe déjà  
                    If DVEcrituresPP.Count > 0 Then
                        ' isEcriturePresenteDansBDD leaves its match filter on the view, so
                        ' Item(0) is the matched row. That row is deleted in memory only, so it
                        ' cannot match a second identical incoming row. Two identical imports are
                        ' both flagged only if two identical database rows exist.
                        DVEcrituresPP.Item(0).Delete()
                    ElseIf dvEcrituresPrevBDDDejaIntegrees.Count > 0 Then
                        dvEcrituresPrevBDDDejaIntegrees.Item(0).Delete()
                    End If
                    ' A non-empty COMMENTAIRE is what the "already integrated" filter, the
                    ' already-integrated count and FinaliserIntegration's confirmation all test.
                    DataTableEcritures.Rows(i).Item("COMMENTAIRE") = strPourQuoiEcrituresDejaPresente
                Else
                    ' An empty string rather than DBNull is written, which is why the filters and
                    ' counts test both "Is Null" and "= ''".
                    DataTableEcritures.Rows(i).Item("COMMENTAIRE") = ""

                End If

            Next

            'Mise en place de la DataSource
            Me.GridControl1.DataSource = Me.DataViewEcritures

            ' Copy duplicates structure and data, so later grid edits on DataTableEcritures do not
            ' alter the snapshot.
            _datatableBackup = DataTableEcritures.Copy

            ' Récupération des libellés des opérations pour le choix de l'opération
            RecupererLibellesOperation()
            ' These dictionaries must be filled before the move-to-account menu calls
            ' AssocierSociete and AssocierCompte.
            RecupererLibellesComptesEtSociete()

            ' Ajout des libellés dans la liste déroulante
            AjouterTypesOpe()
            AfficheNombreEcritures()


            'Recuperer l'état de la checkbox
            chkIntegrerEcrituresAnterieures.Checked = TurboDLL.General.TransformeCBool(General.GBPEuroIni.LireINI("RELEVES", "EcrituresComptablesIntegrerEcrituresAnterieuresAJ", "True"))
            ' Assigning Checked raises CheckedChanged only when the state changes. The explicit
            ' call makes sure both filter fragments are applied and the state is saved even when
            ' the value is unchanged.
            GererCoches()

            ' Default grouping is file, then company, then account. This matches the checked state
            ' of chkRegrouperParSociete.
            GridView1.ClearGrouping()
            GridView1.Columns("NOM_FICHIER").GroupIndex = 0
            GridView1.Columns("SOC_NOM").GroupIndex = 1
            GridView1.Columns("DOS_INTITULE").GroupIndex = 2

        Catch ex As Exception
            ' The form still opens after an error, with whatever steps completed before the
            ' failure.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement de la fenêtre d'aperçu avant intégration des écritures comptables : " & ex.Message & ex.StackTrace)
        End Try


    End Sub
    ''' <summary>
    ''' Formater montant
    ''' </summary>
    ''' <param name="sMontantBrut"></param>
    ''' <param name="intNbDecimales"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function FormaterMontant(ByVal sMontantBrut As String, Optional ByVal intNbDecimales As Integer = 2) As String
        ' The raw string is assigned before the mask is configured. The displayed Text is then
        ' produced by the numeric mask built for 30 integer digits.
        Me.TextEdit1.Text = sMontantBrut
        TextEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        TextEdit1.Properties.Mask.EditMask = setEditMaskMontant(30, intNbDecimales)
        Try
            ' When the raw edit value starts with "-", a minus sign is prefixed to the masked
            ' text. Any exception while reading the value falls back to the unprefixed text.
            If (Strings.Left(TextEdit1.EditValue, 1) = "-") Then
                Return "-" & TextEdit1.Text
            Else
                Return TextEdit1.Text
            End If
        Catch ex As Exception
            Return TextEdit1.Text
        End Try
    End Function


    ''' <summary>
    ''' Builds a numeric mask with n integer placeholders, grouped by thousands, followed by the
    ''' decimal part and a ";" terminator. For example, (5, 3) gives "##,##0" + ".000;" =
    ''' "##,##0.000;". A width outside 0–30 leaves res as Nothing, so (31, 2) yields just ".00;".
    ''' Decimals outside 0–30 add nothing, including no ";".
    ''' </summary>
    Function setEditMaskMontant(ByVal intLongueurAvantVirgule As Integer, Optional ByVal intLongueurDecimale As Integer = 2) As String
        Dim res As String = Nothing

        ' choix du positionnement de la virgule décimale et des séparateurs de milliers
        Select Case intLongueurAvantVirgule

            ' Zero integer digits gives an empty integer part, so (0, 2) returns ".00;".
            Case 0
                res = ""
            Case 1
                res = "0"
            Case 2
                res = "#0"
            Case 3
                res = "##0"
            Case 4
                res = "#,##0"
            Case 5
                res = "##,##0"
            Case 6
                res = "###,##0"
            Case 7
                res = "#,###,##0"
            Case 8
                res = "##,###,##0"
            Case 9
                res = "###,###,##0"
            Case 10
                res = "#,###,###,##0"
            Case 11
                res = "##,###,###,##0"
            Case 12
                res = "###,###,###,##0"
            Case 13
                res = "#,###,###,###,##0"
            Case 14
                res = "##,###,###,###,##0"
            Case 15
                res = "###,###,###,###,##0"
            Case 16
                res = "#,###,###,###,###,##0"
            Case 17
                res = "##,###,###,###,###,##0"
            Case 18
                res = "###,###,###,###,###,##0"
            Case 19
                res = "#,###,###,###,###,###,##0"
            Case 20
                res = "##,###,###,###,###,###,##0"
            Case 21
                res = "###,###,###,###,###,###,##0"
            Case 22
                res = "#,###,###,###,###,###,###,##0"
            Case 23
                res = "##,###,###,###,###,###,###,##0"
            Case 24
                res = "###,###,###,###,###,###,###,##0"
            Case 25
                res = "#,###,###,###,###,###,###,###,##0"
            Case 26
                res = "##,###,###,###,###,###,###,###,##0"
            Case 27
                res = "###,###,###,###,###,###,###,###,##0"
            Case 28
                res = "#,###,###,###,###,###,###,###,###,##0"
            Case 29
                res = "##,###,###,###,###,###,###,###,###,##0"
            Case 30
                res = "###,###,###,###,###,###,###,###,###,##0"
        End Select

        ' Positionnement décimales
        Select Case intLongueurDecimale

            ' Zero decimals adds no decimal point but keeps the ";" terminator, so (4, 0) returns
            ' "#,##0;".
            Case 0
                res = res & ";"
            Case 1
                res = res & ".0;"
            Case 2
                res = res & ".00;"
            Case 3
                res = res & ".000;"
            Case 4
                res = res & ".0000;"
            Case 5
                res = res & ".00000;"
            Case 6
                res = res & ".000000;"
            Case 7
                res = res & ".0000000;"
            Case 8
                res = res & ".00000000;"
            Case 9
                res = res & ".000000000;"
            Case 10
                res = res & ".0000000000;"
            Case 11
                res = res & ".00000000000;"
            Case 12
                res = res & ".000000000000;"
            Case 13
                res = res & ".0000000000000;"
            Case 14
                res = res & ".00000000000000;"
            Case 15
                res = res & ".000000000000000;"
            Case 16
                res = res & ".0000000000000000;"
            Case 17
                res = res & ".00000000000000000;"
            Case 18
                res = res & ".000000000000000000;"
            Case 19
                res = res & ".0000000000000000000;"
            Case 20
                res = res & ".00000000000000000000;"
            Case 21
                res = res & ".000000000000000000000;"
            Case 22
                res = res & ".0000000000000000000000;"
            Case 23
                res = res & ".00000000000000000000000;"
            Case 24
                res = res & ".000000000000000000000000;"
            Case 25
                res = res & ".0000000000000000000000000;"
            Case 26
                res = res & ".00000000000000000000000000;"
            Case 27
                res = res & ".000000000000000000000000000;"
            Case 28
                res = res & ".0000000000000000000000000000;"
            Case 29
                res = res & ".00000000000000000000000000000;"
            Case 30
                res = res & ".000000000000000000000000000000;"
        End Select

        Return res

    End Function
    ''' <summary>
    ''' Quand l'utilisateur change la valeur d'une ligne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        ' _DataRowMAJ is read from the focused handle, while the defaults below are written to
        ' _DataRowEnCours. Both normally refer to the same row only because FocusedRowChanged ran
        ' earlier.
        _DataRowMAJ = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim ttt As DataColumn() = _DataRowMAJ.GetColumnsInError()

        ' The due date must be filled first, because the value-date default on the next line is
        ' derived from it.
        If IsDBNull(_DataRowEnCours("DATE_ECHEANCE")) Then _DataRowEnCours.Item("DATE_ECHEANCE") = Date.Now()
        ' A missing value date is computed by ReleveDecalerDate from the due date, the operation
        ' code and the account. Date.Parse reads the due date's text using the current culture.
        If IsDBNull(_DataRowEnCours("DATE_VALEUR")) Then _DataRowEnCours("DATE_VALEUR") = TurboDLL.Releve.ReleveDecalerDate(Date.Parse(_DataRowEnCours("DATE_ECHEANCE")), _DataRowEnCours("CODE_OPERATION").ToString, _DataRowEnCours("DOS_CODE").ToString)
        ' Both the display string and the numeric amount are set to 0. The row then passes the
        ' "MONTANT_OPERATION Is Not Null" conditions and counts as integrable.
        If IsDBNull(_DataRowEnCours("MONTANT_OPERATION")) Then
            _DataRowEnCours.Item("MONTANT_OPERATION") = 0
            _DataRowEnCours.Item("MONTANT") = 0
        End If
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Try
            ' On a group row GetDataRow returns Nothing, so reading NOM_FICHIER throws. The
            ' exception is swallowed, leaving _DataRowEnCours as Nothing.
            _DataRowEnCours = GridView1.GetDataRow(GridView1.FocusedRowHandle)
            Dim strNomFichier As String = _DataRowEnCours("NOM_FICHIER")
        Catch ex As Exception
            Dim s As String = ""
        End Try

    End Sub

    Private Sub MenuContextuelGrille_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuContextuelGrille.ItemClicked
        Dim strItemClicked As String = e.ClickedItem.Name

        ' Select Case True runs the first branch whose comparison of the clicked item's name
        ' holds.
        Select Case True
            Case strItemClicked = tsDeplacer.Name
                Dim frmModifierCompte As New FormModifierCompte
                Dim diagRetour = frmModifierCompte.ShowDialog()
                If diagRetour = DialogResult.OK Then
                    ' Target DataRows are collected before any edit, because changing SOC_NOM and
                    ' DOS_INTITULE regroups the grid and can shift row handles during the loop.
                    Dim datarowList As List(Of DataRow) = New List(Of DataRow)
                    For Each i As Integer In GridView1.GetSelectedRows()
                        Dim DR As DataRow = GridView1.GetDataRow(i)
                        datarowList.Add(DR)
                    Next
                    For Each row In datarowList
                        ' The source currency comes from the row's current account. If that lookup
                        ' is empty, it falls back to the second token of MONTANT_OPERATION; for
                        ' example, "150.25 USD" gives "USD". A missing token is silently ignored.
                        Dim DeviseSocCourante As String = getDeviseFromDosCode(CInt(row.Item("DOS_CODE")))
                        If DeviseSocCourante = "" Then
                            Try
                                DeviseSocCourante = row.Item("MONTANT_OPERATION").ToString().Split(" ")(1)
                            Catch ex As Exception
                            End Try
                        End If
                        Dim DeviseCompte As String = getDeviseFromDosCode(CInt(frmModifierCompte.DosCode))
                        ' The first token of the display amount is parsed with Double.Parse under
                        ' the current culture. For example, "-120.5 USD" gives -120.5. The result
                        ' of the conversion is rounded to 2 decimals and stored as "<amount>
                        ' <target currency>".
                        Dim montantSource As Double = Double.Parse(row.Item("MONTANT_OPERATION").ToString().Split(" ")(0))
                        Dim montant As Double = Math.Round(convertirMontantAvecDevises(montantSource, DeviseSocCourante, DeviseCompte), 2)
                        Dim montantString As String = montant & " " & DeviseCompte

                        row.Item("SOC_CODE") = frmModifierCompte.SocCode
                        row.Item("DOS_CODE") = frmModifierCompte.DosCode
                        row.Item("SOC_NOM") = Me.AssocierSociete(CInt(frmModifierCompte.DosCode))
                        row.Item("DOS_INTITULE") = Me.AssocierCompte(CInt(frmModifierCompte.DosCode))

                        ' When the target account is unknown, the amount keeps its original value
                        ' and currency, and only the code and label columns change.
                        If AssocierCompte(CInt(frmModifierCompte.DosCode)).ToString() <> RATTACHE_A_AUCUN_COMPTE Then
                            row.Item("MONTANT_OPERATION") = montantString
                            row.Item("MONTANT") = montant
                        End If
                        ' AcceptChanges commits the edit in memory only, so the row no longer
                        ' shows as modified. The database and the reset snapshot are not affected.
                        row.AcceptChanges()
                    Next
                End If
            Case strItemClicked = tsSupprimer.Name 'Supprimer
                SupprimerRows()

            Case strItemClicked = tsDateValeur.Name
                'date de valeur
                Dim dateDuJour As String = System.DateTime.Now.Day & "/" & System.DateTime.Now.Month & "/" & System.DateTime.Now.Year()
                ' The chosen date text is parsed with the current culture and applied to every
                ' selected row. COMMENTAIRE flags are not recomputed after the change.
                Dim frmModifierDateValeur As New FormModifierDate("VAL")
                Dim diagRetour = frmModifierDateValeur.ShowDialog()
                If diagRetour = Windows.Forms.DialogResult.OK Then
                    For Each i As Integer In GridView1.GetSelectedRows()
                        Dim DR As DataRow = GridView1.GetDataRow(i)
                        DR("DATE_VALEUR") = DateTime.Parse(frmModifierDateValeur.dateSelectionnee)
                    Next
                End If

            ' Same flow as the value date, but it writes DATE_ECHEANCE, which the duplicate check
            ' and the integration filter use.
            Case strItemClicked = tsDateOpe.Name
                Dim dateDuJour As String = System.DateTime.Now.Day & "/" & System.DateTime.Now.Month & "/" & System.DateTime.Now.Year()
                Dim frmModifierDateOpe As New FormModifierDate("OPE")
                Dim diagRetour = frmModifierDateOpe.ShowDialog()
                If diagRetour = Windows.Forms.DialogResult.OK Then
                    For Each i As Integer In GridView1.GetSelectedRows()
                        Dim DR As DataRow = GridView1.GetDataRow(i)
                        DR("DATE_ECHEANCE") = DateTime.Parse(frmModifierDateOpe.dateSelectionnee)
                    Next
                End If

            Case strItemClicked = tsTypeOpe.Name
                ' cette option n'a pas de test car le fonctionnement se fait dynamiquement pour les sous-menus

        End Select


    End Sub
    ''' <summary>
    ''' ASSOCIER SON LIBELLE
    ''' </summary>
    ''' <param name="intDosCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AssocierSociete(ByVal intDosCode As Integer) As String
        ' Two lookups are chained: account to company code, then company code to name. A
        ' KeyNotFoundException from either lookup returns the fixed "no company" label. For
        ' example, an account absent from DictionaryCompteSociete yields that label.
        Dim res As String = String.Empty
        Try
            Dim soccode As Integer = DictionaryCompteSociete.Item(intDosCode)
            Dim sNom As String = DictionarySociete.Item(soccode)


            Return sNom
        Catch ex As Exception
            Return "Rattaché à aucune société"
        End Try
    End Function

    ''' <summary>
    ''' ASSOCIER SON LIBELLE
    ''' </summary>
    ''' <param name="Key"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AssocierCompte(ByVal key As Integer) As String
        ' Any missing key is turned into RATTACHE_A_AUCUN_COMPTE by catching the dictionary's
        ' KeyNotFoundException.
        Dim res As String = String.Empty
        Try

            res = Me.DictionaryCompte.Item(key)
            Return res
        Catch ex As Exception
            Return Me.RATTACHE_A_AUCUN_COMPTE
        End Try
    End Function
    ''' <summary>
    ''' Supprimer touche enregistrement quand appuis sur touche supprimer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' Touche suprim pour supprimer les lignes
                SupprimerRows()
        End Select
    End Sub

    ''' <summary>
    ''' Restores the snapshot taken at the end of Load. If Load failed before taking it,
    ''' _datatableBackup is Nothing, and the resulting exception is swallowed.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' Resetting replaces the DataTableEcritures reference and builds a new view. The
            ' current checkbox filters are then applied to that view.
            DataTableEcritures = _datatableBackup.Copy

            ' A new DataView starts with no RowFilter, so GererRowFilter is called to reapply the
            ' current checkbox fragments.
            DataViewEcritures = New DataView(DataTableEcritures)
            GererRowFilter()
            GridControl1.DataSource = Me.DataViewEcritures
            ' Unchecking restores the grid-level filter that hides rows without an amount, but the
            ' handler runs only if the box was checked.
            chkAfficherFichiersNonIntegrables.Checked = False

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ajout de la liste débits
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AjouterTypeOpeDebit()
        ' Each item has the form "code - label". Contains prevents duplicates, because this method
        ' runs both from the parameterless constructor and from Load.
        Dim requete As String = "SELECT * FROM OPERATION WHERE DEBIT = True"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        Dim [lib] As String = String.Empty
        For Each DR As DataRow In dt.Rows
            [lib] = DR("ECR_CODEOPE") & " - " & DR("ECR_LIBOPE")
            If Not tscbDebit.Items.Contains([lib]) Then tscbDebit.Items.Add([lib])
        Next

    End Sub
    ''' <summary>
    ''' Ajout de la liste crédits
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AjouterTypeOpeCredit()
        ' Mirror of the debit list, filled from operations flagged CREDIT, with the same duplicate
        ' guard.
        Dim requete As String = "SELECT * FROM OPERATION WHERE CREDIT = True"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        Dim [lib] As String = String.Empty
        For Each DR As DataRow In dt.Rows
            [lib] = DR("ECR_CODEOPE") & " - " & DR("ECR_LIBOPE")
            If Not tscbCredit.Items.Contains([lib]) Then tscbCredit.Items.Add([lib])
        Next
    End Sub

    ''' <summary>
    ''' Ajouter les types d'opérations dans la liste
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AjouterTypesOpe()
        ' BeginUpdate and EndUpdate batch the additions to RICOpe. These items come from
        ' DictionaryOperations, while the debit and credit combos are filled from separate
        ' queries.
        RICOpe.BeginUpdate()
        For Each strOperation As String In DictionaryOperations.Values
            RICOpe.Items.AddRange(New Object() {strOperation})
        Next
        RICOpe.EndUpdate()
        AjouterTypeOpeDebit()
        AjouterTypeOpeCredit()
    End Sub

    ''' <summary>
    ''' Récupérer les libellés des opérations
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RecupererLibellesOperation()
        ' The dictionary is cleared first because Add throws on a duplicate key. A duplicated
        ' ECR_CODEOPE in OPERATION still throws, and Load's catch then stops the rest of Load.
        Me.DictionaryOperations.Clear()
        Dim requete As String = "SELECT * FROM OPERATION"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        For Each DR As DataRow In dt.Rows
            Me.DictionaryOperations.Add(DR("ECR_CODEOPE").ToString(), DR("ECR_LIBOPE").ToString())
        Next
    End Sub

    ''' <summary>
    ''' Bound to RowCountChanged, so the counts are recomputed after every filter change, deletion
    ''' or reset that changes the visible row count.
    ''' </summary>
    Private Sub GridView1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.RowCountChanged
        AfficheNombreEcritures()
    End Sub

    Private Sub chkAfficherFichiersNonIntegrables_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAfficherFichiersNonIntegrables.CheckedChanged

        ' This grid-level filter is separate from DataViewEcritures.RowFilter, and both apply
        ' together. Unchecked hides rows without an amount and expands the groups. Checked shows
        ' everything, with groups collapsed.
        If chkAfficherFichiersNonIntegrables.CheckState = CheckState.Unchecked Then
            GridView1.ActiveFilterString = "[MONTANT_OPERATION] Is Not Null"
            GridView1.ExpandAllGroups()
        Else
            GridView1.ActiveFilterString = ""
            GridView1.CollapseAllGroups()
        End If
        Dim i As Integer = 0
    End Sub

    ''' <summary>
    ''' Describes a grid handle as text. For example, group handle -1 with child handles 0 and 1
    ''' gives "ThisIsGroupRow -1 [0, 1, ]", and handle 3 gives "ThisIsChildRow 3".
    ''' </summary>
    Private Function GetRowInfo(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer) As String
        Dim result As String = String.Empty
        If view.IsGroupRow(rowHandle) Then
            result = String.Format("ThisIsGroupRow {0} [", rowHandle)
            For i As Integer = 0 To view.GetChildRowCount(rowHandle) - 1
                result = String.Format("{0}{1}, ", result, view.GetChildRowHandle(rowHandle, i))
            Next i
            result = result & "]"
        Else
            result = String.Format("ThisIsChildRow {0}", rowHandle)
        End If
        Return result
    End Function


    Private Sub chkRegrouperParSociete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRegrouperParSociete.CheckedChanged

        ' Checked gives the three-level grouping used at load. Unchecked groups by file only.
        If chkRegrouperParSociete.CheckState = CheckState.Checked Then
            GridView1.ClearGrouping()
            GridView1.Columns("NOM_FICHIER").GroupIndex = 0
            GridView1.Columns("SOC_NOM").GroupIndex = 1
            GridView1.Columns("DOS_INTITULE").GroupIndex = 2
        Else
            GridView1.ClearGrouping()
            GridView1.Columns("NOM_FICHIER").GroupIndex = 0
        End If

    End Sub

    Private Sub AfficheNombreEcritures()

        ' DataTable.Select returns current rows only, so rows deleted in Load or in the grid are
        ' not counted. View filters are ignored. The "integrable" condition is the same one
        ' FinaliserIntegration adds.
        _intNombreEcrituresIntegrables = DataTableEcritures.Select("MONTANT_OPERATION is not Null AND DATE_ECHEANCE Is Not Null").Length
        ' This is the subset flagged during Load, meaning rows whose COMMENTAIRE holds a match
        ' reason.
        _intNombreEcrituresDejaIntegrees = DataTableEcritures.Select("MONTANT_OPERATION is not Null AND DATE_ECHEANCE Is Not Null AND COMMENTAIRE IS NOT NULL AND COMMENTAIRE <> ''").Length
        ' Counts rows at or before the cutoff, the complement of the "DATE_VALEUR >" fragment
        ' built in GererCoches, using the same date formatting.
        _intNombreEcrituresAnterieuresAJ = DataTableEcritures.Select("MONTANT_OPERATION is not Null AND DATE_ECHEANCE Is Not Null AND DATE_VALEUR <= " & TurboDLL.General.FormaterDate(_dateMinEcrituresPrev, True)).Length
        lblNbEcritures.Text = CStr(_intNombreEcrituresIntegrables) & " " & TurboDLL.General.Traduire("écriture(s) en attente d'intégration")
        lblNbEcrituresDejaIntegrees.Text = CStr(_intNombreEcrituresDejaIntegrees) & " " & TurboDLL.General.Traduire("écriture(s) déjà intégrée(s)")

    End Sub


    Private Sub SupprimerRows()
        ' Deletion goes through the grid into the bound view, so rows are marked deleted in
        ' DataTableEcritures. The reset button can restore them from the snapshot.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub btnQuitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitter.Click
        Me.Close()
        Me.Dispose()
        DataTableEcritures.Dispose()
    End Sub

    Private Sub GridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged
        Try
            Dim intcptSelection As Integer = 0
            For Each Ligne As Integer In GridView1.GetSelectedRows
                If Not GridView1.IsGroupRow(Ligne) Then intcptSelection += 1
            Next

        Catch ex As Exception
            IntegrationEcrituresComptables.Erreur(ex, Nothing)
        End Try

    End Sub

    Private Sub tscbDebit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscbDebit.SelectedIndexChanged
        If _blnChargementForm Then Exit Sub

        ' First pass validates every selected row and aborts before any change, so the update is
        ' all-or-nothing. A zero amount passes both the debit and the credit checks.
        For Each Ligne As Integer In GridView1.GetSelectedRows
            Dim DR As DataRow = Me.GridView1.GetDataRow(Ligne)
            Dim montant As Double = Double.Parse(DR.Item("MONTANT_OPERATION").ToString().Split(" ")(0))
            If montant > 0 Then
                Dim objModalMsgBox As New ClsModalMsgBox(TurboDLL.General.Traduire("Impossible de mettre à jour les codes d'opérations, au moins une écriture sélectionnée est en crédit"), TurboDLL.General.Traduire("Impossible de modifier le code d'opération"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                gfrmMainForm.ShowModalMsgBoxDialog(objModalMsgBox)
                Exit Sub
            End If
        Next

        For Each Ligne As Integer In GridView1.GetSelectedRows
            Dim DR As DataRow = GridView1.GetDataRow(Ligne)
            ' The code is the text before the first space of "code - label". For example, "12 -
            ' label" gives "12". TYPE_OPERATION is then derived from that code.
            DR("CODE_OPERATION") = tscbDebit.SelectedItem.ToString.Split(" ")(0)
            DR("TYPE_OPERATION") = IntegrationEcrituresComptables.AssocierOperation(CStr(DR("CODE_OPERATION")))
        Next
    End Sub

    Private Sub tscbCredit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscbCredit.SelectedIndexChanged

        If _blnChargementForm Then Exit Sub
        For Each Ligne As Integer In GridView1.GetSelectedRows
            Dim DR As DataRow = GridView1.GetDataRow(Ligne)
            Dim montant As Double = Double.Parse(DR.Item("MONTANT_OPERATION").ToString().Split(" ")(0))

            ' Mirror of the debit check: any negative selected amount blocks the credit code
            ' update for the whole selection.
            If montant < 0 Then
                Dim objModalMsgBox As New ClsModalMsgBox(TurboDLL.General.Traduire("Impossible de mettre à jour les codes d'opérations, au moins une écriture sélectionnée est en débit"), TurboDLL.General.Traduire("Impossible de modifier le code d'opération"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                gfrmMainForm.ShowModalMsgBoxDialog(objModalMsgBox)
                Exit Sub
            End If
        Next

        For Each Ligne As Integer In GridView1.GetSelectedRows
            Dim DR As DataRow = GridView1.GetDataRow(Ligne)
            DR("CODE_OPERATION") = tscbCredit.SelectedItem.ToString.Split(" ")(0).ToString
            DR("TYPE_OPERATION") = IntegrationEcrituresComptables.AssocierOperation(CStr(DR("CODE_OPERATION")))
        Next
    End Sub

    Private Sub FormApercuIntegration_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Positionnement OBLIGATOIRE des valeurs de contenu de l'aide 
        gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_INTEGRATION_ECRITURES_COMPTABLES

        Aide.AideMajParametres("-1", "#ApercuAvantIntegration", "REL_INTEGRATION_ECRITURES_COMPTABLES")

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Associer les comptes et les sociétés
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RecupererLibellesComptesEtSociete()

        ' All three maps are cleared so that a repeated call rebuilds them instead of failing on
        ' duplicate keys.
        Me.DictionaryCompte.Clear()
        Me.DictionarySociete.Clear()
        Me.DictionaryCompteSociete.Clear()

        ' The LEFT JOIN yields one row per company and domiciliation. A company without an account
        ' still appears once, with a null DOS_CODE. "SOCIETE.SOC_CODE" is the column name the data
        ' layer returns for the join's duplicated SOC_CODE.
        Dim requete As String = "SELECT * FROM SOCIETE LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE"
        Dim dt As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        For Each DR As DataRow In dt.Rows

            'remplissage de DictionarySociete
            If Not DictionarySociete.ContainsKey(CInt(DR("SOCIETE.SOC_CODE"))) Then
                DictionarySociete.Add(CInt(DR("SOCIETE.SOC_CODE")), CStr(DR("SOC_NOM")))
            End If

            'remplissage de DictionaryCompte
            If DR("DOS_CODE").ToString() <> "" Then
                If Not DictionaryCompte.ContainsKey(CInt(DR("DOS_CODE"))) Then
                    DictionaryCompte.Add(CInt(DR("DOS_CODE")), CStr(DR("DOS_INTITULE")))
                End If

                'remplissage de DictionaryCompteSociete
                If Not DictionaryCompteSociete.ContainsKey(CInt(DR("DOS_CODE"))) Then
                    DictionaryCompteSociete.Add(CInt(DR("DOS_CODE")), CInt(DR("SOCIETE.SOC_CODE")))
                End If
            End If
        Next
    End Sub


    Private Sub btnEnregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrer.Click

        MarqueeProgressBarControl1.Visible = True

        ' An empty view closes the form with OK and inserts nothing. The count is of the view, not
        ' of what the grid's own filter displays.
        If DataViewEcritures.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TurboDLL.General.Traduire("Aucune écriture à intégrer"), TurboDLL.General.Traduire("Aucune écriture à intégrer"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Dispose()
            Exit Sub
        End If

        ' Integration reads DataViewEcritures rows. Rows hidden only by the grid's
        ' ActiveFilterString are still included if they have an amount and a due date.
        Call FinaliserIntegration()

    End Sub

    Private Sub chargerDVEcritures(ByRef dvEcrituresPP As DataView)
        ' The view is created only when the ByRef argument is Nothing, so a caller can pass an
        ' existing view to avoid another query.
        If dvEcrituresPP Is Nothing Then
            dvEcrituresPP = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM ECRITURE WHERE ECR_PREV = -1", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, Nothing, -1, Nothing, Nothing))
        End If
    End Sub
    Private Sub chargerDVEcrituresPrevDejaRapprochees(ByRef dvEcrituresPrevDejaRapprocheesPP As DataView)
        If dvEcrituresPrevDejaRapprocheesPP Is Nothing Then
            dvEcrituresPrevDejaRapprocheesPP = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM RAPPRO_ECRITURES LEFT JOIN ECRITURE ON ECRITURE.ECR_NUM = RAPPRO_ECRITURES.ECR_NUM_REALISEE", TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), False, Nothing, -1, Nothing, Nothing))
        End If
    End Sub


    ''' <summary>
    ''' Builds two RowFilter expressions from the incoming row, one for forecast entries and one for
    ''' reconciled entries. The amount is always compared. The due date, reference, label, piece
    ''' number and account are added only when non-empty, so a row carrying only amount and date
    ''' matches any entry with the same amount and date. Text values pass through CleanSqlArgument.
    ''' </summary>
    Function isEcriturePresenteDansBDD(ByVal DR As DataRow, ByRef dvEcrituresPP As DataView, ByRef dvEcrituresDejaRapprocheesPP As DataView, ByRef strRetour As String) As Boolean
        Try
            ' "EUR" and all spaces are removed before SQL formatting. For example, "1 250,00 EUR"
            ' becomes "1250,00".
            Dim MontantSQL As String = TurboDLL.BaseDeDonnees.FormaterMontantSQL(TurboDLL.General.TransformeCStr(DR("MONTANT"), False, True).Replace("EUR", "").Replace(" ", "").Trim())
            Dim sDateEcheance As String = TurboDLL.General.FormaterDate(TurboDLL.General.TransformeCDateTime(DR("DATE_ECHEANCE")), False)
            Dim sDateValeur As String = TurboDLL.General.FormaterDate(TurboDLL.General.TransformeCDateTime(DR("DATE_VALEUR")), False)
            Dim sRef As String = TurboDLL.General.TransformeCStr(DR("REF_OPERATION"), False, True)
            Dim sLibelle As String = TurboDLL.General.TransformeCStr(DR("LIBELLE_OPERATION"), False, True)
            Dim sNumPiece As String = TurboDLL.General.TransformeCStr(DR("NUM_PIECE"), False, True)
            Dim sDosCode As String = TurboDLL.General.TransformeCStr(DR("DOS_CODE"), False, True)
            Dim sEcrCodeOpe As String = TurboDLL.General.TransformeCStr(DR("CODE_OPERATION"), False, True)

            Dim strRequeteSQLEcr As String = String.Empty
            Dim strRequeteSQLEcrPrev As String = String.Empty

            strRequeteSQLEcr &= "ECR_MONTANT_TRANSMIS = " & MontantSQL.Replace(" ", "")
            strRequeteSQLEcrPrev &= "ECR_PREV_MONTANT_TRANSMIS = " & MontantSQL.Replace(" ", "")
            If Not TurboDLL.General.IsEmpty(sDateEcheance, True) Then
                strRequeteSQLEcr &= " AND ECR_DATEOPE = " & sDateEcheance
                strRequeteSQLEcrPrev &= " AND ECR_PREV_DATE_OPE = " & sDateEcheance
            End If

            If Not TurboDLL.General.IsEmpty(sRef, True) Then
                strRequeteSQLEcr &= " AND ECR_REF = '" & TurboDLL.General.CleanSqlArgument(sRef, False) & "'"
                strRequeteSQLEcrPrev &= " AND ECR_PREV_REF = '" & TurboDLL.General.CleanSqlArgument(sRef, False) & "'"
            End If

            If Not TurboDLL.General.IsEmpty(sLibelle, True) Then
                strRequeteSQLEcr &= " AND ECR_LIBELLE = '" & TurboDLL.General.CleanSqlArgument(sLibelle, False) & "'"
                strRequeteSQLEcrPrev &= " AND ECR_PREV_LIBELLE = '" & TurboDLL.General.CleanSqlArgument(sLibelle, False) & "'"
            End If

            If Not TurboDLL.General.IsEmpty(sNumPiece, True) Then
                strRequeteSQLEcr &= " AND ECR_NUMPIECE = '" & TurboDLL.General.CleanSqlArgument(sNumPiece, False) & "'"
                strRequeteSQLEcrPrev &= " AND ECR_PREV_NUMPIECE = '" & TurboDLL.General.CleanSqlArgument(sNumPiece, False) & "'"
            End If
            If Not TurboDLL.General.IsEmpty(sDosCode, True) Then
                strRequeteSQLEcr &= " AND DOS_CODE = " & sDosCode
                strRequeteSQLEcrPrev &= " AND ECR_PREV_DOS_CODE = " & sDosCode
            End If


            ' This filter stays on the caller's view after return. Load relies on it to delete the
            ' matched row through Item(0).
            dvEcrituresPP.RowFilter = strRequeteSQLEcr


            ' The first test checks for an existing forecast entry. The reconciliation view is
            ' filtered only when that test finds nothing.
            If dvEcrituresPP.Count > 0 Then
                strRetour = "Déjà présente"
                Return True
            Else

                dvEcrituresDejaRapprocheesPP.RowFilter = strRequeteSQLEcrPrev
                If dvEcrituresDejaRapprocheesPP.Count > 0 Then

                    ' ECR_NUM comes from the joined ECRITURE row. Entries inserted by
                    ' FinaliserIntegration carry their own number in ECR_NUM_04, so the query
                    ' below finds the entry and its complementary row.
                    Dim intIDEcrPrev As Integer = TurboDLL.General.TransformeCInt(dvEcrituresDejaRapprocheesPP(0).Item("ECR_NUM"), 0)

                    Dim strEcritureRapprochee As String = String.Empty
                    Dim lstDR = TurboDLL.BaseDeDonnees.RecupererDonneesTabDataRow("SELECT * FROM ECRITURE WHERE ECR_NUM_04 = " & intIDEcrPrev, TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), Nothing, False, -1)
                    If Not lstDR Is Nothing AndAlso lstDR.Count > 0 Then
                        For i As Integer = 0 To lstDR.Count - 1
                            Dim strRetourECR_COMPL As String = CType(lstDR.Item(i).Item("ECR_COMPL"), String)
                            ' An ECR_COMPL starting with "Rapproch" provides the reason, cut by
                            ' CutString at the position of " avec :". When several rows qualify,
                            ' the last one wins.
                            If strRetourECR_COMPL.StartsWith("Rapproch") Then
                                Dim indexAvec As Integer = strRetourECR_COMPL.IndexOf(" avec :")
                                strEcritureRapprochee = TurboDLL.General.CutString(strRetourECR_COMPL, indexAvec)
                            End If
                        Next
                    End If


                    ' When no such text is found, the generic "already reconciled" label is
                    ' returned.
                    If Not TurboDLL.General.IsEmpty(strEcritureRapprochee, True) Then
                        strRetour = strEcritureRapprochee
                    Else
                        strRetour = "Déjà rapprochée"
                    End If
                    Return True

                End If

                Return False
            End If

        Catch ex As Exception
            ' A failure is logged and returns False, so the row is treated as new and is not
            ' flagged.
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la validation d'une écriture présente en base : " & ex.Message & ex.StackTrace)
            Return False
        End Try


    End Function


    Private Sub FinaliserIntegration()
        Try

            Dim blnVerifierExistanceEcritures As Boolean = False

            'Vérifier si une ecriture de la table prévisionnelle est déjà dans la table des écritures
            For i As Integer = 0 To DataViewEcritures.Count - 1

                ' on vérifie s'il y cette écriture exist déjà dans la BDD
                If TurboDLL.General.IsEmpty(DataViewEcritures.Item(i).Item("COMMENTAIRE"), True) Then

                Else
                    blnVerifierExistanceEcritures = True
                    Exit For
                End If

            Next

            If blnVerifierExistanceEcritures Then
                ' Answering No returns before any insert and leaves DialogResult unchanged. In
                ' automatic mode the constructor then still sets OK.
                If DevExpress.XtraEditors.XtraMessageBox.Show(TurboDLL.General.Traduire("Il existe des écritures prévisionnelles qui ont déjà été intégrées. Souhaitez-vous continuer et les intégrer à nouveau ?)"), TurboDLL.General.Traduire("Intégrer les écritures déjà intégrées"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then

                    MarqueeProgressBarControl1.Visible = False
                    Exit Sub
                End If
            End If

            Dim DV As DataView = DataViewEcritures
            _intNbEnregistrementsAjoutes = 0
            _intNbEcrituresDejaPresentes = 0

            ' The existing filter is extended, not replaced, and it is never restored. The count
            ' read later for the summary uses this narrower filter. For example, "(COMMENTAIRE Is
            ' Null OR COMMENTAIRE = '')" becomes that text followed by " AND MONTANT_OPERATION Is
            ' Not Null AND DATE_ECHEANCE Is Not Null ".
            Dim strSaveRowFilter As String = DV.RowFilter
            If TurboDLL.General.IsEmpty(strSaveRowFilter, True) Then
                DV.RowFilter = "MONTANT_OPERATION Is Not Null AND DATE_ECHEANCE Is Not Null "
            Else
                DV.RowFilter = strSaveRowFilter & " AND MONTANT_OPERATION Is Not Null AND DATE_ECHEANCE Is Not Null "
            End If

            For Each DRW As DataRowView In DV
                ' Each row has its own Try, so a failing row adds its message to _lstErreurs and
                ' the loop continues with the next one.
                Try

                Dim strInfoBulle = String.Empty

                Dim Req = New CLSRequeteInsert("ECRITURE")
                Req.addInteger("DOS_CODE", TurboDLL.General.TransformeCInt(DRW("DOS_CODE"), 0))
                ' The operation code is left-padded to two characters. For example, "5" becomes
                ' "05".
                Req.add("ECR_CODEOPE", TurboDLL.General.TransformeCStr(DRW("CODE_OPERATION"), False, True).PadLeft(2, "0"c), 0, True, "", False)
                '29635 on met comme booléen pour éviter une fausse erreur
                Req.addInteger("ECR_PREV", -1)
                ' ECR_PREV is set to -1, the same value chargerDVEcritures selects on, so these
                ' inserts are recognised as duplicates on a later import.
                Req.addDate("ECR_DATEOPE", TurboDLL.General.TransformeCDateTime(DRW("DATE_ECHEANCE")))
                Req.addDate("ECR_DATEVAL", TurboDLL.General.TransformeCDateTime(DRW("DATE_VALEUR")))
                Req.addBrut("ECR_LIBELLE", "'" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(DRW("LIBELLE_OPERATION"), False, True), False) & "'")
                Req.addBrut("ECR_NUMPIECE", "'" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(DRW("NUM_PIECE"), False, True), False) & "'")
                Req.addBrut("ECR_REF", "'" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(DRW("REF_OPERATION"), False, True), False) & "'")
                ' The numeric MONTANT is stored here. The complementary row below stores the
                ' MONTANT_OPERATION display string instead.
                Req.addMontant("ECR_MONTANT_TRANSMIS", TurboDLL.General.TransformeCStr(DRW("MONTANT"), False, True))
                Req.addInteger("ECR_COMMENTAIRE", "0")

                Dim res = String.Empty
                ' A failed insert captures the data layer's message in res, and the row is skipped
                ' without linking or a complementary entry.
                If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(Req.ToRequeteString(False, False), TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, res, Nothing, Nothing) Then

                    _lstErreurs.Add(res)

                    Continue For
                End If

                ' This counts successful inserts only, because it is incremented after the insert
                ' succeeds. The success message at 1794 depends on this counter.
                _intNbEnregistrementsAjoutes += 1

                ' The identity is read immediately after the insert, before any other insert on
                ' the same database, so it refers to this row.
                Dim intIDEcr As Integer = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), -1, Nothing, Nothing)

                ' ECR_NUM_04 is set to the entry's own ECR_NUM. The complementary row gets the
                ' same value, which lets isEcriturePresenteDansBDD find both with one query.
                Dim Req2 As New CLSRequeteUpdate("ECRITURE")
                Req2.addInteger("ECR_NUM_04", intIDEcr)
                Req2.addWhereInteger("ECR_NUM", intIDEcr)
                If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(Req2.toRequeteString(False, False), TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, res, Nothing, Nothing) Then

                    _lstErreurs.Add(res)
                End If

                ' A second ECRITURE row is written only when the incoming row has a non-empty
                ' ECR_COMMENTAIRE. It carries that text in ECR_COMPL and sets ECR_COMMENTAIRE to
                ' -1, while the main row uses 0.
                If Not TurboDLL.General.IsEmpty(DRW("ECR_COMMENTAIRE"), True) Then
                    Dim Req3 = New CLSRequeteInsert("ECRITURE")
                    Req3.addInteger("ECR_NUM_04", TurboDLL.General.TransformeCInt(intIDEcr, 0)) ' Le 0 ici ne fait jamais sens ! Sinon l'écriture non intégrée sera quand même rapprochée
                    Req3.addInteger("DOS_CODE", TurboDLL.General.TransformeCInt(DRW("DOS_CODE"), 0))
                    Req3.add("ECR_CODEOPE", TurboDLL.General.TransformeCStr(DRW("CODE_OPERATION"), False, True).PadLeft(2, "0"c), 0, True, "", False)
                    Req3.addInteger("ECR_PREV", -1)
                    Req3.addDate("ECR_DATEOPE", TurboDLL.General.TransformeCDateTime(DRW("DATE_ECHEANCE")))
                    Req3.addDate("ECR_DATEVAL", TurboDLL.General.TransformeCDateTime(DRW("DATE_VALEUR")))
                    Req3.addBrut("ECR_COMPL", "'" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(DRW("ECR_COMMENTAIRE"), False, True), False) & "'")
                    Req3.addBrut("ECR_NUMPIECE", "'" & TurboDLL.General.CleanSqlArgument(TurboDLL.General.TransformeCStr(DRW("NUM_PIECE"), False, True), False) & "'")
                    Req3.addMontant("ECR_MONTANT_TRANSMIS", TurboDLL.General.TransformeCStr(DRW("MONTANT_OPERATION"), False, True))
                    Req3.addInteger("ECR_COMMENTAIRE", "-1")

                    If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(Req3.ToRequeteString(False, False), TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD(), True, res, Nothing, Nothing) Then

                        _lstErreurs.Add(res)
                        Continue For
                    End If
                End If

                Catch ex As Exception
                    _lstErreurs.Add(ex.Message)
                End Try
            Next

        Catch ex As Exception
            ' Errors outside the row loop are ignored. The summary and the balance recalculation
            ' below still run.
            Dim str = ""
        End Try

        MarqueeProgressBarControl1.Visible = False

        ' In automatic mode with the global auto-accept setting, only the balance recalculation
        ' runs. There is no summary, no DialogResult and no Try around it.
        If _blnIntegrationAuto AndAlso gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables Then
            TurboDLL.Releve.ReleveActiverCalculSoldesToutCompte()
            Exit Sub
        End If

        ' Read under the filter set before the loop, so it matches the number of rows the loop
        ' attempted.
        Dim intNbEcrituresDansDV As Integer = Me.DataViewEcritures.Count

        ' For example, with 5 rows in the view: 5 inserts show the success message with OK, 3
        ' inserts show the partial message with OK, and 0 inserts with no "already present" count
        ' log the errors and return Cancel.
        If _intNbEnregistrementsAjoutes = intNbEcrituresDansDV Then
            gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox(_intNbEnregistrementsAjoutes & " " & TurboDLL.General.Traduire("écriture(s) comptable(s) intégrée(s)"), TurboDLL.General.Traduire("Ecritures comptables intégrées"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1))
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            If _intNbEnregistrementsAjoutes = 0 AndAlso _intNbEcrituresDejaPresentes = 0 Then
                ' The error list is shortened with General.CutArray and a limit of 20 before being
                ' joined into one log entry.
                Dim lstErreurs = General.CutArray(Of String)(_lstErreurs, 20)
                TurboDLL.General.AddErreurSev2ToLog(String.Join(vbCrLf, lstErreurs.ToArray))
                gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox(TurboDLL.General.Traduire("Aucune écriture comptable n'a été intégrée, veuillez consulter le fichier log\SEv2Erreur.log pour plus de détail"), TurboDLL.General.Traduire("Aucune écriture comptable intégrée"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1))
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox(_intNbEnregistrementsAjoutes & " " & TurboDLL.General.Traduire("écriture(s) intégrée(s)") & ", " & _intNbEcrituresDejaPresentes & " " & TurboDLL.General.Traduire("écriture(s) déjà présente(s)"), TurboDLL.General.Traduire("Ecritures comptables intégrées"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1))
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

        Try
            ' Balances are recalculated for all accounts after every non-automatic run, including
            ' one where nothing was inserted. Failures go to AlerteAfficherMessage instead of
            ' escaping.
            TurboDLL.Releve.ReleveActiverCalculSoldesToutCompte()
        Catch ex As Exception
            AlerteAfficherMessage(890003, ex.Message, "", "")
        End Try

    End Sub

    Private Sub chkIntegrerEcrituresAnterieures_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIntegrerEcrituresAnterieures.CheckedChanged
        GererCoches()
    End Sub

    Private Sub GererCoches()
        'Vérifier la cochage ou non de la checkbox chkIntegrerEcrituresAnterieures
        General.GBPEuroIni.EcrireINI("RELEVES", "EcrituresComptablesIntegrerEcrituresAnterieuresAJ", chkIntegrerEcrituresAnterieures.Checked.ToString())
        If chkIntegrerEcrituresAnterieures.Checked Then
            _strRowFilterAnterieurAJ = ""
        Else
            ' Keeps rows whose value date is strictly after the cutoff. This is the complement of
            ' the condition used for the "earlier entries" count.
            _strRowFilterAnterieurAJ = "DATE_VALEUR > " & TurboDLL.General.FormaterDate(_dateMinEcrituresPrev, True)
        End If

        If chkAfficherEcrituresDejaIntegrees.Checked Then
            _strRowFilterDejaIntegres = ""
        Else
            ' Both null and empty count as "not yet integrated", because Load writes an empty
            ' string for new rows.
            _strRowFilterDejaIntegres = "(COMMENTAIRE Is Null OR COMMENTAIRE = '')"
        End If

        GererRowFilter()
    End Sub

    ''' <summary>
    ''' ANDs the non-empty fragments into one RowFilter and replaces the whole filter, including the
    ''' deletion filter Load left in place. For example, with both boxes unchecked the result is
    ''' "DATE_VALEUR &gt; &lt;cutoff&gt; AND (COMMENTAIRE Is Null OR COMMENTAIRE = '')". With both
    ''' checked it is "", which shows every row.
    ''' </summary>
    Private Sub GererRowFilter()
        Dim strGlobalRowFilter As String = String.Empty
        If Not TurboDLL.General.IsEmpty(_strRowFilterAnterieurAJ, True) Then
            strGlobalRowFilter = _strRowFilterAnterieurAJ
        End If
        If Not TurboDLL.General.IsEmpty(_strRowFilterDejaIntegres, True) Then
            If Not TurboDLL.General.IsEmpty(strGlobalRowFilter, True) Then
                strGlobalRowFilter &= " AND "
            End If
            strGlobalRowFilter &= _strRowFilterDejaIntegres
        End If
        DataViewEcritures.RowFilter = strGlobalRowFilter
    End Sub


    Private Sub sbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbDelete.Click
        ' Same deletion path as the Delete key and the context menu.
        SupprimerRows()
    End Sub

    Private Sub chkAfficherEcrituresDejaIntegrees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAfficherEcrituresDejaIntegrees.CheckedChanged
        ' Both checkboxes go through GererCoches, so each change rebuilds the filter from the
        ' current state of both.
        GererCoches()
    End Sub

End Class
