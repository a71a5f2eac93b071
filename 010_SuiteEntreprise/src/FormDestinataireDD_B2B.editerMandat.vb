' Prints a B2B direct debit mandate from the values on this form and loads the agency names of the
' recorded domiciliations. The four menu buttons each call editerMandat with a different edition
' type. editerMandat reads the focused row of GridViewMandat and the address and bank fields,
' builds an XR_B2B_Mandat report, shows it in a modal preview form and then refocuses the mandate
' grid. loadDomiciliations rebuilds listeDomiciliations from the module's database.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ConnectionBDD
Imports TurboDLL
Imports BasesComptables
Imports ControlUtil
Imports DevExpress.XtraPrinting
Imports DevExpress.Export
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid.Handler
Imports SuiteEntreprise.Donnees
Imports formulaires
Imports FormulairePrincipauxDevExpress

#End Region

Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Liste des domiciliations"
#End Region

    ''' <summary>
    ''' Has the same signature as a KeyPress handler, so handlers of that shape can be attached to
    ''' events of this type.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    ''' <summary>
    ''' While the pointer is over the button it takes the application's skin; the MouseLeave handler
    ''' below restores the flat look.
    ''' </summary>
    Private Sub DropDownButtonAjouterParametre_MouseEnter(sender As Object, e As EventArgs) Handles DropDownButtonAjouterParametre.MouseEnter
        Dim button As SimpleButton = CType(sender, SimpleButton)
        button.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        button.LookAndFeel.UseDefaultLookAndFeel = True
    End Sub

    Private Sub DropDownButtonAjouterParametre_MouseLeave(sender As Object, e As EventArgs) Handles DropDownButtonAjouterParametre.MouseLeave
        Dim button As SimpleButton = CType(sender, SimpleButton)
        button.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        button.LookAndFeel.UseDefaultLookAndFeel = False
    End Sub

    Private Sub barButtonAvecCoordonneesDebiteur_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonAvecCoordonneesDebiteur.ItemClick
        editerMandat(TurboDLL.General.typeEditionMandat.AvecCoordonnesDebiteur)
    End Sub

    Private Sub barButtonComplet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barButtonComplet.ItemClick
        editerMandat(TurboDLL.General.typeEditionMandat.Complet)
    End Sub
    Private Sub BarButtonEditerMandatAvecCoordonneesCreancier_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatAvecCoordonneesCreancier.ItemClick
        editerMandat(TurboDLL.General.typeEditionMandat.AvecCoordonnesCreancier)
    End Sub
    Private Sub BarButtonEditerMandatVide_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonEditerMandatVide.ItemClick
        editerMandat(TurboDLL.General.typeEditionMandat.Vide)
    End Sub
    ''' <summary>
    ''' For the Vide and AvecCoordonnesDebiteur types, the ICS, reference and mandate type are
    ''' passed as empty strings. They are also empty when the grid has no rows, whatever the type.
    ''' </summary>
    Private Sub editerMandat(ByVal typeMandat As TurboDLL.General.typeEditionMandat)
        Try
            Dim icsMandat As String = ""
            Dim refMandat As String = ""
            Dim typeMandat2 As String = ""
            Dim destinataireMandat As String = ""
            Dim finAdresseEditionMandat As String
            If GridViewMandat.RowCount > 0 Then
                ' Only the creditor and complete editions carry the mandate identifiers, which are
                ' read from the focused grid row.
                If typeMandat = TurboDLL.General.typeEditionMandat.AvecCoordonnesCreancier OrElse typeMandat = TurboDLL.General.typeEditionMandat.Complet Then
                    icsMandat = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS"))
                    refMandat = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_REF"))
                    typeMandat2 = CStr(GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE"))
                End If
            End If

            finAdresseEditionMandat = TurboDLL.General.TransformeCStr(txtAdresse1.Text)
            destinataireMandat = TurboDLL.General.TransformeCStr(txtCodePostal.Text) & " " & TurboDLL.General.TransformeCStr(cboVille.Text)
            If IsNothing(Trim(destinataireMandat)) OrElse Trim(destinataireMandat) = "" Then
                destinataireMandat = TurboDLL.General.TransformeCStr(txtAdresse2.Text)
            Else
                finAdresseEditionMandat = TurboDLL.General.TransformeCStr(txtAdresse1.Text) & ", " & TurboDLL.General.TransformeCStr(txtAdresse2.Text)
                destinataireMandat = TurboDLL.General.TransformeCStr(txtCodePostal.Text) & " " & TurboDLL.General.TransformeCStr(cboVille.Text)
            End If

            ' RecupererIban is evaluated here, at construction, together with the current text of
            ' every bound field.
            Dim documentMandat As New XR_B2B_Mandat(icsMandat, cbosCodeDEST.Text, txtRaisonSociale.Text, finAdresseEditionMandat, destinataireMandat, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, RecupererIban(), refMandat, typeMandat2, typeMandat)

            ' Exports skip the options dialog and ask for a target file through a save dialog.
            documentMandat.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            documentMandat.ExportOptions.PrintPreview.SaveMode = SaveMode.UsingSaveFileDialog
            'Création du frmImpressionDevExpress ---------------------------------
            Dim FormImpression As New FormImpressionDevExpress
            'Affectation du document de rapport devExpress à la tabPage
            FormImpression.PrintControl1.PrintingSystem = documentMandat.PrintingSystem
            'On construit le document de rapport créé
            documentMandat.CreateDocument()
            'On affiche le formulaire d'impression devExpress
            FormImpression.ShowDialog()
            ' Both objects are disposed only after the modal preview closes. If an exception
            ' occurs earlier, they are not disposed here.
            FormImpression.Dispose()
            documentMandat.Dispose()
        Catch ex As Exception
            ' Any failure while building or showing the report is reported to the user instead of
            ' propagating.
            XtraMessageBox.Show(ex.Message)
        End Try
        ' Runs after both success and failure, so the mandate grid always gets focus back.
        FocuserLaGrilleMandat("ID_MANDAT")
    End Sub

#Region "Chargement de la liste des domiciliations"
    ''' <summary>
    ''' Each call replaces the list, so earlier contents are discarded. If the query returns nothing
    ''' or no rows, the list stays empty.
    ''' </summary>
    Private Sub loadDomiciliations()
        Me.listeDomiciliations = New List(Of String)()
        Dim dataTableResult As DataTable
        Dim sql As String = "SELECT DOD_AGENCE FROM DOMICILIATION_DESTINATAIRE"
        dataTableResult = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sql, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD)
        If Not IsNothing(dataTableResult) AndAlso dataTableResult.Rows.Count > 0 Then
            For Each _dataRow As DataRow In dataTableResult.Rows
                ' Each DOD_AGENCE value is converted to String and appended in the order the query
                ' returns rows.
                Me.listeDomiciliations.Add(CType(_dataRow.Item("DOD_AGENCE"), String))
            Next
        End If
    End Sub
#End Region


End Class
