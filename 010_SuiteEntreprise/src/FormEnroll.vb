' Lets the user review each row of the shared enrolment result table
' SEPAmailModule.dtResultEnroll, match it to an existing recipient and domiciliation or mark it
' for creation, then write recipients, domiciliations and company links to the SEPAmail database.
' The grid's focused row drives three panels: panel 1 shows values taken from the file columns,
' panel 2 holds editable choices loaded from the recipient tables, and panel 3 is data-bound to
' result columns. Panel 2 choices are copied into the row by updateDTResultEnroll and by
' BeforeLeaveRow, while blnActiverEvenement is cleared around programmatic control changes so the
' combo handlers ignore them. IntegrationEnroll reads only the table's columns, never the panels,
' so an edit counts only once it has reached the row.
Imports System.Windows.Forms
Imports TurboDLL
Imports System.IO
Imports System.Collections.Generic


Public Class FormEnroll

#Region "Déclarations des attributs"

    ''' <summary>
    ''' Gate tested by both panel-2 combo handlers; code that fills or clears controls sets it to
    ''' False first and back to True afterwards, so those changes are not taken as user choices that
    ''' rewrite the row.
    ''' </summary>
    Private blnActiverEvenement As Boolean = True
    Private dicDestICQX As Dictionary(Of String, DataTable) = New Dictionary(Of String, DataTable)
    Private strLastICQX As String = String.Empty
    ''' <summary>
    ''' Filled once in Load with company codes and their emitter numbers for application code 'SMR'.
    ''' </summary>
    Private objICQXSociete As DataTable = Nothing
    ''' <summary>
    ''' Recipient join loaded by remplirCboCodeDest, with one row per recipient, domiciliation and
    ''' company link, so a DEST_CODE can appear several times; both combo handlers filter it with
    ''' Select instead of querying again.
    ''' </summary>
    Private dtListeDestinatairesEnCours As DataTable = Nothing

#End Region

#Region "Constructeurs"
    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before the icon is set and the form
    ''' is handed to GeneralRechercherControlATraduire.
    ''' </summary>
    Public Sub New()
        ' Cet appel est requis par le concepteur Windows Form.
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise

        ' Add any initialization after the InitializeComponent() call.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

#End Region

#Region "Evènements"

#Region "Evènements du formulaire"

    ''' <summary>
    ''' Escape asks for confirmation through alert 7206; only a Yes answer sets DialogResult to
    ''' Cancel, which ends the form when it is shown with ShowDialog.
    ''' </summary>
    Private Sub FormEnroll_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            If Alerte1.AlerteAfficherMessage(7206, "", "", "") = MsgBoxResult.Yes Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the row count, clears the panels, loads the company list, binds the grid and panel 3
    ''' to the shared table, then focuses the first row.
    ''' </summary>
    Private Sub FormEnroll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        General.GeneralAfficherForm(Me)
        ' The count comes from the shared table itself, so 12 rows display as "12 " followed by
        ' the translated "destinataire(s)".
        Dim iNbDestinataire As Integer = SEPAmailModule.dtResultEnroll.Rows.Count

        lblNbDestinataires.Text = iNbDestinataire & " " & TurboDLL.General.Traduire("destinataire(s)")
        ' False keeps the recipient code combo disabled until FocusedRowChanged handles a real
        ' data row.
        Me.viderPanels(False)

        Dim s As String
        ' Because the WHERE clause tests a column of the right-hand table of the LEFT JOIN, only
        ' companies that have an NO_EMETTEUR row with APPL_CODE 'SMR' are kept.
        s = "SELECT SOCIETE.SOC_CODE, NO_EMETTEUR.DOS_EMETTEUR "
        s = s & "FROM  (SOCIETE "
        s = s & "LEFT JOIN DOMICILIATION_SOCIETE ON SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE) "
        s = s & " LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE "
        s = s & "WHERE NO_EMETTEUR.APPL_CODE = 'SMR'"
        objICQXSociete = BaseDeDonnees.RecupererDonneesBase(s, AccesModules.ListeModule.ModuleSociete.BDD(), False)

        ' The grid must be bound before bindPanel3, which adds no bindings while the grid has no
        ' DataSource.
        gcListeDestinataires.DataSource = SEPAmailModule.dtResultEnroll
        bindPanel3()

        ' Multi-selection is needed by the Delete key and the context menu, which act on
        ' GetSelectedRows; any exception here is swallowed so loading still completes.
        Try
            gvListeDestinataires.FocusedRowHandle = 0
            gvListeDestinataires.OptionsSelection.MultiSelect = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the whole recipient list from the database on each call and rebuilds the code combo
    ''' with the "-- Nouveau Destinataire --" entry first, followed by each distinct DEST_CODE once.
    ''' </summary>
    Private Sub remplirCboCodeDest()
        pnl2_cboCodeDest.Properties.Items.Clear()
        pnl2_cboCodeDest.Properties.Items.BeginUpdate()

        Dim s As String = "SELECT DEST_CODE,  DEST_RS, DEST_REF, DOD_IBAN, DOD_CODE, DOD_QXBAN, DOD_AGENCE "
        s = s & " FROM (DESTINATAIRE LEFT JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST) "
        s = s & " LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST "

        ' Kept in the field so the code and domiciliation handlers can filter it later by
        ' DEST_CODE and DOD_AGENCE.
        Me.dtListeDestinatairesEnCours = BaseDeDonnees.RecupererDonneesBase(s, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False)
        pnl2_cboCodeDest.Properties.Items.Add("-- Nouveau Destinataire --")

        If Not dtListeDestinatairesEnCours Is Nothing AndAlso dtListeDestinatairesEnCours.Rows.Count > 0 Then
            For Each dr As DataRow In dtListeDestinatairesEnCours.Rows
                ' The join returns one row per domiciliation or company link, so a recipient with
                ' two domiciliations appears twice in the table; this test adds its code to the
                ' combo only once.
                If Not pnl2_cboCodeDest.Properties.Items.Contains(dr("DEST_CODE")) Then
                    pnl2_cboCodeDest.Properties.Items.Add(dr("DEST_CODE"))
                End If
            Next

        End If

        pnl2_cboCodeDest.Properties.Items.EndUpdate()


    End Sub
#End Region

#Region "Evènements du grid"

    ''' <summary>
    ''' Before focus leaves a data row, writes the panel 2 code, domiciliation, IBAN, QXBAN and
    ''' identifier into columns 13, 14, 10, 8 and 22 of that row, because FocusedRowChanged then
    ''' overwrites the panels with the next row's values and the edits would otherwise be lost.
    ''' </summary>
    Private Sub gvListeDestinataires_BeforeLeaveRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles gvListeDestinataires.BeforeLeaveRow
        If gvListeDestinataires.IsGroupRow(e.RowHandle) Then Exit Sub

        If (e.RowHandle >= 0) Then
            Dim row As DataRow = getRow(e.RowHandle)
            If Not row Is Nothing Then

                ' A row whose action column 24 is "Aucune" is left unchanged, so panel contents
                ' never reach a row marked as needing no action.
                If TurboDLL.General.TransformeCStr(row.Item(24)) = "Aucune" Then
                    Exit Sub
                End If

                row.Item(13) = pnl2_cboCodeDest.Text
                row.Item(14) = pnl2_CboDomiciliation.Text
                row.Item(10) = pnl2_IBAN.Text
                row.Item(8) = pnl2_QXBAN.Text
                row.Item(22) = pnl2_Identifiant.Text
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shortcut for the focused row; callers test the result for Nothing before using it.
    ''' </summary>
    Private Function getRowEnCours() As DataRow
        Return getRow(gvListeDestinataires.FocusedRowHandle)

    End Function

    ''' <summary>
    ''' Wraps GetDataRow so every lookup by handle goes through one place; callers test for Nothing.
    ''' </summary>
    Private Function getRow(ByVal rowHandle As Integer) As DataRow
        Return gvListeDestinataires.GetDataRow(rowHandle)

    End Function

    ''' <summary>
    ''' Refreshes all three panels for the newly focused row; it is also called directly with
    ''' Nothing arguments after deletions, and it reads neither argument.
    ''' </summary>
    Private Sub gvListeDestinataires_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvListeDestinataires.FocusedRowChanged

        ' A group row has no data, so the panels are cleared and panel 2 is disabled as a whole.
        If gvListeDestinataires.IsGroupRow(gvListeDestinataires.FocusedRowHandle) Then
            Me.viderPanels(False)
            PanelControl2.Enabled = False
            Exit Sub
        Else
            PanelControl2.Enabled = True
        End If

        ' viderPanels removes panel 3's bindings, so bindPanel3 must follow it to show the new row
        ' there.
        Me.viderPanels(True)
        bindPanel3()

        Dim dr As DataRow = getRowEnCours
        If dr Is Nothing Then
            Exit Sub
        Else
            ' The combo is reloaded with events off so that clearing and refilling its items does
            ' not run SelectedIndexChanged against the row.
            Me.blnActiverEvenement = False
            Me.remplirCboCodeDest()
            Me.blnActiverEvenement = True
        End If

        Dim strCodeDest, strRS, strCodeAgence, strCodePostal, strVille, strApriCode As String
        Dim strIdentifiantPartenaire As String = String.Empty

        Dim strCodeDestFichier As String = TurboDLL.General.TransformeCStr(dr("DEST_CODE_FICHIER"))
        Dim strNomRSFichier As String = TurboDLL.General.TransformeCStr(dr("RS_FICHIER"))
        Dim strRefClient As String = TurboDLL.General.TransformeCStr(dr("CUST_REF"))
        ' Splitting on commas gives at least one element, even for an empty value, so IsEmpty on
        ' the first element decides. Fallback order is the first customer reference, then
        ' DEST_CODE_FICHIER, then RS_FICHIER; "C1,C2" gives the identifier "C1" and shows "C1 C2"
        ' in pnl1_Identifiant.
        Dim strRefClients() As String = strRefClient.Split(",")

        If Not strRefClients Is Nothing AndAlso strRefClients.Length > 0 AndAlso Not TurboDLL.General.IsEmpty(strRefClients(0)) Then
            strIdentifiantPartenaire = strRefClients(0)
        Else
            If Not TurboDLL.General.IsEmpty(strCodeDestFichier) Then
                strIdentifiantPartenaire = strCodeDestFichier
            Else
                If Not TurboDLL.General.IsEmpty(strNomRSFichier) Then
                    strIdentifiantPartenaire = strNomRSFichier
                End If
            End If
        End If

        pnl1_CodeDest.Text = strIdentifiantPartenaire
        pnl1_Identifiant.Text = String.Join(" ", strRefClients)
        pnl1_QXBAN.Text = TurboDLL.General.TransformeCStr(dr("QXBAN_FICHIER"))
        pnl1_RaisonSociale.Text = strCodeDestFichier
        pnl1_NomDUsage.Text = TurboDLL.General.TransformeCStr(dr("RS_FICHIER"))

        Dim strCodeDest2 As String = TurboDLL.General.TransformeCStr(dr(13))

        ' The stored code in column 13 is restored only while it is still an entry of the freshly
        ' loaded combo and is not the new-recipient entry; otherwise panel 2 shows the
        ' new-recipient entry with empty fields.
        If pnl2_cboCodeDest.Properties.Items.Contains(strCodeDest2) AndAlso Not (strCodeDest2 = "-- Nouveau Destinataire --") Then

            ' Events are off while both combos get their stored text, so SelectedIndexChanged and
            ' EditValueChanged do not rewrite columns 13, 24, 31 or 25–30 of the row being
            ' displayed.
            Me.blnActiverEvenement = False
            pnl2_cboCodeDest.Text = TurboDLL.General.TransformeCStr(dr(13))
            pnl2_CboDomiciliation.Text = TurboDLL.General.TransformeCStr(dr(14))
            Me.blnActiverEvenement = True

            pnl2_IBAN.Text = TurboDLL.General.TransformeCStr(dr(10))
            pnl2_Identifiant.Text = TurboDLL.General.TransformeCStr(dr(22))
            pnl2_QXBAN.Text = TurboDLL.General.TransformeCStr(dr(8))
            pnl2_RaisonSociale.Text = TurboDLL.General.TransformeCStr(dr(5))
        Else
            pnl2_cboCodeDest.Text = "-- Nouveau Destinataire --"
            pnl2_CboDomiciliation.Text = ""

            pnl2_IBAN.Text = ""
            pnl2_Identifiant.Text = ""
            pnl2_QXBAN.Text = ""
            pnl2_RaisonSociale.Text = ""
        End If

        strCodeDest = TurboDLL.General.TransformeCStr(dr(25))
        strApriCode = TurboDLL.General.TransformeCStr(dr(26))
        strCodePostal = TurboDLL.General.TransformeCStr(dr(27))
        strVille = TurboDLL.General.TransformeCStr(dr(28))
        strRS = TurboDLL.General.TransformeCStr(dr(30))
        strCodeAgence = TurboDLL.General.TransformeCStr(dr(29))

    End Sub

    ''' <summary>
    ''' Blanks panels 1 to 3 with events off, and enables the recipient code combo only when the
    ''' argument is True.
    ''' </summary>
    Private Sub viderPanels(ByVal blnAutoriserModificationChamps As Boolean)

        Me.blnActiverEvenement = False

        pnl1_CodeDest.Text = ""
        pnl1_Identifiant.Text = ""
        pnl1_QXBAN.Text = ""
        pnl1_RaisonSociale.Text = ""
        pnl1_NomDUsage.Text = ""


        pnl2_cboCodeDest.Text = ""
        pnl2_CboDomiciliation.Text = ""

        pnl2_IBAN.Text = ""
        pnl2_Identifiant.Text = ""
        pnl2_QXBAN.Text = ""
        pnl2_RaisonSociale.Text = ""

        pnl2_cboCodeDest.Enabled = blnAutoriserModificationChamps

        ' Panel 3 is unbound before its boxes are blanked, so the empty text does not touch the
        ' bound table.
        unbindPanel3()

        pnl3_CodeDest2.Text = ""
        pnl3_Domiciliation2.Text = ""
        pnl3_IBAN2.Text = ""
        pnl3_QXBAN2.Text = ""
        pnl3_RaisonSociale2.Text = ""

        Me.blnActiverEvenement = True

    End Sub

    ''' <summary>
    ''' Only pnl3_CodeDest2 is checked; this relies on bindPanel3 always adding exactly one binding
    ''' to each of the six boxes, so RemoveAt(0) removes that binding from each box.
    ''' </summary>
    Private Sub unbindPanel3()
        If pnl3_CodeDest2.DataBindings.Count = 0 Then
            Exit Sub
        Else
            pnl3_CodeDest2.DataBindings.RemoveAt(0)
            pnl3_Domiciliation2.DataBindings.RemoveAt(0)
            pnl3_IBAN2.DataBindings.RemoveAt(0)
            pnl3_Identifiant2.DataBindings.RemoveAt(0)
            pnl3_QXBAN2.DataBindings.RemoveAt(0)
            pnl3_RaisonSociale2.DataBindings.RemoveAt(0)
        End If

    End Sub

    ''' <summary>
    ''' Binds the Text of the six panel 3 boxes to the result columns named by the ColonnesSMRResult
    ''' values. The count test stops a second binding from being added, and with OnValidation a
    ''' box's edit is written back when the box validates.
    ''' </summary>
    Private Sub bindPanel3()
        If pnl3_CodeDest2.DataBindings.Count <> 1 Then
            If gcListeDestinataires.DataSource Is Nothing Then Exit Sub

            pnl3_CodeDest2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_DEST_CODE.ToString, False, DataSourceUpdateMode.OnValidation)
            pnl3_Domiciliation2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_DOMICILIATION.ToString, False, DataSourceUpdateMode.OnValidation)
            pnl3_IBAN2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_IBAN.ToString, False, DataSourceUpdateMode.OnValidation)
            pnl3_Identifiant2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_IDENTIFIANT.ToString, False, DataSourceUpdateMode.OnValidation)
            pnl3_QXBAN2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_QXBAN.ToString, False, DataSourceUpdateMode.OnValidation)
            pnl3_RaisonSociale2.DataBindings.Add("Text", gcListeDestinataires.DataSource, SEPAmailModule.ColonnesSMRResult.PANEL3_DEST_RS.ToString, False, DataSourceUpdateMode.OnValidation)

        End If

    End Sub

#End Region

#Region "Actions sur panneaux"

    ''' <summary>
    ''' Writes the resolved values for one row into columns 25 to 30. The default of -1 means the
    ''' focused row. The values are always read from the panels, even when a handle is passed, so
    ''' the panels must show that row first.
    ''' </summary>
    Private Sub updateDTResultEnroll(Optional ByVal rowHandle As Integer = -1)

        Dim dr As DataRow
        If rowHandle = -1 Then
            dr = getRowEnCours()
        Else
            dr = getRow(rowHandle)
        End If

        If dr Is Nothing Then Exit Sub

        Dim strCodeDestATraiter As String = String.Empty
        ' Column 25 keeps its value when the combo shows the new-recipient entry and otherwise
        ' takes the combo code. When column 25 is empty, it takes a real combo code, or else
        ' pnl1_CodeDest. For example, an empty column with the new-recipient entry selected and
        ' pnl1_CodeDest "C1" stores "C1".
        If Not TurboDLL.General.IsEmpty(dr.Item(25)) Then
            If Me.pnl2_cboCodeDest.Text = "-- Nouveau Destinataire --" Then
                strCodeDestATraiter = TurboDLL.General.TransformeCStr(dr.Item(25))
            Else
                strCodeDestATraiter = Me.pnl2_cboCodeDest.Text
            End If
        ElseIf Not TurboDLL.General.IsEmpty(Me.pnl2_cboCodeDest.Text) AndAlso Not (Me.pnl2_cboCodeDest.Text = "-- Nouveau Destinataire --") Then
            strCodeDestATraiter = Me.pnl2_cboCodeDest.Text
        Else
            strCodeDestATraiter = pnl1_CodeDest.Text
        End If
        dr.Item(25) = strCodeDestATraiter
        ' The name prefers panel 2 and falls back to panel 1, while the identifier in column 30
        ' and the QXBAN in column 29 prefer panel 1 and fall back to panel 2.
        dr.Item(26) = If(TurboDLL.General.TransformeCStr(Me.pnl2_RaisonSociale.Text) = "", Me.pnl1_RaisonSociale.Text, Me.pnl2_RaisonSociale.Text)
        dr.Item(27) = TurboDLL.General.TransformeCStr(Me.pnl2_CboDomiciliation.Text)
        dr.Item(28) = TurboDLL.General.TransformeCStr(Me.pnl2_IBAN.Text)
        dr.Item(30) = If(TurboDLL.General.TransformeCStr(pnl1_Identifiant.Text) = "", Me.pnl2_Identifiant.Text, Me.pnl1_Identifiant.Text)
        dr.Item(29) = If(TurboDLL.General.TransformeCStr(pnl1_QXBAN.Text) = "", Me.pnl2_QXBAN.Text, pnl1_QXBAN.Text)

    End Sub

#Region "Panels"

    ''' <summary>
    ''' Reacts to a user choice of recipient code by updating panel 2, the domiciliation list and
    ''' the row's action and code columns, then rederives columns 25–30.
    ''' </summary>
    Private Sub pnl2_cboCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pnl2_cboCodeDest.SelectedIndexChanged
        If Not Me.blnActiverEvenement Then Exit Sub

        Dim dr As DataRow = getRowEnCours()

        'blnActiverEvenement pour eviter les evenements qui viennent de temps en temps garnir fausser la console.
        If Me.pnl2_cboCodeDest.Text = "-- Nouveau Destinataire --" Then
            Me.blnActiverEvenement = False
            Me.pnl2_CboDomiciliation.Properties.Items.Clear()
            Me.pnl2_CboDomiciliation.Text = ""
            Me.pnl2_CboDomiciliation.Enabled = False

            Me.pnl2_IBAN.Text = ""
            Me.pnl2_Identifiant.Text = ""
            Me.pnl2_QXBAN.Text = ""
            Me.pnl2_RaisonSociale.Text = ""

            dr.Item(24) = "Création"
            dr.Item(13) = "-- Nouveau Destinataire --"

            Me.blnActiverEvenement = True
            updateDTResultEnroll(-1)
            Exit Sub
        End If

        ' Choosing an existing code turns a row with no action into an update.
        If TurboDLL.General.TransformeCStr(dr.Item(24)) = "Aucune" Then
            dr.Item(24) = "Mise à jour"
        End If

        Me.pnl2_CboDomiciliation.Enabled = True

        ' Single quotes are doubled for the DataTable.Select filter literal, so O'Neil becomes
        ' 'O''Neil'; Select returns an empty array when nothing matches.
        Dim drCas() As DataRow = dtListeDestinatairesEnCours.Select("DEST_CODE = '" & Me.pnl2_cboCodeDest.Text.Replace("'", "''") & "'")
        Me.pnl2_CboDomiciliation.Properties.Items.Clear()
        Me.pnl2_CboDomiciliation.Properties.Items.BeginUpdate()

        ' The new-domiciliation entry is always item 0, followed by the DOD_AGENCE of each
        ' matching row.
        Me.pnl2_CboDomiciliation.Properties.Items.Add("-- Nouvelle Domiciliation --")

        If Not drCas Is Nothing AndAlso drCas.Length > 0 Then
            For Each dr2 As DataRow In drCas
                Me.pnl2_CboDomiciliation.Properties.Items.Add(TurboDLL.General.TransformeCStr(dr2.Item("DOD_AGENCE")))
            Next
        End If
        Me.pnl2_CboDomiciliation.Properties.Items.EndUpdate()

        ' For a code with agencies A and B the items are the new-domiciliation entry, A and B, and
        ' index 1 selects A; with events on, this runs EditValueChanged, which fills the IBAN,
        ' QXBAN and column 31 for A.
        If Me.pnl2_CboDomiciliation.Properties.Items.Count > 1 Then
            Me.pnl2_CboDomiciliation.SelectedIndex = 1
        End If


        If Not drCas Is Nothing AndAlso drCas.Length > 0 Then
            ' The name and reference come from the first matching row, since every row of one
            ' recipient carries the same recipient fields in this join.
            Me.pnl2_RaisonSociale.Text = TurboDLL.General.TransformeCStr(drCas(0)("DEST_RS"))
            Me.pnl2_Identifiant.Text = TurboDLL.General.TransformeCStr(drCas(0)("DEST_REF"))
        End If

        If Not dr Is Nothing AndAlso Not TurboDLL.General.TransformeCStr(dr.Item(24)) = "Aucune" Then
            dr.Item(24) = "Mise à jour"
            dr.Item(13) = Me.pnl2_cboCodeDest.Text
        End If

        ' Recomputes columns 25–30 from the panels as they stand after this change.
        updateDTResultEnroll(-1)

    End Sub

    ''' <summary>
    ''' Looks up the chosen code and agency pair. On a match, the first row's IBAN and QXBAN are
    ''' shown and its DOD_CODE is stored in column 31 of the focused row. With no match, which
    ''' includes the new-domiciliation entry, the fields are blanked and column 31 is set to "-1",
    ''' which IntegrationEnroll takes as the signal to insert a domiciliation instead of updating
    ''' DOD_CODE.
    ''' </summary>
    Private Sub pnl2_CboDomiciliation_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pnl2_CboDomiciliation.EditValueChanged
        If Not Me.blnActiverEvenement Then Exit Sub

        If Me.dtListeDestinatairesEnCours Is Nothing Then Exit Sub

        Dim drCas() As DataRow = Me.dtListeDestinatairesEnCours.Select("DEST_CODE = '" & pnl2_cboCodeDest.Text.Replace("'", "''") & "' AND DOD_AGENCE = '" & Me.pnl2_CboDomiciliation.Text.Replace("'", "''") & "'")
        If Not drCas Is Nothing AndAlso drCas.Length > 0 Then
            Me.pnl2_IBAN.Text = TurboDLL.General.TransformeCStr(drCas(0)("DOD_IBAN"))
            Me.pnl2_QXBAN.Text = TurboDLL.General.TransformeCStr(drCas(0)("DOD_QXBAN"))
            Me.getRowEnCours.Item(31) = TurboDLL.General.TransformeCStr(drCas(0)("DOD_CODE"))
        Else
            Me.pnl2_IBAN.Text = ""
            Me.pnl2_QXBAN.Text = ""
            Me.getRowEnCours.Item(31) = "-1"
        End If

    End Sub

#End Region

#End Region

#Region "TEMP"
    ''' <summary>
    ''' Escape behaves as on the form. Delete asks through alert 7207, deletes the selected rows
    ''' through the view, then calls FocusedRowChanged by hand so the panels show whichever row now
    ''' has focus.
    ''' </summary>
    Private Sub gcListeDestinataires_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcListeDestinataires.KeyDown

        If (e.KeyCode = Keys.Escape) Then
            If Alerte1.AlerteAfficherMessage(7206, "", "", "") = MsgBoxResult.Yes Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End If
        ElseIf (e.KeyCode = Keys.Delete) Then
            If Alerte1.AlerteAfficherMessage(7207, "", "", "") = MsgBoxResult.Yes Then
                gvListeDestinataires.DeleteSelectedRows()
                Me.gvListeDestinataires_FocusedRowChanged(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A right click opens the context menu at the cursor; its items act on all selected rows.
    ''' </summary>
    Private Sub gcListeDestinataires_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gcListeDestinataires.MouseClick
        If (e.Button = MouseButtons.Right) Then
            Me.ContextMenuStrip1.Show(System.Windows.Forms.Control.MousePosition)
        End If

    End Sub

    ''' <summary>
    ''' The first item marks every selected row for creation. The second item deletes the selected
    ''' rows after the same confirmation as the Delete key.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Select Case e.ClickedItem.Name
            Case "ToolStripMenuItem1"
                Dim dr As DataRow = Nothing
                Dim tRownHandle() As Integer = gvListeDestinataires.GetSelectedRows
                For Each rownHandle As Integer In gvListeDestinataires.GetSelectedRows
                    ' Each selected row is focused first, so that the panels that
                    ' updateDTResultEnroll reads show that row's own values.
                    gvListeDestinataires.FocusedRowHandle = rownHandle
                    dr = getRow(rownHandle)
                    If dr Is Nothing Then Continue For
                    ' With the new-recipient entry in column 13 and the combo,
                    ' updateDTResultEnroll keeps an existing column 25 value, or else takes
                    ' pnl1_CodeDest, which is the row's own value because the row was just
                    ' focused.
                    dr.Item(13) = "-- Nouveau Destinataire --"
                    dr.Item(24) = "Création"
                    Me.pnl2_cboCodeDest.Text = "-- Nouveau Destinataire --"

                    updateDTResultEnroll(rownHandle)
                Next

            Case "ToolStripMenuItem2"
                If Alerte1.AlerteAfficherMessage(7207, "", "", "") = MsgBoxResult.Yes Then
                    gvListeDestinataires.DeleteSelectedRows()
                    Me.gvListeDestinataires_FocusedRowChanged(Nothing, Nothing)
                End If

        End Select
    End Sub
#End Region

#Region "Validation"

    ''' <summary>
    ''' The integration reads the rows only, so any edit still held only in the panels is not
    ''' included.
    ''' </summary>
    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntegrer.Click
        IntegrationEnroll()
    End Sub

#End Region

#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Processes every row of the shared table in order, logging one report entry per row: it
    ''' resolves the final values by column fallbacks, skips rows marked "Aucune", finds or inserts
    ''' the recipient, inserts or updates a domiciliation, then links the recipient to each company.
    ''' A failure in one database step marks that row's entry as incorrect and moves to the next
    ''' row. Any exception stops the run and leaves the form open.
    ''' </summary>
    Private Sub IntegrationEnroll()
        Dim ffai As New FormAttenteInfinieUtilisateur
        Try

            Dim myEntree As TurboDLL.General.EntreeRapport = New TurboDLL.General.EntreeRapport()
            ' Report column titles; each row's setInfos list below follows this same order.
            Dim tLibColonnes() As String = {"Id. Créancier (ICQX)", "Destinataire à intégrer", "Destinataire local", "Références client", "QXBAN", "Action"}
            Dim dc As List(Of String) = New List(Of String)

            Dim entete As String
            myEntree.addEnTetes(tLibColonnes)

            ' The wait form is owned by this form and shown without blocking; it is closed on both
            ' the success path and the exception path.
            ffai.Texte1 = "Intégration SEPAmail Enroll en cours"
            ffai.Texte2 = "Début de l'intégration"
            ffai.Show(Me)


            Dim intIdDest, intGroupe As Integer

            ' Rows are read by index from the shared table, not from the grid, so the grid's
            ' sorting and grouping do not affect which rows are processed or their order.
            For i As Integer = 0 To SEPAmailModule.dtResultEnroll.Rows.Count - 1 Step 1
                myEntree = New TurboDLL.General.EntreeRapport()

                Dim tCodeDestFichier() As String
                Dim tRefClients() As String

                entete = String.Empty

                Dim strCodeDestLib As String = String.Empty
                Dim strCodeDestFichier As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(12))
                Dim strCodeDestSelectionne As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(13))
                Dim strCodeDestBDD As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(25))
                ' Recipient code order is column 25, then column 13 unless it holds the
                ' new-recipient entry, then column 12; for example, an empty 25 with the
                ' new-recipient entry in 13 and "ACME" in 12 gives "ACME".
                If Not TurboDLL.General.IsEmpty(strCodeDestBDD) Then
                    strCodeDestLib = strCodeDestBDD
                ElseIf Not TurboDLL.General.IsEmpty(strCodeDestSelectionne) AndAlso strCodeDestSelectionne <> "-- Nouveau Destinataire --" Then
                    strCodeDestLib = strCodeDestSelectionne
                Else
                    strCodeDestLib = strCodeDestFichier
                End If

                Dim strNomRSDeInsertion As String = String.Empty
                Dim strRaisonSocialeFichier As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(4))
                Dim strRaisonSocialeBDD As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(5))
                Dim strNomRSFinal As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(26))
                ' Name order is column 26, then 5, then 4.
                If Not TurboDLL.General.IsEmpty(strNomRSFinal) Then
                    strNomRSDeInsertion = strNomRSFinal
                ElseIf Not TurboDLL.General.IsEmpty(strRaisonSocialeBDD) Then
                    strNomRSDeInsertion = strRaisonSocialeBDD
                Else
                    strNomRSDeInsertion = strRaisonSocialeFichier
                End If

                Dim strReferenceClient As String = String.Empty
                Dim strReferenceClientFichier As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(21))
                Dim strReferenceClientBDD As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(22))
                Dim strReferenceClientSMR As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(30))
                ' Reference order is column 30, then 21, then 22.
                If Not TurboDLL.General.IsEmpty(strReferenceClientSMR) Then
                    strReferenceClient = strReferenceClientSMR
                ElseIf Not TurboDLL.General.IsEmpty(strReferenceClientFichier) Then
                    strReferenceClient = strReferenceClientFichier
                Else
                    strReferenceClient = strReferenceClientBDD
                End If

                Dim strDomiciliation As String
                Dim strDomiciliationFinal As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(27))
                Dim strDomiciliationPans1 As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(15))
                ' Column 27, filled from the panel 2 domiciliation combo, wins unless it is empty,
                ' in which case column 15 is used.
                If TurboDLL.General.IsEmpty(strDomiciliationFinal) Then
                    strDomiciliation = strDomiciliationPans1
                Else
                    strDomiciliation = strDomiciliationFinal
                End If


                Dim strOrigineQXBANFichier As String = System.IO.Path.GetFileName(CStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(6)))

                Dim strQXBANFinal As String = String.Empty
                Dim strQXBANPans3 As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(29))
                Dim strQXBANFichier As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(7))
                ' Column 29 wins when it is set; otherwise the QXBAN from column 7 is used.
                If Not TurboDLL.General.IsEmpty(strQXBANPans3) Then
                    strQXBANFinal = strQXBANPans3
                Else
                    strQXBANFinal = strQXBANFichier
                End If

                Dim strIBANFinal As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(28))
                If Not TurboDLL.General.IsEmpty(TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(10))) Then
                    strIBANFinal = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(10))
                End If

                ' Column 24 holds the action set by the panels, and column 31 holds the chosen
                ' DOD_CODE or "-1"; both decide the database path below.
                Dim strAction As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(24))
                Dim strIdDomiciliationADelete As String = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(31))


                dc.Clear()

                Dim dictColonnes As List(Of String) = New List(Of String)
                dictColonnes.Add(strOrigineQXBANFichier)
                dictColonnes.Add(strCodeDestLib)
                dictColonnes.Add(strCodeDestSelectionne)
                dictColonnes.Add(strReferenceClientFichier)
                ' The QXBAN is passed through GeneralFormaterQXBAN for the report only; the
                ' database statements use the unformatted value.
                dictColonnes.Add(TurboDLL.General.GeneralFormaterQXBAN(strQXBANFinal, ""))
                dictColonnes.Add(strAction)
                myEntree.setInfos(dictColonnes)
                myEntree.isCorrect = True

                ' A row that needs no action gets its entry written and skips all database work.
                If strAction = "Aucune" Then
                    myEntree.ajouterCommentaire("Destinataire déjà enrôlé")
                    myEntree.write()
                    Continue For
                End If

                intIdDest = -1
                Dim bDestADejaEteCree As Boolean = False
                ' The recipient is looked up in the in-memory SMR_DESTINATAIRE data by DEST_CODE,
                ' not in the database. Because each insert below is added to that memory, a later
                ' row resolving to the same code finds the new ID_DEST and takes the
                ' existing-recipient branch.
                Dim oIdDest As Object = TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SMR_DESTINATAIRE, "ID_DEST", New String() {strCodeDestLib}, New String() {"DEST_CODE"})

                If oIdDest Is Nothing Then
                    Dim r As TurboDLL.CLSRequeteInsert = New CLSRequeteInsert("DESTINATAIRE")
                    With r
                        .add("DEST_CODE", TurboDLL.General.CleanSqlArgument(strCodeDestLib, False), 70, True, "", False)
                        .add("DEST_RS", TurboDLL.General.CleanSqlArgument(strNomRSDeInsertion, False), 70, True, "", False)
                        .add("DEST_REF", TurboDLL.General.CleanSqlArgument(strReferenceClient, False), 255, True, "", False)
                        .add("DEST_CODEPAYS", "FR", 0, True, "", False)
                    End With

                    ' On failure, the message returned in entete goes into the report, the entry
                    ' is written as incorrect, and the row is abandoned before any domiciliation
                    ' or company work.
                    If Not BaseDeDonnees.AddRequeteTransaction(r.ToRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                        myEntree.ajouterCommentaire("Erreur lors de l'insertion du destinataire : " & entete)
                        myEntree.isCorrect = False
                        myEntree.write()
                        Continue For
                    Else
                        ' The new ID_DEST is read right after the insert on the same module
                        ' database, before any other insert can change the last inserted ID.
                        intIdDest = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD())

                        ' Mise à jour des données en mémoire locale.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"DEST_CODE", "ID_DEST"}, _
                            New Object() {strCodeDestLib, intIdDest}, BaseDeDonnees.ListeBDDMemoire.SMR_DESTINATAIRE) Then
                            ' When the new pair cannot be added to memory, that memory table is
                            ' purged.
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_DESTINATAIRE)
                        End If

                        ' A recipient created in this pass has no domiciliation to update, so this
                        ' flag forces the insert path below.
                        bDestADejaEteCree = True
                        myEntree.ajouterCommentaire("Ajout du destinataire effectué")
                    End If

                Else
                    intIdDest = TurboDLL.General.TransformeCInt(oIdDest)

                    ' For a row marked "Création" whose code already exists, the recipient is not
                    ' changed, but the row still goes on to the domiciliation and company steps.
                    If strAction = "Création" Then
                        myEntree.ajouterCommentaire("Le destinataire existe déjà")

                    Else
                        Dim r As TurboDLL.CLSRequeteUpdate = New CLSRequeteUpdate("DESTINATAIRE")
                        With r
                            .add("DEST_RS", TurboDLL.General.CleanSqlArgument(strNomRSDeInsertion, False), 70)
                            .add("DEST_REF", TurboDLL.General.CleanSqlArgument(strReferenceClient, False), 0)
                            .addWhereInteger("ID_DEST", intIdDest)
                        End With

                        If Not BaseDeDonnees.AddRequeteTransaction(r.toRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                            myEntree.ajouterCommentaire("Erreur lors de la mise à jour de la fiche destinataire : " & entete)
                            myEntree.isCorrect = False
                            myEntree.write()
                            Continue For
                        End If
                        myEntree.ajouterCommentaire("Mise à jour du destinataire effectuée")
                    End If
                End If

                ' The jump to the update of DOD_CODE from column 31 is taken only when the
                ' domiciliation is a real, non-empty name, the action is not "Création", the
                ' recipient was not just created and column 31 is not "-1". For example, "Mise à
                ' jour" with agency "PARIS" and column 31 "57" updates DOD_CODE 57, while column
                ' 31 "-1" inserts a new domiciliation.
                If Not (strDomiciliation = "-- Nouvelle Domiciliation --" OrElse strDomiciliation = String.Empty OrElse strAction = "Création" OrElse bDestADejaEteCree OrElse strIdDomiciliationADelete = "-1") Then
                    GoTo GOTO1
                End If

                Dim intIdBQE As Integer = -1
                ' Each new domiciliation is attached to one bank row with a blank BQE_NOM, found
                ' in the in-memory SMR_BANQUE data. That row is inserted once, then added to
                ' memory so later rows reuse its ID.
                Dim oIdBQE As Object = TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.SMR_BANQUE, "ID_BANQUE", New String() {""}, New String() {"BQE_NOM"})
                If oIdBQE Is Nothing Then
                    Dim r1 As TurboDLL.CLSRequeteInsert = New CLSRequeteInsert("BANQUE")
                    With r1
                        .addBrut("BQE_NOM", "''")
                        .add("BQE_CODEPAYS", "FR", 0, True, "", False)
                    End With

                    entete = ""
                    If Not BaseDeDonnees.AddRequeteTransaction(r1.ToRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                        myEntree.ajouterCommentaire("Erreur lors d'ajout de la banque : " & entete)
                        myEntree.isCorrect = False
                        myEntree.write()
                        Continue For
                    Else
                        intIdBQE = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD())
                        ' Mise à jour des données en mémoire locale.
                        If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"BQE_NOM", "ID_BANQUE"}, _
                            New Object() {"", intIdBQE}, BaseDeDonnees.ListeBDDMemoire.SMR_BANQUE) Then
                            BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_BANQUE)
                        End If
                    End If
                Else
                    intIdBQE = TurboDLL.General.TransformeCInt(oIdBQE)
                End If

                ' The single in-memory domiciliation row returned for this ID_DEST is compared by
                ' QXBAN; an equal value skips the insert and goes straight to the company links.
                Dim dr2 As DataRowView = TurboDLL.BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {intIdDest}, New String() {"ID_DEST"}, BaseDeDonnees.ListeBDDMemoire.SMR_DOMICILIATION_DESTINATAIRE)
                If Not dr2 Is Nothing AndAlso TurboDLL.General.TransformeCStr(dr2.Item("DOD_QXBAN")) = strQXBANFinal Then
                    myEntree.ajouterCommentaire("Domiciliation déjà ajoutée pour ce destinataire")
                    GoTo GOTO2
                End If

                ' DOD_IBAN is written as a literal single space, and the trimmed QXBAN is sent
                ' with a limit of 35.
                Dim r2 As TurboDLL.CLSRequeteInsert = New CLSRequeteInsert("DOMICILIATION_DESTINATAIRE")
                With r2
                    .add("DOD_AGENCE", TurboDLL.General.CleanSqlArgument(strDomiciliation, False), 70, True, "", False)
                    .addInteger("ID_DEST", intIdDest)
                    .addBrut("DOD_IBAN", "' '")
                    .add("DOD_QXBAN", TurboDLL.General.CleanSqlArgument(strQXBANFinal.Trim, False), 35, True, "", False)
                    .addInteger("ID_BANQUE", intIdBQE)
                End With

                entete = ""
                If Not BaseDeDonnees.AddRequeteTransaction(r2.ToRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                    myEntree.ajouterCommentaire("Erreur lors d'ajout de la domiciliation : " & entete)
                    myEntree.isCorrect = False
                    myEntree.write()
                    Continue For
                Else
                    myEntree.ajouterCommentaire("Ajout de la domiciliation effectué")
                    ' After a successful insert the update block is skipped.
                    GoTo GOTO2
                End If

GOTO1:
                ' Updates the chosen domiciliation's QXBAN, trimmed and cut to 35 characters, and
                ' its agency, using the DOD_CODE stored in column 31 by EditValueChanged.
                Dim r3 As TurboDLL.CLSRequeteUpdate = New CLSRequeteUpdate("DOMICILIATION_DESTINATAIRE")
                With r3
                    .add("DOD_QXBAN", TurboDLL.General.CleanSqlArgument(TurboDLL.General.CutString(strQXBANFinal.Trim, 35), False), 0)
                    .add("DOD_AGENCE", TurboDLL.General.CleanSqlArgument(strDomiciliation, False), 0)
                    .addWhereInteger("DOD_CODE", strIdDomiciliationADelete)
                End With

                If Not BaseDeDonnees.AddRequeteTransaction(r3.toRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                    myEntree.ajouterCommentaire("Erreur lors de la mise à jour de la domiciliation : " & entete)
                    myEntree.isCorrect = False
                    myEntree.write()
                    Continue For
                Else
                    myEntree.ajouterCommentaire("Mise à jour de la domiciliation effectuée")
                End If

GOTO2:

                ' Rattachement société
                tCodeDestFichier = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(3)).Split(",")
                ' Columns 3 and 2 are comma lists read in parallel: the company code comes from
                ' column 3 and the label used in messages comes from column 2 at the same index.
                ' For example, "S1,S2" with "A,B" checks the pairs (S1, recipient) and (S2,
                ' recipient) and reports them as A and B.
                tRefClients = TurboDLL.General.TransformeCStr(SEPAmailModule.dtResultEnroll.Rows(i).Item(2)).Split(",")

                For intGroupe = 0 To tCodeDestFichier.Length - 1
                    Dim oIdDestSocieteDest As Object = TurboDLL.BaseDeDonnees.RecupererDonneeChampMemoire( _
                        TurboDLL.BaseDeDonnees.ListeBDDMemoire.SMR_SOCIETE_DESTINATAIRE, _
                      "ID_DEST", _
                      New String() {tCodeDestFichier(intGroupe), intIdDest}, _
                      New String() {"SOC_CODE", "ID_DEST"})

                    ' Each missing company and recipient pair is inserted and added to memory.
                    ' Unlike the earlier steps, a failed link marks the entry as incorrect but
                    ' does not stop the other companies or the final write.
                    If oIdDestSocieteDest Is Nothing Then
                        Dim r4 As TurboDLL.CLSRequeteInsert = New CLSRequeteInsert("SOCIETE_DESTINATAIRE")
                        With r4
                            .add("SOC_CODE", tCodeDestFichier(intGroupe), 0, True, "", False)
                            .addInteger("ID_DEST", intIdDest)
                        End With

                        entete = ""
                        If Not BaseDeDonnees.AddRequeteTransaction(r4.ToRequeteString(False, False), AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), False, entete) Then
                            myEntree.ajouterCommentaire("Erreur lors du rattachement à la société " & tRefClients(intGroupe) & " : " & entete)
                            myEntree.isCorrect = False
                            myEntree.write()
                        Else
                            myEntree.ajouterCommentaire("Rattachement à la société " & tRefClients(intGroupe) & " effectué")

                            ' Mise à jour des données en mémoire locale.
                            If Not BaseDeDonnees.InsertionDonneesMemoire(New String() {"SOC_CODE", "ID_DEST"}, _
                                New Object() {tCodeDestFichier(intGroupe), intIdDest}, BaseDeDonnees.ListeBDDMemoire.SMR_SOCIETE_DESTINATAIRE) Then
                                BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SMR_SOCIETE_DESTINATAIRE)
                            End If
                        End If

                    Else
                        myEntree.ajouterCommentaire("Destinataire déjà rattaché à la société " & tRefClients(intGroupe))
                    End If

                Next

                myEntree.write()
            Next

            ' Reached only when every row was processed without an exception; Tag "OK" is left for
            ' the caller before the form closes.
            ffai.Close()

            Me.Tag = "OK"
            Me.Close()

        Catch ex As Exception
            ' An exception ends the run for all remaining rows, and alert 8853 reports the message
            ' and stack trace; Tag is not set and the form stays open.
            ffai.Close()
            Alerte1.AlerteAfficherMessage(8853, ex.Message & "," & ex.StackTrace, "", "")
        End Try

    End Sub
#End Region

    Private Sub TextEdit1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pnl3_CodeDest2.TextChanged

    End Sub
End Class
