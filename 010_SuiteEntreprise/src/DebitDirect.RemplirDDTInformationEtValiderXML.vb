' Builds one SEPA direct-debit transaction entry (SDD.DirectDebitTransactionInformation9) from a
' remittance DataRow. While it fills the entry, it updates the mandate's state, history and
' pending-change flags in the standard or B2B SEPA database. It also provides three independent
' XML helpers: one validates a file against an XSD, one loads a file to check that it parses, and
' one deserializes a file into an SDD.Document. The fill routine writes to the database while it
' builds the object. An exception thrown partway keeps the writes already made for that row, and
' only the two guards at the top run before any write.
Imports System.Xml
Imports System.Xml.Serialization

Partial Module DebitDirect

    ''' <summary>
    ''' Méthode qui va Remplir la DirectDebitTransactionInformation(Ligne de la remise par échéance) à partir du DataRow passé en paramètre.
    ''' </summary>
    ''' <param name="DrctDbtTxInfo">D.D.T.I</param>
    ''' <param name="objRow">Ligne de la table mvt</param>
    ''' <param name="strNNE">Nom national de l'émetteur</param>
    ''' <param name="intCompteurSDD">Numérateur de création de l'identifiant</param>
    ''' <param name="intEtatDuMandat">0 si le mandat n'a jamais été utilisé
    '''                               1 si le mandat est déjà utiliser
    '''                               2 si terminé YC mono.
    '''                               3 si terminé remise auto</param>
    '''<param name="strICSPP">identifiant du créancer s'il y a eu une modification</param>
    '''<param name="dtExecution">date d'échéance</param>
    Private Sub RemplirDDTInformation(ByRef DrctDbtTxInfo As SDD.DirectDebitTransactionInformation9, ByVal objRow As DataRow, ByVal strNNE As String, ByVal intCompteurSDD As Integer, ByVal intEtatDuMandat As Integer, ByVal strICSPP As String, ByVal dtExecution As Date, ByVal blnIsB2B As Boolean, Optional ByVal strMsgAnnulerSiMigration As String = Nothing)

        ' strSQL is reused for every statement in the method, so each block overwrites it before
        ' executing.
        Dim strSQL As String = Nothing

        ' The code writes into nested objects such as PmtId, DrctDbtTx.MndtRltdInf, AmdmntInfDtls,
        ' Dbtr.PstlAdr and UltmtDbtr without creating them. DrctDbtTxInfo must therefore arrive
        ' with those sub-objects already instantiated, or a NullReferenceException follows.
        With DrctDbtTxInfo
            ' -- PaymentIdentification
            .PmtId.InstrId = Now.ToFileTimeUtc & "-" & intCompteurSDD.ToString
            .PmtId.EndToEndId = CStr(objRow("DD_REF_ID"))

            ' These two guards run before any UPDATE or INSERT below. A row that has no signature
            ' date, or a migrated mandate when a cancel message is supplied, is rejected without
            ' touching the mandate tables.
            If objRow("DD_MANDAT_DATE_SIGN") Is DBNull.Value Then
                Throw New Exception("Le mandat '" & TurboDLL.General.TransformeCStr(objRow("DD_MANDAT_REF"), False, True) & "' n'a pas de date de signature.")
            End If
            If CBool(objRow("DD_MIGRATION")) AndAlso Not IsNothing(strMsgAnnulerSiMigration) Then
                Throw New Exception(strMsgAnnulerSiMigration)
            End If

            ' Every handled state sets MANDAT_FIRST=False and stamps MANDAT_LAST_DATE_USE with the
            ' current time. A value outside 0 to 3 matches no case, so the mandate row is left
            ' unchanged.
            Select Case intEtatDuMandat

                Case Is = 3 ' Si le mandat est terminé et remise auto
                    ' State 3 runs exactly the same UPDATE and history insert as state 2, marking
                    ' the mandate terminated.
                    strSQL = "UPDATE MANDAT SET  MANDAT_FIRST=False,  MANDAT_TERMINE=TRUE,  MANDAT_LAST_DATE_USE=" & TurboDLL.General.FormaterDate(Now, True) & "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    ' Every query in this method picks its database with the same If: the B2B
                    ' module's database when blnIsB2B is True, otherwise the standard SEPA debit
                    ' module's database.
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    ' The ID_MANDAT value is looked up by MANDAT_REF at each insert. The user
                    ' profile name has its single quotes doubled because String.Format places it
                    ' inside a quoted SQL literal.
                    TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", TurboDLL.BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "'", "", Nothing), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), "Le mandat est terminé"), If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                Case Is = 0 ' Si le mandat est jamais utiliser
                    strSQL = "UPDATE MANDAT SET  MANDAT_FIRST=False,  ETAT_MANDAT='RCUR',  MANDAT_LAST_DATE_USE=" & TurboDLL.General.FormaterDate(Now, True) & "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    ' A first use writes two history rows in this order: the first-use line
                    ' carrying the execution date, then the switch to RCUR. Their labels already
                    ' contain doubled quotes (d''exécution) to fit inside the SQL literal.
                    TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", TurboDLL.BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "'", "", Nothing), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), "Première utilisation du mandat. Date d''exécution : " & dtExecution.ToShortDateString), If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", TurboDLL.BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "'", "", Nothing), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), "Passage à l''état -En cours d''utilisation (RCUR)-"), If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                Case Is = 1 ' Si le mandat est déjà utiliser
                    ' An already-used mandate only gets its flag and last-use date refreshed; no
                    ' HISTO_MANDAT row is written.
                    strSQL = "UPDATE MANDAT SET  MANDAT_FIRST=False,  MANDAT_LAST_DATE_USE=" & TurboDLL.General.FormaterDate(Now, True) & "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                Case Is = 2 ' Si le mandat est terminé
                    strSQL = "UPDATE MANDAT SET  MANDAT_FIRST=False,  MANDAT_TERMINE=TRUE,  MANDAT_LAST_DATE_USE=" & TurboDLL.General.FormaterDate(Now, True) & "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    TurboDLL.BaseDeDonnees.ExecuterRequete(String.Format("INSERT INTO HISTO_MANDAT (ID_MANDAT, PROFIL_SE, LIBELLE, CONVERSION) VALUES ({0},'{1}','{2}',0)", TurboDLL.BaseDeDonnees.RecupererDonneeChamp(If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), "MANDAT", "ID_MANDAT", "MANDAT_REF = '" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "'", "", Nothing), Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''"), "Le mandat est terminé"), If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

            End Select

            ' Mandate-related information is filled here. Every amendment block below can set
            ' AmdmntInd to True, so its final value reflects the last block that touched it.
            With .DrctDbtTx.MndtRltdInf
                ' This is already checked before the mandate status update and history rows
                ' above are written for this row.
                If objRow("DD_MANDAT_DATE_SIGN") Is DBNull.Value Then
                    Throw New Exception("Le mandat '" & TurboDLL.General.TransformeCStr(objRow("DD_MANDAT_REF"), False, True) & "' n'a pas de date de signature.")
                Else
                    .DtOfSgntr = CDate(objRow("DD_MANDAT_DATE_SIGN"))
                End If
                .MndtId = CStr(objRow("DD_MANDAT_REF"))
                ' -- Amendement Information
                'Si migration normale ou avec le nouveau champs NNE 
                If CBool(objRow("DD_MIGRATION")) Then
                    If Not IsNothing(strMsgAnnulerSiMigration) Then
                        Throw New Exception(strMsgAnnulerSiMigration)
                    End If
                    ' A migrated mandate is switched to MIGRATION_EFFECTUEE=TRUE and
                    ' MIGRATION=FALSE. The next remittance for this mandate therefore no longer
                    ' enters this branch.
                    strSQL = "UPDATE MANDAT SET  MIGRATION_EFFECTUEE=TRUE,  MIGRATION=FALSE  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)
                    ' AmdmntInd=False here is not final: the BIC/IBAN or creditor checks below may
                    ' still set it to True for the same row.
                    If IsNothing(strNNE) Then
                        .AmdmntInd = False
                    Else
                        .AmdmntInd = True
                        Dim SendOrigId As New SDD.GenericPersonIdentification1
                        SendOrigId.Id = Trim(strNNE)
                        ' The NNE entry is added without a scheme name, unlike the ICS entries
                        ' further down, which set SchmeNm.Prtry to "SEPA". If an ICS change is
                        ' also pending, both entries end up in the same OthrCollection.
                        .AmdmntInfDtls.OrgnlCdtrSchmeId.Id.PrvtId.OthrCollection.Add(SendOrigId)
                    End If
                End If

                'Modif depuis la remise
                strSQL = " SELECT OLD_UPDATE_CREDITOR_NAME, OLD_UPDATE_CREDITOR_ICS , " & _
                                " OLD_UPDATE_DEST_BIC, OLD_UPDATE_DEST_IBAN, " & _
                                " OLD_DEST_IBAN, OLD_DEST_BIC," & _
                                " OLD_CREDITOR_NAME, OLD_CREDITOR_ICS " & _
                         " FROM MANDAT" & _
                         " WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                ' The OLD_UPDATE_* columns act as pending-change flags on the mandate. When no
                ' MANDAT row matches, dtResult is empty and every amendment branch below is
                ' skipped.
                Dim dtResult As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, Nothing)

                ' The BIC branch takes precedence over the IBAN branch. Because it clears both
                ' OLD_UPDATE_DEST_BIC and OLD_UPDATE_DEST_IBAN, a pending IBAN change is consumed
                ' along with the BIC change.
                If dtResult.Rows.Count > 0 AndAlso Not IsDBNull(dtResult.Rows(0)("OLD_UPDATE_DEST_BIC")) AndAlso CBool(dtResult.Rows(0)("OLD_UPDATE_DEST_BIC")) Then
                    ' modif seulement sur le BIC Banque, donc on met "SMNDA" suivant la norme EBICS
                    .AmdmntInd = True

                    .AmdmntInfDtls.OrgnlDbtrAcct.Id.Othr.Id = "SMNDA"


                    ' Clearing the flags makes each amendment appear only in the first remittance
                    ' built after the change; later remittances read False and add nothing.
                    strSQL = "UPDATE MANDAT SET  OLD_UPDATE_DEST_BIC=false,  OLD_UPDATE_DEST_IBAN=false  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                ElseIf dtResult.Rows.Count > 0 AndAlso _
                    Not IsDBNull(dtResult.Rows(0)("OLD_DEST_IBAN")) AndAlso _
                    Not IsNothing(dtResult.Rows(0)("OLD_DEST_IBAN")) AndAlso _
                    Not IsDBNull(dtResult.Rows(0)("OLD_UPDATE_DEST_IBAN")) AndAlso _
                    CBool(dtResult.Rows(0)("OLD_UPDATE_DEST_IBAN")) Then

                    ' The IBAN branch runs only when no BIC change is flagged and an OLD_DEST_IBAN
                    ' value is stored. It writes the same "SMNDA" marker as the BIC branch and
                    ' clears only the IBAN flag.
                    .AmdmntInd = True
                    .AmdmntInfDtls.OrgnlDbtrAcct.Id.Othr.Id = "SMNDA"

                    strSQL = "UPDATE MANDAT SET  OLD_UPDATE_DEST_IBAN=false  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                End If

                'Modif Creditor name et modif ICS
                If dtResult.Rows.Count > 0 AndAlso _
                    CBool(dtResult.Rows(0)("OLD_UPDATE_CREDITOR_ICS")) AndAlso _
                    Not IsDBNull(dtResult.Rows(0)("OLD_CREDITOR_ICS")) AndAlso _
                    Not IsNothing(dtResult.Rows(0)("OLD_CREDITOR_ICS")) AndAlso _
                    CBool(dtResult.Rows(0)("OLD_UPDATE_CREDITOR_NAME")) AndAlso _
                    Not IsDBNull(dtResult.Rows(0)("OLD_CREDITOR_NAME")) AndAlso _
                    Not IsNothing(dtResult.Rows(0)("OLD_CREDITOR_NAME")) Then

                    ' When both the ICS and the name changed, the old ICS is added as an
                    ' identifier with scheme "SEPA" and the old name goes into
                    ' OrgnlCdtrSchmeId.Nm. A single UPDATE then clears both flags.
                    .AmdmntInd = True ' présence d'un amendement
                    Dim SendOrigId As New SDD.GenericPersonIdentification1
                    SendOrigId.Id = Trim(dtResult.Rows(0)("OLD_CREDITOR_ICS").ToString)
                    SendOrigId.SchmeNm.Prtry = "SEPA"
                    .AmdmntInfDtls.OrgnlCdtrSchmeId.Id.PrvtId.OthrCollection.Add(SendOrigId)

                    .AmdmntInfDtls.OrgnlCdtrSchmeId.Nm = dtResult.Rows(0)("OLD_CREDITOR_NAME").ToString

                    ' Both creditor flags are cleared together so that neither the ICS nor the
                    ' name amendment is repeated in a later remittance.
                    strSQL = "UPDATE MANDAT SET  OLD_UPDATE_CREDITOR_ICS=FALSE" & _
                             " , OLD_UPDATE_CREDITOR_NAME=FALSE" & _
                             "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                    TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                Else
                    ' Modif ICS
                    If dtResult.Rows.Count > 0 AndAlso _
                        CBool(dtResult.Rows(0)("OLD_UPDATE_CREDITOR_ICS")) AndAlso _
                        Not IsDBNull(dtResult.Rows(0)("OLD_CREDITOR_ICS")) AndAlso _
                        Not IsNothing(dtResult.Rows(0)("OLD_CREDITOR_ICS")) Then

                        ' This branch is reached when only one of the two creditor changes is
                        ' complete. The ICS and name cases are then handled and cleared
                        ' independently, each with its own UPDATE.
                        .AmdmntInd = True ' présence d'un amendement
                        Dim SendOrigId As New SDD.GenericPersonIdentification1
                        SendOrigId.Id = Trim(dtResult.Rows(0)("OLD_CREDITOR_ICS").ToString)
                        SendOrigId.SchmeNm.Prtry = "SEPA"
                        .AmdmntInfDtls.OrgnlCdtrSchmeId.Id.PrvtId.OthrCollection.Add(SendOrigId)

                        strSQL = "UPDATE MANDAT SET  OLD_UPDATE_CREDITOR_ICS=FALSE" & _
                                 "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                        TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    End If

                    'Modif name
                    If dtResult.Rows.Count > 0 AndAlso _
                        CBool(dtResult.Rows(0)("OLD_UPDATE_CREDITOR_NAME")) AndAlso _
                        Not IsDBNull(dtResult.Rows(0)("OLD_CREDITOR_NAME")) AndAlso _
                        Not IsNothing(dtResult.Rows(0)("OLD_CREDITOR_NAME")) Then

                        ' A name-only change fills OrgnlCdtrSchmeId.Nm without adding any
                        ' identifier entry.
                        .AmdmntInd = True
                        .AmdmntInfDtls.OrgnlCdtrSchmeId.Nm = dtResult.Rows(0)("OLD_CREDITOR_NAME").ToString

                        strSQL = "UPDATE MANDAT SET  OLD_UPDATE_CREDITOR_NAME=FALSE" & _
                                 "  WHERE MANDAT_REF='" & objRow("DD_MANDAT_REF").ToString.Replace("'", "''") & "';"
                        TurboDLL.BaseDeDonnees.ExecuterRequete(strSQL, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing)

                    End If


                End If
            End With

            With .InstdAmt
                ' The currency is always EUR. CDec on a DBNull DD_MONTANT throws
                ' InvalidCastException, as do the CStr conversions of DD_BQE_BIC, DD_RS and
                ' DD_IBAN.
                .Ccy = "EUR"
                .Value = CDec(objRow("DD_MONTANT"))
            End With

            ' The BIC is set before the IBAN check below, which reads it back from DbtrAgt.
            .DbtrAgt.FinInstnId.BIC = CStr(objRow("DD_BQE_BIC"))

            With .Dbtr
                .Nm = CStr(objRow("DD_RS"))
                ' Address lines and country are added only when DD_AD1 is filled. For example, an
                ' empty DD_AD1 with DD_AD2="x" and DD_DEST_CODEPAYS="FR" produces no postal
                ' address at all.
                If Not TurboDLL.General.IsEmpty(objRow("DD_AD1"), True) Then
                    .PstlAdr.AdrLineCollection.Add(CStr(objRow("DD_AD1")))
                    If Not TurboDLL.General.IsEmpty(objRow("DD_AD2"), True) Then
                        .PstlAdr.AdrLineCollection.Add(CStr(objRow("DD_AD2")))
                    End If
                    If Not TurboDLL.General.IsEmpty(objRow("DD_DEST_CODEPAYS"), True) Then .PstlAdr.Ctry = CStr(objRow("DD_DEST_CODEPAYS"))
                End If
                If Not TurboDLL.General.IsEmpty(objRow("DD_DEST_REF"), True) Then
                    Dim OrgId13 As New SDD.GenericOrganisationIdentification1
                    ' The identifier goes through GeneralSubstring with 0 and 35, matching the
                    ' 35-character text limit that ISO 20022 sets for this identifier.
                    OrgId13.Id = General.GeneralSubstring(CStr(objRow("DD_DEST_REF")), 0, 35)
                    .Id.OrgId.OthrCollection.Add(OrgId13)
                End If
            End With

            .DbtrAcct.Id.IBAN = CStr(objRow("DD_IBAN"))
            ' When the creation-time control is enabled and GeneralControlerBicIban returns
            ' something other than Nothing, the module flag blnNeedControleCoherenceBicIban is
            ' raised. It is never reset here, so one mismatching row keeps it True.
            If General.gblnControleBicIbanCreationRemise AndAlso General.GeneralControlerBicIban(.DbtrAcct.Id.IBAN, .DbtrAgt.FinInstnId.BIC, False) IsNot Nothing Then
                blnNeedControleCoherenceBicIban = True
            End If

            ' The ultimate debtor is filled only when a name exists. IDENTIFIANT_OPERANT_BIS is
            ' ignored on its own, and the inner name test repeats the outer one.
            If Not TurboDLL.General.IsEmpty(objRow("NOM_OPERANT_BIS"), True) Then
                With .UltmtDbtr
                    If Not TurboDLL.General.IsEmpty(objRow("NOM_OPERANT_BIS"), True) Then
                        .Nm = CStr(objRow("NOM_OPERANT_BIS"))
                    End If
                    If Not TurboDLL.General.IsEmpty(objRow("IDENTIFIANT_OPERANT_BIS"), True) Then
                        Dim OrgId12 As New SDD.GenericOrganisationIdentification1
                        OrgId12.Id = General.GeneralSubstring(CStr(objRow("IDENTIFIANT_OPERANT_BIS")), 0, 35)
                        .Id.OrgId.OthrCollection.Add(OrgId12)
                    End If
                End With
            End If

            ' When an economic code is present, one regulatory reporting entry is added that
            ' carries that code and the row's instructed amount.
            If Not TurboDLL.General.IsEmpty(objRow("DD_ECO"), True) Then
                Dim RgltryRptg3 As New SDD.RegulatoryReporting3
                Dim StrctRgltryRptg3 As New SDD.StructuredRegulatoryReporting3
                StrctRgltryRptg3.Cd = CStr(objRow("DD_ECO"))
                StrctRgltryRptg3.Amt = .InstdAmt
                RgltryRptg3.DtlsCollection.Add(StrctRgltryRptg3)
                .RgltryRptgCollection.Add(RgltryRptg3)
            End If
            ' DD_RI becomes a single unstructured remittance line; empty values add nothing.
            If Not TurboDLL.General.IsEmpty(objRow("DD_RI"), True) Then
                .RmtInf.UstrdCollection.Add(CStr(objRow("DD_RI")))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Valide un fichier xml à l'aide d'un fichier xsd
    ''' </summary>
    ''' <param name="strFilePath">chemin du fichier XML à contrôler</param>
    ''' <param name="strSchemaPath">chemin du fichier xsd de validation</param>
    ''' <param name="strNamespace">namespace du xsd (par exemple : urn:iso:std:iso:20022:tech:xsd:pain.008.002.02)</param>
    ''' <param name="blnAfficherErreur">indique s'il faut afficher l'erreur de validation</param>
    ''' <param name="strMsgErreur">retourne le message d'erreur en cas d'erreur de contrôle</param>
    ''' <returns>retourne le résultat de la validation : True si le xml est valide, False s'il y a eu des erreurs de validation</returns>
    Public Function ValiderXML_SDD(ByVal strFilePath As String, ByVal strSchemaPath As String, ByVal strNamespace As String, Optional ByVal blnAfficherErreur As Boolean = True, Optional ByRef strMsgErreur As String = Nothing) As Boolean
        ' The XmlTextReader serves only to derive BaseURI. The validating reader is opened from
        ' that URI, so validation reads the file by its path.
        Dim textreader As XmlTextReader = Nothing
        Dim Reader As System.Xml.XmlReader = Nothing
        Dim Document As New XmlDocument

        ' The result starts at False and turns True only after Document.Load finishes, so any
        ' exception leaves the function returning False.
        ValiderXML_SDD = False
        Try

            textreader = New XmlTextReader(strFilePath)

            Dim Settings As New XmlReaderSettings

            ' Adding the schema compiles it immediately. A missing or invalid XSD therefore fails
            ' here and lands in the general Catch with its message.
            Settings.Schemas.Add(strNamespace, strSchemaPath)
            Settings.ValidationType = ValidationType.Schema

            Reader = Xml.XmlReader.Create(textreader.BaseURI, Settings)
            ' Loading pulls every node through the validating reader. With no
            ' ValidationEventHandler set, the first schema error is thrown as
            ' XmlSchemaValidationException, which stops at the first error.
            Document.Load(Reader)

            ValiderXML_SDD = True

        Catch ex As Schema.XmlSchemaValidationException
            strMsgErreur = "à la ligne " & ex.LineNumber.ToString & " position " & ex.LinePosition.ToString & ", détail : " & ex.Message
            If blnAfficherErreur Then
                AlerteAfficherMessage(8424, strFilePath, ex.Message, "")
            End If
        Catch ex As Exception
            ' Any other failure (a missing file, malformed XML, a schema that cannot be loaded)
            ' returns only the exception message, without a position.
            strMsgErreur = ex.Message
            If blnAfficherErreur Then
                AlerteAfficherMessage(8424, strFilePath, ex.Message, "")
            End If
        Finally
            ' Only the validating reader is closed here; Reader is Nothing if the failure happened
            ' before it was created.
            If Not Reader Is Nothing Then
                Reader.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Lit un fichier XML
    ''' </summary>
    ''' <param name="strFilePath">chemin du fichier XML à lire</param>
    Public Sub LireXML(ByVal strFilePath As String)
        ' The parsed document is discarded, so the call only checks that the file loads as XML,
        ' showing alert 8425 on failure.
        Dim textreader As XmlTextReader = Nothing
        Dim Document As New XmlDocument

        Try
            textreader = New XmlTextReader(strFilePath)
            ' With XmlResolver set to Nothing, external entities and DTDs referenced by the file
            ' are not fetched while loading.
            textreader.XmlResolver = Nothing
            Document.Load(textreader)
        Catch ex As Exception
            AlerteAfficherMessage(8425, strFilePath, ex.Message, "")
        Finally
            If Not textreader Is Nothing Then
                textreader.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Déserialise un fichier pain008
    ''' </summary>
    ''' <param name="strFilePath">chemin du fichier XML à désérialiser</param>
    Public Function DeserialiserXMLDebitDirect(ByVal FichierRemise As TurboDLL.GestionDesFichiers.GestionFichier, ByVal strFilePath As String, Optional ByRef strMessageException As String = Nothing) As SDD.Document
        ' Returns the deserialized pain document, or Nothing when reading or deserialization
        ' fails. The FichierRemise parameter is not used in the shown body.
        Dim objXmlReader As System.IO.FileStream = Nothing
        Dim Textreader As XmlTextReader = Nothing
        Dim serializer As XmlSerializer = Nothing
        Dim Document As SDD.Document = Nothing
        Try
            serializer = New XmlSerializer(GetType(SDD.Document))
            objXmlReader = New System.IO.FileStream(strFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Textreader = New XmlTextReader(objXmlReader)
            ' As in LireXML, external resources are not resolved during deserialization.
            Textreader.XmlResolver = Nothing
            Document = CType(serializer.Deserialize(Textreader), SDD.Document)
        Catch ex As Exception
            ' On failure the message is returned through strMessageException and also shown with
            ' alert 8426, so callers get both the Nothing result and the text.
            strMessageException = ex.Message
            AlerteAfficherMessage(8426, strFilePath, ex.Message, "")
        Finally
            If Not objXmlReader Is Nothing Then
                objXmlReader.Close()
            End If
        End Try
        ' Document stays Nothing unless Deserialize completed, which lets callers test the result
        ' for Nothing to detect failure.
        Return Document
    End Function


End Module
