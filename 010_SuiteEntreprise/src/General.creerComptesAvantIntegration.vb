' Translates payment category-purpose codes into French labels, reports whether the current user
' profile may view salary transfers, and, before a file is integrated, walks its accounts so that
' each unknown account can be created first. creerComptesAvantIntegration picks a path from the
' object it receives: a SEPAMAIL file, a camt.053 file path, a camt.054 notification or a Pivot
' file. Each path has its own lookup of the account's dossier code and its own creation dialogs.
' When the user refuses on the camt.053 path, a shared cancellation flag is set, and the final
' block turns it into a False result with a cancellation message. strMessage is passed by
' reference and carries the reason back to the caller on the paths that fail.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.AccesModules
Imports TurboDLL.Releve

Partial Module General

    ''' <summary>
    ''' Maps an ISO 20022 category-purpose code to its French label. A code with the _INST suffix
    ''' gets the same label as its base code, except CORT_INST, whose label is shortened. For
    ''' example "SALA_INST" and "SALA" both yield "Virement de Salaire", while an unlisted code such
    ''' as "XYZ" falls to Case Else and yields an empty string.
    ''' </summary>
    Public Function TraduireCategoryPurpose(ByVal strCateoryPurposePP As String) As String

        ' IsEmpty is called with True as its second argument, and whatever it treats as empty
        ' returns "" before the Select is reached. Callers therefore get the same empty result for
        ' a missing code and for an unknown one.
        If IsEmpty(strCateoryPurposePP, True) Then

            Return ""

        End If

        ' Matching is against the exact code text with no trimming, so a code with surrounding
        ' spaces lands in Case Else.
        Select Case strCateoryPurposePP

            Case "CORT"
                Return "Virement de règlement d'une opération de marché"

            Case "DIVI"
                Return "Paiement d'un dividende"

            Case "INTE"
                Return "Paiement d'intérêts"

            Case "LOAN"
                Return "Virement de prêt ou emprunt"

            Case "PENS"
                Return "Paiement de pension"

            Case "SECU"
                Return "Paiement de titres"

            Case "SSBE"
                Return "Paiement des aides sociales"

            Case "TAXS"
                Return "Paiement de taxes"

            Case "TRAD"
                Return "Paiement commercial"

            Case "VATX"
                Return "Paiement de TVA"

            Case "HEDG"
                Return "Paiement de dérivés"
            Case "INTC"
                Return "Paiement intracompagnie hors trésorerie"
            Case "WHLD"
                Return "Paiement de retenues à la source"

            ' From here some Case clauses list a base code together with its _INST variant so both
            ' share one label. The later standalone _INST cases repeat their base labels one by
            ' one.
            Case "SALA", "SALA_INST"
                Return "Virement de Salaire"

            Case "TREA", "TREA_INST"
                Return "Virement de Trésorerie"

            Case "CASH", "CASH_INST"
                Return "Virement de Nivellement"

            Case "GOVT", "GOVT_INST"
                Return "Virement Administratif"

            Case "SUPP", "SUPP_INST"
                Return "Virement Fournisseur"

            ' INST on its own, with no base code before it, gets the generic instant-transfer
            ' label.
            Case "INST"
                Return "Virement Instantané"

            ' Unlike the other standalone _INST variants, CORT_INST does not reuse its base label
            ' verbatim: it returns a shortened form with "opé." in place of "opération".
            Case "CORT_INST"
                Return "Virement de règlement d'une opé. de marché"

            Case "DIVI_INST"
                Return "Paiement d'un dividende"

            Case "INTE_INST"
                Return "Paiement d'intérêts"

            Case "LOAN_INST"
                Return "Virement de prêt ou emprunt"

            Case "PENS_INST"
                Return "Paiement de pension"

            Case "SECU_INST"
                Return "Paiement de titres"

            Case "SSBE_INST"
                Return "Paiement des aides sociales"

            Case "TAXS_INST"
                Return "Paiement de taxes"

            Case "TRAD_INST"
                Return "Paiement commercial"

            Case "VATX_INST"
                Return "Paiement de TVA"

            Case "HEDG_INST"
                Return "Paiement de dérivés"

            Case "INTC_INST"
                Return "Paiement intracompagnie hors trésorerie"

            Case "WHLD_INST"
                Return "Paiement de retenues à la source"

            ' Any code not listed above, including codes with other suffixes, returns an empty
            ' string, the same result as an empty input.
            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Returns False only when both decrypted settings read "oui": profile management is switched
    ''' on, and the profile of the current user (found through gstrNomUtilisateurProfilEnCours)
    ''' forbids viewing salary transfers. In every other case viewing is allowed.
    ''' </summary>
    Public Function isProfilAutoriseVisuVirementsSalaire() As Boolean

        ' AndAlso short-circuits, so the per-profile lookup through RecupIndexProfils runs only
        ' when profile management is enabled. Both settings are stored encrypted and compared to
        ' the exact lowercase text "oui" after DeCrypter.
        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" _
            AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_VISU_VIREMENTS_SALAIRE) = "oui" Then

            Return False

        Else

            Return True

        End If

    End Function

    ''' <summary>
    ''' Returns True when integration may go ahead. Returns False when the user cancels, refuses to
    ''' create or update a required account, the camt.053 file cannot be loaded, or an analysis
    ''' error is caught. blnIsSMR forces the SEPAMAIL path; otherwise the runtime type of objDepart,
    ''' together with typeIntegration, picks the path.
    ''' </summary>
    Public Function creerComptesAvantIntegration(objDepart As Object, _
        ByVal typeIntegration As enumTypeIntegration, _
        ByRef strMessage As String, _
        Optional ByVal blnIsSMR As Boolean = False) As Boolean

        ' Shared cancellation flag. Only the camt.053 loop sets it, when the user declines. It is
        ' read at the end of the SEPAMAIL path and at the end of the function to produce the
        ' cancellation message.
        Dim blnAnnulationProcess As Boolean = False

        ' With blnIsSMR the argument is treated as a SEPAMAIL file, and the assignment on the next
        ' line throws if objDepart holds some other type.
        If blnIsSMR = True Then

            Dim objFichier As TurboDLL.SEPAMAIL.SEPAMAIL_Fichier = objDepart

            Dim strMessageTypeName As String

            ' Each missive is read for its message type. The (0) indexes below assume every
            ' collection they touch holds at least one entry. This path has no Try block, so any
            ' exception goes to the caller.
            For Each objMissive As TurboDLL.smr.Missive In objFichier.MsvCollection

                ' MsgTyp is held as a string and compared against numeric Case values, so the
                ' Select relies on Visual Basic's implicit conversion between string and number.
                strMessageTypeName = objMissive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgHdr.MsgTyp

                Select Case strMessageTypeName

                    ' payment activation report
                    Case 10

                        ' Type 10: the creditor IBAN and name are read only from the first
                        ' transaction status of the first original payment block.
                        Dim objPaymentActivationReport10 As TurboDLL.smr.sepamail_message_payment_activation_report_001 = objMissive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationReport.sepamail_message_payment_activation_report_001

                        Dim strIBANCreditor10 As String = objPaymentActivationReport10.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.CdtrAcct.Id.IBAN
                        Dim strNomCreditor10 As String = objPaymentActivationReport10.RepCompl.Report.OrgnlPmtInfAndStsCollection(0).TxInfAndStsCollection(0).OrgnlTxRef.Cdtr.Nm


                    ' payment activation request
                    Case 9

                        ' Type 9: the debtor IBAN and BIC come from the missive header sender. The
                        ' creditor identifier (first Othr entry) and creditor IBAN come from the
                        ' first transfer of the first payment block.
                        Dim objPaymentActivationRequest9 As TurboDLL.smr.sepamail_message_payment_activation_request_001 = objMissive.sepamail_missive_001.MsvBdy.sepamail_message_001.MsgBdy.PaymentActivationRequest.sepamail_message_payment_activation_request_001

                        Dim strIBANDebtor9 As String = objMissive.sepamail_missive_001.MsvHdr.Snd.IBAN
                        Dim strBICDebtor9 As String = objMissive.sepamail_missive_001.MsvHdr.Snd.BIC
                        Dim strICSCreditor9 As String = objPaymentActivationRequest9.ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0).Cdtr.Id.OrgId.OthrCollection.Item(0).Id
                        Dim strIBANCreditor9 As String = objPaymentActivationRequest9.ReqCompl.Request.PmtInfCollection(0).CdtTrfTxCollection(0).CdtrAcct.Id.IBAN


                    ' reject request
                    Case 11

                End Select

            Next

            ' Nothing in the SEPAMAIL path sets blnAnnulationProcess, so this path returns True
            ' whenever the loop ends without an exception.
            If blnAnnulationProcess = True Then
                strMessage = "Annulation par l'utilisateur"
                creerComptesAvantIntegration = False
                Exit Function
            Else
                creerComptesAvantIntegration = True
                Exit Function
            End If

        Else
            ' The camt.053 path needs both the CAMT053 integration type and a String argument,
            ' which is the file to load. objDepart must not be Nothing on any non-SEPAMAIL path,
            ' because GetType is called on it.
            If typeIntegration = enumTypeIntegration.CAMT053 AndAlso objDepart.GetType Is GetType(String) Then

                ' strMessage is handed to the loader together with the path. A Nothing document
                ' ends the function at once with False, before any account is examined.
                Dim objCAMT053Doc As camt_053_001_02.Document = CAMT053GetDocXMLFromFile(DirectCast(objDepart, String), strMessage)
                Dim blnCompteValideAProposer As Boolean

                If objCAMT053Doc Is Nothing Then
                    Return False
                End If

                Dim strCfonOfStmt, strDevise, strLangue, strIBAN, strNomCompte As String
                Dim tblResultTable As DataTable

                blnAnnulationProcess = False

                ' Statements are handled one at a time. A cancellation leaves the loop with Exit
                ' For, so later statements are not examined, and the flag becomes the result after
                ' the outer If.
                For Each objStmt As camt_053_001_02.AccountStatement2 In objCAMT053Doc.BkToCstmrStmt.StmtCollection

                    ' The Try covers one statement. Any exception, for example reading through an
                    ' element that is Nothing, returns False at once with the error text and skips
                    ' the remaining statements.
                    Try

                        ' gestion de la demande de création de compte
                        strDevise = If(objStmt.Acct.Ccy IsNot Nothing, objStmt.Acct.Ccy, "EUR")
                        ' Othr.Id decides the path below: a non-empty value takes the Othr path,
                        ' and anything else takes the IBAN path. The currency has already
                        ' defaulted to "EUR" when Ccy is absent.
                        strIBAN = objStmt.Acct.Id.IBAN
                        strCfonOfStmt = objStmt.Acct.Id.Othr.Id
                        ' Each statement starts as an IBAN candidate with no language. The check
                        ' below may switch it to the Othr path.
                        blnCompteValideAProposer = True
                        strLangue = ""

                        ' In Visual Basic a Nothing string compares equal to "", so only a
                        ' non-empty Othr.Id clears blnCompteValideAProposer. A Nothing value keeps
                        ' the statement on the IBAN path.
                        If strCfonOfStmt <> "" Then
                            blnCompteValideAProposer = False
                        End If

                        Dim strBIC As String = objStmt.Acct.Svcr.FinInstnId.BIC
                        ' A BIC with the XXX branch suffix is cut to its 8-character form, so
                        ' "ABCDFRPPXXX" becomes "ABCDFRPP". Replace removes every occurrence of
                        ' XXX in the string, not only a trailing one.
                        If strBIC IsNot Nothing AndAlso strBIC.Contains("XXX") Then
                            strBIC = strBIC.Replace("XXX", "")
                        End If

                        strNomCompte = objStmt.Acct.Ownr.Nm

                        ' Records whether there is an identifier to create an account from. When
                        ' it is False the creation prompt is skipped, but the dossier lookup still
                        ' runs.
                        Dim blnIBandisponible As Boolean = True

                        If blnCompteValideAProposer = True Then

                            If strIBAN Is Nothing Then

                                ' Missing IBAN: message 696706 asks the user whether to continue.
                                ' Any answer but Yes cancels the whole process, while Yes goes on
                                ' with this statement marked as having no IBAN.
                                If Alerte1.AlerteAfficherMessage(696706, "", "", "") <> vbYes Then

                                    blnAnnulationProcess = True
                                    Exit For

                                End If

                            End If

                            ' After a Yes the statement goes on without an IBAN: blnIBandisponible
                            ' is cleared so no creation prompt follows, and strLangue stays empty.
                            If strIBAN Is Nothing Then
                                blnIBandisponible = False
                            End If

                            ' The first two IBAN characters are the ISO country code (for example
                            ' "FR" for "FR76..."), and they are later passed to FormCompteDevise
                            ' as the language. A non-Nothing IBAN shorter than two characters
                            ' throws here and ends in the Catch.
                            strLangue = If(strIBAN IsNot Nothing, strIBAN.Substring(0, 2), "")

                            ' Only a 27-character IBAN starting with FR, the French IBAN length,
                            ' is split into RIB parts for the bank-code lookups. Any other IBAN
                            ' goes straight to the dossier lookup.
                            If strIBAN IsNot Nothing AndAlso strIBAN.Length = 27 AndAlso strIBAN.StartsWith("FR") Then

                                ' A French RIB is a 5-digit bank code, a 5-digit branch code, an
                                ' 11-character account number and a 2-digit key. The Left and Mid
                                ' calls below take characters 1 to 5, 6 to 10 and 11 to 21 of the
                                ' 23-character RIB.
                                Dim strRIB As String = CStr(TurboDLL.General.getRibFromIBAN(strIBAN))
                                Dim CODE_BANQUE As String = Left(strRIB, 5)
                                Dim CODE_GUICHET As String = Mid(strRIB, 6, 5)
                                Dim CODE_COMPTE As String = Mid(strRIB, 11, 11)
                                ' Version 2 is passed to every lookup below. tblResultTable is
                                ' reset so that a table from the previous statement is not carried
                                ' over.
                                Dim intVersionReleveFormat10 = 2
                                tblResultTable = Nothing

                                ' Each listed bank code is looked up with its own source bank code
                                ' and BIC key. A bank code not in this chain makes no lookup and
                                ' leaves tblResultTable Nothing.
                                If CODE_BANQUE = "40978" Then
                                    ' This bank code has its own lookup routine, which takes no
                                    ' source bank code or key.
                                    tblResultTable = ReleveMigrationFusionPalatine(CODE_BANQUE, CODE_GUICHET, CODE_COMPTE, strDevise, intVersionReleveFormat10)
                                ElseIf CODE_BANQUE = "14707" Then
                                    Dim strCodeBanqueSource As String = "17607"
                                    Dim strClefRibSource As String = "CCBPFRPPMTZ"
                                    ' A single attempt: only one source bank code is tried for
                                    ' this bank code. The other single-call branches below follow
                                    ' the same pattern.
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                ElseIf CODE_BANQUE = "15135" Then
                                    Dim strCodeBanqueSource As String = "16705"
                                    Dim strClefRibSource As String = "CEPAFRPP513"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                ElseIf CODE_BANQUE = "10907" Then
                                    Dim strCodeBanqueSource As String = "10638"
                                    Dim strClefRibSource As String = "CCBPFRPPBDX"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                    ' Fallback: when the first source code gives no table or an
                                    ' empty one, the same call is repeated with a second source
                                    ' code, keeping the branch code and BIC key unchanged.
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "17169"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                ElseIf CODE_BANQUE = "10107" Then
                                    Dim strCodeBanqueSource As String = "15358"
                                    Dim strClefRibSource As String = "BREDFRPP"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                ElseIf CODE_BANQUE = "14607" Then
                                    Dim strCodeBanqueSource As String = "10178"
                                    Dim strClefRibSource As String = "CCBPFRPPMAR"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "15607"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                ElseIf CODE_BANQUE = "16607" Then
                                    Dim strCodeBanqueSource As String = "13379"
                                    Dim strClefRibSource As String = "CCBPFRPPPPG"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                    ' Three source codes are tried in order for this bank code.
                                    ' Each retry runs only if the previous attempt returned
                                    ' Nothing or zero rows, so the first source that yields rows
                                    ' is kept.
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "12939"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "17179"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                ElseIf CODE_BANQUE = "16807" Then
                                    Dim strCodeBanqueSource As String = "11907"
                                    Dim strClefRibSource As String = "CCBPFRPPGRE"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                    ' This fallback changes two inputs. Besides the source bank
                                    ' code, it swaps the RIB's branch code for a fixed one, so the
                                    ' retry looks up a different branch than the IBAN's.
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "13907"
                                        Dim strCodeGuichet As String = "00400"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     strCodeGuichet, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                ElseIf CODE_BANQUE = "13807" Then
                                    Dim strCodeBanqueSource As String = "16707"
                                    Dim strClefRibSource As String = "CCBPFRPPNAN"
                                    tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                 CODE_GUICHET, _
                                                                                 CODE_COMPTE, _
                                                                                 strDevise, _
                                                                                 intVersionReleveFormat10, _
                                                                                 strCodeBanqueSource, _
                                                                                 strClefRibSource)
                                    ' As in the earlier three-source chain, the second and third
                                    ' source codes are tried only while the result is still
                                    ' Nothing or empty.
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "17219"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                    If tblResultTable Is Nothing OrElse tblResultTable.Rows.Count = 0 Then
                                        strCodeBanqueSource = "17149"
                                        tblResultTable = ReleveMigrationFusionBanque(CODE_BANQUE, _
                                                                                     CODE_GUICHET, _
                                                                                     CODE_COMPTE, _
                                                                                     strDevise, _
                                                                                     intVersionReleveFormat10, _
                                                                                     strCodeBanqueSource, _
                                                                                     strClefRibSource)
                                    End If
                                End If

                            End If

                            ' The dossier lookup runs for every statement on this path, even after
                            ' a bank-code lookup. An empty result with an IBAN available means the
                            ' account is unknown and must be created before integration.
                            Dim strDosCode As String = TurboDLL.General.GetDosCodeFromRibIbanMemoire(strIBAN, strDevise)

                            If IsEmpty(strDosCode, True) AndAlso blnIBandisponible = True Then

                                'Création du compte
                                Dim dlepParam As DialogResult
                                ' Message 7307 shows the IBAN and asks whether to create the
                                ' account. Yes opens a creation form, and No or any other answer
                                ' cancels the whole process.
                                dlepParam = Alerte1.AlerteAfficherMessage(7307, strIBAN, "", "")
                                If dlepParam = System.Windows.Forms.DialogResult.Yes Then
                                    ' Only a euro account with a French IBAN uses FormCompte,
                                    ' whose result is checked. Any other currency or country uses
                                    ' FormCompteDevise, with the country code as the language.
                                    If strDevise = "EUR" AndAlso strIBAN.StartsWith("FR") Then
                                        Using FoFoParam As New FormCompte(False, _
                                                                          strIBAN, True, _
                                                                          ListeModule.ModuleReleve.ValeurModule, _
                                                                          Nothing, Nothing, True, strBIC, strNomCompte, _
                                                                          Nothing, False)
                                            FoFoParam.ShowDialog()
                                            ' Closing FormCompte without OK counts as a
                                            ' cancellation, even though the user first agreed to
                                            ' create the account.
                                            If FoFoParam.DialogResult <> System.Windows.Forms.DialogResult.OK Then

                                                blnAnnulationProcess = True
                                                Exit For

                                            End If
                                        End Using
                                    Else
                                        Using FoFoCompteDevise As New FormCompteDevise(strDevise, _
                                                                                    strBIC, _
                                                                                    strIBAN, _
                                                                                    strNomCompte, _
                                                                                    True, _
                                                                                    strLangue)
                                            ' The result of FormCompteDevise is not read, so the
                                            ' loop moves on to the next statement whatever the
                                            ' user did in the form.
                                            FoFoCompteDevise.ShowDialog()
                                        End Using
                                    End If
                                ElseIf dlepParam = System.Windows.Forms.DialogResult.No Then

                                    blnAnnulationProcess = True
                                    Exit For

                                Else

                                    blnAnnulationProcess = True
                                    Exit For

                                End If
                            End If

                        Else

                            ' Othr path: the same ask-to-continue prompt used for a missing IBAN
                            ' guards a Nothing identifier here.
                            If strCfonOfStmt Is Nothing Then

                                If Alerte1.AlerteAfficherMessage(696706, "", "", "") <> vbYes Then

                                    blnAnnulationProcess = True
                                    Exit For

                                End If

                            End If

                            If strCfonOfStmt Is Nothing Then
                                blnIBandisponible = False
                            End If


                            'Recup code dossier
                            Dim strResRIB As String = TurboDLL.General.GetDosCodeFromRibIbanMemoire(strCfonOfStmt, strDevise)

                            ' When the Othr identifier has no dossier, the user is offered account
                            ' creation through FormCompteDevise. That call passes False as the
                            ' fifth argument (the IBAN path passes True) and "FR" as the language.
                            If IsEmpty(strResRIB, True) Then
                                If blnIBandisponible = True Then
                                    Dim DLEPIBAN As DialogResult
                                    'Création du compte
                                    DLEPIBAN = Alerte1.AlerteAfficherMessage(7307, strCfonOfStmt, "", "")
                                    If DLEPIBAN = System.Windows.Forms.DialogResult.Yes Then
                                        Using CreationCompteforReleve As New FormCompteDevise(strDevise, strBIC, strCfonOfStmt, strNomCompte, False, "FR")
                                            CreationCompteforReleve.ShowDialog()
                                        End Using
                                    ElseIf DLEPIBAN = System.Windows.Forms.DialogResult.No Then

                                        blnAnnulationProcess = True
                                        Exit For

                                    Else

                                        blnAnnulationProcess = True
                                        Exit For

                                    End If
                                End If
                            End If

                        End If

                    Catch ex As Exception

                        ' The exception message is followed directly by its stack trace. The
                        ' Return skips the final block, so the cancellation message is not used on
                        ' this path.
                        strMessage = "Erreur lors de l'analyse d'un compte : " & ex.Message & ex.StackTrace

                        Return False

                    End Try

                Next

            ElseIf objDepart.GetType Is GetType(TurboDLL.camt_054_001_02.AccountNotification2) Then

                ' The exact-type test above is what lets this DirectCast succeed.
                Dim objNotif As camt_054_001_02.AccountNotification2 = DirectCast(objDepart, TurboDLL.camt_054_001_02.AccountNotification2)

                ' The checks below treat a Nothing result as an unknown account. The second
                ' argument is an empty string, unlike the currency passed on the camt.053 path.
                Dim strGetDosCode As String = GetDosCodeFromRibIban(objNotif.Acct.Id.IBAN, "")
                Dim strApplCode As String = String.Empty

                ' Visual Basic cases do not fall through, so the empty domestic cases leave
                ' strApplCode empty. B2B and B2C direct debits map to "B2B" and "SDD", and SCT
                ' transfers map to "SCT".
                Select Case typeIntegration
                    Case enumTypeIntegration.PrelevementsDomestiques
                    Case enumTypeIntegration.PrelevementsSDDB2B
                        strApplCode = "B2B"
                    Case enumTypeIntegration.PrelevementsSDDB2C
                        strApplCode = "SDD"
                    Case enumTypeIntegration.VirementsDomestiques
                    Case enumTypeIntegration.VirementsSCT
                        strApplCode = "SCT"
                End Select

                ' Only the three SEPA types check both the account and an issuer record for the
                ' application code. Domestic and any other types take the Else branch, which only
                ' offers account creation.
                If typeIntegration = enumTypeIntegration.PrelevementsSDDB2B OrElse _
                    typeIntegration = enumTypeIntegration.PrelevementsSDDB2C OrElse _
                    typeIntegration = enumTypeIntegration.VirementsSCT Then

                    If strGetDosCode Is Nothing Then

                        ' Message 6967 shows the IBAN and asks whether to create the account. Any
                        ' answer but Yes skips creation and leaves strGetDosCode Nothing, which
                        ' also skips the issuer check, so the function returns True.
                        If Alerte1.AlerteAfficherMessage(6967, objNotif.Acct.Id.IBAN, "", "") = vbYes Then

                            Using FoFoNewCompte As New FormCompte(False, _
                                                                   objNotif.Acct.Id.IBAN, True, strApplCode, Nothing, Nothing, True, _
                                                                   Nothing, Nothing, Nothing, True)

                                FoFoNewCompte.ShowDialog()

                                ' A creation form closed without OK stops the function with False
                                ' and a message. The cancellation flag is not involved.
                                If FoFoNewCompte.DialogResult <> System.Windows.Forms.DialogResult.OK Then

                                    strMessage = "L'utilisateur n'a pas créé le compte émetteur."
                                    creerComptesAvantIntegration = False

                                    Exit Function

                                End If


                            End Using

                            ' The dossier code of the account just created is read back through
                            ' RecupererDonneeIdDernierChampInserer on the company database. It is
                            ' then converted to text so it can feed the issuer check below.
                            strGetDosCode = CStr(RecupererDonneeIdDernierChampInserer(ListeModule.ModuleSociete.BDD, -1, Nothing, Nothing))

                        End If
                    End If

                    If strGetDosCode IsNot Nothing Then
                        ' CInt throws if the code is not numeric. There is no Try on this path, so
                        ' such an error reaches the caller.
                        Dim objDosCode As Integer = CInt(strGetDosCode)

                        ' The issuer record is keyed on both dossier code and application code. An
                        ' account with an "SDD" entry therefore still lacks one for "B2B".
                        Dim drvEnreg As DataRowView = _
                        RecupererDonneesDataRowMemoire( _
                        New Object() {objDosCode, strApplCode}, _
                        New String() {"DOS_CODE", "APPL_CODE"}, _
                        ListeBDDMemoire.SE_SOC_NO_EMETTEUR)

                        If drvEnreg Is Nothing Then

                            ' Message 73080 names the account by its DOS_INTITULE from the
                            ' domiciliation table. Yes opens the account for editing, and any
                            ' other answer returns False with a message.
                            If Alerte1.AlerteAfficherMessage( _
                            73080, _
                            CStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_DOMICILIATION, "DOS_INTITULE", _
                                                             New Object() {objDosCode}, _
                                                             New String() {"DOS_CODE"})), _
                            "", "") = vbYes Then

                                ' FormCompte gets True as its first argument and no IBAN here. The
                                ' dossier code reaches this path only through the global
                                ' gintIdElementSelectionne, which is set just before the form is
                                ' built.
                                gintIdElementSelectionne = CInt(strGetDosCode)

                                Using fcPermettreNouveauPrl As New FormCompte(True, _
                                                                              Nothing, False, _
                                                                              strApplCode, _
                                                                              Nothing, Nothing, True, _
                                                                              Nothing, Nothing, Nothing, True)

                                    fcPermettreNouveauPrl.ShowDialog()

                                    If fcPermettreNouveauPrl.DialogResult <> System.Windows.Forms.DialogResult.OK Then

                                        strMessage = "L'utilisateur n'a pas modifié le compte émetteur."
                                        creerComptesAvantIntegration = False

                                        Exit Function

                                    End If

                                End Using


                            Else

                                strMessage = "L'utilisateur n'a pas modifié le compte émetteur."
                                creerComptesAvantIntegration = False
                                Exit Function

                            End If

                        End If

                    End If

                Else

                    ' Domestic and other types: an unknown account is offered for creation from
                    ' the IBAN's RIB fields. Neither a refusal nor an empty form stops the
                    ' function.
                    If strGetDosCode Is Nothing Then

                        If Alerte1.AlerteAfficherMessage(6967, objNotif.Acct.Id.IBAN, "", "") = vbYes Then

                            ' Substring(4) drops the country code and the two check digits,
                            ' leaving the 23-character RIB. From "FR76" followed by that RIB, the
                            ' bank, branch, account and key parts feed the form.
                            Using fcCompteNew As New FormReleveCreerCompte(GetCodeBanqueFromRIB(objNotif.Acct.Id.IBAN.Substring(4)), _
                                                                         GetCodeGuichetFromRIB(objNotif.Acct.Id.IBAN.Substring(4)), _
                                                                         GetNumeroDeCompteFromRIB(objNotif.Acct.Id.IBAN.Substring(4)), _
                                                                         GetClefRibFromRIB(objNotif.Acct.Id.IBAN.Substring(4)), "EUR")
                                fcCompteNew.ShowDialog()
                                ' The form returns its data through Tag, which is read as a String
                                ' array of at least five entries. A Nothing Tag means nothing was
                                ' entered, and no domiciliation is created.
                                If Not fcCompteNew.Tag Is Nothing Then
                                    ' TabInfoCpt has 11 slots, indexes 0 to 10. Tag entries 0, 2,
                                    ' 1, 3 and 4 go to slots 0, 7, 8, 9 and 10. The RIB parts fill
                                    ' slots 1 to 4, with "EUR" in slot 5 and "2" in slot 6.
                                    Dim TabInfoCpt(10) As String
                                    Dim TabTag() As String = fcCompteNew.Tag
                                    TabInfoCpt(0) = TabTag(0)
                                    TabInfoCpt(1) = GetCodeBanqueFromRIB(objNotif.Acct.Id.IBAN.Substring(4))
                                    TabInfoCpt(2) = GetCodeGuichetFromRIB(objNotif.Acct.Id.IBAN.Substring(4))
                                    TabInfoCpt(3) = GetNumeroDeCompteFromRIB(objNotif.Acct.Id.IBAN.Substring(4))
                                    TabInfoCpt(4) = GetClefRibFromRIB(objNotif.Acct.Id.IBAN.Substring(4))
                                    TabInfoCpt(5) = "EUR"
                                    TabInfoCpt(6) = CStr(2)
                                    TabInfoCpt(7) = TabTag(2)
                                    TabInfoCpt(8) = TabTag(1)
                                    TabInfoCpt(9) = TabTag(3)
                                    TabInfoCpt(10) = TabTag(4)
                                    strGetDosCode = CStr(Releves.ReleveCreationDomiciliationSociete(TabInfoCpt, Nothing, Nothing, Nothing))
                                End If

                            End Using

                        End If

                    End If

                End If

            ElseIf objDepart.GetType Is GetType(Pivot.Fichier) Then

                ' Pivot path: only domestic direct debits and domestic transfers are handled. Any
                ' other integration type checks nothing, and the function returns True.
                Select Case typeIntegration

                    Case enumTypeIntegration.PrelevementsDomestiques

                        Dim objFichier As SuiteEntreprise.Pivot.Fichier = objDepart

                        For Each objRemise As SuiteEntreprise.Pivot.Remise In objFichier.ListOfRemise

                            ' Only remises of type "81" are checked on the direct-debit side.
                            ' Their issuer BBAN is looked up directly as a RIB.
                            If objRemise.TypeRemise = "81" Then

                                Dim strGetDosCode As String = GetDosCodeFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN)

                                If strGetDosCode Is Nothing Then

                                    ' Here the creation form opens only after the user confirms,
                                    ' and its outcome is not read, so declining or closing it
                                    ' never stops the integration.
                                    If Alerte1.AlerteAfficherMessage(6967, objRemise.DomiciliationBancaireEmetteur.BBAN, "", "") = vbYes Then

                                        Using fcCompteNew As New FormReleveCreerCompte(GetCodeBanqueFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetCodeGuichetFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetNumeroDeCompteFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetClefRibFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), "EUR")
                                            fcCompteNew.ShowDialog()
                                        End Using

                                    End If

                                End If

                            End If

                        Next

                    Case enumTypeIntegration.VirementsDomestiques

                        Dim objFichier As Pivot.Fichier = objDepart

                        For Each objRemise As Pivot.Remise In objFichier.ListOfRemise

                            ' Transfers check remises of type "21" or "12". No confirmation is
                            ' asked: the form opens straight away for an unknown BBAN, and the
                            ' same BBAN in several remises can bring it up more than once.
                            If objRemise.TypeRemise = "21" OrElse objRemise.TypeRemise = "12" Then

                                Dim strGetDosCode As String = GetDosCodeFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN)

                                If strGetDosCode Is Nothing Then

                                    Using fcCompteNew As New FormReleveCreerCompte(GetCodeBanqueFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetCodeGuichetFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetNumeroDeCompteFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), _
                                                                                 GetClefRibFromRIB(objRemise.DomiciliationBancaireEmetteur.BBAN), "EUR")
                                        fcCompteNew.ShowDialog()
                                    End Using

                                End If

                            End If

                        Next

                End Select

            End If

        End If

        ' Final block shared by the camt.053, camt.054 and Pivot paths. Only the camt.053 loop
        ' sets blnAnnulationProcess, so the other two paths reach True here unless they returned
        ' earlier.
        If blnAnnulationProcess = True Then
            strMessage = "Annulation par l'utilisateur"
            creerComptesAvantIntegration = False
            Exit Function
        Else
            creerComptesAvantIntegration = True
            Exit Function
        End If

    End Function

End Module
