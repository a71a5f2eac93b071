' Fills SEPA credit transfer (SCTv4) transaction objects from database rows, reads SCTv4 XML files
' back into a Document object, and runs the user-confirmed conversion of domestic and then
' European beneficiaries. RemplirCTTInformationSCTv4 writes into a transaction the caller
' supplies, and can raise the module-level flag blnNeedControleCoherenceBicIban.
' DeserialiserXMLCreditTransferSCTv4 returns Nothing on failure and passes the error message back
' by reference. ConvertirSCT runs each pass the same way: confirm, show a waiting form, purge the
' SCT bases, then show a migration report; the European pass also depends on licence and profile
' rights.
Imports SuiteEntreprise.General
Imports TurboDLL.General
Imports TurboDLL.TSS
Imports TurboDLL.DateHeure
Imports TurboDLL.AccesModules
Imports TurboDLL.Calculs
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraEditors
Imports System.Xml.Serialization
Imports System.Xml
Imports TurboDLL.SCTv4

Partial Module CreditTransfert

#Region "Variables"

    'Bénéficiaires
    'Comptes
    'Banques
    'Reperes
    ' Form d'attente à utiliser

#End Region

#Region "Variables SCT"
#End Region

#Region "Check SCTv4"

    'Remplir info d'une CTT
    Private Sub RemplirCTTInformationSCTv4(ByRef CdtTrfTxInfo As CreditTransferTransactionInformation10, objRow As DataRow, intCompteurSCT As Integer)
        Dim objIdBenef As GenericOrganisationIdentification1
        Dim oAddr As PostalAddress6
        Dim objIdDEBIT As GenericOrganisationIdentification1

        With CdtTrfTxInfo
            'Pmt ID
            .PmtId.EndToEndId = CStr(objRow("CT_REF_ID"))
            ' The instruction id joins the current UTC file time and the caller's counter, so rows
            ' built within the same tick still differ. For example, a file time of 1000 with
            ' counter 3 gives "1000-3".
            .PmtId.InstrId = CStr(Now.ToFileTimeUtc) & "-" & intCompteurSCT.ToString

            'Montant CTT
            With .Amt.InstdAmt
                ' The currency is always EUR, whatever the row holds.
                .Ccy = "EUR"
                ' CT_MONTANT must hold a value convertible to Decimal, because CDec throws on
                ' DBNull or on text that is not a number.
                .Value = CDec(objRow("CT_MONTANT"))
            End With

            'Bic banque BENEF
            .CdtrAgt.FinInstnId.BIC = CStr(objRow("CT_BQE_BIC"))


            'Infos Bénéf
            With .Cdtr
                .Nm = CStr(objRow("CT_RS"))


                ' Address lines and the postal country are only read when CT_AD1 is filled. A row
                ' with only CT_AD2 or only CT_BENEF_CODEPAYS therefore gets no postal address.
                If Not IsEmpty(objRow("CT_AD1")) Then
                    .PstlAdr.AdrLineCollection.Add(CStr(objRow("CT_AD1")))
                    If Not IsEmpty(objRow("CT_AD2")) Then .PstlAdr.AdrLineCollection.Add(CStr(objRow("CT_AD2")))
                    If Not IsEmpty(objRow("CT_BENEF_CODEPAYS")) Then .PstlAdr.Ctry = CStr(objRow("CT_BENEF_CODEPAYS"))
                End If
                ' The country of residence comes from a separate column and is set even when there
                ' is no address.
                If Not IsEmpty(objRow("CT_CODEPAYS_BDF")) Then .CtryOfRes = CStr(objRow("CT_CODEPAYS_BDF"))
                'SEPA - correction pour les identifiants trop longs
                If Not IsEmpty(objRow("CT_BENEF_REF")) Then

                    objIdBenef = New GenericOrganisationIdentification1
                    ' The reference goes through GeneralSubstring from position 0 with length 35
                    ' before it is added as an organisation identifier.
                    objIdBenef.Id = GeneralSubstring(CStr(objRow("CT_BENEF_REF")), 0, 35)
                    .Id.OrgId.OthrCollection.Add(objIdBenef)
                End If

            End With

            'IBAN BENEF
            .CdtrAcct.Id.IBAN = CStr(objRow("CT_IBAN"))
            ' The IBAN and BIC just written are checked together. Any non-Nothing result only
            ' raises the module-level flag; the transaction is still filled completely.
            If GeneralControlerBicIban(CdtTrfTxInfo.CdtrAcct.Id.IBAN, CdtTrfTxInfo.CdtrAgt.FinInstnId.BIC, False) IsNot Nothing Then
                blnNeedControleCoherenceBicIban = True
            End If


            'Ultimate Creditor et Ultimate debtor pour SEPA
            'On renseigne les élments de l'ordre d'un tiers si renseignés
            'Champs US : nom tiers, adresse, identifiant

            'Ordre du  nom,adrresse cp et ville  du tiers 
            If Not IsEmpty(objRow("NOM_OPERANT_BIS")) Then
                ' The ultimate creditor block is only filled when NOM_OPERANT_BIS has a value, so
                ' the identifier and address of the third party are ignored without a name.
                With .UltmtCdtr
                    If Not IsEmpty(objRow("NOM_OPERANT_BIS")) Then .Nm = CStr(objRow("NOM_OPERANT_BIS"))

                    oAddr = New PostalAddress6
                    If Not IsEmpty(objRow("ADRESSE1_OPERANT_BIS")) Then
                        .PstlAdr.AdrLineCollection.Add(CStr(objRow("ADRESSE1_OPERANT_BIS")))
                        If Not IsEmpty(objRow("ADRESSE2_OPERANT_BIS")) Then .PstlAdr.AdrLineCollection.Add(CStr(objRow("ADRESSE2_OPERANT_BIS")))
                        If Not IsEmpty(objRow("CODE_PAYS_OPERANT_BIS")) Then .PstlAdr.Ctry = CStr(objRow("CODE_PAYS_OPERANT_BIS"))
                    End If
                    ' The third party's country of residence reuses CODE_PAYS_OPERANT_BIS, the
                    ' same column as its postal country, but it is set even without an address
                    ' line.
                    If Not IsEmpty(objRow("CODE_PAYS_OPERANT_BIS")) Then .CtryOfRes = CStr(objRow("CODE_PAYS_OPERANT_BIS"))
                    'SEPA - correction pour les identifiants trop longs
                    If Not IsEmpty(objRow("IDENTIFIANT_OPERANT_BIS")) Then
                        objIdDEBIT = New GenericOrganisationIdentification1
                        ' The third-party identifier goes through the same GeneralSubstring(…, 0,
                        ' 35) call as the creditor reference.
                        objIdDEBIT.Id = GeneralSubstring(CStr(objRow("IDENTIFIANT_OPERANT_BIS")), 0, 35)
                        .Id.OrgId.OthrCollection.Add(objIdDEBIT)
                    End If

                End With

            End If





            'Motif économique
            If Not IsEmpty(objRow("CT_ECO")) Then
                ' One regulatory reporting entry is built per row. It holds the economic code and
                ' the transaction's instructed amount, and is only built when CT_ECO is filled.
                Dim objTemp As New RegulatoryReporting3
                With objTemp
                    Dim objStru As New StructuredRegulatoryReporting3
                    With objStru
                        .Cd = CStr(objRow("CT_ECO"))
                        .Amt = CdtTrfTxInfo.Amt.InstdAmt
                    End With
                    .DtlsCollection.Add(objStru)
                End With
                CdtTrfTxInfo.RgltryRptgCollection.Add(objTemp)
                objTemp = Nothing
            End If

            'Motif SWIFT
            If Not IsEmpty(objRow("CT_RI")) Then
                ' The remittance text is added as a single unstructured line, with no length
                ' handling here.
                .RmtInf.UstrdCollection.Add(CStr(objRow("CT_RI")))
            End If

        End With

    End Sub


    ''' <summary>
    ''' Returns Nothing if any step fails (serializer, file open, parse). strMsgErreur is only
    ''' assigned on failure; otherwise it keeps the value passed in.
    ''' </summary>
    Public Function DeserialiserXMLCreditTransferSCTv4(strFilePath As String, Optional ByRef strMsgErreur As String = Nothing) As TurboDLL.SCTv4.Document
        Dim objMyXMLReader As XmlTextReader = Nothing
        Dim objFile As IO.FileStream
        objFile = Nothing
        Dim objOverRide As XmlSerializer
        objOverRide = Nothing
        Dim objXMLDocument As TurboDLL.SCTv4.Document
        objXMLDocument = Nothing

        Try

            objOverRide = New XmlSerializer(GetType(TurboDLL.SCTv4.Document))


            objFile = New IO.FileStream(strFilePath, IO.FileMode.Open, IO.FileAccess.Read)

            objMyXMLReader = New XmlTextReader(objFile)
            ' Setting XmlResolver to Nothing stops the reader from resolving external DTDs or
            ' entities while parsing.
            objMyXMLReader.XmlResolver = Nothing

            objXMLDocument = CType(objOverRide.Deserialize(objMyXMLReader), TurboDLL.SCTv4.Document)

        Catch ex As Exception

            strMsgErreur = ex.Message
            ' The log holds the full exception text, including the stack, only when
            ' gblnFullLogDebug is set; otherwise it holds just the message.
            AddEntreeRapport("Problème de déserialisation du fichier '" & strFilePath & "' : " & If(gblnFullLogDebug, ex.ToString, ex.Message), "SEv2Erreur.log", True, False, False)

        Finally

            'Fermeture du fichier
            If objFile IsNot Nothing Then objFile.Close()

        End Try

        ' This is still Nothing when the try block failed before or during Deserialize.
        Return objXMLDocument

    End Function

#End Region

#Region "Fonctions de conversions SEPA-like"

    ''' <summary>
    ''' Génération du virement conversion
    ''' </summary>
    ''' <remarks></remarks>
    Sub ConvertirSCT()
        Dim blnPurgerBase As Boolean = False

        ' tabBIC and tabBQE are module-level and are reset to one-element arrays, since New
        ' String(0) creates index 0 only.
        tabBIC = New String(0) {}
        tabBQE = New String(0) {}
        Dim nbBens As Integer = 0

        Try
            ' The number of rows in BENEFICIAIRE decides whether the domestic conversion is
            ' offered at all.
            Dim dtTable As DataTable = RecupererDonneesBase("SELECT count(ID_BENEF) as NB_BENEF FROM BENEFICIAIRE", ListeModule.ModuleVirement.BDD, False, Nothing, -1)
            If Not IsNothing(dtTable) Then
                If dtTable.Rows.Count > 0 Then
                    Integer.TryParse(dtTable.Rows(0)("NB_BENEF").ToString, nbBens)
                End If
            End If
            dtTable.Dispose()
        Catch ex As Exception
            AddErreurSev2ToLog("Conversion Bénef SCT : Impossible de récupérer le nombre de bénéficiaires de la base virement : " & ex.Message & ex.StackTrace)
        End Try

        ' The domestic pass is skipped when the count is zero or could not be read, because nbBens
        ' then stays 0.
        If nbBens > 0 Then
            Dim dlgrep As System.Windows.Forms.DialogResult = AlerteAfficherMessage(6931, "", "", "")

            If dlgrep = Windows.Forms.DialogResult.Yes Then
                FormAttentionConversion = New FormAttenteUtilisateur(-3, False, False)
                FormAttentionConversion.DefinirTitreProgression("Conversion des bénéficiaires domestiques")
                FormAttentionConversion.DefinirDescriptionProgression("En cours... Veuillez patienter")
                FormAttentionConversion.ShowDialog()
                ' Any shared result counter that is below zero is reset to 0 (for example, -1
                ' becomes 0), so no negative value remains after the waiting form closes.
                If intBeneficiairesOK < 0 Then intBeneficiairesOK = 0
                If intBeneficiairesErrone < 0 Then intBeneficiairesErrone = 0
                If intBeneficiairesDejaPresent < 0 Then intBeneficiairesDejaPresent = 0

                If intComptesOK < 0 Then intComptesOK = 0
                If intComptesErrone < 0 Then intComptesErrone = 0
                If intComptesDejaPresent < 0 Then intComptesDejaPresent = 0

                If intBanquesOK < 0 Then intBanquesOK = 0
                If intBanquesErrone < 0 Then intBanquesErrone = 0
                If intBanquesDejaPresent < 0 Then intBanquesDejaPresent = 0

                If intReperesOK < 0 Then intReperesOK = 0
                If intReperesErrone < 0 Then intReperesErrone = 0
                If intReperesDejaPresent < 0 Then intReperesDejaPresent = 0
                ' blnPurgerBase is set just before it is tested, so a Yes answer always leads to a
                ' purge. Errors from the purge are swallowed so the report still opens.
                blnPurgerBase = True

                If blnPurgerBase Then
                    Try
                        SCTPurgerBases(False)
                    Catch ex As Exception
                    End Try
                End If

                Using frimp = New FormRapportMigration(Nothing, Nothing, "Rapport de conversion des bénéficiaires domestiques")
                    frimp.ShowDialog()
                End Using

            End If
        End If

        ' The method exits unless the European serial is present (allowed by the profile, or
        ' profiles are off) or the International serial is present. It also exits whenever
        ' profiles are on and the profile lacks International. Example: profiles on, European
        ' serial and profile right present, International profile right absent: the method exits.
        If (Not (AccesModule.NumeroSerie.VirementEuropeen And ((Not gblnGestionDesProfilsActivee) Or (gblnGestionDesProfilsActivee And AccesModule.Profil.VirementEuropeen))) AndAlso
            Not AccesModule.NumeroSerie.VirementInternational) OrElse (gblnGestionDesProfilsActivee And Not AccesModule.Profil.VirementInternational) Then
            Exit Sub
        End If

        Dim dlgrep2 As System.Windows.Forms.DialogResult = AlerteAfficherMessage(6932, "", "", "")

        If dlgrep2 = Windows.Forms.DialogResult.Yes Then
            ' This waiting form is created with mode -4, while the domestic pass uses -3.
            FormAttentionConversion = New FormAttenteUtilisateur(-4, False, False)
            FormAttentionConversion.DefinirTitreProgression("Conversion des bénéficiaires européens")
            FormAttentionConversion.DefinirDescriptionProgression("En cours... Veuillez patienter")
            FormAttentionConversion.ShowDialog()
            blnPurgerBase = True

            If blnPurgerBase Then
                Try
                    ' As in the domestic pass, purge errors are ignored so the European report is
                    ' always shown.
                    SCTPurgerBases(False)
                Catch ex As Exception
                End Try
            End If

            Using frimp = New FormRapportMigration(Nothing, Nothing, "Rapport de conversion des bénéficiaires européens")
                frimp.ShowDialog()
            End Using
            ' Si l'utilisateur est dans le virement depuis le lancement, on raffraichit l'affichage du module SEPA
            If gstrModuleSelectionne = ListeModule.ModuleSEPACreditTransfert.BDD Then
                DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
            End If

        End If
    End Sub

#End Region

End Module
