' Validates the records pasted into the form and writes them to a CSV import file, using two
' BackgroundWorkers run one after the other. The import button starts bgwValidation on a copy of
' dataTableEnreg. Its completion handler refreshes the grid and checks how many records are valid.
' It then settles on a writable output path, prompting with a save dialog if needed, and starts
' bgwCreationFichier. That worker's completion handler either saves the configuration and closes
' the form with OK, or reports the error held in strMsgErreurCreation. The other methods map raw
' column names to clean ones, convert combo labels to enumTypeImport values and back, and pick the
' account type for each import type.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.General
Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors

Partial Public Class FormAjoutParCopierColler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Carries the error text from bgwCreationFichier_DoWork to
    ''' bgwCreationFichier_RunWorkerCompleted. The completion handler reads it from this field
    ''' rather than from e.Result, because e.Result cannot be read once Cancelled is True.
    ''' </summary>
    Private strMsgErreurCreation As String

#Region "Méthodes Tools"

    ''' <summary>
    ''' Returns True when no cell of the row holds data, and False as soon as one cell does. A row
    ''' with no columns at all also returns True, because the loop never runs.
    ''' </summary>
    Public Function isRowVide(ByVal dr As DataRow) As Boolean
        'Vérifie qu'on ait une seule colonne avec du DATA
        'Pour considérer qu'il y a de la DATA dans la ligne, j'y vais mollo  :
        'Je me limite à un DBNull, ou une chaine vide.
        For i As Integer = 0 To dr.ItemArray.Length - 1
            ' A cell counts as data only when it is not DBNull and IsEmpty called with True does
            ' not judge it empty. For example, a row of DBNull and "" returns True.
            If Not IsDBNull(dr.ItemArray(i)) AndAlso Not IsEmpty(dr.ItemArray(i), True) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Translates a raw column name into its clean name, using two parallel ";"-separated lists
    ''' chosen by import type and by the simplified-format flag. Both lists must hold the same
    ''' number of entries in the same order, since a position in one is read directly from the
    ''' other.
    ''' </summary>
    Public Function getClean(ByVal strCleRaw As String, ByVal typeImport As enumTypeImport, ByVal blnImportSimplifie As Boolean) As String
        Dim indice As Integer = 0
        Dim lstCleClean() As String = Nothing
        Dim lstCleRaw() As String = Nothing
        ' An import type with no Case here leaves lstCleRaw as Nothing, and Array.IndexOf then
        ' throws ArgumentNullException.
        Select Case typeImport
            Case enumTypeImport.Virements_Internationaux__Bénéficiaires
                ' When blnImportSimplifie is True, the Mini lists are used, giving the reduced
                ' column set of the simplified format.
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirInt.Split(";"), lstChampsImportParCopierColler.lstChampsVirInt.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirIntRaw.Split(";"), lstChampsImportParCopierColler.lstChampsVirIntRaw.Split(";"))
            Case enumTypeImport.Virements_SEPA__Bénéficiaires
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirSCT.Split(";"), lstChampsImportParCopierColler.lstChampsVirSCT.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirSCTRaw.Split(";"), lstChampsImportParCopierColler.lstChampsVirSCTRaw.Split(";"))
            Case enumTypeImport.Virements__Bénéficiaires
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirement.Split(";"), lstChampsImportParCopierColler.lstChampsVirement.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirementRaw.Split(";"), lstChampsImportParCopierColler.lstChampsVirementRaw.Split(";"))
            Case enumTypeImport.Portefeuille__Clients
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniPortefeuille.Split(";"), lstChampsImportParCopierColler.lstChampsPortefeuille.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniPortefeuilleRaw.Split(";"), lstChampsImportParCopierColler.lstChampsPortefeuilleRaw.Split(";"))
            Case enumTypeImport.Prélèvements__Destinataires
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniAVP.Split(";"), lstChampsImportParCopierColler.lstChampsAVP.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniAVPRaw.Split(";"), lstChampsImportParCopierColler.lstChampsAVPRaw.Split(";"))
            ' SEPA B2C and B2B recipients share the same SDD column lists; only the file-name
            ' prefix chosen elsewhere tells them apart.
            Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires, enumTypeImport.Prélèvements_SEPA_B2B__Destinataires
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSDD.Split(";"), lstChampsImportParCopierColler.lstChampsSDD.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSDDRaw.Split(";"), lstChampsImportParCopierColler.lstChampsSDDRaw.Split(";"))
            Case enumTypeImport.Relevés__Ecritures_Comptables
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniECR.Split(";"), lstChampsImportParCopierColler.lstChampsECR.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniECRRaw.Split(";"), lstChampsImportParCopierColler.lstChampsECRRaw.Split(";"))
            Case enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirInt2.Split(";"), lstChampsImportParCopierColler.lstChampsVirInt2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirIntRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsVirIntRaw2.Split(";"))
            Case enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirSCT2.Split(";"), lstChampsImportParCopierColler.lstChampsVirSCT2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirSCTRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsVirSCTRaw2.Split(";"))
            Case enumTypeImport.Virements__Bénéficiaires_et_Virements
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirement2.Split(";"), lstChampsImportParCopierColler.lstChampsVirement2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniVirementRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsVirementRaw2.Split(";"))
            Case enumTypeImport.Portefeuille__Clients_et_Effets
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniPortefeuille2.Split(";"), lstChampsImportParCopierColler.lstChampsPortefeuille2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniPortefeuilleRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsPortefeuilleRaw2.Split(";"))
            Case enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniAVP2.Split(";"), lstChampsImportParCopierColler.lstChampsAVP2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniAVPRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsAVPRaw2.Split(";"))
            Case enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C, enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSDD2.Split(";"), lstChampsImportParCopierColler.lstChampsSDD2.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSDDRaw2.Split(";"), lstChampsImportParCopierColler.lstChampsSDDRaw2.Split(";"))
            Case enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                lstCleClean = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteurs.Split(";"), lstChampsImportParCopierColler.lstChampsSocComptesEmetteurs.Split(";"))
                lstCleRaw = If(blnImportSimplifie, lstChampsImportParCopierColler.lstChampsMiniSocComptesEmetteursRaw.Split(";"), lstChampsImportParCopierColler.lstChampsSocComptesEmetteursRaw.Split(";"))
            Case enumTypeImport.SEPAmail__Destinataires
                ' The SEPAmail types take their column lists from ImportExport.ImportSMR.Formats
                ' instead of lstChampsImportParCopierColler.
                lstCleClean = If(blnImportSimplifie, ImportExport.ImportSMR.Formats.Destinataires_Clean_Mini.Split(";"), ImportExport.ImportSMR.Formats.Destinataires_Clean_Full.Split(";"))
                lstCleRaw = If(blnImportSimplifie, ImportExport.ImportSMR.Formats.Destinataires_Raw_Mini.Split(";"), ImportExport.ImportSMR.Formats.Destinataires_Raw_Full.Split(";"))
            Case enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                lstCleClean = If(blnImportSimplifie, ImportExport.ImportSMR.Formats.DRE_Clean_Mini.Split(";"), ImportExport.ImportSMR.Formats.DRE_Clean_Full.Split(";"))
                lstCleRaw = If(blnImportSimplifie, ImportExport.ImportSMR.Formats.DRE_RAW_Mini.Split(";"), ImportExport.ImportSMR.Formats.DRE_RAW_Full.Split(";"))
        End Select
        ' Array.IndexOf matches exactly and is case-sensitive. With raw list "A;B;C" and clean
        ' list "a;b;c", the key "B" gives index 1, so the method returns "b".
        indice = Array.IndexOf(lstCleRaw, strCleRaw)
        If indice <> -1 Then
            Return lstCleClean(indice)
        End If
        ' A raw name missing from the list returns Nothing instead of throwing, so callers must
        ' handle a Nothing result.
        Return Nothing
    End Function


#End Region

#Region "BGW Validation"
    ''' <summary>
    ''' BackgroundWorker raises ProgressChanged on the UI thread, so the progress bar can be updated
    ''' directly here.
    ''' </summary>
    Private Sub bgwValidation_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwValidation.ProgressChanged
        Me.ProgressBarControl1.EditValue = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs validation on a copy of dataTableEnreg, so the DataTable bound to the grid is not
    ''' changed from the worker thread. The copy and the result are handed back through clsResult.
    ''' </summary>
    Private Sub bgwValidation_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwValidation.DoWork
        Dim blnValidation As Boolean = False
        ' btnImporter_Click passes True here. That flag tells the completion handler to go on and
        ' create the file; a call without it only refreshes the validation display.
        If e IsNot Nothing AndAlso e.Argument IsNot Nothing AndAlso e.Argument = True Then blnValidation = True

        Dim theData As DataTable = Me.dataTableEnreg.Copy

        ' The valid-record count returned here drives every decision in
        ' bgwValidation_RunWorkerCompleted. theData is passed in so that any changes made during
        ' validation come back with the result.
        Dim intNbEnregValide As Integer = validerFichierImportPersonnalise(theData, typeImport, Me.chkFormatSimplifie.Checked, Me.txtFormatDate.Text, True, FormAjoutParCopierColler._lstICS)
        ' The count, the flag and the validated table are packed into one object, because e.Result
        ' carries only a single value.
        e.Result = New clsResult(intNbEnregValide, blnValidation, theData)
    End Sub

    ''' <summary>
    ''' Reads back the three values packed by DoWork. Only when the flag is set does it go on to
    ''' choose the output path and start the file-creation worker.
    ''' </summary>
    Private Sub bgwValidation_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwValidation.RunWorkerCompleted
        Dim cRet As clsResult = CType(e.Result, clsResult)
        Dim blnValidation As Boolean = cRet.BlnResult
        Dim intNbEnregValide As Integer = cRet.IntResult
        Dim theData As DataTable = cRet.DatatableResult

        ' The validated table replaces dataTableEnreg as a fresh copy. bgwCreationFichier_DoWork
        ' later reads dataTableEnreg, so it works on these validated rows.
        Me.dataTableEnreg = theData.Copy

        'Maj GridControls
        Me.GridControl1.DataSource = Me.dataTableEnreg
        ' gererIconeValidation is called after the grid is rebound, so it runs against the
        ' validated data.
        gererIconeValidation()

        ' Without the flag, the handler stops once the grid has been refreshed.
        If blnValidation Then
            ' Zero valid records ends the process with an error, and no file is created.
            If intNbEnregValide = 0 Then
                XtraMessageBox.Show("Aucune ligne d'enregistrement n'est valide, le fichier d'import ne peut être créé", "Erreur lors de la validation des champs", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf intNbEnregValide <= 0 OrElse intNbEnregValide >= Me.dataTableEnreg.Rows.Count OrElse XtraMessageBox.Show("Tous les enregistrements ne sont pas corrects, continuer l'importation ?", "Certains champs incorrects sont présents", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                ' If the combo text matches none of the Cases below, the prefix stays empty and a
                ' suggested file name would start with "_".
                Dim prefixeNomFichier As String = String.Empty
                ' Each Case compares the combo's text with the label getNomImport builds from an
                ' enum name. For example, Portefeuille__Clients becomes "Portefeuille - Clients".
                Select Case Me.cboTypeImport.EditValue.ToString
                    Case Me.getNomImport(enumTypeImport.Portefeuille__Clients.ToString) : 'Portefeuille
                        prefixeNomFichier = "CLIENTS_PORT"
                    Case Me.getNomImport(enumTypeImport.Virements__Bénéficiaires.ToString) : 'Virements
                        prefixeNomFichier = "BENEF_VIR"
                    Case Me.getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString) : 'Virements Inter.
                        prefixeNomFichier = "BENEF_INT"
                    Case Me.getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires.ToString) : 'Virements SEPA
                        prefixeNomFichier = "BENEF_SCT"
                    Case Me.getNomImport(enumTypeImport.Prélèvements__Destinataires.ToString) : 'AVP
                        prefixeNomFichier = "DEST_AVP"
                    Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString) : 'SDD
                        prefixeNomFichier = "DEST_SDD_B2C"
                    Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString) : 'SDD
                        prefixeNomFichier = "DEST_SDD_B2B"
                    Case Me.getNomImport(enumTypeImport.Relevés__Ecritures_Comptables.ToString) : 'Relevés : Ecritures Comptables
                        prefixeNomFichier = "ECR_REL"
                    Case Me.getNomImport(enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString) : 'Soc et comptes emetteurs
                        prefixeNomFichier = "SOC_COMPTES_EMETTEURS"
                    Case Me.getNomImport(enumTypeImport.Portefeuille__Clients_et_Effets.ToString) : 'Portefeuille
                        prefixeNomFichier = "EFFETS_PORT"
                    Case Me.getNomImport(enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString) : 'Virements
                        prefixeNomFichier = "VIR_VIR"
                    Case Me.getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString) : 'Vir Int
                        prefixeNomFichier = "VIR_INT"
                    Case Me.getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString) : 'Vir Sepa
                        prefixeNomFichier = "VIR_SCT"
                    Case Me.getNomImport(enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString) : 'AVP + PREL
                        prefixeNomFichier = "PREL_AVP"
                    Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString) : 'SDD + PRELB2C
                        prefixeNomFichier = "PREL_SDD_B2C"
                    Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString) : 'SDD + PRELB2B
                        prefixeNomFichier = "PREL_SDD_B2B"

                    Case Me.getNomImport(enumTypeImport.SEPAmail__Destinataires.ToString) : 'SEPAMail Destinataire
                        prefixeNomFichier = "SMR_DEST"
                    Case Me.getNomImport(enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString) : 'SEPAMail DRE
                        prefixeNomFichier = "SMR_DRE"
                End Select

                'Vérifier que le chemin de fichier est autorisé à l'écriture
                Dim blnChemin As Boolean = isWriteable(strCheminFichierGenere)
                ' The dialog loop repeats until a writable file is chosen. Cancelling exits the
                ' whole handler, so bgwCreationFichier is never started.
                If Not blnChemin Then
                    Do
                        Using objFolderBrowserDialog As New SaveFileDialog
                            objFolderBrowserDialog.Filter = "Fichiers CSV|*.CSV"
                            objFolderBrowserDialog.OverwritePrompt = True
                            Dim objTurboDefault = strCheminFichierGenere
                            ' strCheminFichierGenere normally holds a full file path, which is not
                            ' an existing directory. In that case the start folder falls back to
                            ' gstrCheminRemises, or to the application folder when that is
                            ' Nothing.
                            If Not Directory.Exists(strCheminFichierGenere) Then
                                objTurboDefault = If(Not TurboDLL.General.gstrCheminRemises Is Nothing, TurboDLL.General.gstrCheminRemises, Application.StartupPath)
                            End If
                            ' When the fallback folder is not writable, InitialDirectory is left
                            ' unset and the dialog opens in its own default location.
                            If Not General.checkDroitsEcritureDossier(objTurboDefault) Then objTurboDefault = String.Empty
                            ' An empty string here means no usable start folder was found, so
                            ' InitialDirectory keeps the dialog's default.
                            If objTurboDefault <> String.Empty Then
                                objFolderBrowserDialog.InitialDirectory = objTurboDefault
                            End If
                            ' The suggested name is prefix, "_", the culture's short date with "/"
                            ' replaced by "-" (since "/" is not allowed in a file name), "_", then
                            ' the current millisecond followed directly by a random number from 0
                            ' to 999. For example, millisecond 42 and random 7 give "427".
                            objFolderBrowserDialog.FileName = prefixeNomFichier & "_" & Date.Now.ToShortDateString.Replace("/", "-") & "_" & Date.Now.Millisecond & (New Random).Next(1000) & ".CSV"
                            objFolderBrowserDialog.Title = "Veuillez indiquer le chemin où sera sauvegardé le fichier d'import"
                            If objFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' Even a path the user picks is probed again, because folder
                                ' permissions can still refuse the write.
                                blnChemin = Me.isWriteable(objFolderBrowserDialog.FileName)
                                If Not blnChemin Then
                                    XtraMessageBox.Show("Le chemin de fichier '" & objFolderBrowserDialog.FileName & "' n'est pas autorisé en écriture, veuillez indiquer un autre chemin.", "Chemin non autorisé en écriture", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Else
                                    ' Only a writable choice is stored back into
                                    ' strCheminFichierGenere, which bgwCreationFichier_DoWork then
                                    ' uses.
                                    strCheminFichierGenere = objFolderBrowserDialog.FileName
                                    Exit Do
                                End If
                            Else
                                XtraMessageBox.Show("Opération annulée par l'utilisateur", "Opération annulée", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' Exit Sub leaves from inside the Using block, so the dialog is
                                ' still disposed.
                                Exit Sub
                            End If
                        End Using
                    Loop Until blnChemin
                End If
                ' The final path is also stored in a shared member of FormImport, so that form can
                ' find the generated file.
                FormImport.strNomFichierImportParCopierColler = strCheminFichierGenere

                'Generation du fichier
                bgwCreationFichier.RunWorkerAsync(FormImport.strNomFichierImportParCopierColler)
            End If
        End If
    End Sub
#End Region

#Region "BGW Creation Fichier"

    ''' <summary>
    ''' Same progress handling as the validation worker; both workers drive the one progress bar.
    ''' </summary>
    Private Sub bgwCreationFichier_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwCreationFichier.ProgressChanged
        Me.ProgressBarControl1.EditValue = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Reads the import type again from the combo text instead of using the form's typeImport. It
    ''' writes to Me.strCheminFichierGenere, and e.Argument is used only as the initial value of
    ''' strMsg.
    ''' </summary>
    Private Sub bgwCreationFichier_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCreationFichier.DoWork
        Dim strMsg As String = CStr(e.Argument)
        Dim strMsgErreur As String = String.Empty
        Dim typeImport As General.enumTypeImport = Me.getTypeImport(Me.cboTypeImport.EditValue.ToString)
        ' strMsgErreur is read back after the call, and whatever it then holds becomes the message
        ' shown on failure.
        Dim blnCreationFichier As Boolean = creerFichierImport(typeImport, Me.dataTableEnreg, Me.strCheminFichierGenere, FormAjoutParCopierColler._lstICS, Me.chkFormatSimplifie.Checked, Me.txtFormatDate.Text, True, strMsg, strMsgErreur)
        ' The message is copied into the field because setting e.Cancel below makes e.Result
        ' unreadable in the completion handler.
        Me.strMsgErreurCreation = strMsgErreur
        e.Result = strMsgErreur
        ' Setting e.Cancel in DoWork makes RunWorkerCompleted report Cancelled = True, which this
        ' form uses to signal that creation failed.
        e.Cancel = Not blnCreationFichier
    End Sub

    ''' <summary>
    ''' On success, saves the configuration and closes the form with OK. On failure, it shows the
    ''' error message, and also a detailed box when the message is in "text|caption" form.
    ''' </summary>
    Private Sub bgwCreationFichier_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCreationFichier.RunWorkerCompleted
        If Not e Is Nothing AndAlso e.Cancelled Then
            If Not Me.strMsgErreurCreation Is Nothing AndAlso Me.strMsgErreurCreation <> String.Empty Then
                ' A message containing "|" is split into body and caption. For example, "Fichier
                ' vide|Erreur" shows "Fichier vide" with the caption "Erreur"; any parts after the
                ' second one are ignored.
                If Me.strMsgErreurCreation.Contains("|") Then
                    Dim t As String() = Me.strMsgErreurCreation.Split("|")
                    XtraMessageBox.Show(t(0), t(1), MessageBoxButtons.OK, CType(If(e.Cancelled, MessageBoxIcon.Error, Nothing), MessageBoxIcon))
                End If
            End If
        End If

        ' Setting DialogResult closes a form opened with ShowDialog and returns OK to the caller.
        ' The caller can read the chosen company from Tag.
        If Not e.Cancelled Then
            ' sauverConf runs only after the file has been created successfully.
            sauverConf()

            Me.Tag = Me.cboSocieteImport.EditValue
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' This general message is shown on every failure, whether or not the detailed box
            ' above was displayed.
            XtraMessageBox.Show("Erreur lors de la création du fichier d'importation : " & Me.strMsgErreurCreation)
        End If

    End Sub

#End Region

#Region "BtnImporter Click"
    ''' <summary>
    ''' Starts the whole chain: validation, then path selection, then file creation.
    ''' </summary>
    Private Sub btnImporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImporter.Click
        ' The bar is reset because both workers report progress to it.
        Me.ProgressBarControl1.EditValue = 0
        ' The path typed or picked in the button edit becomes the target that isWriteable checks
        ' first.
        strCheminFichierGenere = Me.beCheminFichierDestination.Text
        ' True asks the validation handler to go on to file creation. RunWorkerAsync throws
        ' InvalidOperationException if bgwValidation is still running.
        bgwValidation.RunWorkerAsync(True)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        analyseFichier()
    End Sub

    ''' <summary>
    ''' Builds a default target path for the chosen import type and shows it in
    ''' beCheminFichierDestination.
    ''' </summary>
    Private Sub remplirCheminFichierDestination()
        ' A previous full CSV path is cut back to its folder, so a fresh file name can be
        ' generated. The comparison ignores case through ToLower, and a Nothing path would throw
        ' here.
        If strCheminFichierGenere.ToLower.EndsWith(".csv") Then
            strCheminFichierGenere = Path.GetDirectoryName(strCheminFichierGenere)
        End If

        ' An unwritable folder is replaced by the profile's CHEMINREMISES, or by the application
        ' folder when no profile or path is set.
        If Not General.checkDroitsEcritureDossier(strCheminFichierGenere) Then
            If Not (Main.gProfil Is Nothing) AndAlso Not (Main.gProfil.CHEMINREMISES Is Nothing) Then
                strCheminFichierGenere = Main.gProfil.CHEMINREMISES
            Else
                strCheminFichierGenere = Application.StartupPath
            End If
        End If

        ' This prefix table matches the one in bgwValidation_RunWorkerCompleted, so a prefix added
        ' for a new import type must be added in both places.
        Dim prefixeNomFichier As String = String.Empty
        Select Case Me.cboTypeImport.EditValue.ToString
            Case Me.getNomImport(enumTypeImport.Portefeuille__Clients.ToString) : 'Portefeuille
                prefixeNomFichier = "CLIENTS_PORT"
            Case Me.getNomImport(enumTypeImport.Virements__Bénéficiaires.ToString) : 'Virements
                prefixeNomFichier = "BENEF_VIR"
            Case Me.getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires.ToString) : 'Virements Inter.
                prefixeNomFichier = "BENEF_INT"
            Case Me.getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires.ToString) : 'Virements SEPA
                prefixeNomFichier = "BENEF_SCT"
            Case Me.getNomImport(enumTypeImport.Prélèvements__Destinataires.ToString) : 'AVP
                prefixeNomFichier = "DEST_AVP"
            Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires.ToString) : 'SDD
                prefixeNomFichier = "DEST_SDD_B2C"
            Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires.ToString) : 'SDD
                prefixeNomFichier = "DEST_SDD_B2B"
            Case Me.getNomImport(enumTypeImport.Relevés__Ecritures_Comptables.ToString) : 'Relevés : Ecritures Comptables
                prefixeNomFichier = "ECR_REL"
            Case Me.getNomImport(enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs.ToString) : 'Soc et comptes emetteurs
                prefixeNomFichier = "SOC_COMPTES_EMETTEURS"
            Case Me.getNomImport(enumTypeImport.Portefeuille__Clients_et_Effets.ToString) : 'Portefeuille
                prefixeNomFichier = "EFFETS_PORT"
            Case Me.getNomImport(enumTypeImport.Virements__Bénéficiaires_et_Virements.ToString) : 'Virements
                prefixeNomFichier = "VIR_VIR"
            Case Me.getNomImport(enumTypeImport.Virements_Internationaux__Bénéficiaires_et_Virements_Internationaux.ToString) : 'Vir Int
                prefixeNomFichier = "VIR_INT"
            Case Me.getNomImport(enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA.ToString) : 'Vir Sepa
                prefixeNomFichier = "VIR_SCT"
            Case Me.getNomImport(enumTypeImport.Prélèvements__Destinataires_et_Prélèvements.ToString) : 'AVP + PREL
                prefixeNomFichier = "PREL_AVP"
            Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C.ToString) : 'SDD + PRELB2C
                prefixeNomFichier = "PREL_SDD_B2C"
            Case Me.getNomImport(enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B.ToString) : 'SDD + PRELB2B
                prefixeNomFichier = "PREL_SDD_B2B"
            Case Me.getNomImport(enumTypeImport.SEPAmail__Destinataires.ToString) : 'SEPAMail Destinataire
                prefixeNomFichier = "SMR_DEST"
            Case Me.getNomImport(enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement.ToString) : 'SEPAMail DRE
                prefixeNomFichier = "SMR_DRE"
        End Select

        ' Combines folder and generated name, using the same pattern as the save dialog. For
        ' example, folder D with prefix DEST_AVP gives D\DEST_AVP_<date>_<ms><random>.CSV.
        Me.strCheminFichierGenere = IO.Path.Combine(Me.strCheminFichierGenere, prefixeNomFichier & "_" & Date.Now.ToShortDateString.Replace("/", "-") & "_" & Date.Now.Millisecond & (New Random).Next(1000) & ".CSV")
        Me.beCheminFichierDestination.Text = Me.strCheminFichierGenere
    End Sub

    ''' <summary>
    ''' Returns True only if the file can be opened for writing. Any exception, whether access
    ''' denied, a bad path or a locked file, gives False.
    ''' </summary>
    Public Function isWriteable(ByVal strCheminCompletFichier As String) As Boolean
        Try
            ' OpenOrCreate creates a missing file with zero length but does not truncate an
            ' existing one. The Using block closes the stream before the result is returned.
            Using fs As New FileStream(strCheminCompletFichier, FileMode.OpenOrCreate, FileAccess.Write)
                Return fs.CanWrite
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Lets the user pick the target file, starting from the current path split into folder and
    ''' file name.
    ''' </summary>
    Private Sub beCheminFichierDestination_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beCheminFichierDestination.ButtonClick
        ' With no path yet, the dialog starts from the profile's CHEMINREMISES, or from the
        ' application folder when no profile or path is set.
        If IsEmpty(strCheminFichierGenere, True) Then
            strCheminFichierGenere = If((Not Main.gProfil Is Nothing AndAlso Not Main.gProfil.CHEMINREMISES Is Nothing), Main.gProfil.CHEMINREMISES, Application.StartupPath)
        End If

        ' Any exception from the dialog is swallowed, which leaves both the text box and
        ' strCheminFichierGenere unchanged.
        Try
            Using objFolderBrowserDialog As New SaveFileDialog
                objFolderBrowserDialog.Filter = "Fichiers CSV|*.CSV"
                objFolderBrowserDialog.OverwritePrompt = True
                objFolderBrowserDialog.FileName = Path.GetFileName(strCheminFichierGenere)
                objFolderBrowserDialog.InitialDirectory = Path.GetDirectoryName(strCheminFichierGenere)
                objFolderBrowserDialog.Title = "Veuillez indiquer le chemin où sera sauvegardé le fichier d'import"
                ' On Cancel, nothing changes. On OK, the text box and the field are updated
                ' together, keeping them in step.
                If objFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.beCheminFichierDestination.Text() = objFolderBrowserDialog.FileName
                    strCheminFichierGenere = Me.beCheminFichierDestination.Text()
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns an enum name into its combo label: "__" becomes " - ", then each remaining "_" becomes
    ''' a space. For example, Virements_SEPA__Bénéficiaires becomes "Virements SEPA -
    ''' Bénéficiaires".
    ''' </summary>
    Private Function getNomImport(ByVal p1 As String) As String
        Return p1.Replace("__", " - ").Replace("_", " ")
    End Function

    ''' <summary>
    ''' Inverse of getNomImport: " - " is turned back into "__" before single spaces become "_".
    ''' Text that matches no enum name makes Enum.Parse throw ArgumentException.
    ''' </summary>
    Private Function getTypeImport(ByVal p1 As String) As General.enumTypeImport
        Return CType([Enum].Parse(GetType(General.enumTypeImport), p1.Replace(" - ", "__").Replace(" ", "_")), General.enumTypeImport)
    End Function

    ''' <summary>
    ''' Maps each import type to the account format it uses. Non-SEPA client, transfer and
    ''' direct-debit types use RIB; SEPA types and issuing companies use IBAN; SEPAmail types use
    ''' IBAN_QXBAN.
    ''' </summary>
    Public Function getTypeCompte(ByVal t As enumTypeImport) As EnumTypeCompte
        Select Case t
            Case enumTypeImport.Portefeuille__Clients _
                 , enumTypeImport.Portefeuille__Clients_et_Effets _
                 , enumTypeImport.Virements__Bénéficiaires _
                 , enumTypeImport.Virements__Bénéficiaires_et_Virements _
                 , enumTypeImport.Prélèvements__Destinataires _
                 , enumTypeImport.Prélèvements__Destinataires_et_Prélèvements
                Return EnumTypeCompte.RIB
            Case enumTypeImport.Virements_SEPA__Bénéficiaires _
                 , enumTypeImport.Virements_SEPA__Bénéficiaires_et_Virements_SEPA _
                 , enumTypeImport.Prélèvements_SEPA_B2C__Destinataires _
                 , enumTypeImport.Prélèvements_SEPA_B2C__Destinataires_et_Prélèvements_SEPA_B2C _
                 , enumTypeImport.Prélèvements_SEPA_B2B__Destinataires _
                 , enumTypeImport.Prélèvements_SEPA_B2B__Destinataires_et_Prélèvements_SEPA_B2B _
                 , enumTypeImport.Sociétés__Sociétés_et_comptes_émetteurs
                Return EnumTypeCompte.IBAN
            Case enumTypeImport.SEPAmail__Destinataires _
                 , enumTypeImport.SEPAmail__Destinataires_Et_Demandes_De_Reglement
                Return EnumTypeCompte.IBAN_QXBAN
            ' Every type not listed above falls here, including international transfers and
            ' accounting entries, and gets IBAN_BBAN.
            Case Else
                Return EnumTypeCompte.IBAN_BBAN
        End Select
    End Function
End Class
