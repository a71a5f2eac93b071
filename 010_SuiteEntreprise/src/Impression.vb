Option Strict Off
Option Explicit On

Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules.ListeModule.ModuleTransmission
Imports DevExpress.XtraReports.UI

Partial Friend Module Impression

    Private PageSettings1 As System.Drawing.Printing.PageSettings
    Private objTableDonnees As DataTable

    Public gfrmImpressionDevExpress As FormImpressionDevExpress = Nothing
    Private doc As New System.Drawing.Printing.PrintDocument
    Private strEtatSpecial As String = Nothing


    Private intTabElements() As Integer = Nothing
    Private intElement As Integer = -1
    Private strTabElements() As String = Nothing
    Private blnViderBaseTemp As Boolean = False
    Private blnElementSelectionne As Boolean = False

    Private SensTriDevExpress As DevExpress.XtraReports.UI.XRColumnSortOrder = XRColumnSortOrder.Ascending
    Private strSensTri As String = "croissant"
    Private strChampTri As String = Nothing
    Private strTri As String = Nothing
    Private strSousTotal As String = Nothing

    Private strIndexAide As String = "" ''Code aide

    Private strNomBaseTemp As String = "Remise.mdb"
    Private Rapport As XtraReport = Nothing

    Public blnProvientDePlusieursFichiers As Boolean = False
    Public blnVirEqui As Boolean = False

    Private mintCompteurRAZEdition As Integer = 1

    Private dsMain As DataSet = Nothing


    ''' <summary>
    ''' Returns the saved default printer only if it is still installed. Otherwise, or if listing
    ''' the printers fails, it falls back to the printer already set in PrintDialog1, so
    ''' ImpressionCreerElements must have run first.
    ''' </summary>
    Public Function ImpressionGetPrinterName() As String
        Try
            If gstrImprimanteDefaut <> "" Then
                For i As Integer = 0 To Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
                    If gstrImprimanteDefaut = Drawing.Printing.PrinterSettings.InstalledPrinters.Item(i) Then
                        Return gstrImprimanteDefaut
                    End If
                Next
            End If
        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

        ' Reached when no printer is saved or the saved one is no longer installed.
        Return gfrmMainForm.PrintDialog1.PrinterSettings.PrinterName
    End Function

    ''' <summary>
    ''' True as soon as at least one printer is installed. Printing and preview both stop with
    ''' message 8110 when this is False.
    ''' </summary>
    Public Function TesterPresenceImprimante() As Boolean
        If Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    Public Sub ImpressionCreerElements()

        'Créer les deux contrôles
        Try
            'Créer les deux contrôles
            gfrmMainForm.PrintDialog1 = New Windows.Forms.PrintDialog
            ' The print and page setup dialogs share one PrintDocument, so settings made in either
            ' dialog apply to the same document.
            gfrmMainForm.PrintDialog1.Document = doc
            ' Enables the page range option; the range starts at page 1 to 1.
            gfrmMainForm.PrintDialog1.AllowSomePages = True
            gfrmMainForm.PrintDialog1.PrinterSettings.FromPage = 1
            gfrmMainForm.PrintDialog1.PrinterSettings.ToPage = 1

            gfrmMainForm.PageSetupDialog1 = New Windows.Forms.PageSetupDialog
            gfrmMainForm.PageSetupDialog1.Document = doc
        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

    End Sub
    Public Sub ImpressionDirecte(Optional ByVal ElementSelectionne As Boolean = False, Optional ByVal EtatSpecial As String = Nothing, Optional ByVal objElements As Object = Nothing, Optional ByVal isEditionAutomatique As Boolean = False)

        If Not TesterPresenceImprimante() Then
            AlerteAfficherMessage(8110, "", "", "") 'Il n'y a aucune imprimante installée. Veuillez contacter votre administrateur.
            Exit Sub
        End If

        gfrmMainForm.Cursor = Cursors.WaitCursor
        Dim fAttente As FormAttenteUtilisateur2
        fAttente = New FormAttenteUtilisateur2("", False, 0, True)
        fAttente.Show()

        ' Both buttons stay disabled while the report is built, so a second print cannot start
        ' meanwhile. They come back only if the grid has rows.
        ToolbarActiverBouton("IMPRIMER", False)
        ToolbarActiverBouton("APERCU", False)

        'Remettre le flag a false ==> pas d'elts selectionnes
        blnElementSelectionne = False
        objTableDonnees = Nothing 'Remettre le flag a Nothing ==> pas de tableau fourni lors appel de la fonction

        'Mettre a jour les flags ElementSelectionne, EtatSpecial et TabElements
        If Not objElements Is Nothing Then
            ' The elements are recognised by runtime type name. Any type other than these three is
            ' ignored.
            If objElements.GetType.ToString = "System.Int32[]" Then
                intTabElements = CType(objElements, Integer())
            ElseIf objElements.GetType.ToString = "System.String[]" Then
                strTabElements = CType(objElements, String())
            ElseIf objElements.GetType.ToString = "System.Data.DataTable" Then
                '' CAS IMPRESSION EN MODE DEVEXPRESS 
                objTableDonnees = CType(objElements, DataTable)
            End If
        End If
        ' Only a True value is copied; the flag was already cleared above.
        If ElementSelectionne Then blnElementSelectionne = ElementSelectionne
        If EtatSpecial IsNot Nothing Then strEtatSpecial = EtatSpecial

        Try
            'Creer le report document
            CreerReportDocument(fAttente, Nothing, isEditionAutomatique)

        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

        ' Rapport stays Nothing if building the report failed, and then nothing is printed. The
        ' report is disposed once the print dialog closes.
        If Not Rapport Is Nothing Then
            Rapport.PrintDialog()
            Rapport.Dispose() 'Libérer les ressources 
        End If

        fAttente.Close()
        gfrmMainForm.Cursor = Cursors.Default

        'Remettre le flag a false ==> pas d'elts selectionnes 
        'Dans le cas d'un appel depuis un menu contextuel PD ou toute autre fonction faisant appel au module DataGrid1
        blnElementSelectionne = False
        ' Cleared after each call so a later call without EtatSpecial does not reuse this one.
        strEtatSpecial = Nothing


        'Si la requete retourne des enregistrements ==> activer le bouton Imprimer de la toolbar
        'Sinon ==> désactiver le bouton Imprimer de la toolbar
        'Cas particuliers Requete avec DSUM --> Nbrlignes = -1
        If DataGrid1.DataGridRecupererNBLignes > 0 Or DataGrid1.DataGridRecupererNBLignes = -1 Then
            ' -1 is the row count returned for DSUM queries, so it also counts as having data.
            ToolbarActiverBouton("IMPRIMER", True)
            ToolbarActiverBouton("APERCU", True)
        End If

    End Sub

    ''' <summary>
    ''' May run on a background thread. In that case the cursor is set through CursorModal and
    ''' DoEvents, and the report is passed back to the waiting form instead of being shown here.
    ''' </summary>
    Public Sub ImpressionApercu(Optional ByVal ElementSelectionne As Boolean = False, Optional ByVal EtatSpecial As String = Nothing,
        Optional ByVal objElements As Object = Nothing, Optional ByVal FormAttenteUtilisateurPP As FormAttenteUtilisateur = Nothing, Optional ByVal strNomFichiers As String() = Nothing)

        '' bug mémoire
        Rapport = Nothing

        If Not Threading.Thread.CurrentThread.IsBackground Then
            gfrmMainForm.Cursor = Cursors.WaitCursor
        Else
            gfrmMainForm.CursorModal(Cursors.WaitCursor)
            Windows.Forms.Application.DoEvents()
        End If
        '*************CORRECTION BUG DEVEXPRESS INITIALISATION DES DONNEES AU BOUT DE 15 IMPRESSION 
        If gfrmImpressionDevExpress Is Nothing OrElse mintCompteurRAZEdition > 15 Then
            If Not Threading.Thread.CurrentThread.IsBackground Then
                ' The preview form is only created on the UI thread. The counter is reset on both
                ' threads.
                gfrmImpressionDevExpress = New FormImpressionDevExpress
            End If
            ' Together with the increment at the end, the preview form is rebuilt about every 15
            ' previews. An early exit for a missing printer does not count.
            mintCompteurRAZEdition = 1
        End If
        If Not TesterPresenceImprimante() Then
            'Il n'y a aucune imprimante installée. Veuillez contacter votre administrateur.
            AlerteAfficherMessage(8110, "", "", "")
            If Not Threading.Thread.CurrentThread.IsBackground Then
                gfrmMainForm.Cursor = Cursors.Default
            Else
                gfrmMainForm.CursorModal(Cursors.Default)
            End If
            Exit Sub
        End If
        ToolbarActiverBouton("IMPRIMER", False)
        ToolbarActiverBouton("APERCU", False)

        'Remettre le flag a false ==> pas d'elts selectionnes
        blnElementSelectionne = False
        objTableDonnees = Nothing 'Remettre le flag a Nothing ==> pas de tableau fourni lors appel de la fonction

        'Mettre a jour les flags ElementSelectionne, EtatSpecial et TabElements
        If Not objElements Is Nothing Then
            If objElements.GetType.ToString = "System.Int32[]" Then
                intTabElements = CType(objElements, Integer())
            ElseIf objElements.GetType.ToString = "System.String[]" Then
                strTabElements = CType(objElements, String())
            ElseIf objElements.GetType.ToString = "System.Data.DataTable" Then
                objTableDonnees = CType(objElements, DataTable)
            ElseIf objElements.GetType.ToString = "System.Int32" Then
                ' A single Int32 is accepted only in preview mode.
                intElement = CType(objElements, Integer)
            End If
        End If
        If ElementSelectionne Then blnElementSelectionne = ElementSelectionne
        If EtatSpecial IsNot Nothing Then strEtatSpecial = EtatSpecial

        Try
            'Creer le report document
            CreerReportDocument(Nothing, strNomFichiers, False)
        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

        ''Gestion des impressions automatique
        If (Rapport Is Nothing OrElse Rapport.Pages.Count = 0) AndAlso
                gstrNoeudSelectionne = TRANS_OPERATION AndAlso
                strNomFichiers IsNot Nothing Then
            '' Message d'erreur lors de la demande d'impression
            AlerteAfficherMessage(89784, "", "", "")
            ' For a transmission run with file names, an empty or missing report still opens the
            ' preview after message 89784.
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        ElseIf Not IsNothing(Rapport) AndAlso Not Threading.Thread.CurrentThread.IsBackground Then
            gfrmImpressionDevExpress.ShowPreview(Rapport)
        Else
            ' Background case: ReportProgress(-1, ...) hands the report to the waiting form's
            ' worker, which shows it on the UI thread. Without a waiting form the report is only
            ' stored.
            clsDonneesUtilisateurAttenteUtilisateur.rapportDevExpress = Rapport
            If Not IsNothing(FormAttenteUtilisateurPP) Then
                FormAttenteUtilisateurPP.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)
            End If
        End If

        If Not Threading.Thread.CurrentThread.IsBackground Then
            gfrmMainForm.Cursor = Cursors.Default
        Else
            gfrmMainForm.CursorModal(Cursors.Default)
            Windows.Forms.Application.DoEvents()
        End If
        'Remettre le flag a false ==> pas d'elts selectionnes 
        'Dans le cas d'un appel depuis un menu contextuel PD ou toute autre fonction faisant appel au module DataGrid1
        blnElementSelectionne = False
        strEtatSpecial = Nothing
        strIndexAide = ""
        mintCompteurRAZEdition += 1 '*************CORRECTION BUG DEVEXPRESS INITIALISATION DES DONNEES AU BOUT DE 15 IMPRESSION 

    End Sub

    ' Adjust l'objet print dialog
    Public Function ImpressionConfigurer(Optional ByRef formParent As Windows.Forms.Form = Nothing) As Windows.Forms.DialogResult
        Try
            ' Each time the dialog opens, it is reset to all pages and one copy.
            gfrmMainForm.PrintDialog1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.AllPages
            gfrmMainForm.PrintDialog1.PrinterSettings.Copies = 1
            gfrmMainForm.PrintDialog1.PrinterSettings.FromPage = 1
            gfrmMainForm.PrintDialog1.PrinterSettings.ToPage = 1
            gfrmMainForm.PrintDialog1.PrinterSettings.PrinterName = ImpressionGetPrinterName()

        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

        ' With no parent given, the dialog is owned by the main form.
        If formParent Is Nothing Then
            ImpressionConfigurer = gfrmMainForm.PrintDialog1.ShowDialog(gfrmMainForm)
        Else
            ImpressionConfigurer = gfrmMainForm.PrintDialog1.ShowDialog(formParent)
        End If

        Try
            ' The chosen printer is saved whatever the dialog result.
            If gfrmMainForm.PrintDialog1.PrinterSettings.PrinterName IsNot Nothing Then
                gstrImprimanteDefaut = gfrmMainForm.PrintDialog1.PrinterSettings.PrinterName

                ' Stored in Bpeuro.ini next to the executable, under GENERAL/ImprimanteDefaut.
                ' ImpressionGetPrinterName reads it back through gstrImprimanteDefaut.
                Dim fichIniSauvegarde As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                fichIniSauvegarde.EcrireINI("GENERAL", "ImprimanteDefaut", gstrImprimanteDefaut)
            End If
        Catch ex As Exception
            Dim objGestionErreur As New GestionDesExceptionsNonInterceptees(False)
            objGestionErreur.OnException(Nothing, ex)
        End Try

    End Function


End Module
