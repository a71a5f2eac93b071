' Fills SEPA credit-transfer message objects from database rows, and reads back or validates the
' XML files made from them. RemplirPaymentInformationHeader fills one payment-information block:
' debtor, debtor account and bank, execution date, payment type, charge bearer and, when
' gintUltimate is 1, an ultimate debtor. RemplirCTTInformation fills one transaction inside such a
' block: reference, EUR amount, creditor, creditor account and bank, optional ultimate creditor,
' regulatory code and remittance text. It may also raise the shared flag
' blnNeedControleCoherenceBicIban. ValiderXML_SCT checks a written file against an XSD, LireXML
' only checks that it parses, and DeserialiserXMLCreditTransfert turns a file back into an
' SCT.Document; failures go to an alert message or to a log.
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization

Partial Module CreditTransfert

#Region "Génération SEPA fichiers CT/VR"
    ''' <summary>
    ''' Writes into the caller's PmtInfo. The row must expose the SOC_*, DOS_IBAN and DOS_BIC
    ''' columns, and the ULTDEB_* columns whenever gintUltimate is 1.
    ''' </summary>
    Private Sub RemplirPaymentInformationHeader(ByRef PmtInfo As SCT.PaymentInstructionInformation1, ByVal objRow As DataRow, ByVal DateExecution As Date, ByVal strRefRemise As String, Optional ByVal strCategoryPurpose As String = "", Optional ByVal strHighPriority As String = "")
        ' An empty reference leaves any PmtInfId already set on the object untouched.
        If strRefRemise <> "" Then PmtInfo.PmtInfId = strRefRemise

        PmtInfo.PmtMtd = SCT.PaymentMethod3Code.TRF

        Dim objPaymentTypeInformation As New SCT.PaymentTypeInformation1
        ' This variable is never assigned; it is only there so GetType yields the enum type for
        ' Enum.Parse. A purpose text that is not a member name of that enum makes Parse throw
        ' ArgumentException, which this method does not catch.
        Dim strPaymentCategoryPurpose As SCT.PaymentCategoryPurpose1Code
        If strCategoryPurpose <> "" Then
            objPaymentTypeInformation.CtgyPurpSpecified = True
            objPaymentTypeInformation.CtgyPurp = [Enum].Parse(strPaymentCategoryPurpose.GetType, strCategoryPurpose)
        End If

        ' Only the exact text "True" sets HIGH priority; any other non-empty text leaves the
        ' priority unspecified.
        If strHighPriority <> "" Then
            If strHighPriority = "True" Then
                objPaymentTypeInformation.InstrPrtySpecified = True
                objPaymentTypeInformation.InstrPrty = SCT.Priority2Code.HIGH
            End If
        End If


        PmtInfo.PmtTpInf = objPaymentTypeInformation
        ' "TREA" gets no service level; any other value, including an empty one, gets the SEPA
        ' service level.
        If strCategoryPurpose <> "TREA" Then
            Dim objServiceLevel As New SCT.ServiceLevel2Choice
            objPaymentTypeInformation.Item = objServiceLevel
            objServiceLevel.Item = SCT.ServiceLevel1Code.SEPA
        End If

        PmtInfo.ReqdExctnDt = DateExecution

        Dim objPartyIdentification8 As New SCT.PartyIdentification8
        PmtInfo.Dbtr = objPartyIdentification8
        ' A blank company name leaves Nm unset rather than writing an empty name.
        If TurboDLL.General.IsEmpty(objRow.Item("SOC_NOM"), True) = False Then
            objPartyIdentification8.Nm = objRow.Item("SOC_NOM")
        End If

        Dim objPostalAddress1 As New SCT.PostalAddress1
        ' The debtor address is built only when SOC_AD1 is present; a postcode or town without it
        ' is dropped. At most two lines are built: AD1 and AD2 joined by a space, then CP and
        ' VILLE joined by a space. For example, AD1 "A", AD2 "B", CP "C" and VILLE "D" give {"A
        ' B", "C D"}.
        If TurboDLL.General.IsEmpty(objRow.Item("SOC_AD1"), True) = False Then
            Dim strDbtrAdr As String() = {objRow.Item("SOC_AD1")}
            If TurboDLL.General.IsEmpty(objRow.Item("SOC_AD2"), True) = False Then
                strDbtrAdr(0) = strDbtrAdr(0) & " " & objRow.Item("SOC_AD2").ToString
            End If

            If TurboDLL.General.IsEmpty(objRow.Item("SOC_CP"), True) = False Then
                ' This grows the array from one to two entries while keeping the first line.
                ReDim Preserve strDbtrAdr(1)
                strDbtrAdr(1) = objRow.Item("SOC_CP")
                If TurboDLL.General.IsEmpty(objRow.Item("SOC_VILLE"), True) = False Then
                    strDbtrAdr(1) = strDbtrAdr(1) & " " & objRow.Item("SOC_VILLE").ToString
                End If
            End If
            objPostalAddress1.AdrLine = strDbtrAdr
            ' The debtor country is always written as FR, whatever the row holds.
            objPostalAddress1.Ctry = "FR"
            objPartyIdentification8.PstlAdr = objPostalAddress1
        End If
        Dim objCashAccount7 As New SCT.CashAccount7
        PmtInfo.DbtrAcct = objCashAccount7

        Dim objAccountIdentification3Choice As New SCT.AccountIdentification3Choice
        objCashAccount7.Id = objAccountIdentification3Choice
        ' The IBAN and the BIC below are copied from the row as they are, with no emptiness check.
        objAccountIdentification3Choice.Item = objRow.Item("DOS_IBAN")

        Dim objBranchAndFinancialInstitutionIdentification3 As New SCT.BranchAndFinancialInstitutionIdentification3
        PmtInfo.DbtrAgt = objBranchAndFinancialInstitutionIdentification3

        Dim objFinancialInstitutionIdentification5Choice As New SCT.FinancialInstitutionIdentification5Choice
        objBranchAndFinancialInstitutionIdentification3.FinInstnId = objFinancialInstitutionIdentification5Choice
        objFinancialInstitutionIdentification5Choice.Item = objRow("DOS_BIC")

        Dim objChargeBearerType1Code As New SCT.ChargeBearerType1Code
        ' SLEV is the default; ChrgBrSpecified must be True, or XmlSerializer leaves the ChrgBr
        ' element out of the file.
        PmtInfo.ChrgBr = SCT.ChargeBearerType1Code.SLEV
        PmtInfo.ChrgBrSpecified = True
        '/ 0.1.0.5 P13 Le champ ChargeBearer est forcé à 'SHAR' pour le type de SCT Réservé au client  'TREA'
        If strCategoryPurpose.Equals("TREA") Then
            PmtInfo.ChrgBr = SCT.ChargeBearerType1Code.SHAR
        End If

        ' An ultimate debtor is written only when the global gintUltimate is 1 and ULTDEB_RS is
        ' filled. Without a name, no other ULTDEB_* column is used.
        If gintUltimate = 1 Then
            If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_RS"), True) = False Then
                Dim objDbtrUstmt As New SCT.PartyIdentification8
                PmtInfo.UltmtDbtr = objDbtrUstmt
                If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_RS"), True) = False Then
                    objDbtrUstmt.Nm = objRow.Item("ULTDEB_RS")
                End If

                Dim objUltPostalAddress As New SCT.PostalAddress1
                If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_AD1"), True) = False Then
                    ' Unlike the debtor, AD1 and AD2 stay as two separate address lines, and the
                    ' country comes from ULTDEB_CODEPAYS instead of being fixed.
                    Dim strUltDbtrAdr As String() = {objRow.Item("ULTDEB_AD1")}
                    If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_AD2"), True) = False Then
                        ReDim Preserve strUltDbtrAdr(1)
                        strUltDbtrAdr(1) = objRow.Item("ULTDEB_AD2")
                    End If
                    objUltPostalAddress.AdrLine = strUltDbtrAdr

                    If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_CODEPAYS"), True) = False Then objUltPostalAddress.Ctry = objRow.Item("ULTDEB_CODEPAYS")
                    objDbtrUstmt.PstlAdr = objUltPostalAddress
                End If
                ' The country of residence is set from the same column even when there is no
                ' address.
                If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_CODEPAYS"), True) = False Then
                    objDbtrUstmt.CtryOfRes = objRow.Item("ULTDEB_CODEPAYS")
                End If
                If TurboDLL.General.IsEmpty(objRow.Item("ULTDEB_IDENT"), True) = False Then
                    Dim objUltDbtrParty As New SCT.Party2Choice
                    Dim objDbtrOrgId As New SCT.OrganisationIdentification2
                    Dim objDbtrPrtryId As New SCT.GenericIdentification3
                    ' The identifier is passed through GeneralSubstring from position 0 for 35
                    ' characters.
                    objDbtrPrtryId.Id = General.GeneralSubstring(objRow.Item("ULTDEB_IDENT"), 0, 35)
                    objDbtrOrgId.PrtryId = objDbtrPrtryId
                    ' The Items array has two slots; only the first holds the organisation
                    ' identifier and the second stays Nothing.
                    Dim objPartyIdItems As Object() = {Nothing, Nothing}
                    objPartyIdItems(0) = objDbtrOrgId
                    objUltDbtrParty.Items = objPartyIdItems
                    objDbtrUstmt.Id = objUltDbtrParty
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes into the caller's CdtTrfTxInfo. CStr on CT_REF_ID or CT_RS and CDec on CT_MONTANT
    ''' throw InvalidCastException if the column holds DBNull, so those columns must be filled.
    ''' </summary>
    Private Sub RemplirCTTInformation(ByRef CdtTrfTxInfo As SCT.CreditTransferTransactionInformation1, ByVal objRow As DataRow)
        Dim objPaymentIdentification1 As New SCT.PaymentIdentification1
        CdtTrfTxInfo.PmtId = objPaymentIdentification1
        objPaymentIdentification1.EndToEndId = CStr(objRow.Item("CT_REF_ID"))

        Dim objAmountType2Choice As New SCT.AmountType2Choice
        CdtTrfTxInfo.Amt = objAmountType2Choice
        Dim objCurrencyAndAmount As New SCT.CurrencyAndAmount
        ' The currency is always EUR. The same amount object is reused below in the regulatory
        ' report, so both carry the same value.
        objCurrencyAndAmount.Ccy = "EUR"
        objCurrencyAndAmount.Value = CDec(objRow.Item("CT_MONTANT"))
        objAmountType2Choice.Item = objCurrencyAndAmount

        Dim objBranchAndFinancialInstitutionIdentification3 As New SCT.BranchAndFinancialInstitutionIdentification3
        CdtTrfTxInfo.CdtrAgt = objBranchAndFinancialInstitutionIdentification3

        Dim objFinancialInstitutionIdentification5Choice As New SCT.FinancialInstitutionIdentification5Choice
        objBranchAndFinancialInstitutionIdentification3.FinInstnId = objFinancialInstitutionIdentification5Choice
        objFinancialInstitutionIdentification5Choice.Item = objRow.Item("CT_BQE_BIC")

        Dim objPartyIdentification8 As New SCT.PartyIdentification8
        CdtTrfTxInfo.Cdtr = objPartyIdentification8
        objPartyIdentification8.Nm = CStr(objRow.Item("CT_RS"))

        Dim objPostalAddress1 As New SCT.PostalAddress1
        ' Creditor address lines are written only when CT_AD1 is filled, as up to two separate
        ' lines. The postal country comes from CT_BENEF_CODEPAYS, while the country of residence
        ' below comes from the different column CT_CODEPAYS_BDF.
        If TurboDLL.General.IsEmpty(objRow.Item("CT_AD1"), True) = False Then
            Dim strCdtrAdr As String() = {objRow.Item("CT_AD1")}
            If TurboDLL.General.IsEmpty(objRow.Item("CT_AD2"), True) = False Then
                ReDim Preserve strCdtrAdr(1)
                strCdtrAdr(1) = objRow.Item("CT_AD2")
            End If
            objPostalAddress1.AdrLine = strCdtrAdr
            If TurboDLL.General.IsEmpty(objRow.Item("CT_BENEF_CODEPAYS"), True) = False Then objPostalAddress1.Ctry = objRow.Item("CT_BENEF_CODEPAYS")
            objPartyIdentification8.PstlAdr = objPostalAddress1
        End If

        If TurboDLL.General.IsEmpty(objRow.Item("CT_CODEPAYS_BDF"), True) = False Then
            objPartyIdentification8.CtryOfRes = objRow.Item("CT_CODEPAYS_BDF")
        End If

        If TurboDLL.General.IsEmpty(objRow.Item("CT_BENEF_REF"), True) = False Then
            Dim objCdtrParty As New SCT.Party2Choice
            Dim objCdtrOrgId As New SCT.OrganisationIdentification2
            Dim objCdtrPrtryId As New SCT.GenericIdentification3
            ' The beneficiary reference is passed through GeneralSubstring from position 0 for 35
            ' characters, and it fills only the first of the two Items slots.
            objCdtrPrtryId.Id = General.GeneralSubstring(objRow.Item("CT_BENEF_REF"), 0, 35)
            objCdtrOrgId.PrtryId = objCdtrPrtryId
            Dim objPartyIdItems As Object() = {Nothing, Nothing}
            objPartyIdItems(0) = objCdtrOrgId
            objCdtrParty.Items = objPartyIdItems
            objPartyIdentification8.Id = objCdtrParty
        End If

        Dim objCashAccount7 As New SCT.CashAccount7
        CdtTrfTxInfo.CdtrAcct = objCashAccount7

        Dim objAccountIdentification3Choice As New SCT.AccountIdentification3Choice
        objCashAccount7.Id = objAccountIdentification3Choice
        objAccountIdentification3Choice.Item = objRow.Item("CT_IBAN")

        ' The IBAN and BIC are read back from the objects just filled, so this check must stay
        ' after both are assigned. A non-Nothing result from GeneralControlerBicIban sets the
        ' shared flag. Nothing here sets it back to False, so one flagged row keeps it True for
        ' later rows.
        If General.gblnControleBicIbanCreationRemise Then
            If General.GeneralControlerBicIban(CStr(CdtTrfTxInfo.CdtrAcct.Id.Item), CStr(CdtTrfTxInfo.CdtrAgt.FinInstnId.Item), False) Is Nothing = False Then blnNeedControleCoherenceBicIban = True
        End If

        ' The ultimate creditor follows the same shape as the ultimate debtor but reads the
        ' *_OPERANT_BIS columns. It is written only when gintUltimate is 1 and NOM_OPERANT_BIS is
        ' filled.
        If gintUltimate = 1 Then
            If TurboDLL.General.IsEmpty(objRow.Item("NOM_OPERANT_BIS"), True) = False Then
                Dim objCdtrUstmt As New SCT.PartyIdentification8
                CdtTrfTxInfo.UltmtCdtr = objCdtrUstmt
                If TurboDLL.General.IsEmpty(objRow.Item("NOM_OPERANT_BIS"), True) = False Then
                    objCdtrUstmt.Nm = objRow.Item("NOM_OPERANT_BIS")
                End If

                Dim objUltPostalAddress As New SCT.PostalAddress1
                If TurboDLL.General.IsEmpty(objRow.Item("ADRESSE1_OPERANT_BIS"), True) = False Then
                    Dim strUltCdtrAdr As String() = {objRow.Item("ADRESSE1_OPERANT_BIS")}
                    If TurboDLL.General.IsEmpty(objRow.Item("ADRESSE2_OPERANT_BIS"), True) = False Then
                        ReDim Preserve strUltCdtrAdr(1)
                        strUltCdtrAdr(1) = objRow.Item("ADRESSE2_OPERANT_BIS")
                    End If
                    objUltPostalAddress.AdrLine = strUltCdtrAdr

                    If TurboDLL.General.IsEmpty(objRow.Item("CODE_PAYS_OPERANT_BIS"), True) = False Then objUltPostalAddress.Ctry = objRow.Item("CODE_PAYS_OPERANT_BIS")
                    objCdtrUstmt.PstlAdr = objUltPostalAddress
                End If
                If TurboDLL.General.IsEmpty(objRow.Item("CODE_PAYS_OPERANT_BIS"), True) = False Then
                    objCdtrUstmt.CtryOfRes = objRow.Item("CODE_PAYS_OPERANT_BIS")
                End If
                If TurboDLL.General.IsEmpty(objRow.Item("IDENTIFIANT_OPERANT_BIS"), True) = False Then
                    Dim objUltCdtrParty As New SCT.Party2Choice
                    Dim objCdtrOrgId As New SCT.OrganisationIdentification2
                    Dim objCdtrPrtryId As New SCT.GenericIdentification3
                    objCdtrPrtryId.Id = General.GeneralSubstring(objRow.Item("IDENTIFIANT_OPERANT_BIS"), 0, 35)
                    objCdtrOrgId.PrtryId = objCdtrPrtryId
                    Dim objPartyIdItems As Object() = {Nothing, Nothing}
                    objPartyIdItems(0) = objCdtrOrgId
                    objUltCdtrParty.Items = objPartyIdItems
                    objCdtrUstmt.Id = objUltCdtrParty
                End If
            End If
        End If

        If TurboDLL.General.IsEmpty(objRow.Item("CT_ECO"), True) = False Then
            ' objRegulatoryReporting2(1) declares a two-element array with indexes 0 and 1; only
            ' index 0 is filled.
            Dim objRegulatoryReporting2(1) As SCT.RegulatoryReporting2, objRegulatoryReporting2_0 As New SCT.RegulatoryReporting2
            Dim objStructuredRegulatoryReporting2 As New SCT.StructuredRegulatoryReporting2
            objStructuredRegulatoryReporting2.Cd = objRow.Item("CT_ECO")
            objStructuredRegulatoryReporting2.Amt = objCurrencyAndAmount
            objRegulatoryReporting2_0.RgltryDtls = objStructuredRegulatoryReporting2
            objRegulatoryReporting2(0) = objRegulatoryReporting2_0
            CdtTrfTxInfo.RgltryRptg = objRegulatoryReporting2
        End If

        If TurboDLL.General.IsEmpty(objRow.Item("CT_RI"), True) = False Then
            Dim objRemittanceInformation1 As New SCT.RemittanceInformation1
            ' The remittance text goes out as a single unstructured line, exactly as stored in
            ' CT_RI.
            Dim strUstrdRemInf As String() = {CStr(objRow.Item("CT_RI"))}
            objRemittanceInformation1.Ustrd = strUstrdRemInf
            CdtTrfTxInfo.RmtInf = objRemittanceInformation1
        End If
    End Sub

#End Region

#Region "Sérialisation XML CT"

    ''' <summary>
    ''' Returns True only when the whole file loads through a schema-validating reader. On a
    ''' validation error or any other exception it returns False, puts the reason in strMsgErreur
    ''' and, unless blnAfficherErreur is False, shows alert 8424.
    ''' </summary>
    Public Function ValiderXML_SCT(ByVal strFilePath As String, ByVal strSchemaPath As String, ByVal strNamespace As String, Optional ByVal blnAfficherErreur As Boolean = True, Optional ByRef strMsgErreur As String = Nothing) As Boolean

        Dim Reader As XmlTextReader = Nothing
        Dim validatingReader As XmlReader = Nothing
        Dim xmlDoc As New XmlDocument
        ValiderXML_SCT = False
        Try
            '' Lire le fichier XML  à valider
            Reader = New XmlTextReader(strFilePath)

            ' Définir les paramètres de lecteur.
            Dim readerSettings As New XmlReaderSettings
            ' The schema file is read here, so a missing or invalid XSD ends up in the general
            ' Exception branch, not in the validation branch.
            readerSettings.Schemas.Add(strNamespace, strSchemaPath)
            readerSettings.ValidationType = ValidationType.Schema

            ' The validating reader reopens the file from the text reader's BaseURI; the
            ' XmlTextReader supplies only that location.
            validatingReader = XmlReader.Create(Reader.BaseURI, readerSettings)

            'Validation  du schéma XSD
            xmlDoc.Load(validatingReader)
            ' This is reached only after Load has read every node without raising a validation
            ' exception.
            ValiderXML_SCT = True

        Catch eXmlValidation As XmlSchemaValidationException

            ' This gives a message of the form "à la ligne N position P, détail : …", using the
            ' line and position the validator reports.
            strMsgErreur = "à la ligne " & eXmlValidation.LineNumber.ToString & " position " & eXmlValidation.LinePosition.ToString & ", détail : " & eXmlValidation.Message
            If blnAfficherErreur = True Then _
                Alerte1.AlerteAfficherMessage(8424, strFilePath, eXmlValidation.Message, "")
        Catch ex As Exception

            strMsgErreur = ex.Message
            If blnAfficherErreur = True Then _
                 Alerte1.AlerteAfficherMessage(8424, strFilePath, ex.Message, "")
        Finally
            '' Fermer
            If Not validatingReader Is Nothing Then
                validatingReader.Close()
            End If

        End Try
    End Function


    ''' <summary>
    ''' Lecture du contenu XML. On vérifie seulement si les balises sont bien refermées
    ''' </summary>
    Public Sub LireXML(ByVal strFilePath As String)
        ' The caller is not told of a failure by a return value; a parse error only shows alert
        ' 8425.
        Dim Reader As XmlTextReader = Nothing
        Dim xmlDoc As New XmlDocument
        Try
            ' Lire le fichier XML  à valider
            Reader = New XmlTextReader(strFilePath)
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while parsing.
            Reader.XmlResolver = Nothing
            xmlDoc.Load(Reader)
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8425, strFilePath, ex.Message, "")

        Finally
            ' Fermer
            If Not Reader Is Nothing Then
                Reader.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the deserialised document, or Nothing on any failure. In that case strMsgErreur
    ''' holds the exception message and an entry is added to SEv2Erreur.log.
    ''' </summary>
    Public Function DeserialiserXMLCreditTransfert(ByRef FichierRemise As TurboDLL.GestionDesFichiers.GestionFichier, ByVal strFilePath As String, Optional ByRef strMsgErreur As String = Nothing) As SCT.Document
        Dim objFileStream As FileStream = Nothing
        Dim objXmlReader As XmlTextReader = Nothing
        Dim objXmlSerializer As XmlSerializer = Nothing

        Dim objSCTDocument As SCT.Document = Nothing
        Try
            ' Building the serializer for SCT.Document is inside the Try, so a type-mapping error
            ' is reported like a file error.
            objXmlSerializer = New XmlSerializer(GetType(SCT.Document))

            ''Ouvrir le fichier pour la lecture
            objFileStream = New FileStream(strFilePath, FileMode.Open, FileAccess.Read)

            'Lire le contenu XML
            objXmlReader = New XmlTextReader(objFileStream)
            ' As in LireXML, external resources named in the file are not resolved while
            ' deserialising.
            objXmlReader.XmlResolver = Nothing

            'Sérialisation XML
            objSCTDocument = objXmlSerializer.Deserialize(objXmlReader)

        Catch ex As Exception
            strMsgErreur = ex.Message
            ' The log gets the full exception text, with stack trace, when gblnFullLogDebug is
            ' set, and only the message otherwise.
            TurboDLL.General.AddEntreeRapport("Problème de déserialisation du fichier '" & strFilePath & "' : " & If(TurboDLL.TSS.gblnFullLogDebug, ex.ToString, ex.Message), "SEv2Erreur.log", True, False, False)
        Finally

            ' Fermer
            If Not IsNothing(objFileStream) Then
                ' Closing the FileStream in Finally releases the file on both success and failure.
                objFileStream.Close()
            End If

        End Try
        Return objSCTDocument
    End Function

#End Region

End Module
