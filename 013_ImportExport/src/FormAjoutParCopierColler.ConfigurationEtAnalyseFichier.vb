' Lets the user build a grid of import records for a chosen import type and company. Columns can
' be added by hand or taken from a semicolon-separated file, and the grid's column layout is saved
' and restored per import type. dataTableEnreg is the hub: chargerConf replaces it with a saved
' schema, analyseFichier fills and widens it from a file, and the column combo adds to it.
' refreshCboChamps and refreshGrille rebind the grid and offer only the field names it does not
' yet hold. Load runs loadGrille, then chargerConf, then binds the company list, whose first
' selection recomputes typeImport, the destination path and the shared _lstICS; validation runs on
' a background worker.
Imports System.Windows
Imports TurboDll
Imports TurboDll.General
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ClassImpression.Impression
Imports System.Xml.Serialization
Imports System.Collections.Generic
Imports ClassImpression

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' DataTable des enregistrements à importer
    ''' Correspond à éléments insérés dans la grille
    ''' </summary>

    ''' <summary>
    ''' DataTable contenant la liste des sociétés
    ''' </summary>

#Region "Liste des champs"

    ''' <summary>Permet à savoir si l'import est fait depuis la fenetre d'import par copier / coller</summary>

    Public Shared blnImportParCopierColler As Boolean

    ''' <summary>Liste des ICS de la société sélectionnée. Remplie s'il y a besoin lors du changement de société</summary>

    Private Shared _lstICS As List(Of String)
#End Region

    ''' <summary>
    ''' Rebuilds the column-choice combo from the field list of the import type shown in
    ''' cboTypeImport. The short list is used when chkFormatSimplifie is checked and the full list
    ''' otherwise. Each list is one string split on ';', and names already present as columns of
    ''' dataTableEnreg are skipped, so a field can be added only once. It runs again after every
    ''' column addition, schema load and file analysis.
    ''' </summary>
    Private Sub refreshCboChamps()
        cboColonne.Properties.Items.Clear()

        Dim sTable As String() = Nothing

        ' Matching is on the display name returned by getNomImport, so the combo's EditValue must
        ' hold exactly that text for a case to apply.
        Select Case cboTypeImport.EditValue.ToString
            Case getNomImport(enumTypeImport.Portefeuille__Clients.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniPortefeuille.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsPortefeuille.Split(";")
                End If
            Case getNomImport(enumTypeImport.Virements__Bénéficiaires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirement.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirement.Split(";")
                End If

            Case getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString())
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirInt.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirInt.Split(";")
                End If
            Case getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirSCT.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirSCT.Split(";")
                End If

            Case getNomImport(enumTypeImport.Prélèvements__Destinataires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniAVP.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsAVP.Split(";")
                End If

            Case getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                End If

            ' B2B recipients reuse the same SDD field lists as B2C, so both types are offered the
            ' same fields.
            Case getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsSDD.Split(";")
                End If

            Case getNomImport(enumTypeImport.Portefeuille__Clients_et_Effets.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniPortefeuille2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsPortefeuille2.Split(";")
                End If
            Case getNomImport(enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirement2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirement2.Split(";")
                End If

            Case getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirInt2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirInt2.Split(";")
                End If
            Case getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniVirSCT2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsVirSCT2.Split(";")
                End If

            Case getNomImport(enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniAVP2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsAVP2.Split(";")
                End If
            Case getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                End If
            ' B2B recipients with debits share the SDD2 lists with the B2C entry above.
            Case getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsSDD2.Split(";")
                End If

            Case getNomImport(enumTypeImport.Relevés__Ecritures_Comptables.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniECR.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsECR.Split(";")
                End If
            Case getNomImport(enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteurs.Split(";")
                Else
                    sTable = lstChampsImportParCopierColler.lstChampsSocComptesEmetteurs.Split(";")
                End If
            ' SEPAmail types take their field lists from ImportSMR.Formats rather than from
            ' lstChampsImportParCopierColler.
            Case getNomImport(enumTypeImport.SEPAmail__Destinataires.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = ImportExport.ImportSMR.Formats.Destinataires_Clean_Mini.Split(";")
                Else
                    sTable = ImportExport.ImportSMR.Formats.Destinataires_Clean_Full.Split(";")
                End If
            Case getNomImport(enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString)
                If Me.chkFormatSimplifie.Checked Then
                    sTable = ImportExport.ImportSMR.Formats.DRE_Clean_Mini.Split(";")
                Else
                    sTable = ImportExport.ImportSMR.Formats.DRE_Clean_Full.Split(";")
                End If

        End Select

        ' Example: with a list 'A;B;C' and a table already holding column B, the combo ends up
        ' offering A and C.
        For Each champNom As String In sTable
            'Ne pas insérer si déjà fait
            If dataTableEnreg.Columns.Contains(champNom) = False Then
                cboColonne.Properties.Items.Add(champNom)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs when the column combo closes. A non-empty selection becomes a new column of
    ''' dataTableEnreg, the grid columns are regenerated from the table, and the combo is refilled
    ''' so the chosen name disappears from it.
    ''' </summary>
    Private Sub ComboBoxEdit2_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles cboColonne.Closed
        'Ajout d'une nouvelle colonne
        If Not cboColonne.SelectedItem Is Nothing AndAlso cboColonne.SelectedItem.ToString <> String.Empty Then
            ' BeginDataUpdate and EndDataUpdate bracket the schema change, so the grid updates
            ' once, after the new column and the regenerated columns are in place.
            GridView1.BeginDataUpdate()

            dataTableEnreg.Columns.Add(cboColonne.SelectedItem.ToString)

            Dim gc As New GridColumn
            gc.Name = cboColonne.SelectedItem.ToString
            ' Refreshing the choices after Columns.Add is what removes the just-added name,
            ' because refreshCboChamps skips names the table already contains.
            refreshCboChamps()
            GridView1.PopulateColumns()
            GridView1.RefreshData()
            ' Clearing the selection means that closing the combo again without picking anything
            ' adds nothing.
            cboColonne.SelectedIndex = -1

            GridView1.EndDataUpdate()
        End If

        ' Called even when nothing was added, so the validation icon follows the current grid
        ' after every close.
        gererIconeValidation()

    End Sub

    ''' <summary>
    ''' Toggles a row filter on the grid's DataView. When checked, only rows whose VALIDATION value
    ''' is 0 remain; when unchecked, the filter is removed and every row shows again.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAfficherErreurs.CheckedChanged
        If chkAfficherErreurs.Checked Then
            CType(GridView1.DataSource, DataView).RowFilter = "VALIDATION = 0"
        Else
            CType(GridView1.DataSource, DataView).RowFilter = Nothing
        End If
    End Sub

    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        ' The count follows the grid's row count, so it changes when the error filter hides or
        ' shows rows; Pluriel supplies the suffix for that count.
        lblInformations.Text = GridView1.RowCount & " information" & Pluriel(GridView1.RowCount, False)
    End Sub

    ''' <summary>
    ''' Switches showValid on, resets the progress bar and starts bgwValidation. If the worker is
    ''' still running, the click only resets the bar and the running validation carries on.
    ''' </summary>
    Private Sub btnValider_Click(sender As Object, e As EventArgs) Handles btnValider.Click
        If Not Me.showValid Then
            Me.showValid = True
        End If

        Me.ProgressBarControl1.EditValue = 0

        If Not Me.bgwValidation.IsBusy Then
            Me.bgwValidation.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: loadGrille builds the blank grid before chargerConf may replace its table
    ''' with a saved schema, and the company list is bound before an initial company is picked.
    ''' </summary>
    Private Sub FormAjoutParCopierColler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Création du datagrid vierge
        loadGrille()
        Me.chargerConf()

        cboSocieteImport.Properties.DataSource = DataTableSoc
        cboSocieteImport.Properties.ValueMember = "SOC_CODE"
        cboSocieteImport.Properties.DisplayMember = "SOC_NOM"

        If DataTableSoc.Rows.Count > 0 Then
            ' Selecting the first company raises EditValueChanged, which recomputes typeImport,
            ' the destination path and the ICS list. With an empty company table nothing is
            ' preselected.
            cboSocieteImport.EditValue = DataTableSoc.Rows(0).Item("SOC_CODE")
        End If

        ' The demo button appears only when the IMPEXP/Demo INI key reads as true; a missing key
        ' falls back to "False".
        If TransformeCBool(GBPEuroIni.LireINI("IMPEXP", "Demo", "False")) Then
            sbDemo.Visible = True
        Else
            sbDemo.Visible = False
        End If


        remplirCheminFichierDestination()


    End Sub

#Region "Sauvegarde et chargement de la conf de la grille"
    Private Sub sbSauv_Click(sender As Object, e As EventArgs) Handles btnSauv.Click
        sauverConf()
    End Sub

    ''' <summary>
    ''' Saves the grid layout for the current typeImport as an XML schema under Formats_Import next
    ''' to the executable; e.g. Virements_SEPA__Bénéficiaires gives FORMAT_SCT_BENEF.XML. Only the
    ''' column schema is written, not the rows. The date format and simplified-format options travel
    ''' inside the schema's DisplayExpression.
    ''' </summary>
    Private Sub sauverConf()
        Try
            Dim strNomFic As String = "FORMAT_"

            ' The file-name codes here must stay identical to those in chargerConf, otherwise a
            ' saved layout is never found again.
            Select Case Me.typeImport
                Case enumTypeImport.Portefeuille__Clients
                    strNomFic = strNomFic & "PORT_CLIENTS"
                Case enumTypeImport.Portefeuille__Clients_et_Effets
                    strNomFic = strNomFic & "PORT_EFFETS"
                Case enumTypeImport.Prélèvements__Destinataires
                    strNomFic = strNomFic & "AVP_DEST"
                Case enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                    strNomFic = strNomFic & "AVP_PREL"
                Case enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                    strNomFic = strNomFic & "SDD_B2B_DEST"
                Case enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                    strNomFic = strNomFic & "SDD_B2B_PREL"
                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires
                    strNomFic = strNomFic & "SDD_B2C_DEST"
                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C
                    strNomFic = strNomFic & "SDD_B2C_PREL"
                Case enumTypeImport.Virements__Bénéficiaires
                    strNomFic = strNomFic & "VIR_BENEF"
                Case enumTypeImport.Virements__Bénéficiaires_et_Virements
                    strNomFic = strNomFic & "VIR_VIREMENTS"
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires
                    strNomFic = strNomFic & "VIRINT_BENEF"
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                    strNomFic = strNomFic & "VIRINT_VIREMENTS"
                Case enumTypeImport.Virements_SEPA__Bénéficiaires
                    strNomFic = strNomFic & "SCT_BENEF"
                Case enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                    strNomFic = strNomFic & "SCT_VIREMENTS"
                Case enumTypeImport.Relevés__Ecritures_Comptables
                    strNomFic = strNomFic & "REL_ECR"
                Case enumTypeImport.SEPAmail__Destinataires
                    strNomFic = strNomFic & "SMR_DEST"
                Case enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                    strNomFic = strNomFic & "SMR_DRE"
            End Select
            strNomFic = strNomFic & ".XML"

            'Creation du dossier
            Dim strFolder As String = System.IO.Path.Combine(Application.StartupPath, "Formats_Import")
            ' A folder that cannot be created is logged and reported, and the save stops before
            ' any file is touched.
            Try
                If IO.Directory.Exists(strFolder) = False Then
                    IO.Directory.CreateDirectory(strFolder)
                End If
            Catch ex As Exception
                AddErreurSev2ToLog("Impossible de créer le dossier " & strFolder & " : " & ex.Message & ex.StackTrace)
                DevExpress.XtraEditors.XtraMessageBox.Show("Impossible de créer le dossier " & strFolder, "Impossible de créer le dossier de format d'import", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Dim strPathXML As String = System.IO.Path.Combine(strFolder, strNomFic)
            Try

                ' If the old file cannot be deleted, the catch below reports it and no new schema
                ' is written.
                If IO.File.Exists(strPathXML) Then
                    IO.File.Delete(strPathXML)
                End If


                If Not IsNothing(dataTableEnreg) Then
                    ' The fixed table name gives every saved schema the same table element,
                    ' whatever name dataTableEnreg had before.
                    dataTableEnreg.TableName = "DT"

                    Dim objElementsABackup As New elementsABackuperDansLeXML
                    objElementsABackup.isFormatSimplifie = Me.chkFormatSimplifie.Checked
                    objElementsABackup.strChampDate = Me.txtFormatDate.Text

                    ' The options are serialized to XML, then Base64-encoded and wrapped in single
                    ' quotes. The result is a plain string literal that DataTable accepts as a
                    ' DisplayExpression, so WriteXmlSchema stores it along with the columns.
                    Dim strXML As String = TurboDll.General.SerializeObjectToXML(objElementsABackup, GetType(elementsABackuperDansLeXML))

                    dataTableEnreg.DisplayExpression = "'" & TurboDll.General.ToBase64(strXML) & "'"

                    dataTableEnreg.WriteXmlSchema(strPathXML)
                End If
            Catch ex As Exception
                AddErreurSev2ToLog("Erreur lors de la sauvegarde du format XML : " & strPathXML & vbCrLf & ex.Message & ex.StackTrace)
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de la sauvegarde du format XML : " & ex.Message & ex.StackTrace, "Erreur lors de la sauvegarde du format XML", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du chargement de la configuration : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the layout saved by sauverConf for the current typeImport. The schema file gives
    ''' dataTableEnreg its columns, and the encoded DisplayExpression gives back the date-format and
    ''' simplified-format options. If the file does not exist, the method returns at once and the
    ''' table built by loadGrille stays in place. Read errors are logged and shown; other errors are
    ''' only logged.
    ''' </summary>
    Private Sub chargerConf()

        Try

            Dim dtFormatXML As New DataTable

            'Récupération du nom du fichier XML
            Dim strNomFic As String = "FORMAT_"

            ' Same type-to-code mapping as sauverConf; both must change together.
            Select Case Me.typeImport
                Case enumTypeImport.Portefeuille__Clients
                    strNomFic = strNomFic & "PORT_CLIENTS"
                Case enumTypeImport.Portefeuille__Clients_et_Effets
                    strNomFic = strNomFic & "PORT_EFFETS"
                Case enumTypeImport.Prélèvements__Destinataires
                    strNomFic = strNomFic & "AVP_DEST"
                Case enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                    strNomFic = strNomFic & "AVP_PREL"
                Case enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                    strNomFic = strNomFic & "SDD_B2B_DEST"
                Case enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                    strNomFic = strNomFic & "SDD_B2B_PREL"
                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires
                    strNomFic = strNomFic & "SDD_B2C_DEST"
                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C
                    strNomFic = strNomFic & "SDD_B2C_PREL"
                Case enumTypeImport.Virements__Bénéficiaires
                    strNomFic = strNomFic & "VIR_BENEF"
                Case enumTypeImport.Virements__Bénéficiaires_et_Virements
                    strNomFic = strNomFic & "VIR_VIREMENTS"
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires
                    strNomFic = strNomFic & "VIRINT_BENEF"
                Case enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                    strNomFic = strNomFic & "VIRINT_VIREMENTS"
                Case enumTypeImport.Virements_SEPA__Bénéficiaires
                    strNomFic = strNomFic & "SCT_BENEF"
                Case enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                    strNomFic = strNomFic & "SCT_VIREMENTS"
                Case enumTypeImport.Relevés__Ecritures_Comptables
                    strNomFic = strNomFic & "REL_ECR"
                Case enumTypeImport.SEPAmail__Destinataires
                    strNomFic = strNomFic & "SMR_DEST"
                Case enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                    strNomFic = strNomFic & "SMR_DRE"
            End Select
            strNomFic = strNomFic & ".XML"

            'Création du dossier
            Dim strFolder As String = System.IO.Path.Combine(Application.StartupPath, "Formats_Import")
            Try
                If IO.Directory.Exists(strFolder) = False Then
                    IO.Directory.CreateDirectory(strFolder)
                End If
            Catch ex As Exception
                AddErreurSev2ToLog("Impossible de créer le dossier " & strFolder & " : " & ex.Message & ex.StackTrace)
                Exit Sub
            End Try

            Dim strPathXML As String = System.IO.Path.Combine(strFolder, strNomFic)
            Try
                If IO.File.Exists(strPathXML) = False Then
                    Exit Sub
                End If

                ' Only the schema is read, so the resulting table has columns but no rows.
                dtFormatXML.ReadXmlSchema(strPathXML)
            Catch ex As Exception
                AddErreurSev2ToLog("Erreur lors de la lecture du format XML : " & strPathXML & vbCrLf & ex.Message & ex.StackTrace)
                DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de la lecture du format XML : " & ex.Message & ex.StackTrace, "Erreur lors de la lecture du format XML", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            'Chargement des propriétés en base
            If Not IsNothing(dtFormatXML.DisplayExpression) AndAlso Not IsDBNull(dtFormatXML.DisplayExpression) Then
                ' Base64 text contains no quote characters, so removing every quote leaves exactly
                ' the encoded options, which are then decoded and deserialized.
                Dim propertiesBack As elementsABackuperDansLeXML = DeserializeXMLToObject(TurboDll.General.FromBase64(dtFormatXML.DisplayExpression.Replace("'", "")), GetType(elementsABackuperDansLeXML))

                'Restauration des options
                Me.txtFormatDate.Text = propertiesBack.strChampDate
                ' 'jj/mm/aaaa' is the value chkFormatDate_CheckedChanged writes when the box is
                ' cleared. A saved default format therefore restores an unchecked box, and any
                ' other format restores a checked one.
                If Me.txtFormatDate.Text = "jj/mm/aaaa" Then
                    Me.chkFormatDate.Checked = False
                Else
                    Me.chkFormatDate.Checked = True
                End If
                ' Changing this checkbox fires chkFormatSimplifie_CheckedChanged, which clicks
                ' btnReinit and reanalyses the file before the schema below is applied.
                Me.chkFormatSimplifie.Checked = propertiesBack.isFormatSimplifie
            End If

            ' Clone copies the columns and their types without rows, giving a fresh empty table
            ' with the saved layout.
            dataTableEnreg = dtFormatXML.Clone
            ' The grid is detached and its columns cleared, so binding the new table below
            ' regenerates the columns from it.
            GridView1.Columns.Clear()
            GridControl1.DataSource = Nothing

            'Créer des lignes vides
            For idx As Integer = 0 To 3
                ' Four blank rows are created so the user has editable lines; only string columns
                ' get an empty text, and other columns keep their defaults.
                Dim dr As DataRow = dataTableEnreg.NewRow
                For colIdx = 0 To dr.ItemArray.Length - 1
                    ' The saved schema keeps Validation as Int32, which cannot hold "".
                    If dataTableEnreg.Columns(colIdx).DataType Is GetType(String) Then dr.Item(colIdx) = ""
                Next
                dataTableEnreg.Rows.Add(dr)
            Next

            GridControl1.DataSource = dataTableEnreg

            ' Both depend on the columns now in dataTableEnreg: the validation icon and the column
            ' choices are recomputed from them.
            gererIconeValidation()
            refreshCboChamps()

        Catch ex As Exception
            AddErreurSev2ToLog("Erreur lors du chargement de la configuration : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Only a confirmed dialog writes the chosen path into beCheminFichier and analyses the file.
    ''' </summary>
    Private Sub beCheminFichier_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beCheminFichier.ButtonClick
        'Ouvrir la fenetre de parcours
        Dim dr As DialogResult = Me.OpenFileDialog1.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            beCheminFichier.Text = OpenFileDialog1.FileName
            analyseFichier()
        End If
    End Sub

    ''' <summary>
    ''' Any change of the path, typed or chosen, reanalyses the file; a path that does not exist is
    ''' ignored by analyseFichier.
    ''' </summary>
    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles beCheminFichier.EditValueChanged
        analyseFichier()
    End Sub

    ''' <summary>
    '''     Analyse du fichier pour rechargement de la grille
    ''' </summary>
    Private Sub analyseFichier()
        ' Nothing happens, not even a grid refresh, when the path does not name an existing file.
        If File.Exists(beCheminFichier.Text) Then

            Try
                ' Existing rows are cleared first, so the file replaces the grid content, while
                ' columns are kept and only ever grow.
                Using sr As New IO.StreamReader(beCheminFichier.Text)
                    'Vider la datable
                    dataTableEnreg.Rows.Clear()

                    'Lecture du fichier
                    Do
                        ' Reading stops at the first empty line as well as at the end of the
                        ' stream, so lines after a blank line are not loaded.
                        Dim strLine As String = sr.ReadLine
                        If strLine = String.Empty Then Exit Do

                        'Analyse de la ligne
                        Dim stable As String() = strLine.Split(";")

                        'Nombre de lignes > nb colonnes
                        If stable.Length > dataTableEnreg.Columns.Count Then
                            'Incrémentation des colonnes
                            Dim inc As Integer = stable.Length - dataTableEnreg.Columns.Count
                            ' When a line has more fields than the table has columns, columns
                            ' named 'Champ n' are appended, numbered from the last existing index.
                            ' Example: 3 columns and 'a;b;c;d' give inc = 1 and ref = 2. The loop
                            ' then runs twice, adding 'Champ 2' and 'Champ 3', for 5 columns in
                            ' all.
                            Dim ref As Integer = dataTableEnreg.Columns.Count - 1

                            For j As Integer = 0 To inc
                                dataTableEnreg.Columns.Add("Champ " & CType(ref, String))
                                ref = ref + 1
                            Next
                        End If

                        'Puis ajout de la ligne
                        Dim dr As DataRow = dataTableEnreg.NewRow
                        ' Field i goes to column i + 1, leaving column 0 untouched; the test Count
                        ' - 1 > i keeps i + 1 inside the table. In the 5-column example, fields a
                        ' to d land in columns 1 to 4.
                        For i = 0 To stable.Length - 1
                            If dataTableEnreg.Columns.Count - 1 > i Then
                                Try
                                    ' A value the column refuses raises an error that is caught
                                    ' here, so the cell keeps its previous value and the line is
                                    ' still added.
                                    dr.Item(i + 1) = stable(i)
                                Catch ex As Exception

                                End Try
                            End If
                        Next

                        'Ajout de la ligne
                        dataTableEnreg.Rows.Add(dr)

                    Loop While sr.EndOfStream = False
                End Using
            Catch ex As Exception
                ' A read error ends the analysis without a message. Rows already added stay in the
                ' table, and the grid is still refreshed below.
                Dim strErreur As String = String.Empty
            End Try

            refreshGrille()
        End If
    End Sub

    ''' <summary>
    ''' Rebinding through Nothing makes the grid take the table's current columns, and
    ''' PopulateColumns regenerates the grid columns from them. The validation icon and the column
    ''' choices are then updated.
    ''' </summary>
    Private Sub refreshGrille()
        GridControl1.DataSource = Nothing
        GridControl1.DataSource = dataTableEnreg

        GridView1.PopulateColumns()
        GridView1.RefreshData()

        gererIconeValidation()
        refreshCboChamps()
    End Sub

    ''' <summary>
    ''' Walks backwards, so removing a row does not shift the index of rows still to be checked;
    ''' isRowVide decides what counts as empty.
    ''' </summary>
    Private Sub removeRowsVides()
        For idx As Integer = dataTableEnreg.Rows.Count - 1 To 0 Step -1
            If isRowVide(dataTableEnreg.Rows(idx)) Then
                dataTableEnreg.Rows.RemoveAt(idx)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The date format can be edited only while the box is checked. Clearing the box puts back
    ''' 'jj/mm/aaaa', the value chargerConf treats as the default.
    ''' </summary>
    Private Sub chkFormatDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkFormatDate.CheckedChanged
        txtFormatDate.Enabled = chkFormatDate.Checked
        If Not txtFormatDate.Enabled Then
            txtFormatDate.Text = "jj/mm/aaaa"
        End If
    End Sub


    Private Sub GridView1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView1.ShowingEditor
        'Eviter d'éditer la colonne de validation
        If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "Validation" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub FormAjoutParCopierColler_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape goes through btnAnnuler, so it asks for the same confirmation as the cancel
        ' button.
        If e.KeyCode = Keys.Escape Then
            btnAnnuler.PerformClick()
        End If
    End Sub



    ''' <summary>
    ''' Handles both the import-type and the company combo. typeImport is recomputed only when a
    ''' type is selected, then the destination path is refilled. For SEPA B2B or B2C recipient
    ''' imports, the ICS list is also rebuilt for the selected company.
    ''' </summary>
    Private Sub cboSocieteImport_EditValueChanged(sender As Object, e As EventArgs) Handles cboTypeImport.EditValueChanged, cboSocieteImport.EditValueChanged
        'Actualisation du chemin du fichier import
        If Not General.IsEmpty(cboTypeImport.EditValue, True) Then
            Me.typeImport = getTypeImport(cboTypeImport.EditValue.ToString)
        End If

        remplirCheminFichierDestination()

        'SDD : Récupération des ICS de la société sélectionnée
        If typeImport = enumTypeImport.Prélèvements_SEPA_B2B__Destinataires OrElse
         typeImport = enumTypeImport.Prélèvements_SEPA_B2C__Destinataires Then
            Select Case typeImport
                Case enumTypeImport.Prélèvements_SEPA_B2B__Destinataires

                Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires

            End Select

            ' The shared list is emptied on every SDD recipient selection, so it holds values for
            ' one company at a time. For other import types it is left as it was.
            _lstICS.Clear()

            ' The company code must be numeric and is converted with CLng before being placed in
            ' the query text. Only rows whose APPL_CODE is SDD contribute, and each DOS_EMETTEUR
            ' is kept once.
            If Not cboSocieteImport.EditValue Is Nothing AndAlso IsNumeric(cboSocieteImport.EditValue) Then
                Dim dt As DataTable = TurboDll.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE  AND DOMICILIATION_SOCIETE.SOC_CODE = " & CLng(cboSocieteImport.EditValue), TurboDll.AccesModules.ListeModule.ModuleSociete.BDD(), False, Nothing, -1, Nothing, Nothing)
                For Each dr As DataRow In dt.Rows
                    If dr("APPL_CODE") = "SDD" Then
                        If Not _lstICS.Contains(dr("DOS_EMETTEUR")) Then
                            _lstICS.Add(TransformeCStr(dr("DOS_EMETTEUR"), False, True))
                        End If
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching between the short and full formats resets through btnReinit, then reloads the
    ''' current file into the grid.
    ''' </summary>
    Private Sub chkFormatSimplifie_CheckedChanged(sender As Object, e As EventArgs) Handles chkFormatSimplifie.CheckedChanged
        btnReinit.PerformClick()
        analyseFichier()
    End Sub

    ''' <summary>
    ''' Only a Yes answer sets DialogResult to Cancel, which closes a modally shown form; No leaves
    ''' it open.
    ''' </summary>
    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        If DevExpress.XtraEditors.XtraMessageBox.Show("Quitter la fenêtre ?",
                           "Quitter la fenêtre",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' The flag is Shared, so the choice is visible through
    ''' FormAjoutParCopierColler.blnImportParCopierColler to all code, not just to this instance.
    ''' </summary>
    Private Sub chkImportDepuisIE_CheckedChanged(sender As Object, e As EventArgs) Handles chkImportDepuisIE.CheckedChanged
        FormAjoutParCopierColler.blnImportParCopierColler = chkImportDepuisIE.Checked
    End Sub
End Class
