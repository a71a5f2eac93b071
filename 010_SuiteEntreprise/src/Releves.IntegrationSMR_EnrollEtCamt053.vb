' Turns incoming SEPAmail and ISO 20022 XML files into application data.
' RelevesIntegrationSMR_Enroll takes one enrolment message and finds its company folder or folders
' from the creditor ICQX code. It then searches the recipient table with a series of LIKE filters
' and appends one row to dtResultEnroll saying whether the recipient must be created, updated or
' left unchanged. RelevesIntegrationCamt053 deserialises a camt.053 file, maps each account
' statement to a folder, checks balance continuity and posts balances and movements, sharing one
' SQL Server transaction when the module database is SQL, then archives the file. IsAcmt022 and
' IsAcmt02z only test whether a file deserialises as the matching acmt document, logging a
' conformity row in TableDetailFichierInfoComplementaire when it does not.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Contextmenu
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports System.IO
Imports System.Data.OleDb
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Collections.Generic
Imports System.Deployment.Application
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.SqlClient

Partial Module Releves

    ''' <summary>
    ''' Returns True once exactly one row has been appended to dtResultEnroll. On any exception it
    ''' returns False with strMessageErreur set and adds no row, because the row is only added as
    ''' the last step inside the Try.
    ''' </summary>
    Public Function RelevesIntegrationSMR_Enroll(ByVal missive_Enroll As smr.Missive, _
                                        ByRef intNbCreationDestSMR_Enroll As Int32, _
                                        ByRef intNbSMR_EnrollFait As Int32, _
                                        ByRef strMessageErreur As String, _
                                        ByVal objICQXSociete As DataTable, _
                                        ByRef dtResultEnroll As DataTable, _
                                        ByRef objDestinataires As DataTable, _
                                        ByVal strNomFichierEnCours As String) As Boolean

        ' This call sits before the Try, so an exception raised while preparing dtResultEnroll
        ' reaches the caller instead of becoming a False result.
        Call SEPAmailModule.SMRCreerDTResultEnroll(dtResultEnroll)
        Try
            ' Every unqualified member below (.CdtrICQX, .DbtrAcct, .CustRefCollection, .CommCond,
            ' ...) is read from this nested enrolment element. A Nothing anywhere on this path
            ' throws and ends in the Catch with False.
            With missive_Enroll.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationEnroll.sepamail_message_payment_activation_enroll_001

                Dim arrlstNOMCodeSocieteReleve As New List(Of String)
                Dim arrlstNOMDosSocieteReleve As New List(Of String)

                Dim drIcqx() As DataRow

                Dim strNOMDosCodeSocieteReleve As String
                Dim strNOMNOMSocieteReleve As String
                Dim strDosCodeSocieteReleve As String = .CdtrICQX

                ' Single quotes are doubled so the ICQX code can sit inside the Select string
                ' literal. Several rows can match when folders share one ICQX code, and each
                ' matching row becomes a target company below.
                drIcqx = objICQXSociete.Select("DOS_EMETTEUR = '" & Replace(strDosCodeSocieteReleve, "'", "''") & "'")

                'REDMINE 9705 : permettre l'affectation de la réception à plusieurs dossiers si le code ICQX est commun
                If drIcqx Is Nothing OrElse drIcqx.Length = 0 Then
                    ' Fallback when the ICQX code matches nothing: take the rows of the currently
                    ' selected company. The ICQX code is then replaced by the DOS_EMETTEUR of the
                    ' first of those rows.
                    drIcqx = objICQXSociete.Select("SOC_CODE = " & General.gintSocieteSelectionne)
                    If drIcqx IsNot Nothing AndAlso drIcqx.Length > 0 Then
                        strDosCodeSocieteReleve = TurboDLL.General.TransformeCStr(drIcqx(0)("DOS_EMETTEUR"), False, True)
                    End If
                End If

                strNOMDosCodeSocieteReleve = ""
                strNOMNOMSocieteReleve = ""

                ' When neither lookup found a row, the globally selected company number and code
                ' are used as the only target.
                If drIcqx Is Nothing OrElse drIcqx.Length = 0 Then
                    arrlstNOMDosSocieteReleve.Add(General.gintSocieteSelectionne)
                    arrlstNOMCodeSocieteReleve.Add(TurboDLL.General.gstrSocieteSelectionne)
                Else
                    ' Each row adds one name and one code at the same position, so the two lists
                    ' stay aligned. For example, rows (ACME, 3) and (BETA, 7) yield "ACME,BETA"
                    ' and "3,7" after the joins below; the names end up in column 2 and the codes
                    ' in column 3.
                    For Each drICQxRow As DataRow In drIcqx
                        arrlstNOMCodeSocieteReleve.Add(drICQxRow("SOC_NOM"))
                        arrlstNOMDosSocieteReleve.Add(TurboDLL.General.TransformeCStr(drICQxRow("SOC_CODE"), False, True))
                    Next
                End If

                strNOMDosCodeSocieteReleve = String.Join(",", arrlstNOMCodeSocieteReleve.ToArray())
                strNOMNOMSocieteReleve = String.Join(",", arrlstNOMDosSocieteReleve.ToArray())

                Dim dr As DataRow
                ' The row is built from the schema prepared above but only added at the very end,
                ' so a failure part-way leaves dtResultEnroll unchanged.
                dr = dtResultEnroll.NewRow()

                Dim objMatchDestinataire() As DataRow = Nothing
                Dim arrChaine As New List(Of String)
                Dim strQxBan As String = .DbtrAcct.Id.IBAN
                Dim strBICQXBAN As String = .DbtrAgt.FinInstnId.BIC
                Dim strCustRef As String

                Dim arrStrCustRef As New List(Of String)
                ' References are trimmed before use. With a Nothing or empty collection, the
                ' CustRef pass below has no values and builds no filter.
                If .CustRefCollection IsNot Nothing AndAlso .CustRefCollection.Count > 0 Then
                    Dim iCustRef As smr.CustRef
                    For Each iCustRef In .CustRefCollection
                        arrStrCustRef.Add(iCustRef.Value.Trim)
                        arrChaine.Add(iCustRef.Value.Trim)
                    Next
                End If

                Dim strNomQXBAN As String = .DbtrName
                arrChaine.Add(strNomQXBAN)

                Dim strSigleQXBAN As String = .DbtrDsplName
                arrChaine.Add(strSigleQXBAN)

                objMatchDestinataire = Nothing
                'Application du processus de match Destinataire
                Dim strTestEnroll As String = String.Empty

                Dim intIteratorEnroll As Integer
                ' Runs one matching pass per testEnroll member, compared by value through the
                ' Select Case. Passes run in increasing enum value, and the first pass that
                ' returns at least one recipient ends the loop, so an earlier pass always wins
                ' over a later one.
                For intIteratorEnroll = 0 To System.Enum.GetNames(GetType(testEnroll)).Length - 1
                    Dim arrChaineToMatchEnroll As New List(Of String)
                    Dim strTestenrollEnCours As String = ""
                    Select Case intIteratorEnroll
                        ' QxBAN pass: the debtor IBAN is compared only with the stored DOD_QXBAN
                        ' column.
                        Case testEnroll.QxBAN
                            arrChaineToMatchEnroll.Add(strQxBan)
                            strTestenrollEnCours = "DOD_QXBAN"
                        Case testEnroll.CustRef
                            ' CustRef pass: every received reference is searched in the recipient
                            ' code, company name and reference columns.
                            arrChaineToMatchEnroll = arrStrCustRef
                            arrChaineToMatchEnroll = arrStrCustRef
                            strTestenrollEnCours = "DEST_CODE;DEST_RS;DEST_REF"
                        Case testEnroll.RaisonSociale
                            ' Name pass: the debtor name is searched in the same three columns as
                            ' the references.
                            arrChaineToMatchEnroll.Add(strNomQXBAN)
                            arrChaineToMatchEnroll.Add(strNomQXBAN)
                            strTestenrollEnCours = "DEST_CODE;DEST_RS;DEST_REF"
                        Case testEnroll.RaisonSocialeDUsage
                            ' Display-name pass: the debtor display name is searched in the same
                            ' three columns.
                            arrChaineToMatchEnroll.Add(strSigleQXBAN)
                            arrChaineToMatchEnroll.Add(strSigleQXBAN)

                            strTestenrollEnCours = "DEST_CODE;DEST_RS;DEST_REF"
                    End Select

                    Dim sbTestEnroll As New Text.StringBuilder
                    strTestEnroll = String.Empty
                    ' Builds one OR clause per column and value. For example, columns
                    ' DEST_CODE;DEST_RS;DEST_REF with the single reference AB1 give "DEST_CODE
                    ' LIKE '*AB1*' OR DEST_RS LIKE '*AB1*' OR DEST_REF LIKE '*AB1*'" once the
                    ' leading " OR " is removed. The value is passed through CleanSqlArgument
                    ' before being placed in the literal.
                    For Each strCariteTestEnroll As String In strTestenrollEnCours.Split(";")
                        For Each strChaineAMatcher As String In arrChaineToMatchEnroll
                            sbTestEnroll.Append(" OR " & strCariteTestEnroll & " LIKE '*" & TurboDLL.General.CleanSqlArgument(strChaineAMatcher, True) & "*' ")
                        Next
                    Next
                    ' An empty value list gives an empty builder, so the pass is skipped without
                    ' querying. objMatchDestinataire then keeps the empty or Nothing result of the
                    ' earlier passes.
                    If sbTestEnroll.Length > 0 Then
                        ' Supprimer 'OR'
                        sbTestEnroll.Remove(0, 4)
                        strTestEnroll = sbTestEnroll.ToString

                        ' Select returns an empty array when nothing matches. When several
                        ' recipients match, only the first row is used below.
                        objMatchDestinataire = objDestinataires.Select(strTestEnroll)
                        If objMatchDestinataire IsNot Nothing AndAlso objMatchDestinataire.Length > 0 Then
                            Exit For
                        End If
                    End If
                Next

                'Cumul compteurs
                dr.Item(0) = Releve.intNbSMR_EnrollTotal
                ' These values describe a new recipient. Column 11 set to "-1", column 23 set to 1
                ' and the "Création" action are all overwritten further down when a recipient was
                ' matched.
                dr.Item(1) = strNomFichierEnCours
                dr.Item(12) = strNomQXBAN
                dr.Item(4) = strSigleQXBAN
                'strCustRef contient un seul code dossier le code de la filiale à qui appartient le client.
                dr.Item(21) = String.Join(", ", arrStrCustRef.ToArray())
                dr.Item(17) = .CommCond.Enrolled
                dr.Item(16) = .CommCond.SendFullInvoice
                dr.Item(7) = strQxBan
                dr.Item(23) = 1
                dr.Item(3) = strNOMNOMSocieteReleve
                dr.Item(2) = strNOMDosCodeSocieteReleve
                dr.Item(11) = "-1"
                dr.Item(6) = strDosCodeSocieteReleve
                dr.Item(24) = "Création"
                dr(13) = "-- Nouveau Destinataire --"

                Dim strSWIFTEnroll As String
                ' Looks up the bank name in the SWIFT table by the BIC derived from the QxBAN,
                ' trying both the full BIC and the BIC cut to 8 characters. Both candidates are
                ' passed through Crypter, so the UniqueBicCode column is compared in its encrypted
                ' form.
                strSWIFTEnroll = BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", _
                                                                    "UniqueBicCode = '" & _
                                                                        TurboDLL.General.Crypter(getBICFromQXBAN(strQxBan)) & _
                                                                        "' OR UniqueBicCode = '" & _
                                                                    TurboDLL.General.Crypter(TurboDLL.General.CutString(getBICFromQXBAN(strQxBan), 8)) & "'", "", Nothing)

                ' If the bank name was found, it is decrypted into column 15. Otherwise the label
                ' is "DOM " followed by the debtor agent BIC in upper case; a Nothing BIC there
                ' throws and the method returns False.
                If Not TurboDLL.General.IsEmpty(strSWIFTEnroll, True) Then
                    dr.Item(15) = TurboDLL.General.DeCrypter(strSWIFTEnroll)
                Else
                    dr.Item(15) = "DOM " & strBICQXBAN.ToUpper
                End If

                ' A matched recipient replaces the creation defaults with its stored data. Column
                ' 23 drops to 0, and the action becomes "Aucune" or "Mise à jour" depending on
                ' whether its stored QxBAN already equals the incoming one.
                If objMatchDestinataire IsNot Nothing AndAlso objMatchDestinataire.Length > 0 Then
                    dr(13) = objMatchDestinataire(0)("DEST_CODE") 'Code Destinataire
                    dr.Item(11) = objMatchDestinataire(0)("DESTINATAIRE.ID_DEST") 'Id_Dest
                    dr.Item(18) = objMatchDestinataire(0)("DEST_AD1") 'Dest_Ad1
                    dr.Item(19) = objMatchDestinataire(0)("DEST_AD2") 'Dest_Ad2
                    dr.Item(20) = objMatchDestinataire(0)("DEST_MAIL") 'Mail
                    dr.Item(22) = objMatchDestinataire(0)("DEST_REF")

                    dr.Item(10) = objMatchDestinataire(0)("DOD_IBAN") 'DOD_IBAN

                    dr.Item(23) = 0

                    Dim strQxBANDest As String = TurboDLL.General.TransformeCStr(objMatchDestinataire(0)("DOD_QXBAN"), False, True)
                    ' This is an exact, case-sensitive string comparison, so any difference in
                    ' spacing or case between stored and received QxBAN leads to "Mise à jour".
                    If strQxBan = strQxBANDest Then
                        dr.Item(24) = "Aucune"
                    Else
                        dr.Item(24) = "Mise à jour"
                    End If

                    dr.Item(8) = objMatchDestinataire(0)("DOD_QXBAN")


                    dr.Item(5) = objMatchDestinataire(0)("DEST_RS")
                    dr.Item(14) = objMatchDestinataire(0)("DOD_AGENCE")

                    dr.Item(31) = objMatchDestinataire(0)("DOD_CODE") 'DOD_CODE

                    'Champs utiles pour le paramétrage SEPAMAIL.
                    dr.Item(25) = objMatchDestinataire(0)("DEST_CODE") 'Dossier Code
                    dr.Item(26) = objMatchDestinataire(0)("DEST_RS") 'Dossier Raison sociale
                    dr.Item(27) = objMatchDestinataire(0)("DOD_AGENCE") 'Dossier Agence
                    dr.Item(28) = objMatchDestinataire(0)("DOD_IBAN") 'Dossier IBAN
                    dr.Item(29) = strQxBan 'QxBAN

                    Dim strRefDest As String = TurboDLL.General.TransformeCStr(objMatchDestinataire(0)("DEST_REF"), False, True)
                    Dim strRefsmr As String = TurboDLL.General.TransformeCStr(dr.Item(21), False, True)
                    'Gestion du champ réfrence qui est tronqué à 16 caractères par SMR.
                    If strRefDest <> strRefsmr Then
                        ' Both references are kept when they differ. For example, a stored
                        ' "CLIENT-0001-LONGREF" and a received "A1, B2" give "CLIENT-0001-LONGREF
                        ' A1, B2".
                        dr.Item(30) = strRefDest & " " & strRefsmr 'Dossier Ref.
                    Else
                        dr.Item(30) = strRefDest
                    End If

                End If

                ' The only point where dtResultEnroll grows. Exactly one row is added per call.
                dtResultEnroll.Rows.Add(dr)
            End With
            Return True
        Catch ex As Exception
            ' Message and stack trace are concatenated without a separator.
            strMessageErreur = ex.Message & ex.StackTrace
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Gérer l'intégration des relevés Camt 053
    ''' </summary>
    ''' <param name="strFichier">Le chemin complet du fichier</param>
    ''' <param name="frm">La form principale, pour le envoyer des notifs de progression</param>
    ''' <remarks></remarks>
    Function RelevesIntegrationCamt053(ByVal strFichier As String, ByRef frm As FormAttenteUtilisateur) As Boolean
        Dim objXMLReader As XmlTextReader = Nothing
        Dim objFileStream As FileStream = Nothing
        Dim strResultatArchivage As String

        Dim serializer As XmlSerializer = Nothing
        Dim xmlDoc As TurboDLL.camt_053_001_02.Document = Nothing

        ' Per-file counters: incremented once per statement posted or rejected by the posting
        ' routine, and read later by the integration report.
        Releve.intNBExtraitsIntegres = 0
        Releve.intNBExtraitsRejetes = 0

        ' Gestion Transaction SQL Server

        Dim cnxSqlTransact As SqlConnection = Nothing
        Dim trnSqlTransact As SqlTransaction = Nothing

        ' For a SQL Server module database, a dedicated connection to SE_RELW and one transaction
        ' are opened before the Try and shared by every statement in the file. The outer Finally
        ' commits or rolls them back. A failure while opening propagates to the caller; for other
        ' databases both stay Nothing.
        If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) Then
            cnxSqlTransact = New SqlConnection(TurboDLL.BaseDeDonnees.gstrConnectionString)
            cnxSqlTransact.Open()
            cnxSqlTransact.ChangeDatabase(BaseDeDonnees.ListeBDD.SE_RELW)
            trnSqlTransact = cnxSqlTransact.BeginTransaction()
        End If

        Dim blnErreurTransactionSql As Boolean = False

        Try
            ' Inner Try for parsing only: any deserialisation failure returns False at once. The
            ' outer Finally still runs, finds blnErreurTransactionSql False and commits the still
            ' empty transaction before closing the connection.
            Try

                'Instancier le serializeur camt_053_001_02
                serializer = New XmlSerializer(GetType(TurboDLL.camt_053_001_02.Document))

                'Instancier FileStream
                objFileStream = New FileStream(strFichier, FileMode.Open, FileAccess.Read)

                'Instancier XmlTextReader
                objXMLReader = New XmlTextReader(objFileStream)
                ' With no resolver, the reader does not fetch external DTDs or entities referenced
                ' by the file.
                objXMLReader.XmlResolver = Nothing

                'INIT Objet XMLDocument
                xmlDoc = CType(serializer.Deserialize(objXMLReader), TurboDLL.camt_053_001_02.Document)
            Catch EX As Exception
                Return False
            Finally
                ' Reader and stream are closed whether parsing succeeded or not; the deserialised
                ' document no longer needs them.
                If objXMLReader IsNot Nothing Then
                    'Fermer le flux de lecture.
                    objXMLReader.Close()
                End If

                If objFileStream IsNot Nothing Then
                    ' Fermer la source.
                    objFileStream.Close()
                End If
            End Try

            Dim blnStopPourErreurFichier As Boolean = False
            Dim erreur As Boolean = False

            Dim intNbStmtIntegres As Integer = 0
            ' StmtCollection is cast to ArrayList both here and in the loop. Any other collection
            ' type throws and ends in the outer Catch. The progress bar runs from 0 to count minus
            ' 1.
            Dim intNbStmtFichier As Integer = CType(xmlDoc.BkToCstmrStmt.StmtCollection, System.Collections.ArrayList).Count

            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Fichier " & System.IO.Path.GetFileName(strFichier)
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Intégration des extraits en cours ..."
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = intNbStmtFichier - 1
            General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1

            ' Progress is reported only when a waiting form with a background worker was passed
            ' in; the function also runs with frm set to Nothing.
            If Not frm Is Nothing AndAlso Not frm.bgwAttenteUtilisateur Is Nothing Then
                frm.bgwAttenteUtilisateur.ReportProgress(2, General.clsDonneesUtilisateurAttenteUtilisateur)
            End If

            For Each acctStmt As camt_053_001_02.AccountStatement2 In CType(xmlDoc.BkToCstmrStmt.StmtCollection, System.Collections.ArrayList)
                intNbStmtIntegres += 1
                General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Fichier " & System.IO.Path.GetFileName(strFichier)
                General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Intégration de l'extrait " & intNbStmtIntegres & "/" & intNbStmtFichier
                General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
                General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = intNbStmtFichier - 1
                General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
                General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarValeurProgression = intNbStmtIntegres
                If Not frm Is Nothing AndAlso Not frm.bgwAttenteUtilisateur Is Nothing Then
                    frm.bgwAttenteUtilisateur.ReportProgress(2, General.clsDonneesUtilisateurAttenteUtilisateur)
                End If

                ' Avant tout : s'assurer qu'on traite un nouveau relevé : Afficher Progress BAR ATtente UTilisateur
                If Not frm Is Nothing AndAlso Not frm.bgwAttenteUtilisateur Is Nothing Then
                    frm.bgwAttenteUtilisateur.ReportProgress(1)
                End If

                Dim strQxBAN As String = acctStmt.Acct.Id.IBAN
                Dim strBBAN As String = acctStmt.Acct.Id.Othr.Id

                Dim blnUtiliseIbanInsteadBban As Boolean = True
                ' A non-empty BBAN takes priority over the IBAN. A Nothing BBAN compares equal to
                ' "" in Visual Basic, so it keeps the IBAN path.
                If strBBAN <> "" Then
                    blnUtiliseIbanInsteadBban = False
                End If

                ' A statement without a currency is treated as euros for the folder lookup and the
                ' posting.
                Dim strCodeDevise As String = If(acctStmt.Acct.Ccy Is Nothing, "EUR", acctStmt.Acct.Ccy.ToString)

                Dim strCodeBic As String = acctStmt.Acct.Svcr.FinInstnId.BIC

                Dim strNomCompte As String = acctStmt.Acct.Ownr.Nm

                If Not frm Is Nothing AndAlso Not frm.bgwAttenteUtilisateur Is Nothing Then
                If blnUtiliseIbanInsteadBban Then
                    frm.bgwAttenteUtilisateur.ReportProgress(-1, "Traitement du compte " & GetIntituleCompteFromRibIban(strQxBAN, ""))
                Else
                    frm.bgwAttenteUtilisateur.ReportProgress(-1, "Traitement du compte " & GetIntituleCompteFromRib(strBBAN))
                End If
                End If

                'Calcul du nombre de mouvements pour le relevé en cours.
                Dim intNbMouvRelevePris As Integer = 0
                ' Counts each entry plus its detail records. For example, three entries with 2, 0
                ' and 1 details give 6.
                For Each intNtry As camt_053_001_02.ReportEntry2 In CType(acctStmt.NtryCollection, System.Collections.ArrayList)
                    intNbMouvRelevePris += 1
                    intNbMouvRelevePris += CType(intNtry.NtryDtlsCollection, System.Collections.ArrayList).Count()
                Next

                Dim blnProcesserSoldes As Boolean = True

                ' Only when both IBAN and BBAN are Nothing. Any answer but Yes stops the whole
                ' file. Yes keeps going but skips balances and posting for this statement, so it
                ' is neither integrated nor rejected.
                If (strQxBAN Is Nothing AndAlso strBBAN Is Nothing) Then
                    'Autoriser une intégration d'un extrait sans IBAN et BBAN ?
                    If Alerte1.AlerteAfficherMessage(696706, "", "", "") <> MsgBoxResult.Yes Then
                        blnStopPourErreurFichier = True
                        Exit For
                    Else
                        blnProcesserSoldes = False
                    End If
                End If

                Dim strCodeDossier As String = ""

                ' The folder is resolved from whichever account identifier was chosen above,
                ' together with the currency.
                If blnUtiliseIbanInsteadBban Then
                    strCodeDossier = GetDosCodeFromRibIban(strQxBAN, strCodeDevise)
                Else
                    strCodeDossier = GetDosCodeFromBBAN(strBBAN, strCodeDevise)
                End If

                ' A statement with no folder stops the whole file after showing the alert and
                ' logging the same message as an integration error.
                If IsEmpty(strCodeDossier, True) Then
                    Alerte1.AlerteAfficherMessage(83390, strQxBAN, "", "")
                    Releve.AddEntreeErreurIntegration(TurboDLL.General.GetMessageErreur(83390, strQxBAN, ""))
                    blnStopPourErreurFichier = True
                    Exit For
                End If

                ' These defaults (MinValue, MaxValue, zero amounts) stay in place when the
                ' statement has no opening or closing balance of the types below, and are then
                ' passed on as they are.
                Dim dtDateSoldeInitial As Date = Date.MinValue
                Dim dtDateSoldeFinal As Date = Date.MaxValue
                Dim montantTotalSoldeInitialEtMouvements As Decimal = 0
                Dim montantTotalSoldeFinalEtMouvements As Decimal = 0

                If blnProcesserSoldes Then
                    'Processus intégration des soldes et mouvements.
                    For Each oCashBalance As camt_053_001_02.CashBalance3 In CType(acctStmt.BalCollection, System.Collections.ArrayList)

                        ' ITAV and CLAV balances are ignored. OPBD or PRCD sets the opening
                        ' balance and CLBD sets the closing one. A DBIT indicator makes the amount
                        ' negative, so OPBD 1500.00 DBIT gives -1500.00. If several qualifying
                        ' balances appear, the last one in the collection wins.
                        If oCashBalance.Tp IsNot Nothing AndAlso oCashBalance.Tp.CdOrPrtry IsNot Nothing _
                            AndAlso oCashBalance.Tp.CdOrPrtry.Cd <> camt_053_001_02.BalanceType12Code.ITAV _
                            AndAlso oCashBalance.Tp.CdOrPrtry.Cd <> camt_053_001_02.BalanceType12Code.CLAV Then
                            'Soldes prioritaires à intégrer pour Mise à jour Solde Initial et Solde Final.
                            If oCashBalance.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.OPBD Or oCashBalance.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.PRCD Then
                                montantTotalSoldeInitialEtMouvements = If(oCashBalance.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT, -1, 1) * oCashBalance.Amt.Value
                                dtDateSoldeInitial = oCashBalance.Dt.Dt
                            End If
                            If oCashBalance.Tp.CdOrPrtry.Cd = camt_053_001_02.BalanceType12Code.CLBD Then
                                montantTotalSoldeFinalEtMouvements = If(oCashBalance.CdtDbtInd = camt_053_001_02.CreditDebitCode.DBIT, -1, 1) * oCashBalance.Amt.Value
                                dtDateSoldeFinal = oCashBalance.Dt.Dt
                            End If
                        End If
                    Next

                    Dim blnTrsOk As Boolean = False

                    'Validation de la continuite dans l'attribution du numero de releve.
                    If RelevesControleContinuite(strCodeDossier, dtDateSoldeInitial, montantTotalSoldeInitialEtMouvements, Path.GetFileName(strFichier), 0, blnTrsOk) = 0 Then
                        If blnTrsOk Then
                            blnStopPourErreurFichier = True
                            Exit For
                        Else
                            erreur = True
                        End If
                    Else

                        ' 11020: test sur les relevés ayant à la fois un compte LCL et PostFinance , 
                        ' si le compte du relevé qui arrive est à la PostFinance , il faudra dire dans 
                        ' ReleveIntegrationBanqueDesSoldesEtMouvement que la domiciliation est la banque postale,  
                        ' et donc que l'on doit aller chercher le num de 1er relevé dans se_soc_domiciliation,
                        ' qui contiendra des infos importantes uniquement dans le cas ou les deux comptes LCL et PostFinance
                        ' sont configurés sur un compte. sinon, la domiciliation ne pourra pas être déterminée, en utilisant 
                        ' le n° de dossier seul,  et l'intégration du relevé devient sujet à erreur.
                        Dim oResultat2 As Object = BaseDeDonnees.RecupererDonneeChampMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_NUM_PREM_RLV", New Object() {(CInt(strCodeDossier))}, New String() {"DOS_CODE"})

                        Dim bol_dos_num_prem_rlv_est_null As Boolean
                        bol_dos_num_prem_rlv_est_null = TurboDLL.General.IsEmpty(oResultat2, True)

                        ' Posts balances and movements through the shared connection and
                        ' transaction. On failure, the transaction held by BaseDeDonnees for the
                        ' module is rolled back, the statement is counted as rejected, an alert is
                        ' shown and the remaining statements are skipped.
                        If Not Releve.RelevesIntegrationDesSoldesEtMouvementsCamt053(acctStmt, CInt(strCodeDossier), bol_dos_num_prem_rlv_est_null, Path.GetFileName(strFichier), dtDateSoldeInitial, montantTotalSoldeInitialEtMouvements _
                                                                            , dtDateSoldeFinal, montantTotalSoldeFinalEtMouvements, strCodeDevise, 0, cnxSqlTransact, trnSqlTransact) Then
                            BaseDeDonnees.RecupererTransaction(AccesModules.ListeModule.ModuleReleve.BDD).Rollback()
                            Releve.intNBExtraitsRejetes += 1
                            erreur = True
                            Alerte1.AlerteAfficherMessage(890001, "", "", "")
                            Exit For
                        Else
                            Releve.intNBExtraitsIntegres += 1
                        End If
                    End If


                End If
            Next

            ' Any stop or error rolls back the shared transaction, logging a rollback failure
            ' instead of raising it, and returns False before the report and archiving, so the
            ' file stays in place.
            If blnStopPourErreurFichier OrElse erreur Then
                If trnSqlTransact IsNot Nothing Then
                    Try
                        trnSqlTransact.Rollback()
                    Catch EX As Exception
                        TurboDLL.General.AddErreurSev2ToLog("Erreur lors du rollback de la transaction : " & EX.Message & EX.StackTrace)
                    End Try
                End If
                Return False 'Relevé Non integré.
            End If

            'Afficher le rapport des intégrations.
            If General.gblnEditionRapportIntegration Then
                ' The integrated and rejected report is produced only when the global setting asks
                ' for it.
                ReleveRenseignerExtraitIntegresOuRejetes(Path.GetFileName(strFichier))
            End If
            'Archiver correctement le relevé.
            strResultatArchivage = ArchiverReleve(strFichier)
            If Not (strResultatArchivage = "OK") Then
                XtraMessageBox.Show("Erreur lors de l'archivage du relevé : " & strResultatArchivage, "Erreur lors de l'archivage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False 'Relevé Non integré.
            Else
                Return True 'Relevé Integré.
            End If
        Catch EX As Exception
            ' Only exceptions that reach this Catch set the flag that makes the Finally roll back
            ' instead of commit. Execution then falls through to the final Return False.
            blnErreurTransactionSql = True
            TurboDLL.General.AddErreurSev2ToLog("RelevesIntegrationCamt053 : Erreur : " & EX.Message & EX.StackTrace)
        Finally
            Try
                ' Runs after every Return inside the Try as well. The transaction is ended and
                ' disposed first, then the connection is closed in a separate Try so one failure
                ' does not prevent the other step.
                If trnSqlTransact IsNot Nothing Then
                    If blnErreurTransactionSql Then
                        trnSqlTransact.Rollback()
                    Else
                        trnSqlTransact.Commit()
                    End If
                    trnSqlTransact.Dispose()
                    trnSqlTransact = Nothing
                End If
            Catch EX As Exception
                TurboDLL.General.AddErreurSev2ToLog("RelevesIntegrationCamt053 : Erreur du commit / fermeture de la transaction SQL : " & EX.Message & EX.StackTrace)
            End Try

            Try
                If cnxSqlTransact IsNot Nothing Then
                    cnxSqlTransact.Close()
                    cnxSqlTransact.Dispose()
                    cnxSqlTransact = Nothing
                End If
            Catch EX As Exception
                TurboDLL.General.AddErreurSev2ToLog("RelevesIntegrationCamt053 : Erreur lors de la fermeture de la connexion : " & EX.Message & EX.StackTrace)
            End Try
        End Try

        ' Reached only after the outer Catch; every normal path returns earlier.
        Return False 'Relevé Non integré.
    End Function

    ''' <summary>
    ''' Tests whether the file deserialises as an acmt.022 document. It returns False without
    ''' touching doc when the SEPA restitution option is off, and False when parsing fails, because
    ''' the Exit Function in the Catch keeps the False assigned to the function name while the
    ''' Finally still runs. It returns True with doc filled when parsing succeeds.
    ''' </summary>
    Function IsAcmt022(ByVal strPath As String, ByRef doc As TurboDLL.acmt_022_001_02.Document) As Boolean

        If Not AccesModules.AccesModule.NumeroSerie.Restitution_SEPA Then Return False

        Dim strError As String = Nothing
        Dim fReader As FileStream = Nothing
        Dim xmlReader As XmlTextReader = Nothing

        Dim serializer As XmlSerializer = Nothing

        'Init Objet XMLDocument
        Try
            serializer = New XmlSerializer(GetType(TurboDLL.acmt_022_001_02.Document))

            'Instancier FileStream
            fReader = New FileStream(strPath, FileMode.Open, FileAccess.Read)

            'Instancier XmlTextReader
            xmlReader = New XmlTextReader(fReader)
            ' With no resolver, external DTDs or entities referenced by the file are not fetched.
            xmlReader.XmlResolver = Nothing

            'INIT Objet XMLDocument
            doc = CType(serializer.Deserialize(xmlReader), TurboDLL.acmt_022_001_02.Document)
        Catch ex As Exception
            strError = ex.Message
            IsAcmt022 = False
            Exit Function
        Finally
            If xmlReader IsNot Nothing Then
                'Fermer le flux de lecture.
                xmlReader.Close()
            End If

            If fReader IsNot Nothing Then
                ' Fermer la source.
                fReader.Close()
            End If

            ' strError is set only in the Catch, so this row is written only for a file that
            ' failed to parse. It records code "31", type RETOUR_SEPA, zero counts, the exception
            ' message and the file creation time as its reception date.
            If strError IsNot Nothing Then
                Dim fi As New FileInfo(strPath)
                Dim dr As DataRow = TableDetailFichierInfoComplementaire.NewRow

                dr!CODE_ENREGISTREMENT = "31"
                dr!ID_RELEVE = 0
                dr!NOM_FICHIER = fi.Name
                dr!DATE_RECEPTION = fi.CreationTime.ToString
                dr!TYPE_ID = "RETOUR_SEPA"
                dr!RAPPORT_CONFORMITE = strError
                dr!NB_EXTRAITS_FICHIER = 0
                dr!NB_ECRITURES_FICHIER = 0
                dr!NB_ECRITURES = 0
                TableDetailFichierInfoComplementaire.Rows.Add(dr)
            End If
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Same flow as IsAcmt022 for the acmt_02z_001_01 schema: False when the option is off or
    ''' parsing fails, with a conformity row written on failure, and True with doc filled on
    ''' success.
    ''' </summary>
    Function IsAcmt02z(ByVal strPath As String, ByRef doc As TurboDLL.acmt_02z_001_01.Document) As Boolean

        If Not AccesModules.AccesModule.NumeroSerie.Restitution_SEPA Then Return False

        Dim strError As String = Nothing
        Dim fReader As FileStream = Nothing
        Dim xmlReader As XmlTextReader = Nothing

        Dim serializer As XmlSerializer = Nothing

        'Init Objet XMLDocument
        Try
            serializer = New XmlSerializer(GetType(TurboDLL.acmt_02z_001_01.Document))

            'Instancier FileStream
            fReader = New FileStream(strPath, FileMode.Open, FileAccess.Read)

            'Instancier XmlTextReader
            xmlReader = New XmlTextReader(fReader)
            ' No resolver is set, so references to external DTDs or entities are not followed.
            xmlReader.XmlResolver = Nothing

            'INIT Objet XMLDocument
            doc = CType(serializer.Deserialize(xmlReader), TurboDLL.acmt_02z_001_01.Document)
        Catch ex As Exception
            strError = ex.Message
            IsAcmt02z = False
            Exit Function
        Finally
            If xmlReader IsNot Nothing Then
                'Fermer le flux de lecture.
                xmlReader.Close()
            End If

            If fReader IsNot Nothing Then
                ' Fermer la source.
                fReader.Close()
            End If

            ' Written only when the Catch captured a parse error. The row mirrors the one
            ' IsAcmt022 writes, so both formats show up the same way in the file detail table.
            If strError IsNot Nothing Then
                Dim fi As New FileInfo(strPath)
                Dim dr As DataRow = TableDetailFichierInfoComplementaire.NewRow

                dr!CODE_ENREGISTREMENT = "31"
                dr!ID_RELEVE = 0
                dr!NOM_FICHIER = fi.Name
                dr!DATE_RECEPTION = fi.CreationTime.ToString
                dr!TYPE_ID = "RETOUR_SEPA"
                dr!RAPPORT_CONFORMITE = strError
                dr!NB_EXTRAITS_FICHIER = 0
                dr!NB_ECRITURES_FICHIER = 0
                dr!NB_ECRITURES = 0
                TableDetailFichierInfoComplementaire.Rows.Add(dr)
            End If
        End Try

        Return True

    End Function

End Module
