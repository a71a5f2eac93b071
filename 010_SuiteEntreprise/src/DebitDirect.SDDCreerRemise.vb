' Builds a SEPA direct-debit initiation XML file from a table of pending debits, either as a new
' file or by appending to a document already loaded. SDDCreerRemise first rewrites repeated FRST
' rows of one mandate as RCUR, in memory and in the database. It then gathers the distinct
' execution date, mandate state and representation keys, and creates one payment-information block
' per key. RemplirPaymentInformationHeader fills each block, and RemplirDDTInformation builds one
' transaction per matching row. Totals then feed RemplirGroupHeader, first-emission dates of FRST
' mandates are saved in one transaction, and the document is serialized. On failure the file is
' deleted or its backup restored, and an alert is shown.
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.DebitDirect
Imports TurboDLL.GestionDesFichiers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports System.Text
Imports System.Reflection
Imports System.Xml.Serialization
Imports TurboDLL.SDD
Imports TurboDLL.AccesModules
Imports System.Xml
Imports TurboDLL.TVA
Imports TurboDLL.MiseEnCoherence
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BaseView
Imports DevExpress.Utils

Partial Module DebitDirect

#Region "SDD"

    ''' <summary>
    ''' Returns True only when the XML was written. objTableSDD is changed in place: DD_ETAT_MANDAT
    ''' may become RCUR and REDD_REF_ID receives the payment-information id of each row, which the
    ''' caller can read back. FichierRemise is used only for cleanup and alert paths.
    ''' </summary>
    Function SDDCreerRemise(ByRef FichierRemise As GestionFichier, objTableSDD As DataTable, objDonneesEntete As DataRow, strRefRemise As String, blnIsB2b As Boolean, Optional docDebitDirectExistant As SDD.Document = Nothing, Optional strSDDCoreOuB2B As String = "CORE", Optional ByRef blnDateExecutionDecalee As Boolean = False, Optional ByRef objTableSDDCorrigee As DataTable = Nothing) As Boolean

        Dim blnCreationRemise As Boolean = True
        Dim objDateEcheance As Date = Nothing
        Dim intIteration As Integer = 0
        Dim intIterationTransaction As Integer = 0
        Dim intEtatDuMandatSequenceType1Code As SDD.SequenceType1Code

        Dim strEtatDuMandat As String = ""
        Dim strCategoryPurpose As String = ""

        Dim RemiseExistante As Boolean = False
        Dim strMessageErreur As String = ""

        Dim docDebitDirect As New SDD.Document
        Dim objCustomer As New SDD.CustomerDirectDebitInitiationV02
        Dim objPmtInfCollection As New SDD.PaymentInstructionInformation4Collection

        Dim intNbPup As Integer = 0
        Dim intNbPrlvt As Integer = 0

        Dim objSerializer As System.Xml.Serialization.XmlSerializer = Nothing
        Dim objFichier As System.IO.TextWriter = Nothing

        Dim intNumTransaction As Integer = 0

        Dim strMessageId As String = ""
        Dim strSql As String
        Dim strNNE_TOUSPRLVT As String
        Dim dsNNEmetteurDossier As DataTable
        Dim drNNEmetteurDossier() As DataRow
        Dim drNNEmetteurDossiersDomestiques() As DataRow = Nothing
        Dim strNNEDOS As String = ""

        Try

            'Parcours de chacune des entêtes de PaymentInfo (donc de chacune des dates, avec pour chacune l'ensemble des débiteurs)
            Dim clsTableauEcheanceEtat As New List(Of clsSDDDateEtEtat)

            Dim dvDebitDirect As New DataView(objTableSDD)
            Dim strLastParsedRef As String = ""
            Dim strCurrentRef As String = ""

            Dim objEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance

            Dim FRSTFound As Boolean = False

            'Parcours ordonné par Date des Debit Directs afin de générérer les transactions par PmtInf
            'Basé sur le DataTable objTableSDD qui doit être classé par DD_EXECUTION

            'tri des mandats FRST en doublons
            Dim arrMandatsConcernés() As DataRow = objTableSDD.Select("DD_ETAT_MANDAT = '" & objEtatMandat.EtatMandat.FRST.Code & "'", "DD_ETAT_MANDAT")
            ' The pass below only matters when at least two FRST rows exist, because a single FRST
            ' row cannot be repeated.
            If arrMandatsConcernés.Length > 1 Then ' si un seul mandat FRST sur la table il n'y a pas de risque de doublon
                ' Sorting by reference then state groups all rows of one mandate together. With
                ' the literal codes used later, FRST sorts before RCUR, so the FRST row of a
                ' mandate is met first.
                dvDebitDirect.Sort = $"DD_MANDAT_REF, DD_ETAT_MANDAT"
                For Each rowMandat As DataRowView In dvDebitDirect
                    ' Only FRST and RCUR rows take part, and strCurrentRef moves only on them.
                    ' Trace for one mandate with rows FRST, FRST, RCUR: the first row sets
                    ' FRSTFound, and both later rows are rewritten as RCUR with a database UPDATE
                    ' each.
                    If rowMandat("DD_ETAT_MANDAT").ToString = objEtatMandat.EtatMandat.FRST.Code OrElse rowMandat("DD_ETAT_MANDAT").ToString = objEtatMandat.EtatMandat.RCUR.Code Then
                        If rowMandat("DD_MANDAT_REF").ToString = strCurrentRef Then
                            If FRSTFound Then
                                'visual n'accepte pas de mandat FRST et RCUR dans la même instruction SDD
                                rowMandat("DD_ETAT_MANDAT") = objEtatMandat.EtatMandat.RCUR.Code
                                ' The UPDATE keeps DEBIT_DIRECT in step with the in-memory row. It
                                ' is executed immediately and is not undone if the file creation
                                ' fails later.
                                Dim strUpdate As String = "UPDATE DEBIT_DIRECT SET " &
                            " DD_ETAT_MANDAT='" & objEtatMandat.EtatMandat.RCUR.Code & "' " &
                            " WHERE DD_NUM=" & rowMandat("DD_NUM").ToString & ";"
                                ExecuterRequete(strUpdate, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)
                            Else
                                If rowMandat("DD_ETAT_MANDAT").ToString = objEtatMandat.EtatMandat.FRST.Code Then
                                    FRSTFound = True
                                End If
                            End If
                        Else
                            ' A new mandate reference resets FRSTFound according to its first
                            ' row's state.
                            If rowMandat("DD_ETAT_MANDAT").ToString = objEtatMandat.EtatMandat.FRST.Code Then
                                FRSTFound = True
                            Else
                                FRSTFound = False
                            End If
                        End If
                        strCurrentRef = rowMandat("DD_MANDAT_REF")
                    End If
                Next
            End If

            ' This order (state, then execution date) decides the order in which
            ' payment-information blocks are added below.
            dvDebitDirect.Sort = $"DD_ETAT_MANDAT, DD_EXECUTION"

            'Créer objet viewpour trier les DebitDirect par état de mandat puis par ordre de DD_EXECUTION
            Dim mandatsUtilises As New List(Of TurboDLL.DebitDirect.MandatUtilise)
            Dim listeUpdateRequests As New List(Of String)
            For Each objRow As DataRowView In dvDebitDirect

                ' permet de garder l'information d'une gestion FRST
                ' afin d'y inscrire sa date d'emission
                If objRow("DD_ETAT_MANDAT").ToString = "FRST" Then

                    ' Every FRST row records its mandate reference and execution date, which is
                    ' saved later as the first-emission date. A mandate with several FRST rows
                    ' therefore gets several entries.
                    mandatsUtilises.Add(New TurboDLL.DebitDirect.MandatUtilise(objRow("DD_MANDAT_REF").ToString,
                                                                               DirectCast(objRow("DD_EXECUTION"), Date),
                                                                               True))

                End If

                Dim mandatCurrent As MandatUtilise = Nothing

                ' The first entry with the same mandate reference is taken. For a FRST row this is
                ' always an entry added just above.
                For Each mandat In mandatsUtilises
                    If mandat.ReferenceMandat = TurboDLL.General.TransformeCStr(objRow("DD_MANDAT_REF"), False, True) Then
                        mandatCurrent = mandat
                        Exit For
                    End If
                Next

                If mandatCurrent IsNot Nothing AndAlso mandatCurrent.ReferenceMandat <> (TurboDLL.General.TransformeCStr(objRow("DD_MANDAT_REF"), False, True)) Then
                    mandatCurrent = Nothing
                End If

                ' A non-FRST row with no FRST entry gets a throwaway MandatUtilise that is not
                ' stored, so it never produces a first-emission update.
                If mandatCurrent Is Nothing Then
                    mandatCurrent = New MandatUtilise(objRow("DD_MANDAT_REF"))
                    If objRow("DD_ETAT_MANDAT").ToString = "FRST" Then mandatsUtilises.Add(mandatCurrent)
                End If

                Dim valEnumEtatMandat As Integer = 0
                If mandatCurrent IsNot Nothing Then
                    Select Case objRow("DD_ETAT_MANDAT").ToString
                        Case "FRST"
                            valEnumEtatMandat = 0
                        Case "OOFF"
                            valEnumEtatMandat = 3
                        Case "RCUR"
                            valEnumEtatMandat = 1
                        Case "FNAL"
                            valEnumEtatMandat = 2
                    End Select
                End If

                ' A key is made of execution date, mandate state and optional RPRE purpose.
                ' List.Contains uses the class's Equals, so rows collapse into one block only as
                ' far as that Equals compares these fields.
                Dim objEcheanceEtat As New clsSDDDateEtEtat
                objEcheanceEtat.DateEcheance = DirectCast(objRow("DD_EXECUTION"), Date)

                ' Rows flagged "+REPRESENTATION+" in DD_RI get the RPRE purpose, so they form a
                ' separate block from ordinary rows with the same date and state.
                If objRow("DD_RI") IsNot DBNull.Value AndAlso objRow("DD_RI").ToString.Contains("+REPRESENTATION+") Then
                    objEcheanceEtat.strCategoryPurpose = "RPRE"
                End If
                objEcheanceEtat.EtatDuMandat = objRow("DD_ETAT_MANDAT").ToString
                If Not clsTableauEcheanceEtat.Contains(objEcheanceEtat) Then
                    clsTableauEcheanceEtat.Add(objEcheanceEtat)
                End If
            Next

            ' This is the number of payment-information blocks this call will add.
            intNbPrlvt = clsTableauEcheanceEtat.Count

            dvDebitDirect.Sort = $"DD_ETAT_MANDAT, DD_EXECUTION"

            'Récupération des GroupID DD_REF_ID déjà générés dans PmtInfoID afin de pas avoir les mêmes
            Dim lstPmtRefIDDejaGeneres As New List(Of String)
            ' When appending, the existing PmtInfIds are collected so new ones never reuse them.
            ' New blocks go into the existing collection, and intNbPup offsets the loop index past
            ' the blocks already there.
            If docDebitDirectExistant IsNot Nothing Then

                For Each objPmntInfoDDt As PaymentInstructionInformation4 In docDebitDirectExistant.CstmrDrctDbtInitn.PmtInfCollection
                    lstPmtRefIDDejaGeneres.Add(objPmntInfoDDt.PmtInfId)
                Next

                RemiseExistante = True
                docDebitDirect = docDebitDirectExistant
                objCustomer = docDebitDirect.CstmrDrctDbtInitn
                intNbPup = objCustomer.PmtInfCollection.Count
                objPmtInfCollection = objCustomer.PmtInfCollection
                strMessageId = objCustomer.GrpHdr.MsgId

            End If

            ' For a new document these links attach the fresh collection; for an existing one they
            ' reassign the same objects.
            docDebitDirect.CstmrDrctDbtInitn = objCustomer
            objCustomer.PmtInfCollection = objPmtInfCollection

            ' The NO_EMETTEUR rows of the dossier are split into the GTAW row and the domestic row
            ' (B2B or SDD, depending on blnIsB2b).
            strSql = "SELECT * FROM NO_EMETTEUR WHERE DOS_CODE=" & objDonneesEntete("DOS_CODE").ToString & ";"
            strNNE_TOUSPRLVT = Nothing

            dsNNEmetteurDossier = RecupererDonneesBase(strSql, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(dsNNEmetteurDossier) Then
                drNNEmetteurDossier = dsNNEmetteurDossier.Select("APPL_CODE='" & "GTAW" & "'")
                drNNEmetteurDossiersDomestiques = dsNNEmetteurDossier.Select("APPL_CODE='" & If(blnIsB2b, "B2B", "SDD") & "'")
            End If

            'Message d'erreur sur les NNE 
            Dim strMessageErreur_NNE As String = Nothing
            strNNEDOS = Nothing

            If Not IsNothing(dsNNEmetteurDossier) AndAlso dsNNEmetteurDossier.Rows.Count > 0 Then
                ' The dossier number comes from the first domestic row. It is trimmed because the
                ' suffix test below compares trimmed strings.
                strNNEDOS = drNNEmetteurDossiersDomestiques(0)("DOS_EMETTEUR").ToString.Trim

                'Message d'erreur renseigné si aucun NNE
                If drNNEmetteurDossier.Length = 0 Then
                    strMessageErreur_NNE = vbNewLine & Traduire("Détail : Certains destinataires sont issus d'une migration de prélèvement domestique et aucun numéro national émetteur d'origine n'a été renseigné.") & " " & Traduire("Merci de renseigner le N° émetteur de prélèvement (NNE) du compte bancaire : ") & objDonneesEntete("INTITULE").ToString & "."

                    'NNE d'origine différent du NNE du dossier
                ElseIf Not strNNEDOS.EndsWith(drNNEmetteurDossier(0)("DOS_EMETTEUR").ToString.Trim) Then
                    strNNE_TOUSPRLVT = drNNEmetteurDossier(0)("DOS_EMETTEUR").ToString.Trim
                End If

            End If

            ' One counter is shared by all blocks of the call, so id suffixes keep increasing
            ' across dates and states.
            Dim intNumTransactionDebitDirect As Integer = 1
            Dim isRPRE As Boolean = False

            'Parcours de chacune des entêtes de PaymentInfo (donc de chacune des dates, avec pour chacune l'ensemble des débiteurs)
            '************* PARCOURS DES PAYMENTINFORMATION *************
            For intIteration = intNbPup To intNbPup + intNbPrlvt - 1

                objDateEcheance = clsTableauEcheanceEtat(intIteration - intNbPup).DateEcheance
                strEtatDuMandat = clsTableauEcheanceEtat(intIteration - intNbPup).EtatDuMandat
                intEtatDuMandatSequenceType1Code = clsTableauEcheanceEtat(intIteration - intNbPup).EtatDuMandatSequenceType1Code
                strCategoryPurpose = clsTableauEcheanceEtat(intIteration - intNbPup).strCategoryPurpose

                If strCategoryPurpose.Contains("RPRE") Then
                    isRPRE = True
                Else
                    isRPRE = False
                End If

                Dim strUnInvoiceRefId As String = strRefRemise

                Dim doublonDetecte As Boolean

                ' The id is at most 29 characters of reference plus a space plus a 5-digit
                ' counter, giving 35. Example: ref "REM01", counter 1 gives "REM01 00001", and an
                ' RPRE block next gives "IMPAYES REM01 00002". The loop skips any value already
                ' used in the existing document.
                Do
                    If isRPRE Then
                        ' Strings.Right keeps the last 29 characters, so for a long reference the
                        ' "IMPAYES " prefix is cut first.
                        strUnInvoiceRefId = Strings.Right("IMPAYES " + strRefRemise, 29)
                    Else
                        strUnInvoiceRefId = Left(strRefRemise, 29)
                    End If
                    strUnInvoiceRefId = strUnInvoiceRefId & " " & intNumTransactionDebitDirect.ToString().PadLeft(5, "0")
                    intNumTransactionDebitDirect += 1
                    doublonDetecte = lstPmtRefIDDejaGeneres.Contains(strUnInvoiceRefId)

                Loop While doublonDetecte = True

                ' Past 99999 the counter has six digits and the id reaches 36 characters; this cut
                ' brings it back to 35.
                strUnInvoiceRefId = Strings.Left(strUnInvoiceRefId, 35)

                'Application du groupe au Ref ID Groupe pour la mise à jour
#Disable Warning BC42016 ' Conversion implicite de 'Date' en 'String'.
                Dim dvDebitDirectsADeplacer As New DataView(objTableSDD)
                Dim strFiltreDeplacer As String = "DD_ETAT_MANDAT = '" & strEtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(objDateEcheance, False)

                'modification du RefGroupId du DebitDirect si dans un PmtInfo on a un mandat de représentation
                'simplifie les choses pour eviter d'avoir plusieurs instructions pour un meme ID msg
                If isRPRE Then
                    strFiltreDeplacer = "DD_RI like '*+REPRESENTATION+*' AND DD_ETAT_MANDAT = '" & strEtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(objDateEcheance, False)
                Else
                    strFiltreDeplacer = "(DD_RI IS NULL OR DD_RI NOT like '*+REPRESENTATION+*') AND DD_ETAT_MANDAT = '" & strEtatDuMandat & "' AND DD_EXECUTION = " & FormaterDate(objDateEcheance, False)
                End If

                ' Each selected source row is stamped with the block id. BeginLoadData and
                ' EndLoadData suspend notifications and constraint checks while the rows are
                ' written.
                objTableSDD.BeginLoadData()
                Dim lstDebitDirects As DataRow() = objTableSDD.Select(strFiltreDeplacer)
                For Each rowDebitDirect As DataRow In lstDebitDirects
                    rowDebitDirect("REDD_REF_ID") = strUnInvoiceRefId
                Next

                objTableSDD.EndLoadData()
                ' The header must be filled before the transactions, because its ReqdColltnDt is
                ' handed to RemplirDDTInformation.
                Dim objPmtInfo As SDD.PaymentInstructionInformation4 = New SDD.PaymentInstructionInformation4
                'Remplissage du Header des PaymentInformationHeader
                RemplirPaymentInformationHeader(objPmtInfo, objDonneesEntete, objDateEcheance, strUnInvoiceRefId, intEtatDuMandatSequenceType1Code, strSDDCoreOuB2B, isRPRE)

                'Dataview dédié sur le PaymentInfoHeader
                objPmtInfCollection.Add(objPmtInfo)
                'Parcours des débiteurs
                '************* PARCOURS DES DEBIT DIRECT POUR UN PAYMENTINFO DONNE *************
                Dim dvDebitDirectPmInfoHeader As New DataView(dvDebitDirect.Table.Clone())

                ' The rows are copied by ItemArray into a clone of the table, so transactions are
                ' built from a snapshot that already holds REDD_REF_ID. The source table is not
                ' touched by this step.
                Dim lDebitDirect As DataRow() = objTableSDD.Select(strFiltreDeplacer)
                For intNumTransaction = 0 To lDebitDirect.Length - 1
                    dvDebitDirectPmInfoHeader.Table.Rows.Add(lDebitDirect(intNumTransaction).ItemArray)
                Next

                ' intIterationTransaction restarts at zero for each block and is passed on as the
                ' row's position within the block.
                For intIterationTransaction = 0 To dvDebitDirectPmInfoHeader.Table.Rows.Count - 1
                    Dim objRowDebitDirect As DataRow = dvDebitDirectPmInfoHeader.Table.Rows(intIterationTransaction)
                    Dim objTransaction As SDD.DirectDebitTransactionInformation9 = New SDD.DirectDebitTransactionInformation9
                    'Remplissage du DDTInformation par transaction
                    RemplirDDTInformation(objTransaction, objRowDebitDirect, strNNE_TOUSPRLVT, intIterationTransaction, intEtatDuMandatSequenceType1Code, strNNEDOS, objPmtInfo.ReqdColltnDt, blnIsB2b, strMessageErreur_NNE)
                    objPmtInfo.DrctDbtTxInfCollection.Add(objTransaction)
                Next

            Next

            'Remplissage du GrpHeader
            Dim Montant As Decimal = 0
            Dim nbTransacTotales As Integer = 0

            ' Without an existing MsgId, one is made from the current time and the company name,
            ' then cut to 35 characters.
            If strMessageId = "" Then strMessageId = System.DateTime.Now & " " & objDonneesEntete("SOC_NOM").ToString

            'Tronquer strMessageId dans le cas où la taille dépasse 35 caractères 
            If strMessageId.Length > 35 Then strMessageId = strMessageId.Substring(0, 35)

            ' Counts and sums are recomputed over every block, including any already present in an
            ' appended document. This keeps the group header and each CtrlSum consistent with the
            ' whole file.
            For Each objPmtInfo As SDD.PaymentInstructionInformation4 In objCustomer.PmtInfCollection

                Dim intMontantPmtInfo As Decimal = 0

                For Each objTransaction As SDD.DirectDebitTransactionInformation9 In objPmtInfo.DrctDbtTxInfCollection

                    nbTransacTotales += 1

                    Montant += objTransaction.InstdAmt.Value
                    intMontantPmtInfo += objTransaction.InstdAmt.Value

                Next

                objPmtInfo.NbOfTxs = objPmtInfo.DrctDbtTxInfCollection.Count
                objPmtInfo.CtrlSum = intMontantPmtInfo

            Next

            ' The Decimal total is passed to a Double parameter.
            RemplirGroupHeader(objCustomer.GrpHdr, objDonneesEntete, strMessageId, nbTransacTotales, Montant)

            ' traitement des mandats en premier prélèvement afin dêtre sauvegardés

            For Each mandatTraite As MandatUtilise In mandatsUtilises

                ' Each FRST entry produces one UPDATE of DATE_EMISSION_FIRST. The reference is
                ' escaped by doubling single quotes.
                If mandatTraite.FirstPresent Then

                    listeUpdateRequests.Add("UPDATE MANDAT" &
                                            " SET DATE_EMISSION_FIRST = " & FormaterDate(mandatTraite.DateEmissionFirst, False) &
                                            " WHERE MANDAT_REF = '" & Replace(mandatTraite.ReferenceMandat, "'", "''") & "'")


                End If

            Next

            ' All first-emission updates run in a single ExecuterTransaction call, before the file
            ' is written.
            If listeUpdateRequests.Count > 0 Then
                ExecuterTransaction(listeUpdateRequests, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), Nothing)
            End If

            'Enregistrement de la remise
            objSerializer = New XmlSerializer(GetType(SDD.Document))
            ' The file is overwritten (append False) and encoded as UTF-8 without a byte-order
            ' mark.
            objFichier = New StreamWriter(gstrCheminRemises & "\" & gstrNomFichierRemise, False, New UTF8Encoding(False))
            objSerializer.Serialize(objFichier, docDebitDirect)

        Catch ex As Exception
            ' Any exception, whether from the database, the XML build or the file write, turns
            ' into a False result, with its message kept for the alert.
            blnCreationRemise = False
            strMessageErreur = ex.Message
        Finally
            ' The writer is closed before any delete or restore below, so the file is no longer
            ' held open.
            If objFichier IsNot Nothing Then
                objFichier.Close()
            End If
            If blnCreationRemise = False Then
                ' A new file is deleted, with alert 8408 if deletion fails and 8407 otherwise. For
                ' an appended file, a writer that was never opened means the file was not touched
                ' (alert 8409). Otherwise the backup is restored, with alert 8410 if the restore
                ' fails.
                If RemiseExistante = False Then
                    If FichierRemise.SupprimeFichier() = False Then
                        AlerteAfficherMessage(8408, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur, "")
                    Else
                        AlerteAfficherMessage(8407, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur, "")
                    End If
                Else
                    If objFichier Is Nothing Then
                        AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur, "")
                    Else
                        If FichierRemise.RestaurerSauvegardeFichier() = False Then
                            AlerteAfficherMessage(8410, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur, "")
                        Else
                            AlerteAfficherMessage(8409, FichierRemise.RecupererCheminFichierRemise(), strMessageErreur, "")
                        End If
                    End If
                End If
            End If
        End Try
        Return blnCreationRemise
    End Function

    ''' <summary>
    ''' CreDtTm uses quoted literal separators, so dashes and colons stay fixed whatever the
    ''' culture. The result is local time with no offset. The initiating party name comes from
    ''' SOC_NOM.
    ''' </summary>
    Private Sub RemplirGroupHeader(ByRef GrpHeader As SDD.GroupHeader39, objDonneesEnTete As DataRow, strMessageId As String, intNbTransactions As Integer, dblMontantTotal As Double)

        With GrpHeader

            .MsgId = strMessageId
            .CreDtTm = Format(Now, "yyyy'-'MM'-'ddTHH':'mm':'ss")
            .NbOfTxs = intNbTransactions
            .CtrlSum = dblMontantTotal

            .InitgPty.Nm = objDonneesEnTete("SOC_NOM")

        End With

    End Sub

    ''' <summary>
    ''' Fills one payment-information block from the header row. PmtInfId is set only for a
    ''' non-empty reference. Method DD, service level SEPA, and the local instrument CORE or B2B
    ''' come from strSDDCoreOuB2B.
    ''' </summary>
    Private Sub RemplirPaymentInformationHeader(ByRef PmtInfo As SDD.PaymentInstructionInformation4,
                                                objRow As DataRow,
                                                DateEcheance As Date,
                                                strRefRemise As String,
                                                intEtatDuMandat As SequenceType1Code,
                                                strSDDCoreOuB2B As String, isRPRE As Boolean)

        With PmtInfo

            'Séquence de traitement (Choice)
            '"FRST" : premier paiement d’une série de paiements récurrent(s)
            '"RCUR" : paiement récurrent (suivant un premier paiement récurrent ou de OOFF)
            '"FNAL" : paiement final d’une série de paiements récurrent(s). Le dernier paiement récurrent associé à une séquence PDD est créé avec ce code de séquence(type FNAL).
            '"OOFF" : PrelevementPonctuel
            If strRefRemise <> "" Then .PmtInfId = strRefRemise
            .PmtMtd = SDD.PaymentMethod2Code.DD
            .PmtTpInf.SvcLvl.Cd = "SEPA"

            ' CtgyPurp is created only for representation blocks. Otherwise it stays Nothing and
            ' XmlSerializer leaves the element out.
            If isRPRE Then
                .PmtTpInf.CtgyPurp = New SDD.CategoryPurpose1Choice
                .PmtTpInf.CtgyPurp.Cd = "RPRE"
            End If

            .PmtTpInf.LclInstrm.Cd = strSDDCoreOuB2B
            .PmtTpInf.SeqTp = intEtatDuMandat

            .ReqdColltnDt = DateEcheance

            'Champs Créancier
            .ChrgBr = SDD.ChargeBearerType1Code.SLEV

            Dim objCreditorSchemeIdentification As New SDD.GenericPersonIdentification1

            ' The creditor scheme id is the trimmed DOS_EMETTEUR of the header row, under the
            ' proprietary scheme name SEPA.
            objCreditorSchemeIdentification.Id = Trim(objRow("DOS_EMETTEUR"))
            objCreditorSchemeIdentification.SchmeNm.Prtry = "SEPA"
            .CdtrSchmeId.Id.PrvtId.OthrCollection.Add(objCreditorSchemeIdentification)

            With .Cdtr

                If Not IsEmpty(objRow("SOC_NOM"), True) Then .Nm = objRow("SOC_NOM")

            End With

            .CdtrAcct.Id.IBAN = objRow("DOS_IBAN")

            .CdtrAgt.FinInstnId.BIC = objRow("DOS_BIC")

            'Champs ultimate creditor
            If Not IsEmpty(objRow("ultcdt_RS"), True) Then

                With .UltmtCdtr

                    If Not IsEmpty(objRow("ultcdt_RS"), True) Then .Nm = objRow("ultcdt_RS")

                    Dim objUltmtCdtrIDs As SDD.GenericOrganisationIdentification1

                    If Not IsEmpty(objRow("ultcdt_IDENT"), True) Then
                        objUltmtCdtrIDs = New SDD.GenericOrganisationIdentification1
                        objUltmtCdtrIDs.Id = GeneralSubstring(objRow("ultcdt_IDENT"), 0, 35)
                        .Id.OrgId.OthrCollection.Add(objUltmtCdtrIDs)
                    End If

                End With

            End If

        End With

    End Sub
#End Region

End Module
