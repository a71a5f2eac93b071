' Builds a SEPA credit transfer file in the ISO 20022 pain.001.001.03 format from a table of
' transfers and a company row. SCTGestionRemiseSCTv4 works out the file name and, when the file
' already exists, asks the conflict form whether to add, replace, create under a new name or
' cancel. It then calls SCTCreerRemiseSCTv4 and may add an attachment, validate the file against
' the schema and start an external splitter. The builder gives each distinct execution date its
' own payment information block with a unique id and appends these blocks to an existing document
' when adding. It then recomputes counts and sums for every block and serializes the result. Both
' functions share the module-level gstrCheminRemises and gstrNomFichierRemise, so the entry
' function must settle the name before the builder writes to that path.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Schema
Imports System.Linq

Imports System.Xml.Serialization

Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports TurboDLL.clsParam
Imports TurboDLL.General
Imports TurboDLL.Bdd.DonneesSQL


Imports TurboDLL
Imports SuiteEntreprise.Traitements
Imports TurboDLL.SCTv4
Imports Outils = TurboDLL.General
Imports Xceed.Compression
Imports Xceed.Compression.Formats
Imports Xceed.Zip
Imports TurboDLL.Bdd
Imports TurboDLL.Bdd.DonneesOleDb
Imports SuiteEntreprise.ConnectionReseau
Imports SuiteEntreprise.DeploiementReseau

Partial Module CreditTransfert

#Region "Virement Sepa v4"

    ''' <summary>
    ''' Créer la remise SCT v4 pour le journal de Credit Transfer donné
    ''' </summary>
    Public Function SCTGestionRemiseSCTv4(ByVal TableATraiter As DataTable, ByVal objDonneesSociete As DataRow _
                        , Optional ByVal strReferenceRemise As String = Nothing _
                        , Optional ByVal blnAddPieceJointe As Boolean = False _
                        , Optional ByVal strPathPieceJointe As String = Nothing _
                        , Optional ByVal strCommentairePieceJointe As String = Nothing _
                        , Optional ByRef blnAnnulation As Boolean = Nothing _
                        , Optional ByVal intBatchBooking As Integer = -1 _
                        , Optional ByVal strCategoryPurpose As String = "" _
                        , Optional ByVal strHighPriority As String = "" _
                        , Optional ByVal DecouperEnMonoOperation As Boolean = False _
                        , Optional ByVal blnVirInstantane As Boolean = False) As Boolean

        Dim DefinitionSchema As String
        Dim dvCreditTransfer As New DataTable

        Dim blnSuccess As Boolean = False

        ' Converts the column count to Boolean, so a row with no columns skips all work and the
        ' function returns False without creating a file.
        If objDonneesSociete.ItemArray.Length Then
            ' The name is stored in a module-level variable that the builder, the validation and
            ' the splitter all use to rebuild the full path.
            gstrNomFichierRemise = objDonneesSociete.Item("DOS_NOMFIC").ToString & ".SCT"
            Dim FichierRemise As New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
            ' Publishes the expected path to the toolbar before any conflict choice is made; the
            ' CREATE branch publishes it again under the new name.
            Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise
            If FichierRemise.TestFichierExist Then
                Dim blnCpteTenueRecetteAutomatique As Boolean = True
                ' This only applies to instant transfers. The flag becomes False when the existing
                ' file cannot be read, when it holds more than 1000 PmtInf, or when any PmtInf
                ' up to that count is not INST. The flag is passed to the conflict form.
                If blnVirInstantane Then
                    Dim doc As Document = DeserialiserXMLCreditTransferSCTv4(gstrCheminRemises & "\" & gstrNomFichierRemise, Nothing)

                    'GESTION DES VRTS INSTANTANES ISSU DE LA TENUE DE COMPTE
                    If IsEmpty(doc, True) Then
                        blnCpteTenueRecetteAutomatique = False

                        'Si la remise ne contient pas que des VRTS instantanés
                    ElseIf doc.CstmrCdtTrfInitn.PmtInfCollection.Count > 1000 Then
                        blnCpteTenueRecetteAutomatique = False

                        'Tests du nombre de PmtInfo pour evité le bug avec des COMPTE = VRTEMP (texte du bug : S'il existe des opérations instantanées, mais que tu ajoutes plusieurs fois le même compte VRTEMP tu vas avoir des opérations instantanées et des opérations non instantanées sur le même compte avec des pmtinfid différents, ce qui génère le message d'erreur). 
                    ElseIf doc.CstmrCdtTrfInitn.PmtInfCollection.Count <= 1000 Then

                        ' The loop does not stop early: one block whose LclInstrm code is anything
                        ' but INST is enough to leave the flag False.
                        For Each pmtiInfo As PaymentInstructionInformation3 In doc.CstmrCdtTrfInitn.PmtInfCollection
                            If Not "INST".Equals(pmtiInfo.PmtTpInf.LclInstrm.Cd) Then
                                blnCpteTenueRecetteAutomatique = False
                            End If
                        Next
                    End If
                End If


                Dim choix As String
                ' When IsAuto is True the dialog is never shown and ChoixRemise is read straight
                ' from the form, so the choice can be made without the user.
                Dim objConflit As New FormConflitCreationRemise(gstrNomFichierRemise, blnCpteTenueRecetteAutomatique)
                choix = Nothing

                Using objConflit
                    If Not objConflit.IsAuto Then
                        objConflit.ShowDialog()
                    End If
                    choix = objConflit.ChoixRemise
                    ' Only CREATE replaces the module-level name, which redirects the builder, the
                    ' validation and the splitter to the new file.
                    If choix = "CREATE" Then gstrNomFichierRemise = objConflit.NouveauNomFichier
                End Using
                ' A Nothing choice means the user cancelled; the ByRef blnAnnulation lets the
                ' caller tell a cancel apart from a build failure.
                If choix Is Nothing Then
                    blnAnnulation = True
                    Return False
                End If

                If choix = "ADD" Then
                    ' The file is read again here because the read above runs only for instant
                    ' transfers.
                    Dim docRemise As Document = DeserialiserXMLCreditTransferSCTv4(gstrCheminRemises & "\" & gstrNomFichierRemise, Nothing)
                    If docRemise Is Nothing Then
                        'Impossible de déserialiser le fichier existant ( format invalide ou pas de fichier )
                        If AlerteAfficherMessage(6930, FichierRemise.RecupererCheminFichierRemise(), "", "") = MsgBoxResult.Yes Then
                            FichierRemise.SupprimeFichier()
                            FichierRemise.CreerFichier()
                            blnSuccess = SCTCreerRemiseSCTv4(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)
                            If blnSuccess Then
                                If blnAddPieceJointe Then AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise, strPathPieceJointe, strCommentairePieceJointe)
                            End If
                        Else
                            Return False
                        End If
                    Else
                        ' Passing the read document makes the builder append new blocks to it,
                        ' keep its MsgId and avoid reusing its PmtInfId values.
                        blnSuccess = SCTCreerRemiseSCTv4(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, docRemise, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)
                        If blnSuccess Then
                            If blnAddPieceJointe Then AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                        End If
                    End If

                ElseIf choix = "DELETE" Then
                    ' No delete call is needed for DELETE: the builder opens the path with append
                    ' set to False, so the old content is overwritten.
                    blnSuccess = SCTCreerRemiseSCTv4(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)
                    If blnSuccess Then
                        If blnAddPieceJointe Then AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If
                Else
                    ' Reached for CREATE (or any other non-null choice): a new GestionFichier is
                    ' built on the new name, the toolbar path is refreshed and the file is created
                    ' before building.
                    FichierRemise = New TurboDLL.GestionDesFichiers.GestionFichier(gstrCheminRemises, gstrNomFichierRemise)
                    Toolbar1.gstrCheminFichierRemiseCreee = FichierRemise.RecupererCheminFichierRemise
                    FichierRemise.CreerFichier()
                    blnSuccess = SCTCreerRemiseSCTv4(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)
                    If blnSuccess Then
                        If blnAddPieceJointe Then AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                    End If
                End If
            Else
                ' There is no existing file, so no conflict form is shown and a fresh document is
                ' built.
                FichierRemise.CreerFichier()
                blnSuccess = SCTCreerRemiseSCTv4(FichierRemise, TableATraiter, objDonneesSociete, strReferenceRemise, Nothing, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)
                If blnSuccess Then
                    If blnAddPieceJointe Then AjoutPieceJointe(FichierRemise.RecupererCheminFichierRemise(), strPathPieceJointe, strCommentairePieceJointe)
                End If
            End If

            If blnSuccess Then
                'Validation du fichier XML
                DefinitionSchema = My.Application.Info.DirectoryPath & "\pain.001.001.03.xsd"
                Dim xmlTargetNamespace As String = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
                ValiderXML_SCT(gstrCheminRemises & "\" & gstrNomFichierRemise, DefinitionSchema, xmlTargetNamespace, True, Nothing)
            End If

        End If

        If blnSuccess Then
            If DecouperEnMonoOperation Then
                ' Lets pending UI messages run before the converter process is started.
                Application.DoEvents()

                Dim cheminCompletRemise As String = gstrCheminRemises & "\" & gstrNomFichierRemise
                ' The file path and profile are wrapped in double quotes so paths with spaces
                ' reach the converter as single arguments.
                Dim strParametres As String = "/filetocut=""" & cheminCompletRemise & """ /profil=""" & gstrNomUtilisateurProfilEnCours & """ /monooperation"

                'Lancer TurboFileConverter.
                LancerProcessus(Path.GetDirectoryName(Application.ExecutablePath) & "\TurboFileConverter.exe", gfrmMainForm, strParametres)
            End If
        End If

        ' False when the company row has no columns, the user cancelled, the rebuild of an
        ' unreadable file was declined, or the builder failed.
        Return blnSuccess
    End Function

    ''' <summary>
    ''' Créer la remise de Paiement sepa pain.001.001.03
    ''' </summary>
    Public Function SCTCreerRemiseSCTv4( _
                        ByRef FichierRemise As TurboDLL.GestionDesFichiers.GestionFichier _
                        , ByVal objTableSCT As DataTable _
                        , ByVal objDonneesEntete As DataRow _
                        , ByVal strRefRemise As String _
                        , Optional ByVal docCreditTransfertExistant As Document = Nothing _
                        , Optional ByVal intBatchBooking As Integer = -1 _
                        , Optional ByVal strCategoryPurpose As String = "" _
                        , Optional ByVal strHighPriority As String = "" _
                        , Optional ByVal blnVirInstantane As Boolean = False) As Boolean

        ' Starts True; only the Catch block sets it to False, and the cleanup in Finally depends
        ' on that.
        Dim blnSuccess As Boolean = True

        Dim dtb As DateTime
        Dim numOp, numOccurence As Integer
        Dim blnExistantDoc As Boolean
        Dim CstmrCdtTrfInitn As New CustomerCreditTransferInitiationV03
        Dim PmtInfColl As New PaymentInstructionInformation3Collection

        Dim docCreditTransfert As New Document()

        Dim messageErreurDerserialize As String = ""

        Dim nombreOrdreVirementExistant As Integer = 0

        Dim nbrDateDeVrtAjouter As Integer = 0

        Dim xs As XmlSerializer = Nothing

        Dim tw As TextWriter = Nothing

        Dim strXmlResultatDerialise As String = ""

        Try

            ' The view wraps the caller's table, so sorting it does not reorder the table's rows.
            Dim dvATraiter As New DataView(objTableSCT)


            Dim listDateTraite As New List(Of DateTime)
            Dim dateDejaTraitee As DateTime = Nothing

            'Get date list order by Value Date
            dvATraiter.Sort = ("CT_EXECUTION")
            ' Because the view is sorted by CT_EXECUTION, equal dates are adjacent, and comparing
            ' with the previous row keeps each date once, ascending. For example, days 5, 3, 5
            ' sort to 3, 5, 5 and give the list [3, 5].
            For Each strdate As DataRowView In dvATraiter

                If dateDejaTraitee <> CDate(strdate.Item("CT_EXECUTION")) Then
                    listDateTraite.Add(CDate(strdate.Item("CT_EXECUTION")))
                End If

                dateDejaTraitee = CDate(strdate.Item("CT_EXECUTION"))

            Next

            nbrDateDeVrtAjouter = listDateTraite.Count

            Dim listReference As New List(Of String)



            ' With an existing document, its blocks, header and MsgId are reused, and new blocks
            ' are appended to the same collection.
            If Not docCreditTransfertExistant Is Nothing Then

                For Each pmtInfo As PaymentInstructionInformation3 In docCreditTransfertExistant.CstmrCdtTrfInitn.PmtInfCollection
                    ' The existing ids are collected so that new ids generated below never collide
                    ' with them.
                    listReference.Add(pmtInfo.PmtInfId)
                Next

                blnExistantDoc = True

                docCreditTransfert = docCreditTransfertExistant
                CstmrCdtTrfInitn = docCreditTransfert.CstmrCdtTrfInitn
                nombreOrdreVirementExistant = CstmrCdtTrfInitn.PmtInfCollection.Count
                PmtInfColl = CstmrCdtTrfInitn.PmtInfCollection
                ' The existing message id is kept so the header keeps its identity after the
                ' append.
                strXmlResultatDerialise = CstmrCdtTrfInitn.GrpHdr.MsgId

            End If


            'Création du PaymentInformation Header
            docCreditTransfert.CstmrCdtTrfInitn = CstmrCdtTrfInitn
            ' For a new document this attaches the freshly built collection; for an existing one
            ' it reassigns the same collection.
            CstmrCdtTrfInitn.PmtInfCollection = PmtInfColl

            Dim strReference As String = strRefRemise

            Dim cpteurOccurences As Integer = 1

            'Contrôle si des elements viennent d'être ajoutés
            For numOp = nombreOrdreVirementExistant To nombreOrdreVirementExistant + nbrDateDeVrtAjouter - 1
                'Test deja la date d'execution
                dtb = listDateTraite(numOp - nombreOrdreVirementExistant)
                'Create pmtInfo for this iban, currency and execution date

                Dim pmtInfoNew As New PaymentInstructionInformation3

                Dim strLeft As String = strRefRemise

                Dim strNew As String = strLeft


                ' The id is the first 29 characters of the reference, a space and a 5-digit
                ' counter: reference ABC gives "ABC 00001", or "ABC 00002" if that id already
                ' exists. The counter is never reset between dates, so new ids within one run are
                ' distinct even though listReference is not updated.
                Do
                    strNew = Microsoft.VisualBasic.Left(strRefRemise, 29)
                    strNew += (" " & cpteurOccurences.ToString.PadLeft(5, "0"))

                    cpteurOccurences += 1
                Loop While listReference.Contains(strNew)


                ' 29 + 1 + 5 characters already fit in 35, so this cut only takes effect once the
                ' counter passes 99999.
                strNew = Microsoft.VisualBasic.Left(strNew, 35)


                Dim dvDataNewPmtInfo As New DataView(objTableSCT)

                ' Selects every row of this execution date; FormaterDate must produce a literal
                ' that the DataTable expression syntax accepts.
                Dim strFiltre As String = "CT_EXECUTION = " & FormaterDate(dtb, False)

                Dim resultDataView As DataView

                ' Writes the generated block id into the caller's own table, so the caller can see
                ' which block each row went into.
                objTableSCT.BeginLoadData()

                For Each rowToAdd As DataRow In objTableSCT.Select(strFiltre)
                    rowToAdd("RECT_REF_ID") = strNew
                Next

                objTableSCT.EndLoadData()

                RemplirPaymentInformationHeaderSCTv4(pmtInfoNew, objDonneesEntete, dtb, strNew, intBatchBooking, strCategoryPurpose, strHighPriority, blnVirInstantane)

                PmtInfColl.Add(pmtInfoNew)

                ' The rows are copied into a clone of the table so that numOccurence counts from 0
                ' within each block.
                resultDataView = New DataView(dvATraiter.Table.Clone)
                For Each dataLigne As DataRow In objTableSCT.Select(strFiltre)
                    resultDataView.Table.Rows.Add(dataLigne.ItemArray)
                Next

                'Remplissage des Credit Transfert Transaction Information
                For numOccurence = 0 To resultDataView.Table.Rows.Count - 1
                    Dim drOccurence As DataRow = resultDataView.Table.Rows(numOccurence)
                    Dim itemCTTInformation As New CreditTransferTransactionInformation10

                    RemplirCTTInformationSCTv4(itemCTTInformation, drOccurence, numOccurence)

                    pmtInfoNew.CdtTrfTxInfCollection.Add(itemCTTInformation)
                Next
            Next


            Dim Amount As Decimal = 0

            Dim nbTransactions As Integer = 0

            ' Only a new document gets a MsgId, built from the current time and the company name,
            ' then cut to 35 characters.
            If strXmlResultatDerialise = "" Then
                strXmlResultatDerialise = Now & " " & objDonneesEntete.Item("SOC_NOM").ToString
            End If

            If strXmlResultatDerialise.Length > 35 Then strXmlResultatDerialise = strXmlResultatDerialise.Substring(0, 35)

            ' Counts and sums are recomputed over every block, including existing ones, so an
            ' appended file stays consistent. For example, blocks of 100.50 and of 2 × 50 get
            ' CtrlSum 100.50 and 100, and the header gets NbOfTxs 3 and CtrlSum 200.50.
            For Each pmtiInfo As PaymentInstructionInformation3 In CstmrCdtTrfInitn.PmtInfCollection

                Dim sommeControle As Decimal = 0

                For Each cttInfo As CreditTransferTransactionInformation10 In pmtiInfo.CdtTrfTxInfCollection

                    nbTransactions += 1

                    Amount += cttInfo.Amt.InstdAmt.Value


                    sommeControle += cttInfo.Amt.InstdAmt.Value
                Next

                pmtiInfo.NbOfTxs = pmtiInfo.CdtTrfTxInfCollection.Count
                pmtiInfo.CtrlSum = sommeControle
            Next


            'GrpHdr
            RemplirGroupHeaderSCTv4(CstmrCdtTrfInitn.GrpHdr, objDonneesEntete, strXmlResultatDerialise, nbTransactions, Convert.ToDouble(Amount))
            'End  GrpHdr


            xs = New XmlSerializer(GetType(Document))

            ' Opens the file with append set to False and UTF-8 without a byte order mark,
            ' replacing any previous content of the file.
            tw = New StreamWriter(gstrCheminRemises & "\" & gstrNomFichierRemise, False, New System.Text.UTF8Encoding(False))

            xs.Serialize(tw, docCreditTransfert)

        Catch ex As Exception

            ' Any exception, from filling the objects to serialization, lands here, and its
            ' message is passed to the alerts below.
            blnSuccess = False
            messageErreurDerserialize = ex.Message

        Finally

            ' The writer is closed first so that the file can be deleted or restored in the
            ' cleanup below.
            If Not tw Is Nothing Then tw.Close()

            If blnSuccess = False Then

                ' For a new document, the partial file is removed: message 8408 reports that the
                ' delete failed, and 8407 reports that it succeeded.
                If blnExistantDoc = False Then
                    If Not FichierRemise.SupprimeFichier() Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise, messageErreurDerserialize, "")
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise, messageErreurDerserialize, "")
                    End If
                Else ' Fichier existant
                    ' When the writer was never opened, the existing file was not touched, so only
                    ' message 8409 is shown.
                    If tw Is Nothing Then
                        'La création du fichier de remise a échoué
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, messageErreurDerserialize, "")

                    Else
                        ' The writer had opened and truncated the existing file, so
                        ' RestaurerSauvegardeFichier is called; 8410 reports that the restore
                        ' failed, and 8409 that it succeeded.
                        If Not FichierRemise.RestaurerSauvegardeFichier() Then
                            AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise, messageErreurDerserialize, "")
                        Else
                            AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise, messageErreurDerserialize, "")
                        End If
                    End If
                End If

            End If

        End Try

        Return blnSuccess
    End Function


    Private Sub RemplirGroupHeaderSCTv4(ByRef GrpHeader As GroupHeader32, ByVal objDonneesEnTete As DataRow, ByVal strMessageId As String, ByVal intNbTransactions As Integer, ByVal dblMontantTotal As Double)
        Dim identifiantOrg As GenericOrganisationIdentification1

        With GrpHeader

            ' In an appended document this is the kept MsgId; otherwise it is the time-based one
            ' built by the caller.
            .MsgId = strMessageId

            ' The quoted separators stay literal whatever the culture, giving a local time of the
            ' form yyyy-MM-ddTHH:mm:ss with no zone.
            .CreDtTm = Format(Now, "yyyy'-'MM'-'ddTHH':'mm':'ss")
            .NbOfTxs = intNbTransactions
            ' Receives the sum of all blocks, already converted from Decimal to Double by the
            ' caller.
            .CtrlSum = dblMontantTotal


            'Initiator
            .InitgPty.Nm = objDonneesEnTete.Item("SOC_NOM") 'Nom Societe

            ' The SIRET is added only when the header holds no Othr entry yet, so appending to an
            ' existing document does not duplicate it.
            If Not IsEmpty(objDonneesEnTete.Item("SOC_SIRET"), True) Then
                If .InitgPty.Id.OrgId.OthrCollection.Count = 0 Then
                    identifiantOrg = New GenericOrganisationIdentification1
                    identifiantOrg.Id = objDonneesEnTete.Item("SOC_SIRET")
                    .InitgPty.Id.OrgId.OthrCollection.Add(identifiantOrg)
                End If
            End If

        End With
    End Sub

    Private Sub RemplirPaymentInformationHeaderSCTv4(ByRef PmtInfo As PaymentInstructionInformation3 _
                                                   , ByVal objRow As DataRow _
                                                   , ByVal DateExecution As Date _
                                                   , ByVal strRefRemise As String _
                                                   , Optional ByVal intBatchBooking As Integer = -1 _
                                                   , Optional ByVal strCategoryPurpose As String = "" _
                                                   , Optional ByVal strHighPriority As String = "" _
                                                   , Optional ByVal blnVirInstantane As Boolean = False)


        Dim otherID As GenericOrganisationIdentification1
        Dim tempadd() As String

        With PmtInfo

            'Message ID
            If strRefRemise <> "" Then
                .PmtInfId = strRefRemise
            End If

            .PmtMtd = PaymentMethod3Code.TRF
            .PmtTpInf.SvcLvl.Cd = "SEPA"

            If strCategoryPurpose <> String.Empty Then
                .PmtTpInf.CtgyPurp.Cd = strCategoryPurpose
            End If


            If strHighPriority <> "" Then

                ' Priority HIGH is written only for the exact string True; any other non-empty
                ' value is ignored.
                If strHighPriority = "True" Then
                    .PmtTpInf.objInstrPrtySpecified = True
                    .PmtTpInf.InstrPrty = Priority2Code.HIGH
                End If
            End If

            ' Marks the block as instant; the entry function checks this same INST code when it
            ' decides the flag for the conflict form.
            If blnVirInstantane Then
                .PmtTpInf.LclInstrm.Cd = "INST"
            End If

            .ReqdExctnDt = DateExecution


            'Initiating
            .ChrgBr = ChargeBearerType1Code.SLEV

            ' For the TREA purpose, the SEPA service level set above is removed and the charges
            ' become SHAR instead of SLEV.
            If strCategoryPurpose.Equals("TREA") Then
                .PmtTpInf.SvcLvl = Nothing
                .ChrgBr = ChargeBearerType1Code.SHAR
            End If

            ' Batch booking -1 or 0 omits the element; 1 writes True, and any other value writes
            ' the element as False.
            If intBatchBooking = -1 OrElse intBatchBooking = 0 Then
                .objBtchBookgSpecified = False
            Else
                .objBtchBookgSpecified = True

                .BtchBookg = (intBatchBooking = 1)
            End If

            'Debtor
            With .Dbtr
                ' The name is skipped only for DBNull; other empty values are still assigned.
                If objRow.Item("SOC_NOM") IsNot DBNull.Value Then .Nm = objRow.Item("SOC_NOM")

                'Ajout de l'adresse
                If IsEmpty(objRow.Item("SOC_AD1"), True) = False Then
                    ReDim tempadd(0)
                    tempadd(0) = objRow.Item("SOC_AD1")

                    If IsEmpty(objRow.Item("SOC_AD2"), True) = False Then
                        tempadd(0) = tempadd(0) & " " & objRow.Item("SOC_AD2").ToString
                    End If

                    If IsEmpty(objRow.Item("SOC_CP"), True) = False Then
                        ReDim Preserve tempadd(1)
                        tempadd(1) = objRow.Item("SOC_CP")

                        If IsEmpty(objRow.Item("SOC_VILLE"), True) = False Then
                            tempadd(1) = tempadd(1) & " " & objRow.Item("SOC_VILLE").ToString
                        End If
                    End If

                    .PstlAdr.AdrLineCollection.Add(tempadd(0))
                    If tempadd.Length > 1 Then .PstlAdr.AdrLineCollection.Add(tempadd(1))

                    ' The country from DOS_CODEPAYS is set only inside the address branch, so it
                    ' is never written without an address line.
                    .PstlAdr.Ctry = objRow.Item("DOS_CODEPAYS")
                End If

            End With

            'DbtrAcct
            .DbtrAcct.Id.IBAN = objRow.Item("DOS_IBAN")

            'DbtrAgt
            .DbtrAgt.FinInstnId.BIC = objRow.Item("DOS_BIC")

            'UltmtDbtr
            If IsEmpty(objRow.Item("ULTDEB_RS"), True) = False Then

                With .UltmtDbtr
                    If IsEmpty(objRow.Item("ULTDEB_RS"), True) = False Then .Nm = objRow.Item("ULTDEB_RS")

                    'Ajout de PstlAdr
                    With .PstlAdr
                        ' Here AD1 and AD2 go on separate lines, unlike the debtor address above,
                        ' which joins them into one.
                        If IsEmpty(objRow.Item("ULTDEB_AD1"), True) = False Then
                            .AdrLineCollection.Add(objRow.Item("ULTDEB_AD1"))

                            If IsEmpty(objRow.Item("ULTDEB_AD2"), True) = False Then
                                .AdrLineCollection.Add(objRow.Item("ULTDEB_AD2"))
                            End If

                            ' Ctry is filled only when AD1 exists and the country is set. CtryOfRes
                            ' below is set from the same column independently.
                            If IsEmpty(objRow.Item("ULTDEB_CODEPAYS"), True) = False Then .Ctry = objRow.Item("ULTDEB_CODEPAYS")
                        End If

                    End With

                    If IsEmpty(objRow.Item("ULTDEB_CODEPAYS"), True) = False Then .CtryOfRes = objRow.Item("ULTDEB_CODEPAYS")

                    'Ajout de Id.OrgId
                    If IsEmpty(objRow.Item("ULTDEB_IDENT"), True) = False Then
                        otherID = New GenericOrganisationIdentification1
                        ' GeneralSubstring is called with 0 and 35, matching the 35-character cuts
                        ' applied to PmtInfId and MsgId elsewhere in this code.
                        otherID.Id = GeneralSubstring(objRow.Item("ULTDEB_IDENT"), 0, 35)
                        .Id.OrgId.OthrCollection.Add(otherID)
                    End If


                End With
            End If
        End With

    End Sub

#End Region

End Module
