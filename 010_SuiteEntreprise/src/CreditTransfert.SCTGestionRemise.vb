' Checks the transfers shown in the grid and then builds, appends to or replaces a SEPA
' credit-transfer XML file in the pain.001.001.02 format. SCTTestAvantRemiseSCTGroupes runs the
' pre-checks and stops at the first failure. SCTGestionRemise settles any clash with an existing
' file, then hands the transfers to SCTCreerRemise. SCTCreerRemise groups the transfers by
' execution date into payment-information blocks, rebuilds the header totals through
' RemplirGroupHeader and serializes the document. Both entry points share the module globals
' gstrNomFichierRemise, gstrCheminFichierRemiseCreee and blnNeedControleCoherenceBicIban. After a
' successful write the file is checked against the XSD, and it may be offered for a BIC/IBAN
' review and split by an external converter.
Imports SuiteEntreprise.ADODB

Imports System.Security.Cryptography.X509Certificates

Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Partial Module CreditTransfert

    ''' <summary>
    ''' Each check shows an alert and returns False at the first failure, in this order: non-EEE
    ''' beneficiaries without an address, an empty list, an empty CT_REF_ID, a malformed BIC, a BIC
    ''' missing from the SEPA list, and an unknown beneficiary reference.
    ''' </summary>
    Public Function SCTTestAvantRemiseSCTGroupes() As Boolean
        Dim i As Integer
        Dim flgOK As Boolean
        Dim k As Integer
        Dim Count As Integer = 0
        Dim strChaine As String
        Dim TestOK As Boolean
        Dim objTable As New DataTable
        Dim objTableAControler1 As New DataTable
        Dim tb_reperes As New DataTable
        Dim dv_reperes As DataView
        Dim objRow As DataRow
        Dim nBicRow As Integer
        Dim blnCoherence As Boolean
        Dim blnCoherencePays As Boolean
        Dim dvBicIban As DataView
        Dim strSql As String
        Dim strErr As String
        Dim strValBic As String
        Dim tbCptBic As DataTable
        Dim strValPays As String
        Dim FirstRowTableau As Boolean
        Dim strPays As String
        Dim strAdress As String
        Dim strAdress1 As String
        Dim strAdress2 As String

        ' Cleared here so that only a flag set after this point counts.
        blnNeedControleCoherenceBicIban = False

        ' The default is True, and the function ends through Exit Function, so True is returned
        ' when every check passes.
        SCTTestAvantRemiseSCTGroupes = True

        Dim iLoop As Integer

        i = 0

        objTable = DataGrid1.DataGridRecupererTable()

        ' The deletions below work on a copy, so the grid's own table keeps its zero-amount rows.
        objTableAControler1 = objTable.Copy()

        'WARNING: On supprime tous les virements de montant nuls. Car il semblerait que le fichier SEPA envoyé par SwedBank contient des virements de montant nuls
        Dim intLastRow As Integer = objTableAControler1.Rows.Count - 1
        ' Delete plus AcceptChanges removes the row at once, so the index steps back to revisit
        ' the row that shifted into its place. The For bound was evaluated only once, so the
        ' explicit comparison with intLastRow stops the loop at the shrunken end. Example with
        ' amounts [0, 5, 0]: row 0 is deleted and iLoop returns to 0, where 5 is kept; then index
        ' 1 is deleted and intLastRow becomes 0, which equals iLoop, so the loop exits leaving
        ' [5].
        For iLoop = 0 To intLastRow
            If CDbl(objTableAControler1.Rows(iLoop).Item("CT_MONTANT")) = 0 Then
                objTableAControler1.Rows(iLoop).Delete()
                objTableAControler1.AcceptChanges()
                iLoop = iLoop - 1
                intLastRow = intLastRow - 1
            End If

            If intLastRow = iLoop Then
                Exit For
            End If
        Next

        strAdress1 = ""
        strAdress2 = ""
        For Each objRow In objTableAControler1.Rows

            ' A beneficiary bank outside the EEE needs at least one non-blank address line; alert
            ' 53072 names the beneficiary.
            If Not TurboDLL.General.isPaysEEE(objRow.Item("CT_BQE_CODEPAYS")) Then
                strAdress1 = ""
                strAdress2 = ""
                If Not IsDBNull(objRow.Item("CT_AD1")) Then strAdress1 = objRow.Item("CT_AD1")
                If Not IsDBNull(objRow.Item("CT_AD2")) Then strAdress2 = objRow.Item("CT_AD2")

                If TurboDLL.General.IsEmpty(strAdress1.Trim, True) AndAlso TurboDLL.General.IsEmpty(strAdress2.Trim, True) Then
                    Alerte1.AlerteAfficherMessage(53072, objRow.Item("CT_RS"), "", "")
                    Return False
                End If
            End If


        Next

        'Verification que si tout les lignes sont décochè, il y a des lignes à traiter', sinon on ne remet pas
        If objTableAControler1.Rows.Count <= 0 Then
            ' Reached when the grid was empty or every transfer had a zero amount.
            Alerte1.AlerteAfficherMessage(8423, "", "", "")
            Return False
        End If


        ' Loads the SCT BIC reference list. The scheme is compared in its Crypter form, and only
        ' rows whose DATE_VALIDITE is today or earlier are kept.
        strSql = "SELECT * FROM LISTE_BIC_SEPA WHERE SCHEME ='" & TurboDLL.General.Crypter("SCT") & "' AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
        tbCptBic = New DataTable
        tbCptBic = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSql, TurboDLL.BaseDeDonnees.ListeBDD.BPBICSEPA, True, Nothing, -1, Nothing, Nothing)

        dvBicIban = Nothing
        If Not tbCptBic Is Nothing Then
            ' Sorting on CODE_BIC allows Find. Because the stored codes are in Crypter form, every
            ' lookup key is passed through Crypter too. When no table comes back, the list check
            ' is skipped.
            dvBicIban = New DataView(tbCptBic) 'copy of table
            dvBicIban.Sort = "CODE_BIC"
        End If


        'Verif du SwiftAdresse
        For iLoop = 0 To intLastRow

            '===> Controle de forme du champ CT_REF_ID
            If objTableAControler1.Rows(iLoop)("CT_REF_ID") Is DBNull.Value OrElse objTableAControler1.Rows(iLoop)("CT_REF_ID").ToString.Trim = "" Then
                Alerte1.AlerteAfficherMessage(88198, "", "", "")
                Return False
            End If

            '===> Controle de la forme du BIC
            If Not GeneralControlerBIC(objTableAControler1.Rows(iLoop).Item("CT_BQE_BIC")) Then
                Alerte1.AlerteAfficherMessage(8843, TurboDLL.General.Traduire("Bénéficaire") + " : " + objTableAControler1.Rows(iLoop).Item("CT_RS").ToString + " - " + TurboDLL.General.Traduire("Montant") + " : " + TurboDLL.General.FormaterMontant(objTableAControler1.Rows(iLoop).Item("CT_MONTANT"), 2) + " EUR", "", "")
                Return False
            End If

            'Nouveau control avec la table de cohérence
            If dvBicIban IsNot Nothing Then
                ' An exact match passes. If there is no exact match, an 8-character BIC is
                ' rejected outright. An 11-character BIC gets a second lookup on its first 8
                ' characters, so a branch code passes when its head-office code is listed. Only
                ' lengths 8 and 11 can reach alert 8844.
                If dvBicIban.Find(TurboDLL.General.Crypter(objTableAControler1.Rows(iLoop).Item("CT_BQE_BIC"))) < 0 Then
                    If Len(objTableAControler1.Rows(iLoop).Item("CT_BQE_BIC")) = 8 OrElse (Len(objTableAControler1.Rows(iLoop).Item("CT_BQE_BIC")) = 11 AndAlso dvBicIban.Find(TurboDLL.General.Crypter(General.GeneralSubstring(objTableAControler1.Rows(iLoop).Item("CT_BQE_BIC"), 0, 8))) < 0) Then

                        Alerte1.AlerteAfficherMessage(8844, TurboDLL.General.Traduire("Bénéficaire") + " : " + objTableAControler1.Rows(iLoop).Item("CT_RS").ToString + " - " + TurboDLL.General.Traduire("Montant") + " : " + TurboDLL.General.FormaterMontant(objTableAControler1.Rows(iLoop).Item("CT_MONTANT"), 2) + " EUR", "", "")
                        Return False
                    End If
                End If
            End If
        Next

        'Test Alerte 8123 si CT_REPERE ne correspond pas
        k = 0
        FirstRowTableau = True
        ' Each beneficiary is identified by the triple of beneficiary id, DOB_CODE and reference.
        strChaine = "SELECT ID_BENEF, DOB_CODE, BENEF_REPERE FROM REPERE_BENEFICIAIRE;"
        tb_reperes = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strChaine, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

        dv_reperes = New DataView(tb_reperes)
        ' The sort columns match the order of arrRowFilter, which is what DataView.Find with a key
        ' array needs.
        dv_reperes.Sort = "ID_BENEF, DOB_CODE, BENEF_REPERE"

        Dim arrRowFilter(2) As Object

        ' This loop walks objTable, the untouched grid table, so zero-amount rows must also have a
        ' known reference.
        For i = 0 To objTable.Rows.Count - 1
            arrRowFilter(0) = objTable.Rows(i).Item("ID_BENEF")
            arrRowFilter(1) = objTable.Rows(i).Item("DOB_CODE")
            arrRowFilter(2) = objTable.Rows(i).Item("CT_REPERE")

            nBicRow = dv_reperes.Find(arrRowFilter)
            If nBicRow < 0 Then
                Alerte1.AlerteAfficherMessage(8123, "", "", "")
                Return False
            End If
        Next

        ' Leaves with the True set at entry.
        Exit Function
    End Function

    ''' <summary>
    ''' Returns True only when SCTCreerRemise wrote the file. blnAnnulation is set True when the
    ''' user cancels the file-conflict dialog. An empty company row does nothing and returns False.
    ''' </summary>
    Public Function SCTGestionRemise(ByVal TableATraiter As DataTable, ByVal objDonneesSociete As DataRow, Optional ByVal strReferenceRemise As String = Nothing, Optional ByVal blnAddPieceJointe As Boolean = False, Optional ByVal strPathPieceJointe As String = Nothing, Optional ByVal strCommentairePieceJointe As String = Nothing, Optional ByRef blnAnnulation As Boolean = False,
                                     Optional ByVal intBatchBooking As Integer = -1, Optional ByVal strCategoryPurpose As String = "", Optional ByVal strHighPriority As String = "", Optional ByVal DecouperEnMonoOperation As Boolean = False) As Boolean

        blnNeedControleCoherenceBicIban = False

        Dim tbDonneesEntetes As New DataTable
        Dim blnCreationDocumentOK As Boolean = False

        Dim strXMLEncoding As String
        Dim strXMLSchemaURI As String
        Dim strMessageAlerte As String

        'On créée un seul pain_001 pour toutes les remises (contrairement au SDD).
        'L'objet Document est passé en paramêtre à SCTCreerRemise.
        Dim objDoc As SCT.Document = Nothing

        If Not objDonneesSociete.ItemArray.Length = 0 Then
            ' The remittance name comes from DOS_NOMFIC plus ".SCT". SCTCreerRemise reads this
            ' global to build its write path.
            gstrNomFichierRemise = objDonneesSociete("DOS_NOMFIC").ToString() + ".SCT"

            Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
            gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise()

            ' For an existing file the conflict form returns "ADD", "DELETE", "CREATE" or Nothing.
            ' In automatic mode the form is not shown, but its choice is still read.
            If FichierRemise.TestFichierExist Then
                Dim ActionOK As String
                'Suite à la demande TT-00579

                ActionOK = Nothing
                Using frmConflictFile As New FormConflitCreationRemise(gstrNomFichierRemise, True)
                    If Not frmConflictFile.IsAuto Then frmConflictFile.ShowDialog()
                    ActionOK = frmConflictFile.ChoixRemise
                    ' CREATE replaces the global name; the final Else branch then builds a new
                    ' file object for that name.
                    If ActionOK = "CREATE" Then gstrNomFichierRemise = frmConflictFile.NouveauNomFichier
                End Using
                'End Suite

                If ActionOK Is Nothing Then
                    ' Nothing means the user cancelled.
                    blnAnnulation = True
                    Return False
                ElseIf ActionOK = "ADD" Then

                    Dim strCheminFichier As String

                    strCheminFichier = TurboDLL.General.gstrCheminRemises & "\" & gstrNomFichierRemise
                    strMessageAlerte = Nothing
                    ' In ADD mode the existing file is read back so that its payment blocks are
                    ' kept and the new ones are appended after them.
                    objDoc = DeserialiserXMLCreditTransfert(FichierRemise, strCheminFichier, strMessageAlerte)
                    If objDoc Is Nothing Then
                        ''Ancien bricolage pour palier un bug dans les fichiers créés au début de SE3, on supprime le fichier et on recrée
                        If Alerte1.AlerteAfficherMessage(6930, FichierRemise.RecupererCheminFichierRemise(), "", "") = MsgBoxResult.Yes Then
                            FichierRemise.SupprimeFichier()
                            FichierRemise.CreerFichier()
                            ' No existing document is passed, so SCTCreerRemise starts a fresh
                            ' document in the recreated file.
                            blnCreationDocumentOK = SCTCreerRemise(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, , intBatchBooking, strCategoryPurpose, strHighPriority)
                            'Si la création du document est OK, on ajoute le PJ
                            If blnCreationDocumentOK Then
                                ' The attachment is added only after the remittance file was
                                ' written successfully, in every branch.
                                If blnAddPieceJointe = True Then
                                    'on ajoute la pièce jointe une fois la remise créée
                                    TurboDLL.TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                                End If
                            End If
                            'FIN Bricolage
                        Else
                            Exit Function
                        End If
                    Else
                        ' Passing objDoc switches SCTCreerRemise into append mode.
                        blnCreationDocumentOK = SCTCreerRemise(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, objDoc, intBatchBooking, strCategoryPurpose, strHighPriority)

                        'Si la création du document est OK, on ajoute le PJ
                        If blnCreationDocumentOK Then
                            If blnAddPieceJointe = True Then
                                'on ajoute la pièce jointe une fois la remise créée
                                TurboDLL.TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        End If
                    End If
                ElseIf ActionOK = "DELETE" Then
                    ' DELETE builds a new document without the old one. The StreamWriter in
                    ' SCTCreerRemise opens with append False, so the old content is overwritten.
                    blnCreationDocumentOK = SCTCreerRemise(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, , intBatchBooking, strCategoryPurpose, strHighPriority)

                    'Si la création du document est OK, on ajoute le PJ
                    If blnCreationDocumentOK Then
                        If blnAddPieceJointe = True Then
                            'on ajoute la pièce jointe une fois la remise créée
                            TurboDLL.TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                Else
                    ' Reached for CREATE; the path global is refreshed so that later steps see the
                    ' renamed file.
                    FichierRemise = New TurboDLL.GestionDesFichiers.GestionFichier(TurboDLL.General.gstrCheminRemises, gstrNomFichierRemise)
                    gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise()
                    FichierRemise.CreerFichier()
                    blnCreationDocumentOK = SCTCreerRemise(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, , intBatchBooking, strCategoryPurpose, strHighPriority)

                    'Si la création du document est OK, on ajoute le PJ
                    If blnCreationDocumentOK Then
                        If blnAddPieceJointe = True Then
                            'on ajoute la pièce jointe une fois la remise créée
                            TurboDLL.TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If
                End If
            Else
                ' No file exists yet, so it is created before the document is written.
                FichierRemise.CreerFichier()
                blnCreationDocumentOK = SCTCreerRemise(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, , intBatchBooking, strCategoryPurpose, strHighPriority)

                'Si la création du document est OK, on ajoute le PJ
                If blnCreationDocumentOK Then
                    If blnAddPieceJointe = True Then
                        'on ajoute la pièce jointe une fois la remise créée
                        TurboDLL.TSS.AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If
                End If
            End If
        End If


        'Controle XSD
        If blnCreationDocumentOK Then
            Dim strCodeISOMessage As String

            ' The schema is read from the application folder; the namespace URN is the one the
            ' serializer's document is checked against.
            strXMLSchemaURI = My.Application.Info.DirectoryPath + "\pain.001.001.02.xsd"
            strXMLEncoding = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"

            strMessageAlerte = Nothing

            ' The outcome of validation does not change the value this function returns.
            ValiderXML_SCT(TurboDLL.General.gstrCheminRemises & "\" & gstrNomFichierRemise, strXMLSchemaURI, strXMLEncoding, True, strMessageAlerte)

            ' The review form opens only when blnNeedControleCoherenceBicIban was set after the
            ' reset at entry and the user answers Yes to alert 696703.
            If blnCreationDocumentOK AndAlso blnNeedControleCoherenceBicIban AndAlso Alerte1.AlerteAfficherMessage(696703, "", "", "") = MsgBoxResult.Yes Then
                Using frm As New FormControleCoherenceBicIban("SCT")
                    frm.ShowDialog()
                End Using
            End If

            'moved from TurboFcv to here: decoupe fichier en sous remises
            If blnCreationDocumentOK AndAlso DecouperEnMonoOperation Then
                ' Lets pending window messages run before the external converter is launched.
                System.Windows.Forms.Application.DoEvents()
                Dim strSourceFileName As String
                strSourceFileName = TurboDLL.General.gstrCheminRemises + "\" + gstrNomFichierRemise
                Dim strCmdLine As String
                ' Passes the quoted file path, the quoted current profile name and the
                ' /monooperation switch.
                strCmdLine = "/filetocut=" + Chr(34) + strSourceFileName + Chr(34) + " " +
                             "/profil=" + Chr(34) + TurboDLL.General.gstrNomUtilisateurProfilEnCours + Chr(34) + " " +
                             "/monooperation"
                LancerProcessus(System.IO.Path.GetDirectoryName(Application.ExecutablePath) + "\TurboFileConverter.exe", gfrmMainForm, strCmdLine)

                Dim strDestFirstFileName As String
                ' The first split file adds "__0001" before the extension, so "X.SCT" becomes
                ' "X__0001.SCT". When it exists, the created-file global points to it instead of
                ' the source.
                strDestFirstFileName = System.IO.Path.GetDirectoryName(strSourceFileName) + "\" + System.IO.Path.GetFileNameWithoutExtension(strSourceFileName) + "__0001" + System.IO.Path.GetExtension(strSourceFileName)

                If System.IO.File.Exists(strDestFirstFileName) Then
                    gstrCheminFichierRemiseCreee = strDestFirstFileName
                End If

                Dim objFile As System.IO.FileInfo
                Dim strFichier As String
                Dim iFile As Integer = 0
                ' Logs each split file in sequence from __0001 and stops at the first missing
                ' number or after 100 files.
                Do While iFile < 100
                    iFile += 1
                    ' The number is padded with '0' characters to four digits, so 7 becomes
                    ' "__0007".
                    strFichier = System.IO.Path.GetDirectoryName(strSourceFileName) + "\" + System.IO.Path.GetFileNameWithoutExtension(strSourceFileName) + "__" + iFile.ToString.PadLeft(4, Chr(48)) + System.IO.Path.GetExtension(strSourceFileName)
                    If System.IO.File.Exists(strFichier) Then
                        TurboDLL.GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Virement SEPA"), _
                                 "1", _
                                 "96", _
                                 "96", _
                                 True, _
                                 Nothing, _
                                 True, Nothing, Nothing, _
                                 TurboDLL.General.Traduire("Le fichier") + " """ + strFichier + """ " + TurboDLL.General.Traduire("a été créé par") + " " + TurboDLL.General.gstrNomUtilisateurProfilEnCours, _
                                 True, Nothing, Nothing)
                    Else
                        Exit Do
                    End If
                Loop

            End If
        End If

        Return blnCreationDocumentOK
    End Function

    ''' <summary>
    ''' Returns False after any exception. On failure, a newly created file is deleted, while in
    ''' append mode the backup is restored once the writer had been opened. The RECT_REF_ID column
    ''' of objTableVir is updated in place.
    ''' </summary>
    Public Function SCTCreerRemise(ByRef FichierRemise As TurboDLL.GestionDesFichiers.GestionFichier, ByVal objTableVir As DataTable, ByVal objDonneesEntete As DataRow, ByVal strRefRemise As String,
        Optional ByVal docCreditTransfertExistant As SCT.Document = Nothing, Optional ByVal intBatchBooking As Integer = -1, Optional ByVal strCategoryPurpose As String = "", Optional ByVal strHighPriority As String = "") As Boolean
        Dim blnAjout As Boolean = False
        Dim blnRet As Boolean = True
        Dim i As Date
        Dim NbrVirement As Integer
        Dim Count As Integer

        Dim Count2 As Integer

        Dim nbOC As Integer
        Dim dupa As Integer

        Dim strErr As String = ""
        Dim objRow As DataRow
        Dim FileToCreate As DataTable


        Dim objTableSource As System.Data.DataTable

        Dim PmntInf() As SCT.PaymentInstructionInformation1 = Nothing
        Dim NbrOFPmtInf As Integer = 0
        Dim NbrWaitingID As Integer = 0

        Dim MySerializer As XmlSerializer = Nothing
        Dim w As TextWriter = Nothing

        Dim MontantCtrl As Decimal = 0
        Dim NbTx As Integer = 0

        Dim intNumIterationExecution As Integer = 0

        Dim strMessageID As String = ""

        Dim objDocument As New SCT.Document
        Dim objPain00100102 As New SCT.pain00100102


        Try
            Dim arrObjOrderDate() As Date = Nothing

            ' First let's make an array of Order[Date]
            Dim dataVueVirements = New DataView(objTableVir)
            ' Sorting by date means each distinct date can be detected by comparing it with the
            ' last one kept. For example, D1, D1, D2 gives [D1, D2], which is one payment block
            ' per date.
            dataVueVirements.Sort = "CT_EXECUTION"
            For Count = 0 To dataVueVirements.Count - 1


                If arrObjOrderDate Is Nothing Then
                    ReDim Preserve arrObjOrderDate(0)
                    arrObjOrderDate(arrObjOrderDate.Length - 1) = dataVueVirements.Item(Count).Item("CT_EXECUTION")
                ElseIf DirectCast(dataVueVirements.Item(Count).Item("CT_EXECUTION"), Date) <> arrObjOrderDate(arrObjOrderDate.Length - 1) Then
                    ReDim Preserve arrObjOrderDate(arrObjOrderDate.Length)
                    arrObjOrderDate(arrObjOrderDate.Length - 1) = dataVueVirements.Item(Count).Item("CT_EXECUTION")
                End If

            Next
            ' With an empty table the array stays Nothing, so reading Length throws and the Catch
            ' reports a failure.
            NbrOFPmtInf = arrObjOrderDate.Length

            'liste des Payment Information Id déja renseignés (pour permettre l'ajout d'une remise existante)
            Dim listePaymentInformationId = New List(Of String)
            ' The existing block ids are collected so that new ids never repeat them. The existing
            ' message id is kept as well.
            If Not docCreditTransfertExistant Is Nothing Then
                'si docCreditTransfertExistant n'est pas null, on est en mode ajout
                For Each info As SCT.PaymentInstructionInformation1 In docCreditTransfertExistant.pain00100102.PmtInf
                    listePaymentInformationId.Add(info.PmtInfId)
                Next
                blnAjout = True
                objDocument = docCreditTransfertExistant 'pour l'ajout, on a déja un document sauvegardé

                objPain00100102 = objDocument.pain00100102
                ' The new blocks start after the existing ones, so NbrWaitingID acts as the
                ' offset.
                NbrWaitingID = objPain00100102.PmtInf.Length
                PmntInf = objPain00100102.PmtInf
                intNumIterationExecution = NbrWaitingID
                strMessageID = objPain00100102.GrpHdr.MsgId
            End If

            objDocument.pain00100102 = objPain00100102
            ' ReDim Preserve keeps the existing blocks. For example, 2 existing blocks plus 3
            ' dates gives indices 0 to 4, and the new blocks fill 2 to 4.
            ReDim Preserve PmntInf(0 To NbrWaitingID + NbrOFPmtInf - 1)
            objPain00100102.PmtInf = PmntInf

            'Recréation de l'objet objGroupHeader
            Dim objGroupHeader As New SCT.GroupHeader1
            ' The header is always rebuilt, because its count and sum must cover both the old and
            ' the new blocks.
            objPain00100102.GrpHdr = objGroupHeader

            ' The counter runs across all dates, so each new block gets its own suffix.
            Dim iCtrRefId As Integer = 1

            For Count2 = NbrWaitingID To NbrWaitingID + NbrOFPmtInf - 1
                i = arrObjOrderDate(Count2 - NbrWaitingID)
                Dim rCTREFID As String
                rCTREFID = strRefRemise
                ' The id is the first 29 characters of the reference, a space and a 5-digit
                ' counter, at most 35 characters. The loop skips ids already in the file: for
                ' "REM", "REM 00001" moves on to "REM 00002" if it exists.
                Do
                    rCTREFID = Left(strRefRemise, 29)
                    rCTREFID = rCTREFID & " " & iCtrRefId.ToString.PadLeft(5, Chr(48))
                    iCtrRefId = iCtrRefId + 1
                Loop While listePaymentInformationId.Contains(rCTREFID)
                rCTREFID = Left(rCTREFID, 35)

                Dim dv = New DataView(objTableVir)
                ' Rows are matched on the execution date formatted by FormaterDate.
                Dim strFilter As String = "CT_EXECUTION = " & TurboDLL.General.FormaterDate(i, False)

                ' Writes the block id back into each row for that date; the caller's table object
                ' is changed.
                objTableVir.BeginLoadData()
                For Each selectedRow In objTableVir.Select(strFilter)
                    selectedRow.Item("RECT_REF_ID") = rCTREFID
                Next
                objTableVir.EndLoadData()

                Dim objPaymentInformation As New SCT.PaymentInstructionInformation1
                ' Initialiser les objets EntityHeader
                RemplirPaymentInformationHeader(objPaymentInformation, objDonneesEntete, i, rCTREFID, strCategoryPurpose, strHighPriority)

                'Construire le PmtInf() depuis dv()
                PmntInf(Count2) = objPaymentInformation

                ' The matching rows are copied into an empty clone that has the same columns.
                Dim RowVirArray As DataRow()
                ' now get the related Vir and fill all EntityHeader's CreditTransfers
                Dim SubSet = New DataView(dataVueVirements.Table.Clone)
                'Remplir le dataview SubView
                RowVirArray = objTableVir.Select(strFilter)
                For Count = 0 To RowVirArray.Length - 1
                    SubSet.Table.Rows.Add(RowVirArray(Count).ItemArray)
                Next

                'Remplir le tableau ArrayPainCreditTransferTransaction
                Dim ArrayPainCreditTransferTransaction(0 To SubSet.Table.Rows.Count - 1) As SCT.CreditTransferTransactionInformation1
                ' One transaction object per row. CdtTrfTxInf refers to the same array, so each
                ' slot filled here shows up in the block.
                For nBeneErrorCount = 0 To SubSet.Table.Rows.Count - 1 Step 1
                    Dim objRowVirement As DataRow
                    objRowVirement = SubSet.Table.Rows(nBeneErrorCount)

                    Dim objCTInfo As New SCT.CreditTransferTransactionInformation1
                    'Remplir l'objet objCTInfo
                    objPaymentInformation.CdtTrfTxInf = ArrayPainCreditTransferTransaction
                    RemplirCTTInformation(objCTInfo, objRowVirement)
                    ArrayPainCreditTransferTransaction(nBeneErrorCount) = objCTInfo
                Next
            Next

            'Variabilisation pour calcul dynamique Ajout d'une remise existante

            Dim intCptTrsfr As Integer = 0    'Nombre de virements
            Dim decSommeTot As Decimal = 0    'Montant total des virements

            ' A new document's message id is the current date/time plus the company name, cut to
            ' 35 characters. An appended document keeps its old id.
            If strMessageID = "" Then strMessageID = Date.Now & " " & objDonneesEntete.Item("SOC_NOM").ToString()
            If strMessageID.Length > 35 Then strMessageID = strMessageID.Substring(0, 35)

            ' Counts and sums every transaction in every block, old and new. For example, 2
            ' existing transfers worth 100.00 plus 3 new ones worth 50.50 give 5 transactions and
            ' a sum of 150.50.
            For Count = 0 To objPain00100102.PmtInf.Length - 1
                Dim objPaymentInformation As SCT.PaymentInstructionInformation1 = objPain00100102.PmtInf(Count)
                For Count2 = 0 To objPaymentInformation.CdtTrfTxInf.Length - 1
                    Dim objCTInfo As SCT.CreditTransferTransactionInformation1 = objPaymentInformation.CdtTrfTxInf(Count2)

                    intCptTrsfr = intCptTrsfr + 1

                    Dim objCurrencyAndAmount As SCT.CurrencyAndAmount = objCTInfo.Amt.Item
                    decSommeTot = decSommeTot + objCurrencyAndAmount.Value
                Next
            Next
            ' The grouping is always MIXD here.
            RemplirGroupHeader(objGroupHeader, objDonneesEntete, strMessageID, intCptTrsfr, decSommeTot, SCT.Grouping1Code.MIXD, intBatchBooking)

            MySerializer = New XmlSerializer(GetType(SCT.Document))
            ' To write to a file, create a StreamWriter object.

            w = New StreamWriter(TurboDLL.General.gstrCheminRemises & "\" & gstrNomFichierRemise, False, New System.Text.UTF8Encoding(False))
            ' Serializes the whole document, so appended blocks and old blocks are written out
            ' together.
            MySerializer.Serialize(w, objDocument)

        Catch ex As Exception

            ' The message is kept for the failure alerts in Finally.
            blnRet = False
            strErr = ex.Message

        Finally
            ' The writer is closed before any delete or restore, so the file is not left open.
            If Not w Is Nothing Then
                w.Close()
            End If

            If Not blnRet Then
                ' The file did not exist before this run, so it is removed. Alert 8408 means the
                ' deletion failed and 8407 means it succeeded.
                If Not blnAjout Then
                    'Création fichier (la remise n'existait pas avant création de la traite)
                    If Not FichierRemise.SupprimeFichier() Then
                        Alerte1.AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise(), strErr, "")
                    Else
                        Alerte1.AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise(), strErr, "")
                    End If
                Else    'On ajoute une traite à une remise existante
                    ' A Nothing writer means the failure came before the file was opened, so the
                    ' old file is untouched.
                    If w Is Nothing Then
                        Alerte1.AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strErr, "")
                    Else
                        ' The file had been overwritten, so the saved copy is restored. Alert 8410
                        ' means the restore failed.
                        If Not FichierRemise.RestaurerSauvegardeFichier() Then
                            Alerte1.AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise(), strErr, "")
                        Else
                            Alerte1.AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strErr, "")
                        End If
                    End If
                End If
            End If

        End Try

        Return blnRet
    End Function

    ''' <summary>
    ''' Fills the message header from the totals computed by SCTCreerRemise and from the company
    ''' row.
    ''' </summary>
    Private Sub RemplirGroupHeader(ByRef GrpHeader As SCT.GroupHeader1, ByVal objDonneesEnTete As DataRow, ByVal strMessageId As String, ByVal intNbTransactions As Integer,
                                   ByVal dblMontantTotal As Double, ByVal Grouping As SCT.Grouping1Code, Optional ByVal intBatchBooking As Integer = -1)

        GrpHeader.MsgId = strMessageId
        ' The quoted separators keep '-' and ':' fixed whatever the culture, and the T is copied
        ' literally, giving local time as yyyy-MM-ddTHH:mm:ss.
        GrpHeader.CreDtTm = Format(Now, "yyyy'-'MM'-'ddTHH':'mm':'ss")
        GrpHeader.NbOfTxs = CStr(intNbTransactions)
        GrpHeader.CtrlSum = New Decimal(dblMontantTotal)
        GrpHeader.CtrlSumSpecified = True
        GrpHeader.Grpg = Grouping

        ' A value of -1 or 0 omits the element, and 1 writes true. Any other value writes false;
        ' 2, for example, gives an explicit false.
        If intBatchBooking = -1 OrElse intBatchBooking = 0 Then
            GrpHeader.BtchBookgSpecified = False
        Else
            GrpHeader.BtchBookgSpecified = True
            GrpHeader.BtchBookg = (intBatchBooking = 1)
        End If

        Dim objInitPtyInfo As New SCT.PartyIdentification8
        GrpHeader.InitgPty = objInitPtyInfo
        objInitPtyInfo.Nm = objDonneesEnTete.Item("SOC_NOM")

        'id
        Dim items(1) As Object
        ' items(0) is the only slot ever filled; items(1) stays Nothing.
        Dim objOrgId As New SCT.OrganisationIdentification2
        Dim objId As Object
        items(0) = Nothing
        items(1) = Nothing

        Dim objOrgLEI As New SCT.Party2Choice
        objOrgLEI.Items = items
        ' The initiating party's id is set only when SOC_SIRET is not empty, as a proprietary id.
        ' Otherwise the party carries just the company name.
        If Not TurboDLL.General.IsEmpty(objDonneesEnTete("SOC_SIRET"), True) Then
            Dim objGenericIdentification As New SCT.GenericIdentification3
            objGenericIdentification.Id = objDonneesEnTete.Item("SOC_SIRET")
            objOrgId.PrtryId = objGenericIdentification
            items(0) = objOrgId
            objInitPtyInfo.Id = objOrgLEI
        End If

    End Sub

End Module
