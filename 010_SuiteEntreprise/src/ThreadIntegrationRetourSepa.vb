' Reads a bank return file whose path is given to the constructor and feeds its transactions into
' the SEPA integration routines. The constructor detects the format (camt.054 first, then
' acmt.022, then acmt.02z) and keeps the parsed document in a field. For camt.054 it also counts
' transactions per type, asks the user which types to integrate when several are present, and sets
' the shared intNbEcrituresTotal and blnIntegrer flags. ThreadLoop must run after the constructor:
' it reads those fields and flags, sends each transaction or modification to its integration
' routine and builds one "result;;messages" line per item. It then appends those lines to a log
' file under the application directory.
Imports TurboDLL.General
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports TurboDLL.Releve
Imports TurboDLL.acmt_022_001_02
Imports System.Xml.Serialization
Imports System.IO
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.Constantes
Imports SuiteEntreprise.FormSkinSuiteEntreprise

Public Class ThreadIntegrationRetourSepa
    ''' <summary>
    ''' The three parsed documents are kept as fields so ThreadLoop can process whatever the
    ''' constructor parsed; ThreadLoop tests each one for Nothing on its own.
    ''' </summary>
    Dim docCamt54 As TurboDLL.camt_054_001_02.Document = Nothing
    Dim docAcmt022 As TurboDLL.acmt_022_001_02.Document = Nothing
    Dim docAcmt02z As TurboDLL.acmt_02z_001_01.Document = Nothing

    Public Sub New(strPath As String)

        ' The path is stored in shared state because ThreadLoop later passes
        ' TurboDLL.Releve.strFilePath, not the constructor argument, to IntegrationVirementRecu.
        TurboDLL.Releve.strFilePath = strPath

        ' The ini file is read from the executable's directory, so the setting below depends on
        ' the install folder and not on the working directory.
        Dim gestionFichierConfig As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' The setting is read from section "Releves" with "False" passed as the fallback value;
        ' the resulting string is stored in a shared flag.
        gblnEmpecherCreationRemiseIntegrationCAMT054 = gestionFichierConfig.LireINI("Releves", "EmpecherCreationRemiseIntegrationCAMT", "False")
        ' The checks are chained with ElseIf, so a file recognised as camt.054 is never tested
        ' against the acmt formats.
        If Releves.IsCamt054(strPath, docCamt54) Then

            Dim objStream As FileStream = Nothing
            Dim objXmlReader As XmlTextReader = Nothing
            Dim objSerializer As XmlSerializer = Nothing
            'deserialization
            Try
                ' The file is deserialized again here into docCamt54 with an XmlSerializer built
                ' for the camt.054 Document type; if this throws, the Catch below resets the total
                ' and every integration flag.
                objSerializer = New XmlSerializer(GetType(TurboDLL.camt_054_001_02.Document))
                objStream = New FileStream(strPath, FileMode.Open, FileAccess.Read)
                objXmlReader = New XmlTextReader(objStream)

                docCamt54 = DirectCast(objSerializer.Deserialize(objXmlReader), TurboDLL.camt_054_001_02.Document)

                ' The reader and stream are closed only on the success path; an exception before
                ' these lines jumps straight to the Catch.
                objXmlReader.Close()
                objStream.Close()

                'Model for reading the file to calculate the number of entries
                'and to check if there are different types of payments

                intNbEcrituresTotal = 0

                ' The nb counters hold the number of transactions per type code, and the bln flags
                ' record whether a type appeared at least once.
                ' intDifferentsTypesDePrelevementsDansLeMemeRapport counts how many distinct types
                ' were seen.
                Dim nbPrelev As Integer = 0
                Dim nbB2B As Integer = 0
                Dim nbVirementEmis As Integer = 0
                Dim nbVirementRecus As Integer = 0
                Dim nbPrav As Integer = 0
                Dim nbVir As Integer = 0
                Dim blnSdd As Boolean = False
                Dim blnB2B As Boolean = False
                Dim blnSCT As Boolean = False
                Dim blnPrelev As Boolean = False
                Dim blnPrav As Boolean = False
                Dim blnVir As Boolean = False
                Dim intDifferentsTypesDePrelevementsDansLeMemeRapport As Integer = 0

                ' Counting only, nothing is integrated here: every entry of every notification is
                ' classified, and each of its transactions adds one to the counter for its code.
                For Each notification As TurboDLL.camt_054_001_02.AccountNotification2 In docCamt54.BkToCstmrDbtCdtNtfctn.NtfctnCollection

                    For Each entry As TurboDLL.camt_054_001_02.ReportEntry2 In notification.NtryCollection
                        Dim strBtfcCode As String = entry.BkTxCd.Prtry.Cd
                        Dim strBtfcDomaine As String = entry.BkTxCd.Domn.Cd
                        Dim strBtfcFamille As String = entry.BkTxCd.Domn.Fmly.Cd
                        Dim strBtfcSousFamille As String = entry.BkTxCd.Domn.Fmly.SubFmlyCd
                        Dim blnEstAvSDD As Boolean = False

                        ' The four parts of the bank transaction code are reduced to a short code;
                        ' only "B3", "B4", "12" and "05" are counted below, and other results are
                        ' ignored.
                        Dim str As String = BankTransactionCodeToCodeCfonb(strBtfcCode, strBtfcDomaine, strBtfcFamille, strBtfcSousFamille, False, False, True, blnEstAvSDD)

                        ' Only the first details block of an entry is read, and an entry without
                        ' details contributes no transaction to any count.
                        If entry.NtryDtlsCollection.Count > 0 Then
                            Dim entryDtls As TurboDLL.camt_054_001_02.EntryDetails1 = entry.NtryDtlsCollection.Item(0)

                            For Each txDtls As TurboDLL.camt_054_001_02.EntryTransaction2 In entryDtls.TxDtlsCollection

                                ' The first occurrence of a code raises the distinct-type counter,
                                ' and every occurrence raises that code's own count. Example:
                                ' three "B3" transactions and two "05" give nbPrelev = 3, nbVir =
                                ' 2 and two distinct types.
                                Select Case str
                                    Case "B3"
                                        If Not blnSdd Then intDifferentsTypesDePrelevementsDansLeMemeRapport += 1
                                        blnSdd = True
                                        nbPrelev += 1
                                    Case "B4"
                                        If Not blnB2B Then intDifferentsTypesDePrelevementsDansLeMemeRapport += 1
                                        blnB2B = True
                                        nbB2B += 1
                                    Case "12"
                                        If Not blnSCT Then intDifferentsTypesDePrelevementsDansLeMemeRapport += 1
                                        blnSCT = True
                                        nbVirementEmis += 1
                                    Case "05"
                                        If Not blnVir Then intDifferentsTypesDePrelevementsDansLeMemeRapport += 1
                                        blnVir = True
                                        nbVir += 1
                                End Select
                            Next
                            entryDtls = Nothing
                        End If
                    Next
                Next

                ' With no recognised type, alert 1148 is shown and the integration flags are left
                ' with whatever values they already had.
                If intDifferentsTypesDePrelevementsDansLeMemeRapport = 0 Then
                    Alerte1.AlerteAfficherMessage(1148, "", "", "")
                ElseIf intDifferentsTypesDePrelevementsDansLeMemeRapport = 1 Then
                    ' With a single type present, the presence flags are copied straight into the
                    ' integration flags, so that type is integrated without asking.
                    blnIntegrerPrelevement = blnPrelev
                    blnIntegrerSct = blnSCT
                    blnIntegrerSdd = blnSdd
                    blnIntegrerB2B = blnB2B
                    blnIntegrerVirement = blnPrav
                    blnIntegrerVirementRecu = blnVir
                ElseIf intDifferentsTypesDePrelevementsDansLeMemeRapport > 1 Then
                    'if there are more than 1 type of payment in the file
                    'we ask the user which type of entry he wants to integrate
                    blnIntegrerPrelevement = If(blnPrelev AndAlso Alerte1.AlerteAfficherMessage(69101, "", "", "") = MsgBoxResult.Yes, 1, 0)
                    ' With several types, each present type gets its own Yes/No alert, and the If
                    ' yields 1 or 0, which becomes True or False. A type that is absent is never
                    ' asked about because AndAlso short-circuits.
                    blnIntegrerSct = If(blnSCT AndAlso Alerte1.AlerteAfficherMessage(69102, "", "", "") = MsgBoxResult.Yes, 1, 0)
                    blnIntegrerSdd = If(blnSdd AndAlso Alerte1.AlerteAfficherMessage(69103, "", "", "") = MsgBoxResult.Yes, 1, 0)
                    blnIntegrerB2B = If(blnB2B AndAlso Alerte1.AlerteAfficherMessage(69105, "", "", "") = MsgBoxResult.Yes, 1, 0)
                    blnIntegrerVirement = If(blnPrav AndAlso Alerte1.AlerteAfficherMessage(69104, "", "", "") = MsgBoxResult.Yes, 1, 0)
                    blnIntegrerVirementRecu = If(blnVir AndAlso Alerte1.AlerteAfficherMessage(69104, "", "", "") = MsgBoxResult.Yes, 1, 0)
                End If
                ' The expected total only adds the counts of the types selected for integration.
                ' Example: three "B3" and two "05" with both accepted gives 3 + 2 = 5; refusing
                ' "05" gives 3.
                If blnIntegrerPrelevement Then intNbEcrituresTotal += nbVirementRecus
                If blnIntegrerSct Then intNbEcrituresTotal += nbVirementEmis
                If blnIntegrerSdd Then intNbEcrituresTotal += nbPrelev
                If blnIntegrerB2B Then intNbEcrituresTotal += nbB2B
                If blnIntegrerVirement Then intNbEcrituresTotal += nbPrav
                If blnIntegrerVirementRecu Then intNbEcrituresTotal += nbVir

            Catch ex As Exception
                ' Any parsing or counting failure leaves nothing selected, so ThreadLoop
                ' integrates no camt.054 transaction.
                intNbEcrituresTotal = 0
                blnIntegrerPrelevement = False
                blnIntegrerSct = False
                blnIntegrerSdd = False
                blnIntegrerB2B = False
                blnIntegrerVirement = False
                blnIntegrerVirementRecu = False
            End Try

        ElseIf Releves.IsAcmt022(strPath, docAcmt022) Then
            ' For acmt.022 the expected total is the number of modifications, because ThreadLoop
            ' processes each one exactly once.
            intNbEcrituresTotal = docAcmt022.IdModAdvc.ModCollection.Count
        ElseIf Releves.IsAcmt02z(strPath, docAcmt02z) Then
            ' For acmt.02z the expected total is likewise the number of modifications in the
            ' report.
            intNbEcrituresTotal = docAcmt02z.AcctSwtchngInfSvcRptV01.ModCollection.Count
        End If

        'Archivage des rapports
        Try
            ' Archiving errors are swallowed so the constructor still completes and the counts
            ' above stay usable.
            archiverRapport()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the actual integration on the parsed document, using the flags the constructor set, and
    ''' writes the formatted result lines at the end.
    ''' </summary>
    Public Sub ThreadLoop()
        Dim formSkin As New FormSkinSuiteEntreprise
        ' The DevExpress skin libraries are registered and form/MDI skinning is enabled on this
        ' thread before any integration dialog or alert can appear.
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()
        formSkin.Dispose()

        Try
            ' Archiving is attempted again here, and failures are ignored as in the constructor.
            archiverRapport()
        Catch ex As Exception
        End Try
        ' Cleared so that lines from an earlier run are not written to the log file a second time.
        lstRapportFormate.Clear()
        If Not docCamt54 Is Nothing Then

            ' Stays Nothing until the first received transfer ("05") to integrate, so runs without
            ' received transfers never run the query.
            Dim dvDemandeReglement As DataView = Nothing 'active seulement lorsque un virement émis ou reçu est à traiter

            ' Reset per run; each integrated transaction of a selected type adds one, to compare
            ' against intNbEcrituresTotal.
            intNbEcrituresFaites = 0

            ' Passed to every IntegrationVirementRecu call, so its state carries from one received
            ' transfer to the next within this run.
            Dim blnErreurCreationCollaborateur As Boolean = False

            Dim decSommeVirementCredit As Decimal
            Dim decSommeVirementDebit As Decimal
            Dim nbOperationsVirementCredit As Integer
            Dim nbOperationsVirementDebit As Integer

            For Each notification As TurboDLL.camt_054_001_02.AccountNotification2 In docCamt54.BkToCstmrDbtCdtNtfctn.NtfctnCollection
                Dim strCtlIBAN As String
                Dim strDevise As String
                Dim strNomCompte As String
                Dim strBIC As String

                strCtlIBAN = notification.Acct.Id.IBAN
                strDevise = notification.Acct.Ccy
                strNomCompte = notification.Acct.Nm

                strBIC = notification.Acct.Svcr.FinInstnId.BIC

                nbOperationsVirementCredit = notification.TxsSummry.TtlCdtNtries.NbOfNtries
                decSommeVirementCredit = notification.TxsSummry.TtlCdtNtries.Sum
                nbOperationsVirementDebit = notification.TxsSummry.TtlDbtNtries.NbOfNtries
                decSommeVirementDebit = notification.TxsSummry.TtlDbtNtries.Sum

                ' Filled by creerComptesAvantIntegration on failure and reset after being
                ' reported, so a later failure does not carry the earlier text.
                Dim strMessageErreur As String = String.Empty

                For Each entry As TurboDLL.camt_054_001_02.ReportEntry2 In notification.NtryCollection

                    ' These four code parts feed BankTransactionCodeIntegrable, whose result
                    ' selects the Case below for every transaction of the entry.
                    Dim strBtfcCode As String = entry.BkTxCd.Prtry.Cd
                    Dim strBtfcDomaine As String = entry.BkTxCd.Domn.Cd
                    Dim strBtfcFamille As String = entry.BkTxCd.Domn.Fmly.Cd
                    Dim strBtfcSousFamille As String = entry.BkTxCd.Domn.Fmly.SubFmlyCd

                    'get if the entry could be integrated  ("B2" "B4" "05" "B3"...)
                    Dim str As String = BankTransactionCodeIntegrable(strBtfcCode, strBtfcDomaine, strBtfcFamille, strBtfcSousFamille)

                    ' As in the constructor, only the first details block is processed; each of
                    ' its transactions becomes one "Opération" in the report.
                    If entry.NtryDtlsCollection.Count > 0 Then
                        Dim entryDtls As TurboDLL.camt_054_001_02.EntryDetails1 = entry.NtryDtlsCollection.Item(0)

                        For Each txDtls As TurboDLL.camt_054_001_02.EntryTransaction2 In entryDtls.TxDtlsCollection

                            ' Reset per transaction so the formatted line and the message list
                            ' only describe the current transaction; types that are not selected
                            ' leave the line Nothing.
                            strLigneCouranteRapport = Nothing
                            lstMessagesCourant.Clear()

                            Select Case str

                                Case "B3" 'SDD B2C
                                    If blnIntegrerSdd Then

                                        ' The done counter is saved before integrating, and
                                        ' comparing it afterwards tells whether this transaction
                                        ' produced an SDD. Example: 4 before and 5 after gives
                                        ' "1;;", while an unchanged 4 gives "0;;".
                                        intNbSDDTotal += 1
                                        Dim nbSddFait As Integer = intNbSDDFait

                                        AddEntreeRapport("Intégration d'un prélèvement SEPA")
                                        ' A failure to create the accounts is only logged;
                                        ' integration of the transaction still goes ahead.
                                        If Not General.creerComptesAvantIntegration(notification, General.enumTypeIntegration.PrelevementsSDDB2C, strMessageErreur, False) Then
                                            AddEntreeRapport("Erreur lors de la création du compte émetteur avant intégration : " & strMessageErreur)
                                            strMessageErreur = String.Empty
                                        End If

                                        'We integrate the SDD 
                                        IntegrationSDDRejete(notification, entry, txDtls, False, blnErreurSDD, intNbCreationDestSDD, intNbSDDFait, blnToujoursAjouterSDD, blnJamaisAjouterSDD)

                                        ' The line starts with the 1/0 result followed by ";;",
                                        ' and the messages follow.
                                        strLigneCouranteRapport &= If(nbSddFait = intNbSDDFait, 0, 1) & ";;"

                                        ' blnAjoutPoint is True only before the first message, so
                                        ' "|" goes between messages and never in front. Example:
                                        ' messages "a" and "b" give "1;;a|b".
                                        Dim blnAjoutPoint As Boolean = True
                                        For Each strMessage As String In lstMessagesCourant
                                            If Not blnAjoutPoint Then
                                                strLigneCouranteRapport &= "|"
                                            End If
                                            blnAjoutPoint = False
                                            strLigneCouranteRapport &= strMessage
                                        Next

                                        ' Counts the transaction as processed whatever its result,
                                        ' and a blank line separates operations in the text
                                        ' report.
                                        intNbEcrituresFaites += 1
                                        lstRapport.AppendLine("")
                                    End If

                                Case "B4" 'B2B
                                    ' Same sequence as "B3", but True is passed to
                                    ' IntegrationSDDRejete and the B2B counters and flags are
                                    ' used; account creation uses the same PrelevementsSDDB2C
                                    ' type.
                                    If blnIntegrerB2B Then

                                        intNbB2BTotal += 1
                                        Dim nbB2BFait As Integer = intNbB2BFait

                                        AddEntreeRapport("Intégration d'un prélèvement SEPA B2B")
                                        If Not General.creerComptesAvantIntegration(notification, General.enumTypeIntegration.PrelevementsSDDB2C, strMessageErreur, False) Then
                                            AddEntreeRapport("Erreur lors de la création du compte émetteur avant intégration : " & strMessageErreur)
                                            strMessageErreur = String.Empty
                                        End If

                                        'We integrate the B2B
                                        IntegrationSDDRejete(notification, entry, txDtls, True, blnErreurB2B, intNbCreationDestB2B, intNbB2BFait, blnToujoursAjouterB2B, blnJamaisAjouterB2B)

                                        ' Success is again derived from the change in intNbB2BFait
                                        ' across the integration call.
                                        strLigneCouranteRapport &= If(nbB2BFait = intNbB2BFait, 0, 1) & ";;"

                                        Dim blnAjoutPoint As Boolean = True
                                        For Each strMessage As String In lstMessagesCourant
                                            If Not blnAjoutPoint Then
                                                strLigneCouranteRapport &= "|"
                                            End If
                                            blnAjoutPoint = False
                                            strLigneCouranteRapport &= strMessage
                                        Next

                                        intNbEcrituresFaites += 1
                                        lstRapport.AppendLine("")
                                    End If

                                Case "12" 'viremnet emis SCT
                                    ' Here the report entry is written before the done counter is
                                    ' saved; IntegrationSCTRejete takes no counter arguments, so
                                    ' success is read from the change in intNbSCTFait.
                                    If blnIntegrerSct Then

                                        intNbSCTTotal += 1
                                        AddEntreeRapport("Intégration d'un virement SEPA")

                                        Dim nbSctFait As Integer = intNbSCTFait
                                        ' Account creation uses the PrelevementsSDDB2C type for
                                        ' sent transfers too.
                                        If Not General.creerComptesAvantIntegration(notification, General.enumTypeIntegration.PrelevementsSDDB2C, strMessageErreur, False) Then
                                            AddEntreeRapport("Erreur lors de la création du compte émetteur avant intégration : " & strMessageErreur)
                                            strMessageErreur = String.Empty
                                        End If

                                        'We integrate the SCT
                                        IntegrationSCTRejete(notification, entry, txDtls)

                                        strLigneCouranteRapport &= If(nbSctFait = intNbSCTFait, 0, 1) & ";;"

                                        Dim blnAjoutPoint As Boolean = True
                                        For Each strMessage As String In lstMessagesCourant
                                            If Not blnAjoutPoint Then
                                                strLigneCouranteRapport &= "|"
                                            End If
                                            blnAjoutPoint = False
                                            strLigneCouranteRapport &= strMessage
                                        Next

                                        intNbEcrituresFaites += 1
                                        lstRapport.AppendLine("")
                                    End If

                                Case "05" 'virement recus
                                  If blnIntegrerVirementRecu Then

                                    If dvDemandeReglement Is Nothing Then
                                        ' Every payment request with its batch number from the
                                        ' left join is loaded once and reused for all received
                                        ' transfers of the run.
                                        dvDemandeReglement = New DataView(RecupererDonneesBase("SELECT DRE_NUM, DEMANDE_REGLEMENT.REDRE_NUM, DRE_EXECUTION, DRE_EXPIRATION, DOS_CODE, DRE_REF_ID FROM DEMANDE_REGLEMENT LEFT JOIN REMISE_DRE ON DEMANDE_REGLEMENT.REDRE_NUM = REMISE_DRE.REDRE_NUM", ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing))

                                        ' Sorting by DRE_REF_ID lets lookups on the reference
                                        ' locate rows without scanning the whole view.
                                        dvDemandeReglement.Sort = "DRE_REF_ID ASC" 'Pour accélérer le Seek
                                    End If

                                    intNbVirementRecuTotal += 1
                                    AddEntreeRapport("Intégration d'un virement reçu")

                                    Dim nbVirementRecuFait As Integer = intNbVirementRecuFait
                                    ' Unlike the other cases, account creation uses the
                                    ' VirementsSCT integration type.
                                    If Not General.creerComptesAvantIntegration(notification, General.enumTypeIntegration.VirementsSCT, strMessageErreur, False) Then
                                        AddEntreeRapport("Erreur lors de la création du compte émetteur avant intégration : " & strMessageErreur)
                                        strMessageErreur = String.Empty
                                    End If

                                    ' Success comes from the return value rather than a counter;
                                    ' the routine also receives lstRapportFormate and the file
                                    ' path directly.
                                    Dim blnOK As Boolean = IntegrationVirementRecu(notification, entry, txDtls, dvDemandeReglement, TurboDLL.Releve.strFilePath, lstRapportFormate, blnErreurCreationCollaborateur)

                                    strLigneCouranteRapport &= If(blnOK, 1, 0) & ";;"

                                    Dim blnAjoutPoint As Boolean = True
                                    For Each strMessage As String In lstMessagesCourant
                                        If Not blnAjoutPoint Then
                                            strLigneCouranteRapport &= "|"
                                        End If
                                        blnAjoutPoint = False
                                        strLigneCouranteRapport &= strMessage
                                    Next
                                    intNbEcrituresFaites += 1
                                    lstRapport.AppendLine("")
                                    ' The line is emptied after being built, so the check below
                                    ' does not add it to lstRapportFormate.
                                    strLigneCouranteRapport = ""
                                  End If

                            End Select

                            ' Incremented for every transaction, including types that are not
                            ' selected, so "Opération n°" in the report follows the position in
                            ' the file.
                            intIndiceTransaction += 1

                            ' Only non-empty lines are kept, so transactions of types that are not
                            ' selected, and received transfers, add nothing here.
                            If strLigneCouranteRapport IsNot Nothing AndAlso strLigneCouranteRapport.Length > 0 Then
                                lstRapportFormate.Add(strLigneCouranteRapport)
                            End If
                        Next
                        entryDtls = Nothing
                    End If

                    ' Lot and remittance indices advance after their entry or notification, so
                    ' AddEntreeRapport reports the current position.
                    intIndiceEntry += 1
                Next

                intIndiceNotif += 1

            Next

            ' Summary lines pass blnEnd True so they carry no remittance/batch/operation prefix;
            ' IIf returns Object, hence ToString before the text is added.
            If blnIntegrerSct Then
                AddEntreeRapport(IIf(intNbCreationBenefSCT = 0, "Aucun bénéficiaire SEPA créé", intNbCreationBenefSCT & " bénéficiaire" & Pluriel(intNbCreationBenefSCT, False) & " SEPA créé" & Pluriel(intNbCreationBenefSCT, False)).ToString, True)
                ' Example output: "3 virements SEPA en attente générés sur 4 virements SEPA
                ' rejetés", with Pluriel applied to each count.
                AddEntreeRapport(intNbSCTFait & " virement" & Pluriel(intNbSCTFait, False) & " SEPA en attente généré" & Pluriel(intNbSCTFait, False) & " sur " & intNbSCTTotal & " virement" & Pluriel(intNbSCTTotal, False) & " SEPA rejeté" & Pluriel(intNbSCTTotal, False), True)
            End If

            If blnIntegrerVirementRecu Then
                ' {1} follows the matched count and {3} the integrated count. Example: 2 matched
                ' out of 5 integrated fills {0}=2 and {2}=5, each word taking its own count's
                ' plural.
                Dim strLigneRapport As String = String.Format("{0} virement{1} reçu{1} rapproché{1} sur {2} virement{3} reçu{3} intégré{3}", intNbVirementRecuRapproche, Pluriel(intNbVirementRecuRapproche, False), intNbVirementRecuFait, Pluriel(intNbVirementRecuFait, False))
                AddEntreeRapport(strLigneRapport, True)
            End If

            If blnIntegrerSdd Then
                ' Reports recipients created during SDD integration, then SDDs generated against
                ' those rejected.
                AddEntreeRapport(IIf(intNbCreationDestSDD = 0, "Aucun destinataire créé", intNbCreationDestSDD & " destinataire" & Pluriel(intNbCreationDestSDD, False) & " créé" & Pluriel(intNbCreationDestSDD, False)).ToString, True)
                AddEntreeRapport(intNbSDDFait & " prélèvement" & Pluriel(intNbSDDFait, False) & " SEPA en attente généré" & Pluriel(intNbSDDFait, False) & " sur " & intNbSDDTotal & " prélèvement" & Pluriel(intNbSDDTotal, False) & " SEPA rejeté" & Pluriel(intNbSDDTotal, False), True)
            End If

            If blnIntegrerB2B Then
                ' Same pair of summary lines for B2B, using the B2B counters filled by
                ' IntegrationSDDRejete.
                AddEntreeRapport(IIf(intNbCreationDestB2B = 0, "Aucun destinataire créé", intNbCreationDestB2B & " destinataire" & Pluriel(intNbCreationDestB2B, False) & " créé" & Pluriel(intNbCreationDestB2B, False)).ToString, True)
                AddEntreeRapport(intNbB2BFait & " prélèvement" & Pluriel(intNbB2BFait, False) & " SEPA B2B en attente généré" & Pluriel(intNbB2BFait, False) & " sur " & intNbB2BTotal & " prélèvement" & Pluriel(intNbB2BTotal, False) & " SEPA B2B rejeté" & Pluriel(intNbB2BTotal, False), True)
            End If

        End If

        ' Each acmt.022 modification always yields a formatted line, even one with no messages
        ' ("0;;"), because nothing filters it before the Add.
        If Not docAcmt022 Is Nothing Then

            Dim blnFaire As Boolean

            For Each modif As TurboDLL.acmt_022_001_02.IdentificationModification2 In docAcmt022.IdModAdvc.ModCollection

                strLigneCouranteRapport = Nothing
                lstMessagesCourant.Clear()
                ' The routine's Boolean result becomes the leading 1/0 of the line.
                blnFaire = IntegrationCorrectionDomiciliation(modif)

                ' intIndiceNotif counts modifications here, so report entries written during
                ' integration reference the modification number.
                intIndiceNotif += 1

                strLigneCouranteRapport &= If(blnFaire, 1, 0) & ";;"

                Dim blnAjoutPoint As Boolean = True
                For Each strMessage As String In lstMessagesCourant
                    If Not blnAjoutPoint Then
                        strLigneCouranteRapport &= "|"
                    End If
                    blnAjoutPoint = False
                    strLigneCouranteRapport &= strMessage
                Next

                lstRapportFormate.Add(strLigneCouranteRapport)
            Next
        End If

        ' acmt.02z modifications follow the same per-item pattern, using
        ' IntegrationCorrectionDomiciliationFlux5.
        If Not docAcmt02z Is Nothing Then

            Dim blnFaire As Boolean

            For Each modif As TurboDLL.acmt_02z_001_01.IdentificationModification2 In docAcmt02z.AcctSwtchngInfSvcRptV01.ModCollection

                strLigneCouranteRapport = Nothing
                lstMessagesCourant.Clear()
                blnFaire = IntegrationCorrectionDomiciliationFlux5(modif)

                intIndiceNotif += 1

                strLigneCouranteRapport &= If(blnFaire, 1, 0) & ";;"

                Dim blnAjoutPoint As Boolean = True
                For Each strMessage As String In lstMessagesCourant
                    If Not blnAjoutPoint Then
                        strLigneCouranteRapport &= "|"
                    End If
                    blnAjoutPoint = False
                    strLigneCouranteRapport &= strMessage
                Next

                lstRapportFormate.Add(strLigneCouranteRapport)
            Next

        End If

        Dim strLigneRapportFormate As String

        ' The log file is only touched when at least one line was collected.
        If lstRapportFormate.Count > 0 Then
            'on peut essayer de formater le rapport
            Dim blnRapportSMR As Boolean = False
            ' Paths are built by plain concatenation onto the application directory, so the file
            ' names start with "\log\".
            Dim strRapportFormateSMR As String = "\log\RapportFormate.txt"
            ' When the selected module is the SEPAmail one, lines go to RapportSMR.txt and receive
            ' a header.
            If gstrModuleSelectionne = ModuleSEPAmailRUBIS.BDD() Then
                strRapportFormateSMR = "\log\RapportSMR.txt"
                blnRapportSMR = True
            End If
            ' Opening in append mode creates the file if it is missing, so existence alone cannot
            ' reveal a new file.
            Using swAjout As New StreamWriter(My.Application.Info.DirectoryPath & strRapportFormateSMR, True)
                Dim blnFichierExiste As Boolean = False
                ' The length check decides: an empty file, new or not, is treated as new and gets
                ' the header.
                Dim fiInfos As New FileInfo(My.Application.Info.DirectoryPath & strRapportFormateSMR)
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & strRapportFormateSMR) AndAlso fiInfos.Length > 0 Then
                    blnFichierExiste = True
                End If
                If Not blnFichierExiste Then
                    'entete
                    If blnRapportSMR Then
                        ' The header is written only for the SMR report; RapportFormate.txt never
                        ' gets one.
                        swAjout.WriteLine("Nom du fichier;Type de donnée;Destinataire;QXBAN Destinataire;Emetteur;QXBAN Emetteur;Résultat ;Commentaire")
                    End If

                End If

                ' Lines are appended in collection order, which follows the order of the file.
                For Each strLigneRapportFormate In lstRapportFormate
                    swAjout.WriteLine(strLigneRapportFormate)
                Next
            End Using


        End If
    End Sub

    ''' <summary>
    ''' Add text to write in the report
    ''' </summary>
    ''' <param name="blnEnd">True if the string is the end of the report, it will not have the first part "Remise n°... - Opération n°..."</param>
    Sub AddEntreeRapport(strTexte As String, Optional blnEnd As Boolean = False)
        ' Each line starts with the Now.ToString timestamp. Without blnEnd it reads "timestamp -
        ' Remise n°2, Lot n°0, Opération n°5 - text", taking the indices as they stand at call
        ' time.
        lstRapport.AppendLine(Now.ToString & " - " & If(Not blnEnd, "Remise n°" & intIndiceNotif & ", Lot n°" & intIndiceEntry & ", Opération n°" & intIndiceTransaction & " - ", "") & strTexte)

    End Sub

    ''' <summary>
    ''' Returns True only when the debtor IBAN passes the IsEmpty check, is non-empty and starts
    ''' with a letter. Example: an IBAN beginning "FR" passes, while one beginning with a digit
    ''' fails.
    ''' </summary>
    Public Function IsSepa(ByVal txDtls As TurboDLL.camt_054_001_02.EntryTransaction2) As Boolean
        ' OrElse stops at the first failing test, so Chars(0) is only read when the IBAN has at
        ' least one character.
        If IsEmpty(txDtls.RltdPties.DbtrAcct.Id.IBAN, True) OrElse txDtls.RltdPties.DbtrAcct.Id.IBAN.Length <= 0 OrElse Not Char.IsLetter(txDtls.RltdPties.DbtrAcct.Id.IBAN.Chars(0)) Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
