' Builds integration worker objects for the file selected in the grid, and reads SEPA payment
' status report XML files (pain.002.001.02 and pain.002.001.03) into rows of the shared table
' TableDetailFichierInfoComplementaire. IsPain212, IsPain213 and IsHac213 try to deserialize a
' file into the matching document type. Each hands the document back through its ByRef parameter
' and adds an error row to the table when parsing throws. RelevesAnalysePain212 and
' RelevesAnalysePain213 then take a document already filled by the matching check and add one "31"
' header row per file plus "34" detail rows. Every method here writes to the same table, so rows
' from successive files accumulate there.
Imports System.IO
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Runtime.InteropServices
Imports SuiteEntreprise.Traitements.Integrations
Imports SuiteEntreprise.PSR
Imports ClassImpression


Partial Module Releves

#Region "Classement de fichiers"

    ''' <summary>
    ''' Builds the full path from gstrCheminAFB and the NOM_FICHIER column of the focused grid row.
    ''' The row comes from the SMR view when isSMR is True and from the statement view otherwise, so
    ''' a row must be focused in that view before calling.
    ''' </summary>
    Public Function InitialisationThreadIntegrationRetourSepa(Optional ByVal isSMR As Boolean = False) As ThreadIntegrationRetourSepa

        Dim cheminAFB As String

        If isSMR Then
            cheminAFB = gstrCheminAFB & "\" & TransformeCStr(DataGrid1.gvFrame2SMRInfoCompl.GetFocusedDataRow().Item("NOM_FICHIER"), False, True)
        Else
            cheminAFB = gstrCheminAFB & "\" & TransformeCStr(DataGrid1.gvFrame2ReleveInfoCompl.GetFocusedDataRow().Item("NOM_FICHIER"), False, True)
        End If


        Dim threadIntegrationRetourSepa As New ThreadIntegrationRetourSepa(cheminAFB)

        Return threadIntegrationRetourSepa
    End Function

    ''' <summary>
    ''' Same path building as the SEPA return variant, but always from the focused row of the SMR
    ''' view, passed to a ThreadIntegrationSEPAmail.
    ''' </summary>
    Public Function InitialisationThreadIntegrationRetourSepaMail() As ThreadIntegrationSEPAmail

        Dim cheminAFB As String = gstrCheminAFB & "\" & TransformeCStr(DataGrid1.gvFrame2SMRInfoCompl.GetFocusedDataRow().Item("NOM_FICHIER"), False, True)

        Dim threadIntegrationSEPAmail As New ThreadIntegrationSEPAmail(cheminAFB)

        Return threadIntegrationSEPAmail
    End Function

    ''' <summary>
    ''' Uses the focused SMR row's file name, exactly like the SEPAmail variant, but produces a
    ''' ThreadIntegrationPSR.
    ''' </summary>
    Public Function InitialisationThreadIntegrationPSR() As ThreadIntegrationPSR

        Dim cheminAFB As String = gstrCheminAFB & "\" & TransformeCStr(DataGrid1.gvFrame2SMRInfoCompl.GetFocusedDataRow().Item("NOM_FICHIER"), False, True)

        Dim threadIntegrationPSR As New ThreadIntegrationPSR(cheminAFB)

        Return threadIntegrationPSR
    End Function

    ''' <summary>
    ''' Returns True only when the file deserializes as a pain.002.001.02 document, which is then
    ''' available to the caller through doc for RelevesAnalysePain212.
    ''' </summary>
    Public Function IsPain212(ByVal strPath As String, ByRef doc As TurboDLL.pain_002_001_02.Document) As Boolean

        ' When Restitution_SEPA is off, returns False before touching the file, so no error row is
        ' recorded either.
        If Not AccesModule.NumeroSerie.Restitution_SEPA Then Return False
        Dim xmlRds As XmlTextReader = Nothing
        Dim fsRds As FileStream = Nothing
        Dim sERREUR As String = Nothing
        Dim rapport As String = Nothing
        Dim sx As XmlSerializer = Nothing
        Try
            sx = New XmlSerializer(GetType(TurboDLL.pain_002_001_02.Document))

            ' The file is opened read-only, and the reader wraps this stream; both are closed in
            ' Finally.
            fsRds = New FileStream(strPath, FileMode.Open, FileAccess.Read)
            xmlRds = New XmlTextReader(fsRds)
            ' Any failure here lands in the Catch, for example a missing file, malformed XML or a
            ' root element that does not match the schema type.
            doc = sx.Deserialize(xmlRds)
        Catch ex As Exception
            sERREUR = ex.Message
            ' The Finally block still runs after this Return, and that is where the error row gets
            ' written.
            Return False
        Finally
            ' The reader is closed before the stream it wraps.
            If xmlRds IsNot Nothing Then xmlRds.Close()
            If fsRds IsNot Nothing Then fsRds.Close()
            ' sERREUR is set only in the Catch, so a file that parses successfully adds nothing to
            ' the table here.
            If sERREUR IsNot Nothing Then

                ' The error row carries the file name, its creation time, type "RETOUR_SEPA" and
                ' the exception message as RAPPORT_CONFORMITE. All its counts are zero, so the
                ' unreadable file still shows up in the list with its reason.
                Dim fi As New FileInfo(strPath)

                Dim row As DataRow
                row = TableDetailFichierInfoComplementaire.NewRow()
                row.Item("CODE_ENREGISTREMENT") = "31"
                row.Item("CODE_OPERATION") = "AR"
                row.Item("ID_RELEVE") = 0
                row.Item("NOM_FICHIER") = fi.Name
                row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
                row.Item("TYPE_ID") = "RETOUR_SEPA"
                row.Item("RAPPORT_CONFORMITE") = sERREUR
                row.Item("NB_EXTRAITS_FICHIER") = 0
                row.Item("NB_ECRITURES_FICHIER") = 0
                row.Item("NB_ECRITURES") = 0

                TableDetailFichierInfoComplementaire.Rows.Add(row)

            End If
        End Try

        ' Reached only when deserialization succeeded.
        Return True
    End Function

    ''' <summary>
    ''' Adds two rows for one pain.002.001.02 file: a "31" header and a "34" record. Both name the
    ''' same emitter and count the group-level status reasons.
    ''' </summary>
    Public Sub RelevesAnalysePain212(ByVal doc As TurboDLL.pain_002_001_02.Document, fi As FileInfo)

        'PAIN 212

        Dim row As DataRow

        row = TableDetailFichierInfoComplementaire.NewRow
        row.Item("CODE_ENREGISTREMENT") = "31"
        row.Item("CODE_OPERATION") = "AR"
        row.Item("ID_RELEVE") = 0
        row.Item("EMETEUR") = "Statut de remise d'ordres"
        Dim strEmetteur As String = Nothing

        ' The emitter is the initiating party's BIC, or its name when no BIC is given. The chain
        ' GrpHdr.InitgPty.Id.OrgId must be present; only BIC itself may be absent.
        If doc.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC Is Nothing Then

            strEmetteur = doc.pain_002_001_02.GrpHdr.InitgPty.Nm

        Else

            strEmetteur = doc.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC

        End If


        row.Item("DOS_CB") = strEmetteur
        row.Item("DOS_BANQUE") = strEmetteur
        row.Item("NOM_FICHIER") = fi.Name
        row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
        row.Item("ID_ECRITURE") = 0
        row.Item("MONTANT_TOTAL") = 0
        ' Counts StsRsnInfCollection and treats a missing collection as 0.
        Dim nbEcritures As Integer = If(doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection Is Nothing, 0, doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count)
        ' The header never shows zero. With no reasons it gets 1, while the "34" row below keeps
        ' 0; with 3 reasons both rows get 3.
        If nbEcritures = 0 Then
            nbEcritures = 1
        End If
        row.Item("NB_ECRITURES") = nbEcritures
        row.Item("TYPE_ID") = "ZENMEVEL"
        row.Item("NB_EXTRAITS_FICHIER") = nbEcritures
        row.Item("NB_ECRITURES_FICHIER") = nbEcritures
        row.Item("TYPE_EXTRAIT") = "Payment Status Report"

        TableDetailFichierInfoComplementaire.Rows.Add(row)

        row = TableDetailFichierInfoComplementaire.NewRow
        row.Item("CODE_ENREGISTREMENT") = "34"
        row.Item("CODE_OPERATION") = "AR"
        row.Item("ID_RELEVE") = 0
        row.Item("EMETEUR") = "Statut de remise d'ordres"

        ' The emitter is recomputed by the same rule as for the header, so both rows always carry
        ' the same value.
        strEmetteur = Nothing

        If doc.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC Is Nothing Then

            strEmetteur = doc.pain_002_001_02.GrpHdr.InitgPty.Nm

        Else

            strEmetteur = doc.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC

        End If


        row.Item("DOS_CB") = strEmetteur
        row.Item("DOS_BANQUE") = strEmetteur
        row.Item("NOM_FICHIER") = fi.Name
        row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
        row.Item("ID_ECRITURE") = 0
        row.Item("MONTANT_TOTAL") = 0
        ' Unlike the header, these counts are not raised to 1, so a file without reasons shows 0
        ' here.
        row.Item("NB_ECRITURES") = If(doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection Is Nothing, 0, doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count)
        row.Item("TYPE_ID") = "ZENMEVEL"
        row.Item("NB_EXTRAITS_FICHIER") = If(doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection Is Nothing, 0, doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count)
        row.Item("NB_ECRITURES_FICHIER") = If(doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection Is Nothing, 0, doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count)
        row.Item("NB_ECRITURES") = If(doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection Is Nothing, 0, doc.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count)


        TableDetailFichierInfoComplementaire.Rows.Add(row)

    End Sub


    ''' <summary>
    ''' Same flow as IsPain212, but against the pain.002.001.03 schema: False when the feature is
    ''' off or parsing fails, with an error row added only in the failure case.
    ''' </summary>
    Public Function IsPain213(ByVal strPath As String, ByRef doc As TurboDLL.pain_002_001_03.Document) As Boolean

        If Not AccesModule.NumeroSerie.Restitution_SEPA Then Return False
        Dim xmlRds As XmlTextReader = Nothing
        Dim fsRds As FileStream = Nothing
        Dim sERREUR As String = Nothing
        Dim rapport As String = Nothing
        Dim sx As XmlSerializer = Nothing
        Try
            sx = New XmlSerializer(GetType(TurboDLL.pain_002_001_03.Document))

            fsRds = New FileStream(strPath, FileMode.Open, FileAccess.Read)
            xmlRds = New XmlTextReader(fsRds)
            ' On success doc holds the parsed report for RelevesAnalysePain213.
            doc = sx.Deserialize(xmlRds)
        Catch ex As Exception
            ' The Finally below turns this message into a "RETOUR_SEPA" row before the False
            ' reaches the caller.
            sERREUR = ex.Message
            Return False
        Finally
            If xmlRds IsNot Nothing Then xmlRds.Close()
            If fsRds IsNot Nothing Then fsRds.Close()
            If sERREUR IsNot Nothing Then

                Dim fi As New FileInfo(strPath)

                Dim row As DataRow
                row = TableDetailFichierInfoComplementaire.NewRow()
                row.Item("CODE_ENREGISTREMENT") = "31"
                row.Item("CODE_OPERATION") = "AR"
                row.Item("ID_RELEVE") = 0
                row.Item("NOM_FICHIER") = fi.Name
                row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
                row.Item("TYPE_ID") = "RETOUR_SEPA"
                row.Item("RAPPORT_CONFORMITE") = sERREUR
                row.Item("NB_EXTRAITS_FICHIER") = 0
                row.Item("NB_ECRITURES_FICHIER") = 0
                row.Item("NB_ECRITURES") = 0

                TableDetailFichierInfoComplementaire.Rows.Add(row)

            End If
        End Try

        ' Reached only when deserialization succeeded.
        Return True
    End Function


    ''' <summary>
    ''' Parses the file like IsPain213. It returns True only when both OrgnlMsgId and OrgnlMsgNmId
    ''' of the original group info equal "EBICS", compared case-sensitively. A well-formed file
    ''' without these values returns False without any error row, and doc stays filled because it
    ''' was assigned before the test.
    ''' </summary>
    Public Function IsHac213(ByVal strPath As String, ByRef doc As TurboDLL.pain_002_001_03.Document) As Boolean

        If Not AccesModule.NumeroSerie.Restitution_SEPA Then Return False
        Dim xmlRds As XmlTextReader = Nothing
        Dim fsRds As FileStream = Nothing
        Dim sERREUR As String = Nothing
        Dim rapport As String = Nothing
        Dim sx As XmlSerializer = Nothing
        Try
            sx = New XmlSerializer(GetType(TurboDLL.pain_002_001_03.Document))

            fsRds = New FileStream(strPath, FileMode.Open, FileAccess.Read)
            xmlRds = New XmlTextReader(fsRds)
            doc = sx.Deserialize(xmlRds)
            ' Each level is checked for Nothing first, so a report lacking the original group info
            ' simply yields False instead of throwing.
            If doc.CstmrPmtStsRpt IsNot Nothing AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts IsNot Nothing _
                AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId IsNot Nothing AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgNmId IsNot Nothing _
                    AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId.Equals("EBICS") AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgNmId.Equals("EBICS") Then

                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            ' Only exceptions record an error row; a plain mismatch on the identifiers does not.
            sERREUR = ex.Message
            Return False
        Finally

            ' The Finally runs after each of the Return statements above, closing the reader and
            ' the stream in every case.
            If xmlRds IsNot Nothing Then xmlRds.Close()
            If fsRds IsNot Nothing Then fsRds.Close()
            If sERREUR IsNot Nothing Then

                Dim fi As New FileInfo(strPath)

                Dim row As DataRow
                row = TableDetailFichierInfoComplementaire.NewRow()
                row.Item("CODE_ENREGISTREMENT") = "31"
                row.Item("CODE_OPERATION") = "AR"
                row.Item("ID_RELEVE") = 0
                row.Item("NOM_FICHIER") = fi.Name
                row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
                row.Item("TYPE_ID") = "RETOUR_SEPA"
                row.Item("RAPPORT_CONFORMITE") = sERREUR
                row.Item("NB_EXTRAITS_FICHIER") = 0
                row.Item("NB_ECRITURES_FICHIER") = 0
                row.Item("NB_ECRITURES") = 0

                TableDetailFichierInfoComplementaire.Rows.Add(row)

            End If
        End Try

    End Function

    ''' <summary>
    ''' Adds a "31" header for a pain.002.001.03 report. It then finds the payment request behind
    ''' the report's OrgnlMsgId and adds "34" detail rows according to typeRetour. SEPA_MAIL adds
    ''' one row per request of the same remittance, HAC adds one row from the request itself, and
    ''' NONE adds one non-integrable row. Any other typeRetour value leaves only the header.
    ''' </summary>
    Public Sub RelevesAnalysePain213(ByVal doc As TurboDLL.pain_002_001_03.Document, fi As FileInfo)

        Dim row As DataRow
        'CODE_ENREGISTREMENT	CODE_OPERATION	DOS_CB	DOS_BANQUE	 DATE_RECEPTION	TYPE_EXTRAIT	TYPE_ID	NB_EXTRAITS_FICHIER NB_ECRITURES_FICHIER	MONTANT_TOTAL EMETEUR	NB_ECRITURES	DATE_TRANSMISSION	RAPPORT_CONFORMITE	ID_RELEVE ID_ECRITURE	INTEGRABLE	NOM_COMP1	REMETTANT_NUM	DATE_RELEVE	NUM_REMISE	COMPTE_CREANCIER	NOM_FICHIER	DOS_CODE	ECR_MONTANT	NUMERO_TRAITE	COMPTE_DEBITEUR	NOM_CREANCIER	NOM_DEBITEUR	ECR_LIB1	ECR_LIB3	ECR_DEVISE	RIB_CODE_TC	RIB_NUM_SPECIAL	RIB_CLE_TC	ECR_REFERENCE_1	ECR_REFERENCE_2	ECR_REFERENCE_3	ECR_REFERENCE_4	ECR_REFERENCE_5	TYPE_TOTAL
        'TITRE	SOUS_TOTAL	TEXTE_OPERATION	DATE_OPERANTE	DATE_OP_DOUBLE	MONTANT_OPERATION	SENS	TYPE_OPERATION	ECR_TYPE	NUM_LIGNE_FICHIER

        'DETAIL FICHIER
        row = TableDetailFichierInfoComplementaire.NewRow()
        row.Item("CODE_ENREGISTREMENT") = "31"
        row.Item("CODE_OPERATION") = "AR"
        row.Item("ID_RELEVE") = 0
        row.Item("EMETEUR") = "Statut de remise d'ordres"
        ' Requires GrpHdr.InitgPty.Id.OrgId and OrgnlPmtInfAndStsCollection to be present.
        row.Item("DOS_CB") = doc.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI
        row.Item("DOS_BANQUE") = doc.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI
        row.Item("NOM_FICHIER") = fi.Name
        row.Item("DATE_RECEPTION") = fi.CreationTime.ToString()
        row.Item("ID_ECRITURE") = 0
        row.Item("MONTANT_TOTAL") = 0
        row.Item("NB_ECRITURES") = doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count
        row.Item("TYPE_EXTRAIT") = "Payment Status Report"
        row.Item("TYPE_ID") = "ZENMEVEL"
        ' An empty payment info collection shows 1 here rather than 0. The SEPA_MAIL branch later
        ' overwrites this value with the number of requests it found.
        row.Item("NB_EXTRAITS_FICHIER") = If(doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count = 0, 1, doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count)
        row.Item("NB_ECRITURES_FICHIER") = doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count
        row.Item("NB_ECRITURES") = doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count
        TableDetailFichierInfoComplementaire.Rows.Add(row)

        'Détail des écritures

        Dim emetteur As String = ""
        Dim msgId As String = doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.OrgnlMsgId
        Dim typeRetour As SEPAmailRUBIS.enumTypeSMRACK
        ' typeRetour is read after this call to choose the branch below. demandeReglement is
        ' indexed by column name in the SEPA_MAIL and HAC branches.
        Dim demandeReglement = SEPAmailRUBIS.SMRGetDemandeReglementFromFileId(msgId, typeRetour)

        Dim icqx As String = ""

        Select Case typeRetour

            Case SEPAmailRUBIS.enumTypeSMRACK.SEPA_MAIL

                ' Fetches every in-memory SMR_DEMANDE_REGLEMENT row that shares this request's
                ' REDRE_NUM, meaning all requests of the same remittance.
                Dim drvcoll = RecupererDonneesTabDataRowMemoire(New String() {TransformeCStr(demandeReglement("REDRE_NUM"), False, True)}, New String() {"REDRE_NUM"}, ListeBDDMemoire.SMR_DEMANDE_REGLEMENT)

                ' When nothing is found, no detail rows are added and the header keeps the count
                ' set above.
                If drvcoll IsNot Nothing AndAlso drvcoll.Any() Then
                    For Each drv2 In drvcoll
                        row = TableDetailFichierInfoComplementaire.NewRow
                        row.Item("CODE_ENREGISTREMENT") = "34"
                        row.Item("CODE_OPERATION") = "00"
                        row.Item("NOM_FICHIER") = fi.Name
                        row.Item("DATE_RELEVE") = TransformeCDateTime(doc.CstmrPmtStsRpt.GrpHdr.CreDtTm)
                        row.Item("NB_EXTRAITS_FICHIER") = 1
                        row.Item("NB_ECRITURES") = 1
                        row.Item("ECR_MONTANT") = TransformeCDbl(drv2("DRE_MONTANT"), 0)
                        row.Item("INTEGRABLE") = True

                        Dim drf As DataRowView
                        Dim refRemise = TransformeCInt(drv2("REDRE_NUM"), 0D)
                        ' Takes the remittance's DOS_CODE from SMR_REMISE_DRE and uses it to find
                        ' the domiciliation that gives the creditor's name and account.
                        Dim dosCode As Integer = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SMR_REMISE_DRE, "DOS_CODE", New String() {refRemise}, New String() {"REDRE_NUM"}))
                        Dim drv = RecupererDonneesDataRowMemoire(New String() {dosCode}, New String() {"DOS_CODE"}, ListeBDDMemoire.SE_SOC_DOMICILIATION)
                        If drv IsNot Nothing Then
                            row.Item("NOM_CREANCIER") = TransformeCStr(drv("DOS_INTITULE"), False, True)
                            row.Item("EMETEUR") = TransformeCStr(drv("DOS_INTITULE"), False, True)

                            ' The creditor account prefers the formatted QXBAN and falls back to
                            ' the formatted IBAN/BBAN when that result is empty.
                            Dim cpt = GeneralFormaterQXBAN(TransformeCStr(drv("DOS_QXBAN"), False, True), "")
                            If TurboDLL.General.IsEmpty(cpt, True) Then
                                cpt = GeneralFormaterIbanBban(TransformeCStr(drv("DOS_IBAN"), False, True), 1, "")
                            End If
                            row.Item("DOS_CB") = cpt
                            row.Item("COMPTE_CREANCIER") = cpt
                            If TurboDLL.General.IsEmpty(emetteur, True) Then
                                emetteur = TurboDLL.General.TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, "DOS_EMETTEUR", New String() {dosCode}, New String() {"DOS_CODE"}), False, True)
                            End If
                        End If
                        row.Item("NOM_DEBITEUR") = TransformeCStr(drv2("DEST_CODE"), False, True)

                        Dim cpt2 = GeneralFormaterQXBAN(TransformeCStr(drv2("DRE_QXBAN"), False, True), "")
                        ' The debtor account also falls back when the QXBAN result is only "QX",
                        ' in any case, so "qx" falls back too. The HAC branch falls back only on
                        ' an empty result.
                        If TurboDLL.General.IsEmpty(cpt2, True) OrElse cpt2.ToUpper() = "QX" Then
                            cpt2 = GeneralFormaterIbanBban(TransformeCStr(drv2("DRE_IBAN"), False, True), 1, "")
                        End If
                        row.Item("COMPTE_DEBITEUR") = cpt2

                        row.Item("TYPE_EXTRAIT") = "Payment Status Report"
                        row.Item("TYPE_ID") = "SEPAmail"


                        Dim msgid2 As String = TransformeCStr(drv2("MSGID"), False, True)
                        Dim msvid As String = TransformeCStr(drv2("MSVID"), False, True)
                        Dim strStatut As String = ""
                        ' Default status is the group status, " - ", then the first additional
                        ' info of the first group-level reason. With no reason info it is the
                        ' group status followed by " - " and nothing.
                        If doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0 AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection.Count > 0 Then
                            strStatut = String.Format("{0} - {1}", doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts, doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection(0))
                        Else
                            strStatut = String.Format("{0} - {1}", doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts, "")
                        End If
                        ' Looks for the first payment info whose OrgnlPmtInfId matches, ignoring
                        ' case, either this request's MSGID or the report's OrgnlMsgId. A match
                        ' replaces the default with that payment info's own status and first
                        ' reason text; without a match the group-level status stays.
                        For i As Integer = 0 To doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count - 1

                            Dim pmtinfSts = doc.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(i)
                            Dim curStatut = TransformeCStr(pmtinfSts.PmtInfSts.ToString, False, True)
                            Dim reference = TransformeCStr(pmtinfSts.OrgnlPmtInfId, False, True)
                            Dim infoAdd As String = String.Empty
                            If reference.Equals(msgid2, StringComparison.InvariantCultureIgnoreCase) OrElse reference.Equals(msgId, StringComparison.InvariantCultureIgnoreCase) Then

                                Dim mess As String = String.Empty
                                If pmtinfSts.StsRsnInfCollection.Count > 0 AndAlso pmtinfSts.StsRsnInfCollection(0).AddtlInfCollection.Count > 0 Then
                                    mess = TransformeCStr(pmtinfSts.StsRsnInfCollection(0).AddtlInfCollection(0), False, True)
                                End If
                                strStatut = String.Format("{0} - {1}", pmtinfSts.PmtInfSts, mess)
                                ' Stops at the first match, so later payment infos with the same
                                ' reference are ignored.
                                Exit For
                            End If
                        Next
                        row.Item("STATUT") = strStatut
                        row.Item("ICQX") = emetteur
                        row.Item("INFOS_ADD") = ""

                        TableDetailFichierInfoComplementaire.Rows.Add(row)
                    Next

                    ' Updates the header row for this file so that NB_EXTRAITS_FICHIER equals the
                    ' number of requests found. The file name is passed through CleanSqlArgument
                    ' before being quoted inside the Select filter.
                    TableDetailFichierInfoComplementaire.Select("NOM_FICHIER = '" & TurboDLL.General.CleanSqlArgument(fi.Name, True) & "' AND CODE_ENREGISTREMENT = '31'")(0).Item("NB_EXTRAITS_FICHIER") = drvcoll.Length
                End If

            ' A single detail row built directly from the request returned by the lookup, with an
            ' empty STATUT.
            Case SEPAmailRUBIS.enumTypeSMRACK.HAC
                'HAC
                row = TableDetailFichierInfoComplementaire.NewRow
                row.Item("CODE_ENREGISTREMENT") = "34"
                row.Item("CODE_OPERATION") = "00"
                row.Item("NOM_FICHIER") = fi.Name
                row.Item("DATE_RELEVE") = TransformeCDateTime(doc.CstmrPmtStsRpt.GrpHdr.CreDtTm)
                row.Item("NB_EXTRAITS_FICHIER") = 1
                row.Item("NB_ECRITURES") = 1
                row.Item("ECR_MONTANT") = TransformeCDbl(demandeReglement("DRE_MONTANT"), 0)
                row.Item("INTEGRABLE") = True

                Dim drf As DataRowView
                Dim refRemise = TransformeCInt(demandeReglement("REDRE_NUM"), 0D)
                Dim dosCode As Integer = CInt(RecupererDonneeChampMemoire(ListeBDDMemoire.SMR_REMISE_DRE, "DOS_CODE", New String() {refRemise}, New String() {"REDRE_NUM"}))
                Dim drv = RecupererDonneesDataRowMemoire(New String() {dosCode}, New String() {"DOS_CODE"}, ListeBDDMemoire.SE_SOC_DOMICILIATION)
                If drv IsNot Nothing Then
                    row.Item("NOM_CREANCIER") = TransformeCStr(drv("DOS_INTITULE"), False, True)
                    row.Item("EMETEUR") = TransformeCStr(drv("DOS_INTITULE"), False, True)

                    Dim cpt = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(drv("DOS_QXBAN"), False, True), "")
                    If TurboDLL.General.IsEmpty(cpt, True) Then
                        cpt = GeneralFormaterIbanBban(TransformeCStr(drv("DOS_IBAN"), False, True), 1, "")
                    End If
                    row.Item("DOS_CB") = cpt
                    row.Item("COMPTE_CREANCIER") = cpt
                    If TurboDLL.General.IsEmpty(emetteur, True) Then
                        emetteur = TurboDLL.General.TransformeCStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, "DOS_EMETTEUR", New String() {dosCode}, New String() {"DOS_CODE"}), False, True)
                    End If
                End If
                row.Item("NOM_DEBITEUR") = TransformeCStr(demandeReglement("DEST_CODE"), False, True)

                Dim cpt2 = TurboDLL.General.GeneralFormaterQXBAN(TransformeCStr(demandeReglement("DRE_QXBAN"), False, True), "")
                ' Here only an empty QXBAN result triggers the IBAN/BBAN fallback, so a bare "QX"
                ' is kept.
                If TurboDLL.General.IsEmpty(cpt2, True) Then
                    cpt2 = GeneralFormaterIbanBban(TransformeCStr(demandeReglement("DRE_IBAN"), False, True), 1, "")
                End If
                row.Item("COMPTE_DEBITEUR") = cpt2

                row.Item("TYPE_EXTRAIT") = "Payment Status Report"
                row.Item("TYPE_ID") = "SEPAmail"
                row.Item("STATUT") = ""
                row.Item("ICQX") = emetteur
                row.Item("INFOS_ADD") = ""

                TableDetailFichierInfoComplementaire.Rows.Add(row)

            ' No payment request matched. The row is flagged as not integrable, carries an
            ' explanatory conformity report, has a zero amount and uses "--" as ICQX.
            Case SEPAmailRUBIS.enumTypeSMRACK.NONE

                row = TableDetailFichierInfoComplementaire.NewRow
                row.Item("CODE_ENREGISTREMENT") = "34"
                row.Item("CODE_OPERATION") = "00"
                row.Item("NOM_FICHIER") = fi.Name
                row.Item("NB_EXTRAITS_FICHIER") = 1
                row.Item("NB_ECRITURES") = 1
                row.Item("RAPPORT_CONFORMITE") = "Un ou plusieurs retour(s) SEPAmail non intégrable(s) car la demande de règlement associée n'a pas été trouvée"
                row.Item("INTEGRABLE") = False

                row.Item("ECR_MONTANT") = 0
                row.Item("TYPE_EXTRAIT") = "Payment Status Report"
                row.Item("TYPE_ID") = "SEPAmail"
                row.Item("INFOS_ADD") = "Demande de règlement non trouvée"
                row.Item("ICQX") = "--"

                ' Also requires the group-level StsRsnInfCollection to be present.
                If doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0 AndAlso doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection.Count > 0 Then

                    row.Item("STATUT") = String.Format("{0} - {1}", doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts, doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.StsRsnInfCollection(0).AddtlInfCollection(0))
                Else
                    ' Without reason info STATUT is the group status alone, with no " - " suffix,
                    ' unlike the SEPA_MAIL branch.
                    row.Item("STATUT") = doc.CstmrPmtStsRpt.OrgnlGrpInfAndSts.GrpSts
                End If
                TableDetailFichierInfoComplementaire.Rows.Add(row)
        End Select


    End Sub

#End Region

End Module
