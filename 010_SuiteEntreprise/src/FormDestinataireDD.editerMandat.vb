' Prints a direct debit mandate for the row focused in the mandate grid and loads the list of
' domiciliation agencies. editerMandat merges the focused row's ICS, reference and type with the
' form's party and bank fields, builds the report for the current language and shows it in a modal
' preview. Errors are shown in a message box, and the grid is refocused afterwards.
' loadDomiciliations fills listeDomiciliations from the SEPA direct debit module's database.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL
Imports System.Data.SqlClient

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The signature matches a Windows Forms KeyPress handler: a sender plus KeyPressEventArgs.
    ''' </summary>
    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


    Private Sub editerMandat(ByVal typeMandat As typeEditionMandat)
        Try

            Dim strCodeICS As String
            Dim refMandat As String = ""
            Dim typeMandatRef As String = ""

            strCodeICS = ""

            ' These values come from whichever row has focus, so the wanted mandate must be
            ' focused before this is called.
            strCodeICS = GridViewMandat.GetFocusedRowCellValue("MANDAT_ICS")
            refMandat = GridViewMandat.GetFocusedRowCellValue("MANDAT_REF")
            typeMandatRef = GridViewMandat.GetFocusedRowCellValue("MANDAT_TYPE")

            ' "ENG" picks the English report and "DEU" the German one; any other code gets the
            ' default report. All three receive the same fourteen arguments in the same order.
            If gstrLangueUtilisee = "ENG" Then
                Using XR_Edition As New XR_SDD_Mandat_EN(strCodeICS, cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, RecupererIban(), refMandat, typeMandatRef, typeMandat)
                ' Export from the preview skips the options dialog and writes one file.
                XR_Edition.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                XR_Edition.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.SingleFile
                Using Form_Impression_Devexpress As New FormImpressionDevExpress
                ' The printing system is attached before CreateDocument so the preview shows the
                ' generated pages. ShowDialog blocks until it closes, then both Using blocks
                ' dispose the form and the report.
                Form_Impression_Devexpress.PrintControl1.PrintingSystem = XR_Edition.PrintingSystem
                XR_Edition.CreateDocument()
                Form_Impression_Devexpress.ShowDialog()
                End Using
                End Using
            ElseIf gstrLangueUtilisee = "DEU" Then
                Using XR_Edition As New XR_SDD_Mandat_DE(strCodeICS, cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, RecupererIban(), refMandat, typeMandatRef, typeMandat)
                XR_Edition.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                XR_Edition.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.SingleFile
                Using Form_Impression_Devexpress As New FormImpressionDevExpress
                Form_Impression_Devexpress.PrintControl1.PrintingSystem = XR_Edition.PrintingSystem
                XR_Edition.CreateDocument()
                Form_Impression_Devexpress.ShowDialog()
                End Using
                End Using
            Else
                Using XR_Edition As New XR_SDD_Mandat(strCodeICS, cbosCodeDEST.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.Text, cbosCompte.Text, txtNomBanque.Text, txtCodeBic.Text, cboCodePaysBanque.Text, RecupererIban(), refMandat, typeMandatRef, typeMandat)
                XR_Edition.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
                XR_Edition.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.SingleFile
                Using Form_Impression_Devexpress As New FormImpressionDevExpress
                Form_Impression_Devexpress.PrintControl1.PrintingSystem = XR_Edition.PrintingSystem
                XR_Edition.CreateDocument()
                Form_Impression_Devexpress.ShowDialog()
                End Using
                End Using
            End If

        Catch ex As Exception
            ' Failures anywhere in the block, including report construction or RecupererIban, only
            ' produce this message.
            XtraMessageBox.Show(ex.Message)
        End Try
        ' This sits outside the Try, so the grid is refocused on ID_MANDAT after both success and
        ' failure.
        FocuserLaGrilleMandat("ID_MANDAT")
    End Sub


#Region "LISTE DE CHOIX"

    ''' <summary>
    ''' Each call replaces the list, discarding earlier entries. A Nothing or empty result leaves it
    ''' empty rather than Nothing.
    ''' </summary>
    Private Sub loadDomiciliations()
        listeDomiciliations = New List(Of String)

        Dim data As DataTable
        Dim req As String

        req = "SELECT DOD_AGENCE FROM DOMICILIATION_DESTINATAIRE"
        data = BaseDeDonnees.RecupererDonneesBase(req, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD)
        If Not IsNothing(data) Then
            If data.Rows.Count > 0 Then
                For Each row As DataRow In data.Rows
                    ' Duplicates are kept, in the order the query returns them, since it has no
                    ' ORDER BY.
                    listeDomiciliations.Add(row("DOD_AGENCE"))
                Next
            End If
        End If
    End Sub

#End Region


End Class
