' Builds SEPA direct-debit notification letters, either from debit rows selected in the
' application or from a SEPA XML file on disk. Both paths fill a DataTable with a fixed set of
' mandate and debit columns and skip rows whose amount is empty or "0". Each then hands that table
' to GenerationLettreNotification with a list of dossier codes, an optional company table and a
' B2B flag. ApercuLettreNotificationRemise picks its data source from the global
' gstrNoeudSelectionne. The module also holds conversion counters, lists and increments as
' module-wide state.
Imports TurboDLL.General
Imports System.IO
Imports SuiteEntreprise.Formulaires
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports Newtonsoft.Json
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.ctrlTraitementMandat
Imports TurboDLL.SDD

Partial Module DebitDirect

    Private gIntLastIdDestinataireConverti As Integer

#Region "Variables"

    Private intDESTINATAIREsOK, intDESTINATAIREsErrone, intDESTINATAIREsDejaPresent As Integer
    Private intComptesOK, intComptesErrone, intComptesDejaPresent As Integer
    Private intBanquesOK, intBanquesErrone, intBanquesDejaPresent As Integer
    Private intReperesOK, intReperesErrone, intReperesDejaPresent As Integer
    Private intMandatsCreer As Integer
    Private FormAttentionConversion As FormAttenteUtilisateur
    ''' <summary>
    ''' Starts as Nothing, unlike the lists below it, which start as empty lists.
    ''' </summary>
    Private gListeReferencesMandatExistantes As List(Of String) = Nothing
    Private glisteICSDejaRenseignePourCeDest As List(Of String) = New List(Of String)
    Private gListeAssociationsSocieteDestinataire As List(Of String) = New List(Of String)
    Private gListeAssociationsDomiciliationDestinataire As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Starts at -1, while the internal-conversion increment further down starts at 1.
    ''' </summary>
    Private gIntDernierIncrementMandatConversionAuto As Integer = -1

#End Region

    Private intNumEnregistrement As Integer = 1
    Private dblTotalRemise As Double = 0
    Private strSociete As String = ""
    Private strDomiciliation As String = ""
    Private strDESTINATAIRE As String = ""
    Private strBanque As String = ""
    Private strCompte As String = ""
    Private strRepere As String = ""
    Private strCompteRendu As String = ""
    Private mblnRepereIncomplet As Boolean = False
    Private objEtatMandat As clsEtatMandat = New clsEtatMandat()

#Region "Procedures & Fonctions privees"

    Private listeSocietesSDDCompliant As List(Of String) = New List(Of String)
    Public listeIdMandatGenereLorsDerniereMigration As List(Of String) = New List(Of String)
    Private mintMaxMandat As Integer = 0
    Private mblnMaxMandatB2B As Boolean = False

#End Region

#Region "Variables"

    ''' <summary>
    ''' Set to Now when the module is first initialised, and holds that moment until something
    ''' reassigns it.
    ''' </summary>
    Public gdtDebutConversion As DateTime = Now

    Private intNbMandatEnCours As Integer = -1
    ' Indique le nombre de mandat en cours de traitement à un instant "t"
    Private intLimiteMandat As Integer = -1
    ' Utiliser dans le gestionnaire de message. Represente à un instant "t" le nombre maximum de mandat à créer

#End Region

    Private blnNeedControleCoherenceBicIban As Boolean = False

    Public gParametresGenerationRUMConversionInterne As ReferenceMandatManuelle = Nothing
    Public gstrReferenceMandatPersonnalisee As String = String.Empty
    Private gIntIncrementMandatConversionInterne As Integer = 1

    ''' <summary>Permet de récupérer la lettre de notification et de l'afficher.</summary>
    ''' <param name="intDosCode"></param>
    ''' <remarks></remarks>
    Public Sub ApercuLettreNotificationRemise(ByVal objTableSDD As DataTable, ByVal intDosCode As Integer)
        Try
            'on va chercher le dos_code du fichier normé
            Dim objTableMandat As DataTable = New DataTable
            ' This column set is the table shape handed to GenerationLettreNotification. The date
            ' columns are typed DateTime and the amount Decimal, so values assigned to them are
            ' converted on assignment. SOC_CODE exists only in this method's table.
            objTableMandat.Columns.Add("MANDAT_ICS")
            objTableMandat.Columns.Add("DEST_RS")
            objTableMandat.Columns.Add("MANDAT_REF")
            objTableMandat.Columns.Add("DOD_IBAN")
            objTableMandat.Columns.Add("DEST_AD1")
            objTableMandat.Columns.Add("DEST_AD2")
            objTableMandat.Columns.Add("DATE_EXECUTION", GetType(DateTime))
            objTableMandat.Columns.Add("DEST_REF")
            objTableMandat.Columns.Add("DEST_MAIL")
            objTableMandat.Columns.Add("DATE_CREATION", GetType(DateTime))
            objTableMandat.Columns.Add("MONTANT", GetType(Decimal))
            objTableMandat.Columns.Add("REFERENCE")
            objTableMandat.Columns.Add("LIBELLE")
            objTableMandat.Columns.Add("SOC_CODE")


            Dim objTableDebitDirect As DataTable = Nothing
            ' The B2B flag comes from the selected node's name, compared in upper case, so "b2b"
            ' also matches. It then selects the B2B or standard SDD database for every lookup
            ' below.
            Dim blnB2B As Boolean = gstrNoeudSelectionne.ToUpper.Contains("B2B")

            ' Pending debits are re-read from DEBIT_DIRECT one by one by DD_NUM. Only this branch
            ' and the history branch fall through to the shared loop at the end; the other two
            ' exit early.
            If gstrNoeudSelectionne = SDD_EN_ATTENTE OrElse gstrNoeudSelectionne = SDD_B2B_EN_ATTENTE Then
                For Each objRowSource As DataRow In objTableSDD.Rows
                    Dim objrowTemp As DataRow = RecupererDonneesDataRow(String.Format("SELECT * FROM DEBIT_DIRECT WHERE DD_NUM = {0} ", objRowSource("DD_NUM")), If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))
                    If objrowTemp IsNot Nothing Then
                        ' The first row found fixes the table schema through Clone, which copies
                        ' structure without data. Rows not found are skipped, so if none is found
                        ' the table stays Nothing and message 1133 is shown.
                        If objTableDebitDirect Is Nothing Then
                            objTableDebitDirect = objrowTemp.Table.Clone
                        End If
                        ' The stored execution date wins. The selected row's date is used only to
                        ' fill a stored null.
                        If IsDBNull(objrowTemp("DD_EXECUTION")) AndAlso Not IsDBNull(objRowSource("DD_EXECUTION")) Then
                            objrowTemp("DD_EXECUTION") = objRowSource("DD_EXECUTION")
                        End If

                        ' ImportRow is used because objrowTemp belongs to another table and cannot
                        ' be added directly. The copy includes the execution date that may have
                        ' just been filled in.
                        objTableDebitDirect.ImportRow(objrowTemp)
                    End If
                Next
            ElseIf gstrNoeudSelectionne = SDD_GENERATION_AUTOMATIQUE OrElse gstrNoeudSelectionne = SDD_B2B_GENERATION_AUTOMATIQUE Then
                ' Automatic-generation rows are turned into letter rows directly from the selected
                ' rows, without re-reading DEBIT_DIRECT. The ICS comes from the editor selection,
                ' not from the database.
                For Each objRowSDD As DataRow In objTableSDD.Rows
                    Dim objRowTemp As DataRow = objTableMandat.NewRow
                    objRowTemp("MANDAT_ICS") = If(blnB2B, Recherche.lueselectionEuroPrel_B2BGenerationAutoICS.EditValue.ToString, Recherche.lueselectionEuroPrelGenerationAutoICS.EditValue.ToString)
                    objRowTemp("DEST_RS") = objRowSDD("DD_RS").ToString
                    objRowTemp("MANDAT_REF") = objRowSDD("DD_MANDAT_REF").ToString
                    objRowTemp("DOD_IBAN") = objRowSDD("DD_IBAN").ToString
                    objRowTemp("DEST_AD1") = objRowSDD("DD_AD1")
                    objRowTemp("DEST_AD2") = objRowSDD("DD_AD2")
                    objRowTemp("DATE_EXECUTION") = CDate(objRowSDD("DD_EXECUTION"))
                    objRowTemp("DEST_REF") = objRowSDD("DD_DEST_REF")
                    ' The recipient e-mail is read from DESTINATAIRE by ID_DEST twice: once to
                    ' test for DBNull, once to assign it. When it is null, DEST_MAIL stays DBNull.
                    If Not IsDBNull(RecupererDonneeChamp(If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "DESTINATAIRE", "DEST_MAIL", "ID_DEST = " & objRowSDD("ID_DEST").ToString)) Then
                        objRowTemp("DEST_MAIL") = RecupererDonneeChamp(If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "DESTINATAIRE", "DEST_MAIL", "ID_DEST = " & objRowSDD("ID_DEST").ToString)
                    End If
                    ' The creation date here is today's date with the time stripped, not the
                    ' mandate's stored creation date used by the shared loop.
                    objRowTemp("DATE_CREATION") = Date.Now.Date
                    objRowTemp("MONTANT") = objRowSDD("DD_MONTANT")
                    objRowTemp("REFERENCE") = objRowSDD("DD_REF_ID")
                    objRowTemp("LIBELLE") = objRowSDD("DD_RI")

                    'Pas de lettre de notification pour les montants non renseigné ou à 0
                    If IsEmpty(objRowSDD("DD_MONTANT"), True) OrElse (objRowSDD("DD_MONTANT").ToString = "0") Then
                    Else
                        ' A row is kept only when its amount is non-empty and its text is not
                        ' exactly "0".
                        objTableMandat.Rows.Add(objRowTemp)
                    End If
                Next

                ' Only the caller's dossier code is passed, and no company table is given.
                GenerationLettreNotification(objTableMandat, New List(Of Integer)({intDosCode}), Nothing, blnB2B)

                ' Leaves before the empty-table check and the shared loop; an empty letter table
                ' is still passed on.
                Exit Sub
            ElseIf gstrNoeudSelectionne = SDD_GROUPES OrElse gstrNoeudSelectionne = SDD_B2B_GROUPES Then
                ' Same row building as the automatic-generation branch, except the ICS comes from
                ' the group selection editors.
                For Each objRowSDD As DataRow In objTableSDD.Rows
                    Dim objRowTemp As DataRow = objTableMandat.NewRow()
                    objRowTemp("MANDAT_ICS") = If(blnB2B, Recherche.lueselectionEuroPrel_B2B_EuroPrel_B2B_GroupesICS.EditValue.ToString, Recherche.lueselectionEuroPrelEuroPrelGroupesICS.EditValue.ToString)
                    objRowTemp("DEST_RS") = objRowSDD("DD_RS").ToString
                    objRowTemp("MANDAT_REF") = objRowSDD("DD_MANDAT_REF").ToString
                    objRowTemp("DOD_IBAN") = objRowSDD("DD_IBAN").ToString
                    objRowTemp("DEST_AD1") = objRowSDD("DD_AD1")
                    objRowTemp("DEST_AD2") = objRowSDD("DD_AD2")
                    objRowTemp("DATE_EXECUTION") = CDate(objRowSDD("DD_EXECUTION"))
                    objRowTemp("DEST_REF") = objRowSDD("DD_DEST_REF")
                    If Not IsDBNull(RecupererDonneeChamp(If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "DESTINATAIRE", "DEST_MAIL", "ID_DEST = " & objRowSDD("ID_DEST").ToString)) Then
                        objRowTemp("DEST_MAIL") = RecupererDonneeChamp(If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "DESTINATAIRE", "DEST_MAIL", "ID_DEST = " & objRowSDD("ID_DEST").ToString)
                    End If
                    objRowTemp("DATE_CREATION") = Date.Now.Date
                    objRowTemp("MONTANT") = objRowSDD("DD_MONTANT")
                    objRowTemp("REFERENCE") = objRowSDD("DD_REF_ID")
                    objRowTemp("LIBELLE") = objRowSDD("DD_RI")

                    'Pas de lettre de notification pour les montants non renseigné ou à 0
                    If IsEmpty(objRowSDD("DD_MONTANT"), True) OrElse (objRowSDD("DD_MONTANT").ToString = "0") Then
                    Else
                        objTableMandat.Rows.Add(objRowTemp)
                    End If
                Next

                GenerationLettreNotification(objTableMandat, New List(Of Integer)({intDosCode}), Nothing, blnB2B)

                Exit Sub
            Else
                ' Every other node is handled as history: all debits of the remise focused in the
                ' B2B or standard history grid are loaded by REDD_NUM.
                Dim objGridView As DevExpress.XtraGrid.Views.Grid.GridView =
                        If(blnB2B, DataGrid1.gvFrame2SDD_B2BHistorique, DataGrid1.gvFrame2SDDHistorique)

                objTableDebitDirect = RecupererDonneesBase(
                    String.Format(
                        "SELECT * FROM DEBIT_DIRECT WHERE REDD_NUM = {0}", objGridView.GetFocusedRowCellValue("REDD_NUM")),
                    If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

                ' The intDosCode parameter is overwritten with the remise's own DOS_CODE, so in
                ' this branch the caller's value is ignored.
                intDosCode = CInt(RecupererDonneeChamp(If(blnB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), "REMISE_DD", "DOS_CODE",
                                                       "REDD_NUM = " & TransformeCStr(objGridView.GetFocusedRowCellValue("REDD_NUM"))))
            End If

            ' Reached only from the pending and history branches, where either no row was found or
            ' the remise has no debits.
            If objTableDebitDirect Is Nothing OrElse objTableDebitDirect.Rows.Count = 0 Then
                AlerteAfficherMessage(1133)
                Exit Sub
            End If

            ' One ICS is looked up for the whole letter in the in-memory issuer table, keyed by
            ' dossier code and by APPL_CODE "B2B" or "SDD" according to the flag.
            Dim strICS As String =
                    CStr(RecupererDonneeChampMemoire(ListeBDDMemoire.SE_SOC_NO_EMETTEUR, "DOS_EMETTEUR",
                                                New Object() {intDosCode, If(blnB2B, "B2B", "SDD")},
                                                New String() {"DOS_CODE", "APPL_CODE"}))

            'Ajout des mandats dans la table mandat

            For Each objRowSource As DataRow In objTableDebitDirect.Rows

                Dim objRowTemp As DataRow = objTableMandat.NewRow
                objRowTemp("MANDAT_ICS") = strICS
                objRowTemp("DEST_RS") = objRowSource("DD_RS")
                objRowTemp("MANDAT_REF") = objRowSource("DD_MANDAT_REF")
                objRowTemp("DOD_IBAN") = objRowSource("DD_IBAN")
                objRowTemp("DEST_AD1") = objRowSource("DD_AD1")
                objRowTemp("DEST_AD2") = objRowSource("DD_AD2")
                objRowTemp("DATE_EXECUTION") = objRowSource("DD_EXECUTION")
                objRowTemp("DEST_REF") = objRowSource("DD_DEST_REF")
                objRowTemp("DEST_MAIL") = objRowSource("DD_DEST_MAIL")
                ' The creation date comes from the in-memory SDD_MANDAT table, matched on the
                ' debit's mandate reference.
                objRowTemp("DATE_CREATION") = TransformeCDateTime(RecupererDonneeChampMemoire(ListeBDDMemoire.SDD_MANDAT, "DATE_CREATION", New Object() {objRowSource("DD_MANDAT_REF")}, New String() {"MANDAT_REF"}))
                objRowTemp("MONTANT") = objRowSource("DD_MONTANT")
                objRowTemp("REFERENCE") = objRowSource("DD_REF_ID")
                objRowTemp("LIBELLE") = objRowSource("DD_RI")
                ' The company code is copied only on this path and only when it is non-empty;
                ' otherwise the column stays DBNull.
                If Not IsEmpty(objRowSource("SOC_CODE"), True) Then
                    objRowTemp("SOC_CODE") = objRowSource("SOC_CODE")
                End If
                'Pas de lettre de notification pour les montants non renseigné ou à 0
                If IsEmpty(objRowSource("DD_MONTANT"), True) OrElse (objRowSource("DD_MONTANT").ToString = "0") Then
                Else
                    objTableMandat.Rows.Add(objRowTemp)
                End If
            Next

            GenerationLettreNotification(objTableMandat, New List(Of Integer)({intDosCode}), Nothing, blnB2B)

        Catch ex As Exception
            ' Any failure in any branch ends up here: message 55020 is shown with the exception
            ' text and the error is logged.
            AlerteAfficherMessage(55020, ex.Message)
            AddErreurSev2ToLog("Erreur lors de l'édition la lettre de notification de la remise : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the letter from a SEPA XML file by reading it twice. First it is deserialised into a
    ''' Document to get the creditors and transactions, then it is read through CLSContenuFichier to
    ''' get the dossier code. The B2B flag passed on is always False.
    ''' </summary>
    Public Sub ApercuLettreNotification(strPath As String)
        Dim objTableDebitDirect As DataTable = New DataTable
        Dim objTableSociete As DataTable = New DataTable
        Dim Stream As FileStream = Nothing
        Dim TextReader As XmlTextReader = Nothing
        Dim mySerializer As XmlSerializer = Nothing
        Dim monDocument As TurboDLL.SDD.Document = Nothing


        objTableDebitDirect.Columns.Add("MANDAT_ICS")
        objTableDebitDirect.Columns.Add("DEST_RS")
        objTableDebitDirect.Columns.Add("MANDAT_REF")
        objTableDebitDirect.Columns.Add("DOD_IBAN")
        objTableDebitDirect.Columns.Add("DEST_AD1")
        objTableDebitDirect.Columns.Add("DEST_AD2")
        objTableDebitDirect.Columns.Add("DATE_EXECUTION", GetType(DateTime))
        objTableDebitDirect.Columns.Add("DEST_REF")
        objTableDebitDirect.Columns.Add("DEST_MAIL")
        objTableDebitDirect.Columns.Add("DATE_CREATION", GetType(DateTime))
        objTableDebitDirect.Columns.Add("MONTANT", GetType(Decimal))
        objTableDebitDirect.Columns.Add("LIBELLE")
        objTableDebitDirect.Columns.Add("REFERENCE")

        ' One company row is added per payment instruction and passed as the creditor data. Only
        ' the name, the two address lines and the ICS are filled; the postcode, city and SIRET
        ' columns stay empty.
        objTableSociete.Columns.Add("SOC_NOM")
        objTableSociete.Columns.Add("SOC_AD1")
        objTableSociete.Columns.Add("SOC_AD2")
        objTableSociete.Columns.Add("SOC_CP")
        objTableSociete.Columns.Add("SOC_VILlE")
        objTableSociete.Columns.Add("SOC_SIRET")
        objTableSociete.Columns.Add("DOS_EMETTEUR")


        'On va dérialiser le fichier
        Try
            'On sérialize dans un objet Document afin d'utiliser les méthode d'accès au fichier existante
            mySerializer = New XmlSerializer(GetType(TurboDLL.SDD.Document))
            Stream = New FileStream(strPath, FileMode.Open, FileAccess.Read)
            TextReader = New XmlTextReader(Stream)
            ' With no resolver, the reader does not fetch external resources such as DTDs
            ' referenced by the file.
            TextReader.XmlResolver = Nothing
            ' If deserialisation fails, message 55020 is shown without detail and the method
            ' returns. In both cases Finally closes the reader first and then the stream.
            monDocument = CType(mySerializer.Deserialize(TextReader), TurboDLL.SDD.Document)

        Catch ex As Exception
            AlerteAfficherMessage(55020)
            AddErreurSev2ToLog("Erreur lors de l'édition la lettre de notification de la remise : " & ex.Message)
            Exit Sub
        Finally
            If TextReader IsNot Nothing Then
                TextReader.Close()
            End If
            If Stream IsNot Nothing Then
                Stream.Close()
            End If
        End Try

        'On lit le fichier pour le lire
        Try
            ' This second read of the same file is used only for the remise collection consulted
            ' after the loop.
            Dim CompteEmetteur As CLSContenuFichier = New CLSContenuFichier(strPath, False, True, False)

            For Each objPaymentInstruction As TurboDLL.SDD.PaymentInstructionInformation4 In monDocument.CstmrDrctDbtInitn.PmtInfCollection

                ' The ICS is the first Othr identifier of the creditor scheme, shared by every
                ' transaction in this payment instruction.
                Dim strICS As String = objPaymentInstruction.CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id
                ' The requested collection date becomes the execution date of every transaction in
                ' the instruction.
                Dim dtDateRemise As Date = objPaymentInstruction.ReqdColltnDt

                ' Errors while building the company row are swallowed, so missing creditor data
                ' does not stop the letter; that instruction simply has no company row.
                Try
                    Dim objRowSociete As DataRow = objTableSociete.NewRow

                    objRowSociete("SOC_NOM") = objPaymentInstruction.Cdtr.Nm
                    ' Only the first two address lines are used. Example: with three AdrLine
                    ' entries, the third is ignored; with one, SOC_AD2 stays empty.
                    If Not objPaymentInstruction.Cdtr.PstlAdr Is Nothing AndAlso objPaymentInstruction.Cdtr.PstlAdr.AdrLineCollection.Count > 0 Then
                        objRowSociete("SOC_AD1") = objPaymentInstruction.Cdtr.PstlAdr.AdrLineCollection(0)
                        If objPaymentInstruction.Cdtr.PstlAdr.AdrLineCollection.Count > 1 Then
                            objRowSociete("SOC_AD2") = objPaymentInstruction.Cdtr.PstlAdr.AdrLineCollection(1)
                        End If
                    End If
                    objRowSociete("DOS_EMETTEUR") = strICS

                    objTableSociete.Rows.Add(objRowSociete)
                Catch ex As Exception
                    'rien
                End Try
                For Each objTransaction As TurboDLL.SDD.DirectDebitTransactionInformation9 In objPaymentInstruction.DrctDbtTxInfCollection
                    Dim objRowTemp As DataRow = objTableDebitDirect.NewRow
                    objRowTemp("MANDAT_ICS") = strICS
                    objRowTemp("DEST_RS") = objTransaction.Dbtr.Nm
                    objRowTemp("MANDAT_REF") = objTransaction.DrctDbtTx.MndtRltdInf.MndtId
                    objRowTemp("DOD_IBAN") = objTransaction.DbtrAcct.Id.IBAN
                    objRowTemp("DEST_AD1") = "" 'On ne le trouve pas dans le XML
                    objRowTemp("DEST_AD2") = "" 'On ne le trouve pas dans le XML
                    objRowTemp("DATE_EXECUTION") = dtDateRemise
                    objRowTemp("DEST_REF") = "" 'On ne le trouve pas dans le XML
                    objRowTemp("DEST_MAIL") = ""
                    ' The mandate's signature date in the file stands in for the creation date
                    ' that the database paths read from SDD_MANDAT.
                    objRowTemp("DATE_CREATION") = objTransaction.DrctDbtTx.MndtRltdInf.DtOfSgntr
                    objRowTemp("MONTANT") = objTransaction.InstdAmt.Value

                    objRowTemp("REFERENCE") = objTransaction.PmtId.EndToEndId
                    ' The label is the first unstructured remittance line, or "" when there is no
                    ' remittance info or no line.
                    objRowTemp("LIBELLE") = If(objTransaction.RmtInf IsNot Nothing AndAlso objTransaction.RmtInf.UstrdCollection.Count > 0, objTransaction.RmtInf.UstrdCollection(0), "")


                    'Pas de lettre de notification pour les montants non renseigné ou à 0
                    If IsEmpty(objRowTemp("MONTANT"), True) OrElse (objRowTemp("MONTANT").ToString = "0") Then
                    Else
                        ' Same amount filter as the database path: an empty amount or one whose
                        ' text is exactly "0" gets no letter.
                        objTableDebitDirect.Rows.Add(objRowTemp)
                    End If
                Next
            Next

            ' Reached when the file has no transactions or every amount was filtered out.
            If objTableDebitDirect.Rows.Count = 0 Then
                AlerteAfficherMessage(1133)
                Exit Sub
            End If

            'On teste si l'on a un dos_code
            If CompteEmetteur.RemiseCollection(0).Compte_Emetteur.Dos_Code >= 0 Then
                ' Only the first remise's issuer account is consulted. A dossier code of zero or
                ' more is passed as a one-item list; a negative code makes the other branch pass
                ' Nothing instead of a list.
                GenerationLettreNotification(objTableDebitDirect, New List(Of Integer)({CompteEmetteur.RemiseCollection(0).Compte_Emetteur.Dos_Code}), objTableSociete, False)
            Else
                GenerationLettreNotification(objTableDebitDirect, Nothing, objTableSociete, False)
            End If

        Catch ex As Exception
            ' Failures in the reading and generation stage show 55020 without detail but log the
            ' message.
            AlerteAfficherMessage(55020)
            AddErreurSev2ToLog("Erreur lors de l'édition la lettre de notification du fichier : " & ex.Message)
        End Try

    End Sub

#Region "Variables"

    Private lstMessages As List(Of String) = New List(Of String)
    Private objTableTemp As DataTable = New DataTable
    Dim intIndiceDomiciliationCourant As Integer = 0
    Private intIndiceDestinataireCourant As Integer = 0
    ''' <summary>
    ''' Declared with Dim, which at module level is Private, like the Private fields around it.
    ''' </summary>
    Dim intIndiceMandatCourant As Integer = 0 'Utiliser uniquement dans le gestionnaire de message, lors d'une reprise sur erreur
    Private intIndiceBanqueCourant As Integer = 0
    ''' <summary>
    ''' Both arrays are declared with an upper bound of 0, so each starts with one element holding
    ''' Nothing.
    ''' </summary>
    Dim tabBIC(0) As String
    Dim tabBQE(0) As String
    Dim blnErreur As Boolean = False
#End Region

End Module
