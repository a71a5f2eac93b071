' Builds the notification e-mail that asks signatories and validators to act on the file selected
' in the transmission grid, then logs that it was sent so that a later resend asks for
' confirmation first. Recipients come from the file's signatory/validator object. The body is
' either built-in text or an RTF template whose placeholders are filled from the selected row,
' using StripRTF and IsRichText. Other helpers print a signature ticket for the focused row, copy
' data rows into a standalone table and decide whether a file may be sent.
' ThreadRemplissageBoiteEnvoi receives a table and file list for the outbox or pending-signature
' view, and its ThreadLoop opens each file, recording the readable ones and retrying a locked one
' once at the end of the list.
Imports ADODB
Imports System.Windows.Forms
Imports System.Drawing

Imports System.Runtime.InteropServices.Marshal

Imports System.Threading
Imports DevExpress.XtraGrid.Views.Base

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports TurboDLL.ParapheurValideur

Partial Module Transmission
    Public Sub TransmissionGenererMailAlerte()
        Dim drDataRow As DataRow 'datarow complet comportant les infomations du dossier
        Dim gvView As GridView = DataGrid1.DatagridRecupererView

        ' Nothing is done unless the grid returns a selected row, so the whole routine is skipped
        ' when no row is selected.
        drDataRow = DataGrid1.DataGridRecupererLigneSelectionnee(gvView)

        If IsNothing(drDataRow) = False Then

            Dim mail As SuiteEntreprise.EMail
            mail = New SuiteEntreprise.EMail(gblnMailDefaut)

            Dim CheminRacine As String = Nothing
            Dim ClassParafOuValideur As ClassParapheurValideur = Nothing

            Dim typeOperation As String

            Dim strDestinatairesRecuperes As String
            ' The type label is inserted into the body text and into the template's TYPE_OPERATION
            ' placeholder.
            typeOperation = drDataRow.Item("TYPE_OPERATION").ToString()
            'Si aucune information n'a été trouvée, récupérer au moins une description
            If typeOperation = Nothing Then
                typeOperation = "type inconnu"
            End If
            strDestinatairesRecuperes = ""
            Dim blnIsFirstMail As Boolean = True

            'si le fichier a déjà été transmis : demander confirmation avant de le renvoyer
            If (TurboDLL.GestionLogs.GestionLog.ExistElementLog(TurboDLL.General.gstrModuleSelectionne, TurboDLL.GestionLogs.CodeActionLog.TEC, TurboDLL.GestionLogs.TypeElementLog.TYP_FIC_LOG, TurboDLL.GestionDesFichiers.CalculHashSHA1Fichier(CStr(drDataRow("CHEMIN_COMPLET")), ""))) Then
                Dim res As MsgBoxResult = Alerte1.AlerteAfficherMessage(6934, "", "", "")
                If res = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            ' This object supplies both address lists used below.
            ClassParafOuValideur = TurboDLL.ContenuFichier.GetAvailableObjParapheurValideur(CStr(drDataRow("CHEMIN_COMPLET")))

            'si c'est un simple parapheur : les destinataires sont les signataires


            'Y acoller les destinataires Valideur en plus des signataires si on est en version TSS (comme pour signature TSS PC SIGN)
            'pour eviter les doublons
            If TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active() Then
                If Not ClassParafOuValideur.MailsSignatairesPossibles Is Nothing Then
                    For Each strMailSignataireSeul As String In ClassParafOuValideur.MailsSignatairesPossibles
                        If blnIsFirstMail = False Then
                            strDestinatairesRecuperes &= ";"
                        Else
                            blnIsFirstMail = False
                        End If
                        strDestinatairesRecuperes &= strMailSignataireSeul
                    Next
                End If
            End If

            ' Validator addresses are appended only if not already present, e.g. signatories
            ' "a@x;b@x" and validators b@x, c@x give "a@x;b@x;c@x".
            If TurboDLL.TSS.IsSuiteActive() AndAlso Not ClassParafOuValideur.MailsValideurPossibles Is Nothing Then
                ' When no signatory was added the split yields a single empty entry, and
                ' blnIsFirstMail is still True, so the first validator gets no leading separator.
                Dim listeDesSignataireWithMail As New List(Of String)(strDestinatairesRecuperes.Split(";"c))
                For Each strMailValideurSeul As String In ClassParafOuValideur.MailsValideurPossibles
                    If listeDesSignataireWithMail.Contains(strMailValideurSeul) = False Then
                        If blnIsFirstMail = False Then
                            strDestinatairesRecuperes &= ";"
                        Else
                            blnIsFirstMail = False
                        End If
                        strDestinatairesRecuperes &= strMailValideurSeul
                    End If
                Next
            End If
            Dim strMailChoixInirIni As String = ""
            Dim messagePourMailParaph As String = String.Empty
            'lecture du Mail_Signataires_Valideurs.rtf pour le corps du mail
            strMailChoixInirIni = General.GBPEuroIni.LireINI("PARAPHEUR", "MailSignataires", "")
            Dim blnCorpsMailIsHardCoded As Boolean = True
            ' The template replaces the built-in text only when the INI value is exactly
            ' "Specifique" and the RTF file exists in the data folder; otherwise the built-in text
            ' is used.
            If strMailChoixInirIni = "Specifique" AndAlso IO.File.Exists(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Mail_Signataires_Valideurs.rtf")) Then blnCorpsMailIsHardCoded = False

            'Permet d'avoir un corps de mail simple
            If blnCorpsMailIsHardCoded Then
                ' gblnMailDefaut selects the format: False gives an HTML body with a launch link,
                ' True gives a plain-text body using %0A line breaks, matching BodyHTML versus
                ' BodyTexte at the end.
                If gblnMailDefaut = False Then
                    'lecture de la registry "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\{2F555874-74A3-4767-A5AD-C01CE1876037}\InstallLocation"
                    CheminRacine = GestionBaseRegistre.LireValue("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\{2F555874-74A3-4767-A5AD-C01CE1876037}", "InstallLocation", False)

                    ' If the install location cannot be read from the registry, a fixed default
                    ' folder is used to build the link.
                    If IsNothing(CheminRacine) Then
                        CheminRacine = "C:\Suite Entreprise v2\"
                    End If

                    ' The requested action depends on which features are on: both active gives
                    ' "signature/validation", signature-book only gives "signature", otherwise
                    ' "validation".
                    messagePourMailParaph = "Madame, Monsieur," &
                                                     "<br><br>" &
                                                     "Nous vous informons qu'un fichier de remise de " & typeOperation & " est en attente de votre " & If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active AndAlso TurboDLL.TSS.IsSuiteActive, "signature/validation", If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active, "signature", "validation")) & "." &
                                                     " <br><a href=""" & System.IO.Path.Combine(CheminRacine, "Suite Entreprise.exe") & """>Cliquer ici pour " & If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active AndAlso TurboDLL.TSS.IsSuiteActive, "signer/valider", If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active, "signer", "valider")) & " ce fichier</a> ou lancer manuellement le logiciel " & TurboDLL.General.gstrNomProduit & ".<br><br>" &
                                                     "Cordialement,<br><br>" &
                                                     TurboDLL.General.gstrNomUtilisateurProfilEnCours
                Else
                    messagePourMailParaph = "Madame, Monsieur, %0A%0A" &
                                                     "Nous vous informons qu'un fichier de remise de " & typeOperation & " est en attente de votre " & If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active AndAlso TurboDLL.TSS.IsSuiteActive, "signature/validation", If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active, "signature", "validation")) & ". %0A" &
                                                     "Lancer manuellement le logiciel " & TurboDLL.General.gstrNomProduit & " pour " & If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active AndAlso TurboDLL.TSS.IsSuiteActive, "signer/valider", If(TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active, "signer", "valider")) & " ce fichier. %0A%0A" &
                                                     "Cordialement, %0A%0A" &
                                                     TurboDLL.General.gstrNomUtilisateurProfilEnCours
                End If
            End If
            'permet de copier le coprs du mail rtf sans les imageas ( avec les <<>> de remplacemnt 
            If Not blnCorpsMailIsHardCoded Then
                Dim corpsDeMailRTF As String = String.Empty
                Using sr As New IO.StreamReader(IO.Path.Combine(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "Mail_Signataires_Valideurs.rtf"))
                    corpsDeMailRTF = sr.ReadToEnd()
                End Using
                Dim text As String
                Try
                    ' The RTF is reduced to plain text before the placeholders are replaced; if
                    ' that fails, a message is shown and neither the mail nor the log entry is
                    ' produced.
                    corpsDeMailRTF = StripRTF(corpsDeMailRTF)
                    text = ""
                Catch ex As Exception
                    MsgBox("Le modèle de mail 'Mail_Signataires_Valideurs.rtf' n'a pas pu être lu : " & ex.Message, MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                ' The two arrays are paired by index: display labels in the template are first
                ' rewritten to column names, e.g. "<< MONTANT TOTAL >>" becomes "<< MONTANT_TOTAL
                ' >>".
                Dim listChampColVues() As String = New String() {"SOCIETE", "BANQUE", "CHEMIN COMPLET FICHIER", "MONTANT TOTAL", "NOM FICHIER", "RIB/IBAN", "INTITULE DU COMPTE", "TYPE_OPERATION"}
                Dim listChampColSeuls() As String = New String() {"SOCIETE", "BANQUE", "CHEMIN_COMPLET", "MONTANT_TOTAL", "NOM_FICHIER", "RIB", "LIBELLE", "TYPE_OPERATION"}
                Dim indexBalise As Integer
                For indexBalise = 0 To listChampColVues.Length - 1
                    ' Matching is literal, so a placeholder must have exactly one space after "<<"
                    ' and before ">>" to be recognised.
                    corpsDeMailRTF = corpsDeMailRTF.Replace("<< " & listChampColVues(indexBalise) & " >>", "<< " & listChampColSeuls(indexBalise) & " >>")
                Next

                ' remplacement des variables en fonction de la colonnes du tableau gerant les transmission ( GRID )
                For indexBalise = 0 To listChampColSeuls.Length - 1
                    Dim balise As String = listChampColSeuls(indexBalise)
                    ' Each column-name placeholder is then replaced by that column's value in the
                    ' selected row, so every name in listChampColSeuls must exist as a column of
                    ' the row.
                    Dim valeurDeLabalise As String = TurboDLL.General.TransformeCStr(drDataRow.Item(balise), False, True)
                    corpsDeMailRTF = corpsDeMailRTF.Replace("<< " & listChampColSeuls(indexBalise) & " >>", valeurDeLabalise)
                Next
                messagePourMailParaph = corpsDeMailRTF
            End If


            ' Recipients and subject are the same in both branches; only the subject conversion
            ' and the body property differ.
            If gblnMailDefaut = False Then
                mail.Destinataire = strDestinatairesRecuperes
                mail.Sujet = "Votre signature est requise pour le fichier : " & drDataRow.Item("NOM_FICHIER").ToString

                mail.BodyHTML = messagePourMailParaph

            Else
                mail.Destinataire = strDestinatairesRecuperes
                mail.Sujet = "Votre signature est requise pour le fichier : " & TurboDLL.General.TransformeCStr(drDataRow.Item("NOM_FICHIER"), False, True)

                mail.BodyTexte = messagePourMailParaph
            End If
            ' The log entry is written after Generer, keyed on the file path, which is what the
            ' hash check above looks for on the next run.
            mail.Generer()
            'si on génère le mail lié au parapheur alors on met à jour les flags : ajout du log Mail envoyé
            TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.gstrModuleSelectionne, TurboDLL.GestionLogs.CodeActionLog.TEC, TurboDLL.GestionLogs.TypeElementLog.TYP_FIC_LOG, CType(drDataRow.Item("CHEMIN_COMPLET"), String), True, Nothing, True, Nothing, Nothing, Nothing, True, Nothing, Nothing)
        End If 'fin du test pas SEULEMENt  ligne mais VRAIe sélectionnée sur le grid
    End Sub


#Region "Récupération du corpsd du mail à partir du fichier Rtf Générique *(Mail_Signataires_Valideurs.rtf)"
    ''' <summary>
    ''' Returns plain text for RTF input, by loading it into a RichTextBox and reading its Text, and
    ''' returns any other input unchanged.
    ''' </summary>
    Public Function StripRTF(ByVal rtfString As String) As String


        Dim myText As String = rtfString
        Try
            If IsRichText(rtfString) Then


                Using rtb As New RichTextBox
                    rtb.Rtf = rtfString
                    myText = rtb.Text
                End Using

            Else
                myText = rtfString

            End If
        Catch
            ' Errors are rethrown unchanged so the caller can report a template that cannot be
            ' read.
            Throw
        End Try
        Return myText

    End Function
    Public Function IsRichText(ByVal testString As String) As Boolean

        ' Input counts as RTF only when, after trimming, it begins with the RTF header; Nothing
        ' returns False.
        If testString IsNot Nothing AndAlso testString.Trim.StartsWith("{\rtf") Then Return True
        Return False

    End Function
#End Region


    Public Sub TransmissionGenererTicketSignature()

        ' The ticket report is only created when the focused row of the outbox view has a
        ' CHEMIN_COMPLET value.
        If IsNothing(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET")) = False Then
            Impression.CreerReportDocumentPARAPH_TICKET_SIGNATURE()
        End If

    End Sub

    ''' <summary>
    ''' Copies the given rows into a new table with the same columns as the first row's table, so
    ''' the result is detached from the source table.
    ''' </summary>
    Public Function TransmissionFromListeDeDataRowToDataTable(ByRef drDataRow() As DataRow) As DataTable
        Dim dtDataTable As New DataTable
        ' An empty array returns an empty table with no columns.
        If drDataRow.Length > 0 Then
            dtDataTable.BeginLoadData()
            dtDataTable = drDataRow(0).Table.Clone

            For Each dr As DataRow In drDataRow
                ' ItemArray copies the values, so the added rows are new rows of the cloned table,
                ' not the source rows.
                dtDataTable.Rows.Add(dr.ItemArray)
            Next

            dtDataTable.EndLoadData()
        End If
        Return dtDataTable

    End Function

    ''' <summary>
    ''' Fonction de vérification de la possibilité d'envoie du fichier suivant sa taille et son type.
    ''' </summary>
    ''' <param name="strCheminFichierComplet">Chemin d'accès du fichier à traiter</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function isFichierEnvoyable(ByVal strCheminFichierComplet As String) As Boolean
        Dim blnRetvalue As Boolean = True
        Dim ParaphOuValideur = New ClassParapheurValideur(strCheminFichierComplet, Nothing)
        ' With the TSS serial and the suite active, the file is refused unless its flow state is
        ' SigAutorise or ContFichierNonOpt; the content check below is then skipped.
        If (TurboDLL.AccesModules.AccesModule.NumeroSerie.TSS AndAlso TurboDLL.TSS.IsSuiteActive()) AndAlso Not ParaphOuValideur.FluxValide = TurboDLL.ParapheurValideur.EtatValidationFlux.SigAutorise AndAlso Not ParaphOuValideur.FluxValide = TurboDLL.ParapheurValideur.EtatValidationFlux.ContFichierNonOpt Then
            blnRetvalue = False
        End If
        If blnRetvalue Then
            ' In every other case the answer comes from whether the file content matches the
            ' configured implementation parameters.
            blnRetvalue = ParaphOuValideur.Contenu_fichier.isFichierCorresponParametreImplementation
        End If

        Return blnRetvalue
    End Function

    ''' <summary>
    ''' Fonction permettant de visualiser le contenu d'un datarow en debug
    ''' </summary>
    ''' <param name="dr"></param>
    ''' <remarks></remarks>
    Public Sub VisuDataRow_DEBUG(dr As DataRow)

    End Sub

    ''' <summary>
    ''' Fonction permettant de visualiser le contenu d'un datarowview en debug
    ''' </summary>
    ''' <param name="drv"></param>
    ''' <remarks></remarks>
    Public Sub VisuDataRow_DEBUG(drv As DataRowView)

    End Sub

    ''' <summary>
    ''' Fonction permettant de visualiser le contenu d'un tableau de datarow en debug
    ''' </summary>
    ''' <param name="drList"></param>
    ''' <remarks></remarks>
    Public Sub VisuDataRow_DEBUG(drList As DataRow())

    End Sub

    ''' <summary>
    ''' Fonction permettant de visualiser le contenu d'un datatable en debug
    ''' </summary>
    ''' <param name="dtTable"></param>
    ''' <remarks></remarks>
    Public Sub VisuDataRow_DEBUG(dtTable As DataTable, Optional ColonneOnTop As Boolean = False)

    End Sub

    ''' <summary>
    ''' Fonction permettant de visualiser le contenu d'un dataview en debug
    ''' </summary>
    ''' <param name="dvTable"></param>
    ''' <remarks></remarks>
    Public Sub VisuDataRow_DEBUG(dvTable As DataView)

    End Sub

    Partial Public Class ThreadRemplissageBoiteEnvoi
        ''' <summary>
        ''' Receives the table passed to the constructor; it stays Nothing when the constructor
        ''' exits early.
        ''' </summary>
        Public dtTableTraitee As DataTable
        ''' <summary>
        ''' Collects each file that could be opened without error during ThreadLoop.
        ''' </summary>
        Public listOfFileDone As New List(Of String)
        ''' <summary>
        ''' ThreadLoop may reorder this list when a file is locked.
        ''' </summary>
        Public listFile As New List(Of String)
        Public cible As DataGrid1.ModuleCible = DataGrid1.ModuleCible.Parapheur

        ''' <summary>
        ''' The table and list are only kept when the target matches the selected node, BoiteEnvoi
        ''' with the outbox node or Parapheur with the pending-files node; otherwise the object
        ''' keeps an empty list and ThreadLoop does nothing.
        ''' </summary>
        Sub New(ByRef dtPP As DataTable, ByVal lstFilePP As List(Of String), _
        ByVal ciblePP As DataGrid1.ModuleCible)
            cible = ciblePP
            If cible <> DataGrid1.ModuleCible.BoiteEnvoi OrElse _
               gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
                If cible <> DataGrid1.ModuleCible.Parapheur OrElse _
                    gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE Then Exit Sub
            End If
            dtTableTraitee = dtPP
            listFile = lstFilePP
        End Sub


        ''' <summary>
        ''' Processes listFile in order, rechecking the node each time so the loop stops as soon as
        ''' the user leaves the matching view.
        ''' </summary>
        Sub ThreadLoop()
            Try
                Dim lstRecursiveLoop As New List(Of String)
                For index As Integer = 0 To listFile.Count - 1
                    Dim item As String = listFile(index)
                    Try

                        If cible <> DataGrid1.ModuleCible.BoiteEnvoi OrElse _
                    gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI Then
                            If cible <> DataGrid1.ModuleCible.Parapheur OrElse _
                                gstrNoeudSelectionne <> TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE Then Exit Sub
                        End If

                        ' Backup and signature files are skipped and are never added to
                        ' listOfFileDone.
                        If UCase(IO.Path.GetExtension(item)) <> ".BAK" AndAlso UCase(IO.Path.GetExtension(item)) <> ".SIG" Then
                            Try
                                ' Reading the file content is only used as a readability test; the
                                ' object itself is not kept.
                                Dim contenuFichier As New TurboDLL.CLSContenuFichier(item, False, False, False)
                                listOfFileDone.Add(item)
                            Catch fnfInner As System.IO.FileNotFoundException
                                ' A missing file is passed to the outer handler, which shows a
                                ' warning and moves on to the next file.
                                Throw
                            Catch ioe As System.IO.IOException
                                ' A locked file is swapped with the last entry and the index
                                ' stepped back, so the swapped-in file is handled next and the
                                ' locked one is retried at the end, e.g. [A,B,C] with A locked
                                ' becomes [C,B,A]; lstRecursiveLoop allows this only once per
                                ' file.
                                If index <> listFile.Count - 1 AndAlso Not lstRecursiveLoop.Contains(item) Then
                                    listFile(index) = listFile(listFile.Count - 1)
                                    listFile(listFile.Count - 1) = item
                                    index -= 1
                                    lstRecursiveLoop.Add(item)
                                End If

                            End Try

                        End If

                    Catch fnfE As System.IO.FileNotFoundException
                        gfrmMainForm.ShowModalMsgBoxDialog(New ClsModalMsgBox("Le dossier suivant '" & item & "' est introuvable", "Attention !", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1))
                    End Try
                Next
            Catch ex As Exception
                ' Any other error ends the loop and disposes the received table.
                If dtTableTraitee IsNot Nothing Then dtTableTraitee.Dispose()
                Try
                    ' ResetAbort cancels a pending thread abort so the thread can end normally; it
                    ' throws when no abort is pending, hence the empty catch.
                    Threading.Thread.ResetAbort()
                Catch
                End Try
                Exit Sub
            End Try
        End Sub
    End Class

End Module
