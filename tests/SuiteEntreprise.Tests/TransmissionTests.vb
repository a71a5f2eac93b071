''' <summary>
''' The teletransmission module: its servers, operations and scenarios, the send box and the
''' program that transmits (bpeuro.ini [GENERAL] ETEBAC, the stand-in that logs its start).
''' </summary>
Public Class TransmissionTests

    ''' <summary>
    ''' CB is written to DOS_CB, to the CODE_BANQUE of the EBICS servers and at column 150 of the
    ''' header record. It is also the first part of the text given to GeneralControlerRib. One
    ''' constant keeps the company account, the remittance file and the servers on the same bank
    ''' code.
    ''' </summary>
    Private Const CB As String = "30004"
    ''' <summary>
    ''' CG fills DOS_CG and columns 87 to 91 of the header record. In the key computation it sits
    ''' between CB and COMPTE.
    ''' </summary>
    Private Const CG As String = "00123"
    ''' <summary>
    ''' COMPTE fills DOS_COMPTE and, at column 92 of the header record, eleven characters that end
    ''' at column 102. That leaves column 103 free, the start of the amount zone in the detail and
    ''' total records.
    ''' </summary>
    Private Const COMPTE As String = "00012345678"

    ''' <summary>The transmission program beside the suite, its log emptied; the log's path.</summary>
    Private Shared Function ProgrammeDeTransmission(ByVal inst As Installation) As String
        ' The executable is copied from a bin folder five directory levels above inst.Programme.
        ' Overwrite is on, so a copy left by an earlier run does not make File.Copy throw. Each
        ' caller pairs this with RetirerProgrammeDeTransmission in a Finally, because the copy
        ' sits inside the installation's program folder.
        File.Copy(Path.Combine(inst.Programme, "..", "..", "..", "..", "..", "bin", "Turbo_Teletransmission.exe"), Path.Combine(inst.Programme, "Turbo_Teletransmission.exe"), True)
        ' The log path is returned so that the caller can read the program's starts after Demarrer
        ' returns, through Lancements.
        Dim strJournal As String = Path.Combine(inst.Programme, "Turbo_Teletransmission.log")
        ' Emptying the log before the run means Lancements later sees only the starts made in this
        ' test. File.Delete does not throw when the file is absent, so the first run needs no
        ' check.
        File.Delete(strJournal)
        Return strJournal
    End Function

    Private Shared Sub RetirerProgrammeDeTransmission(ByVal inst As Installation)
        ' Both deletions tolerate absent files. That is why the test of the missing program can
        ' call this before anything was copied, just to make sure the executable named in
        ' bpeuro.ini is not there.
        File.Delete(Path.Combine(inst.Programme, "Turbo_Teletransmission.exe"))
        File.Delete(Path.Combine(inst.Programme, "Turbo_Teletransmission.log"))
    End Sub

    ''' <summary>The starts of the transmission program, one a line.</summary>
    Private Shared Function Lancements(ByVal strJournal As String) As String()
        ' With no log the program never started, and an empty array is returned instead of
        ' throwing. Assert.Empty and the array comparisons then work with no file check in each
        ' test. Each line read is one start, in the order the starts were made.
        Return If(File.Exists(strJournal), File.ReadAllLines(strJournal), New String() {})
    End Function

    Private Shared Sub Executer(ByVal strBase As String, ByVal ParamArray requetes As String())
        ' One connection serves every statement. They run in the order given and without a
        ' transaction, so a failing statement stops the loop and leaves the earlier ones in the
        ' base. Callers rely on that order, for example inserting a SERVEUR row before the
        ' settings row that names its id.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
            cnx.Open()
            For Each req As String In requetes
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = req
                    ' The affected-row count is dropped, so an UPDATE that matches no row passes
                    ' silently. The callers check the effect afterwards through Lire.
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Lire opens its own connection, separate from Executer's, so rows written earlier in the test
    ''' are committed by the time they are read. The result's columns are named as in the SELECT,
    ''' which is why rows are indexed by names such as "URL" or "HOSTID" even across joins.
    ''' </summary>
    Private Shared Function Lire(ByVal strBase As String, ByVal strRequete As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
            cnx.Open()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                ' Fill brings every row the query returns, in the order it returns them. Callers
                ' that take Rows(0) from a multi-row result add an ORDER BY or a WHERE that leaves
                ' one row.
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>A 160-character CFONB record: each text at its place (1-based).</summary>
    Private Shared Function Enregistrement(ByVal ParamArray zones As Object()) As String
        ' The record starts as 160 spaces, so every zone not named stays blank, as a fixed-width
        ' CFONB 160 record needs.
        Dim c As Char() = New String(" "c, 160).ToCharArray()
        ' zones alternates position and text: even indexes hold the 1-based column, odd ones the
        ' text, hence the step of 2. An odd number of arguments makes zones(k + 1) run past the
        ' array and throw.
        For k As Integer = 0 To zones.Length - 1 Step 2
            Dim strTexte As String = CStr(zones(k + 1))
            ' The position is shifted by one into the 0-based array. For example, (103,
            ' "0000000000012345") fills columns 103 to 118, which are indexes 102 to 117. A text
            ' running past column 160 makes CopyTo throw rather than being cut.
            strTexte.CopyTo(0, c, CInt(zones(k)) - 1, strTexte.Length)
        Next
        Return New String(c)
    End Function

    ''' <summary>
    ''' The company's account, and in the Remises folder the CFONB 160 file of two domestic
    ''' transfers from it that the transfer module writes (123,45 and 200,00); the file's path.
    ''' </summary>
    Private Shared Function RemiseDeVirements(ByVal inst As Installation) As String
        ' INSERT ... SELECT FROM SOCIETE adds one account row for each company row, copying its
        ' SOC_CODE. The key column takes whatever GeneralControlerRib returns for CB, CG and
        ' COMPTE followed by "00". DOS_BANQUE and DOS_INTITULE are the BANQUE and LIBELLE that the
        ' send box test reads back.
        Executer(Path.Combine(inst.Donnees, "SE_SOCW.accdb"),
                 "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_BANQUE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_CODEPAYS, DOS_NBDECIMALE) " &
                 "SELECT SOC_CODE, 'COMPTE COURANT', 'BANQUE ESSAI', '" & CB & "', '" & CG & "', '" & COMPTE & "', '" & TurboDLL.General.GeneralControlerRib(CB & CG & COMPTE & "00") & "', 'EUR', 'FR', 2 FROM SOCIETE")
        ' strDate is ddMM followed by only the last digit of the two-digit year, five characters
        ' in all. It therefore fills columns 26 to 30 and ends just before the company name placed
        ' at 31.
        Dim strDate As String = Date.Today.ToString("ddMM") & Date.Today.ToString("yy").Substring(1)
        ' The file goes in the Remises folder under inst.Racine, where the send box looks for the
        ' files waiting to be sent.
        Dim strFichier As String = Path.Combine(inst.Racine, "Remises", "VIR160.TXT")
        ' The records begin 03, 06, 06 and 08 (header, two details, total) in the CFONB 160
        ' layout, each with operation code 02. The amount zone at 103 holds cents with no
        ' separator: 12345 is 123,45 and 20000 is 200,00. The total, 32345, is their sum, 323,45,
        ' the MONTANT_TOTAL the send box test expects.
        File.WriteAllLines(strFichier, {
            Enregistrement(1, "0302", 13, "123456", 26, strDate, 31, Installation.SOCIETE, 55, "REM0001", 80, "E", 87, CG, 92, COMPTE, 150, CB),
            Enregistrement(1, "0602", 13, "123456", 19, "FACT0001", 31, "DUPONT ET FILS", 55, "BANQUE DUPONT", 87, "00456", 92, "00098765432", 103, "0000000000012345", 119, "FACTURE 1", 150, "30003"),
            Enregistrement(1, "0602", 13, "123456", 19, "FACT0002", 31, "MARTIN SARL", 55, "BANQUE MARTIN", 87, "00789", 92, "00011122233", 103, "0000000000020000", 119, "FACTURE 2", 150, "30002"),
            Enregistrement(1, "0802", 13, "123456", 103, "0000000000032345")})
        Return strFichier
    End Function

    ''' <summary>
    ''' The company's account, and in the Remises folder a SEPA transfer file in the older format
    ''' (pain.001.001.02) as another program writes it: one transfer of 150,25 from the account,
    ''' without payment type information, to a creditor whose address has no country; the file's path.
    ''' </summary>
    Private Shared Function RemiseDeVirementsSEPA(ByVal inst As Installation) As String
        ' AjouterCompte("SCT") sets up the account before the file exists. The XML below carries
        ' the same debtor IBAN and BIC that the direct debit files use for the creditor.
        inst.AjouterCompte("SCT")
        ' Dates in the XML use the ISO form yyyy-MM-dd. CreDtTm appends a fixed time, T10:00:00,
        ' so the message is dated today whatever the hour of the run.
        Dim strJour As String = Date.Today.ToString("yyyy-MM-dd")
        Dim strFichier As String = Path.Combine(inst.Racine, "Remises", "SCT01.SCT")
        ' The message deliberately lacks a PmtTpInf element, and the creditor's PstlAdr has an
        ' AdrLine but no Ctry. CtrlSum and InstdAmt both hold 150.25 with a decimal point, which
        ' the preview later prints as 150,25. File.WriteAllText writes UTF-8, matching the
        ' declaration.
        File.WriteAllText(strFichier, "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.001.001.02""><pain.001.001.02>" &
            "<GrpHdr><MsgId>MSG0001</MsgId><CreDtTm>" & strJour & "T10:00:00</CreDtTm><NbOfTxs>1</NbOfTxs><CtrlSum>150.25</CtrlSum><Grpg>MIXD</Grpg><InitgPty><Nm>" & Installation.SOCIETE & "</Nm></InitgPty></GrpHdr>" &
            "<PmtInf><PmtInfId>REMISE SEPA</PmtInfId><PmtMtd>TRF</PmtMtd><ReqdExctnDt>" & strJour & "</ReqdExctnDt><Dbtr><Nm>" & Installation.SOCIETE & "</Nm></Dbtr>" &
            "<DbtrAcct><Id><IBAN>FR7630004001230001234567843</IBAN></Id></DbtrAcct><DbtrAgt><FinInstnId><BIC>BNPAFRPPXXX</BIC></FinInstnId></DbtrAgt>" &
            "<CdtTrfTxInf><PmtId><EndToEndId>FACT0001</EndToEndId></PmtId><Amt><InstdAmt Ccy=""EUR"">150.25</InstdAmt></Amt><CdtrAgt><FinInstnId><BIC>COBADEFFXXX</BIC></FinInstnId></CdtrAgt>" &
            "<Cdtr><Nm>DUPONT ET FILS</Nm><PstlAdr><AdrLine>HAUPTSTRASSE 5</AdrLine></PstlAdr></Cdtr><CdtrAcct><Id><IBAN>DE89370400440532013000</IBAN></Id></CdtrAcct></CdtTrfTxInf>" &
            "</PmtInf></pain.001.001.02></Document>")
        Return strFichier
    End Function

    ''' <summary>
    ''' In the Remises folder, the pain.008 file of one first direct debit (FRST) of 80,00 to the
    ''' company's account under the mandate strMandat, CORE or B2B as strInstrument says; the file's path.
    ''' </summary>
    Private Shared Function RemiseDePrelevementsSEPA(ByVal inst As Installation, ByVal strNom As String, ByVal strInstrument As String, ByVal strMandat As String) As String
        ' strNom names the file, so each call writes its own file. Two calls with the same name
        ' would overwrite each other, which is why the caller passes distinct names.
        Dim strFichier As String = Path.Combine(inst.Racine, "Remises", strNom)
        ' Only strInstrument and strMandat vary. There is one transaction of 80 with SeqTp FRST, a
        ' collection date five days after today and a mandate signature ten days before today.
        ' MsgId and PmtInfId embed strInstrument, so the CORE and B2B files carry different ids.
        ' Both CtrlSum values equal the single amount.
        File.WriteAllText(strFichier, "<?xml version=""1.0"" encoding=""utf-8""?><Document xmlns=""urn:iso:std:iso:20022:tech:xsd:pain.008.001.02""><CstmrDrctDbtInitn>" &
            "<GrpHdr><MsgId>MSG-" & strInstrument & "</MsgId><CreDtTm>" & Date.Today.ToString("yyyy-MM-dd") & "T10:00:00</CreDtTm><NbOfTxs>1</NbOfTxs><CtrlSum>80</CtrlSum><InitgPty><Nm>" & Installation.SOCIETE & "</Nm></InitgPty></GrpHdr>" &
            "<PmtInf><PmtInfId>REMISE " & strInstrument & "</PmtInfId><PmtMtd>DD</PmtMtd><NbOfTxs>1</NbOfTxs><CtrlSum>80</CtrlSum>" &
            "<PmtTpInf><SvcLvl><Cd>SEPA</Cd></SvcLvl><LclInstrm><Cd>" & strInstrument & "</Cd></LclInstrm><SeqTp>FRST</SeqTp></PmtTpInf>" &
            "<ReqdColltnDt>" & Date.Today.AddDays(5).ToString("yyyy-MM-dd") & "</ReqdColltnDt><Cdtr><Nm>" & Installation.SOCIETE & "</Nm></Cdtr>" &
            "<CdtrAcct><Id><IBAN>FR7630004001230001234567843</IBAN></Id></CdtrAcct><CdtrAgt><FinInstnId><BIC>BNPAFRPPXXX</BIC></FinInstnId></CdtrAgt>" &
            "<CdtrSchmeId><Id><PrvtId><Othr><Id>FR12ZZZ123456</Id><SchmeNm><Prtry>SEPA</Prtry></SchmeNm></Othr></PrvtId></Id></CdtrSchmeId>" &
            "<DrctDbtTxInf><PmtId><EndToEndId>F13</EndToEndId></PmtId><InstdAmt Ccy=""EUR"">80</InstdAmt>" &
            "<DrctDbtTx><MndtRltdInf><MndtId>" & strMandat & "</MndtId><DtOfSgntr>" & Date.Today.AddDays(-10).ToString("yyyy-MM-dd") & "</DtOfSgntr></MndtRltdInf></DrctDbtTx>" &
            "<DbtrAgt><FinInstnId><BIC>CRLYFRPPXXX</BIC></FinInstnId></DbtrAgt><Dbtr><Nm>MARTIN SARL</Nm></Dbtr><DbtrAcct><Id><IBAN>FR3330002005500000157841Z25</IBAN></Id></DbtrAcct>" &
            "<RmtInf><Ustrd>FACTURE F13</Ustrd></RmtInf></DrctDbtTxInf></PmtInf></CstmrDrctDbtInitn></Document>")
        Return strFichier
    End Function

    ''' <summary>
    ''' The answer to the windows that every test meets: the confirmations are accepted, except the
    ''' one of the close (send the files waiting first?); an error of the program is kept.
    ''' </summary>
    Private Shared Function ReponseCommune(ByVal f As Form, ByRef strErreur As String) As Boolean
        ' Every message box is answered Yes except one whose text contains "avant de quitter",
        ' which gets No, so closing the main window does not start sending the waiting files.
        ' Tests whose forms ask whether to save what was typed catch "enregistrer" before calling
        ' this, since this would answer Yes.
        If Repondeur.EstMessage(f) Then
            f.DialogResult = If(Repondeur.TexteMessage(f).Contains("avant de quitter"), DialogResult.No, DialogResult.Yes)
            Return True
        End If
        ' An error window of the program does not stop the run: its text is kept in strErreur and
        ' the window is closed with OK. Each test then asserts that strErreur is still Nothing, so
        ' any error window becomes a failure that shows its text.
        If TypeOf f Is FormException Then
            strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text
            f.DialogResult = DialogResult.OK
            Return True
        End If
        ' False tells the caller that the form was neither a message nor an error window, so the
        ' test's own branches get to handle it.
        Return False
    End Function

    ''' <summary>
    ''' The FormServeur branch is met four times. First, the new EBICS server, whose add-profile
    ''' click opens the profile form. Second, the same server form met again after the profile is
    ''' saved; it has no case and falls through to Enregistrer. Third, the new ETEBAC server from
    ''' the second Nouveau. Fourth, its modification. The assertion of four forms checks this
    ''' sequence.
    ''' </summary>
    <Fact>
    Public Sub Serveurs_NouveauEBICSAvecSonProfil_NouveauETEBAC_ModifieEtSupprime()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The copy is made before the Try, so a failing copy skips the cleanup. Once
                    ' it is copied, the Finally removes it whatever the assertions do.
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        Dim strErreur As String = Nothing
                        Dim intFiches As Integer = 0
                        ' The -1 differs from any row count. If the main window branch never
                        ' reaches the read, the assertion of one server fails instead of passing
                        ' on a default.
                        Dim intServeurs As Integer = -1
                        Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                        ' ebics is filled inside the handler, between the two Nouveau clicks. The
                        ' EBICS server is deleted later in the same run, so its rows are gone by
                        ' the time Demarrer returns.
                        Dim ebics As DataTable = Nothing
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.EBICS = True
                            End Sub,
                            Function(f)
                                ' ReponseCommune comes first so that message boxes and error
                                ' windows opening over the forms below are answered before any
                                ' form-specific branch sees them.
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f Is FormServeurEbicsProfil Then
                                    ' The transport profile (_DEFAULT_), its certificates in the data folder's Keys.
                                    Dim p As FormServeurEbicsProfil = DirectCast(f, FormServeurEbicsProfil)
                                    ' Only PartnerID and UserID are typed. The profile name
                                    ' _DEFAULT_ and the certificate paths under Keys that the
                                    ' assertions expect are whatever the form fills in by itself.
                                    p.txtPartnerID.Text = "PARTNER01"
                                    p.txtUserID.Text = "USER01"
                                    p.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormServeur Then
                                    Dim s As FormServeur = DirectCast(f, FormServeur)
                                    ' intFiches counts each meeting with a FormServeur, whichever
                                    ' click opened it. The Select keys the typed values to that
                                    ' count, so the order of the toolbar clicks below must match
                                    ' it.
                                    intFiches += 1
                                    Select Case intFiches
                                        Case 1
                                            s.txtNomServeur.Text = "BANQUE EBICS"
                                            s.txtnumCodeBanque.Text = CB
                                            s.cboType.EditValue = "EBICS"
                                            s.txtEbicsURL.Text = "https://ebics.banque-essai.fr/ebics"
                                            s.txtEbicsHostID.Text = "HOSTESSAI"
                                            ' Adding a profile saves the server first; the form stays open after it.
                                            s.btnAjouterProfil.PerformClick()
                                            Return False
                                        ' Case 3 is the second Nouveau. The client id is placed at
                                        ' position 1 for 7 characters and the password at 8 for 6.
                                        ' The 8 follows 1 + 7, and the 6 is the length of the
                                        ' password typed.
                                        Case 3
                                            s.txtNomServeur.Text = "BANQUE ETEBAC"
                                            s.txtnumCodeBanque.Text = "30003"
                                            s.cboType.EditValue = "ETEBAC3"
                                            s.txtnumTranspac.Text = "175012345"
                                            s.txtIdentClient.Text = "CLIENT1"
                                            s.txtnumPosIdentClient.Text = "1"
                                            s.txtnumLongIdentClient.Text = "7"
                                            s.txtMotDePasse.Text = "SECRET"
                                            s.txtnumPosMotDePasse.Text = "8"
                                            s.txtnumLongMotDePasse.Text = "6"
                                        ' Case 4 is Modifier on the ETEBAC row. The name check
                                        ' proves the grid focus selected the right server. Only
                                        ' the Transpac number changes, from 175012345 to
                                        ' 175099999, which the database assertion reads back;
                                        ' LONG_PWD keeps the 6 of case 3.
                                        Case 4
                                            Assert.Equal("BANQUE ETEBAC", s.txtNomServeur.Text)
                                            s.txtnumTranspac.Text = "175099999"
                                    End Select
                                    s.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                ' Any other form returns False untouched. The main window branch
                                ' drives the whole scenario from the toolbar and closes the window
                                ' in Finally, so Demarrer returns even if a step throws.
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user opens the servers, adds the EBICS and the ETEBAC ones, modifies the
                                ' second and deletes the first.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransServeurs.Links(0)
                                    ' The first Nouveau creates the EBICS server and its profile.
                                    ' The query right after it sees them joined, before the later
                                    ' deletion removes them.
                                    Toolbar1.bbiBarreDOutilTransmissionServeursNouveau.Links(0).PerformClick()
                                    ebics = Lire(strBase, "SELECT SERV_EBICS.URL, SERV_EBICS.HOSTID, SERV_EBICS.PAYS, PARTNERID, USERID, NOM_PROFIL_SE, CERT_AUTH_CONFIG, CERT_SIGN_CONFIG " &
                                                 "FROM SERV_EBICS INNER JOIN SERV_EBICS_PROFIL ON SERV_EBICS.ID_SERVEUR = SERV_EBICS_PROFIL.ID_SERVEUR")
                                    Toolbar1.bbiBarreDOutilTransmissionServeursNouveau.Links(0).PerformClick()
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionServeurs
                                    ' LocateByValue finds the row by server name rather than by
                                    ' position, so the grid's sort order does not matter. Modifier
                                    ' and Supprimer act on the focused row set here.
                                    gv.FocusedRowHandle = gv.LocateByValue("NOM_SERVEUR", "BANQUE ETEBAC")
                                    Toolbar1.bbiBarreDOutilTransmissionServeursModifier.Links(0).PerformClick()
                                    gv.FocusedRowHandle = gv.LocateByValue("NOM_SERVEUR", "BANQUE EBICS")
                                    ' Deleting the EBICS server raises the warning that its
                                    ' profiles go too, and ReponseCommune answers it Yes. The
                                    ' queries after the run show the SERV_EBICS, SERV_EBICS_PROFIL
                                    ' and PROFILS rows all gone.
                                    Toolbar1.bbiBarreDOutilTransmissionServeursSupprimer.Links(0).PerformClick()
                                    ' RowCount is read after the deletion, so the expected 1 means
                                    ' only the ETEBAC server is left in the grid.
                                    intServeurs = gv.RowCount
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        ' An error window anywhere in the run would have put its text in
                        ' strErreur, so Nothing here means none appeared.
                        Assert.Null(strErreur)
                        Assert.Equal(4, intFiches)
                        Assert.Equal(1, intServeurs)
                        ' r.Messages collects the texts of the message boxes met during the run.
                        ' Contains only checks that the deletion warning was among them, not its
                        ' position.
                        Assert.Contains("Des profils sont rattachés à ce serveur : ils vont aussi être supprimés.", r.Messages)

                        ' The EBICS server, with its transport profile whose certificates lie in the data folder's Keys.
                        Assert.Equal(1, ebics.Rows.Count)
                        Assert.Equal("https://ebics.banque-essai.fr/ebics", CStr(ebics.Rows(0)("URL")))
                        Assert.Equal("HOSTESSAI", CStr(ebics.Rows(0)("HOSTID")))
                        Assert.Equal("FR", CStr(ebics.Rows(0)("PAYS")))
                        Assert.Equal("PARTNER01", CStr(ebics.Rows(0)("PARTNERID")))
                        Assert.Equal("USER01", CStr(ebics.Rows(0)("USERID")))
                        Assert.Equal("_DEFAULT_", CStr(ebics.Rows(0)("NOM_PROFIL_SE")))
                        ' The stored configuration is the type PKCS12, the file path and a
                        ' trailing semicolon. The files lie in the Keys folder under inst.Donnees,
                        ' named after the profile.
                        Assert.Equal("PKCS12;" & Path.Combine(inst.Donnees, "Keys", "_DEFAULT_.AUTH.p12") & ";", CStr(ebics.Rows(0)("CERT_AUTH_CONFIG")))
                        Assert.Equal("PKCS12;" & Path.Combine(inst.Donnees, "Keys", "_DEFAULT_.SIGN.p12") & ";", CStr(ebics.Rows(0)("CERT_SIGN_CONFIG")))

                        ' The profile's save started the program on its initialisation with the bank.
                        Assert.Equal({"""/ebi+ordertype=INITIALISATION;URL=https://ebics.banque-essai.fr/ebics;HostId=HOSTESSAI;Profil_ebics=_DEFAULT_;server_name=BANQUE EBICS;"" /profils+"}, Lancements(strJournal))
                        Dim serveurs As DataTable = Lire(strBase, "SELECT ID_SERVEUR, NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE FROM SERVEUR")
                        Assert.Equal(1, serveurs.Rows.Count)
                        Assert.Equal("ETEBAC3", CStr(serveurs.Rows(0)("TYPE_SERVEUR")))
                        ' ID_SERVEUR is taken from the remaining row rather than assumed, because
                        ' the EBICS server was created first.
                        Dim etebac As DataTable = Lire(strBase, "SELECT NO_TRANSPAC, ID_CLIENT, POS_CLIENT, LONG_PWD FROM SERV_ETEBAC WHERE ID_SERVEUR = " & CInt(serveurs.Rows(0)("ID_SERVEUR")))
                        Assert.Equal("175099999", CStr(etebac.Rows(0)("NO_TRANSPAC")))
                        Assert.Equal("CLIENT1", CStr(etebac.Rows(0)("ID_CLIENT")))
                        Assert.Equal(6, CInt(etebac.Rows(0)("LONG_PWD")))
                        ' The EBICS server went with its settings and its profile.
                        Assert.Equal(0, Lire(strBase, "SELECT * FROM SERV_EBICS").Rows.Count)
                        Assert.Equal(0, Lire(strBase, "SELECT * FROM SERV_EBICS_PROFIL").Rows.Count)
                        Assert.Equal(0, Lire(strBase, "SELECT * FROM PROFILS").Rows.Count)
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' After the refused save the handler meets the same server form again and leaves it with
    ''' Quitter, so intFiches ends at 2. r.Fenetres not listing FormServeurEbicsProfil shows the
    ''' profile form never opened.
    ''' </summary>
    <Fact>
    Public Sub Serveur_EBICSSansIdentifiantDHote_EstRefuseAvecSonMessage_EtNEstPasEnregistre()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strErreur As String = Nothing
                    Dim intFiches As Integer = 0
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            modules.EBICS = True
                        End Sub,
                        Function(f)
                            ' Save what was typed before leaving? No.
                            If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("enregistrer") Then f.DialogResult = DialogResult.No : Return True
                            ' The question about saving what was typed is answered No on the line
                            ' above, before this call, which would have answered Yes.
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f Is FormServeur Then
                                Dim s As FormServeur = DirectCast(f, FormServeur)
                                intFiches += 1
                                ' No Host ID is typed on the first meeting; that missing field is
                                ' what the refusal message names.
                                If intFiches = 1 Then
                                    s.txtNomServeur.Text = "BANQUE EBICS"
                                    s.txtnumCodeBanque.Text = CB
                                    s.cboType.EditValue = "EBICS"
                                    s.txtEbicsURL.Text = "https://ebics.banque-essai.fr/ebics"
                                    ' Adding its profile saves the server first.
                                    s.btnAjouterProfil.PerformClick()
                                    Return False
                                End If
                                ' The form stayed open on the refused save, no profile form opened: the user leaves it.
                                s.btnQuitter.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransServeurs.Links(0)
                                Toolbar1.bbiBarreDOutilTransmissionServeursNouveau.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intFiches)
                    Assert.DoesNotContain("FormServeurEbicsProfil", r.Fenetres)
                    ' Messages(0) is the first message of the run, so the Host ID refusal came
                    ' before the question about saving.
                    Assert.Equal("Veuillez saisir l'identifiant d'hôte (Host ID) du serveur EBICS.", r.Messages(0))
                    ' SERVEUR has no row at all: the refused save wrote nothing, not even a server
                    ' without its EBICS settings.
                    Assert.Equal(0, Lire(Path.Combine(inst.Donnees, "SE_ETEW.accdb"), "SELECT * FROM SERVEUR").Rows.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Serveur_FTPModifie_GardeSonTypeFTP()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' An FTP server as its save stores it: type FTP.
                    Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                    ' SERV_FTP names ID_SERVEUR 1, expecting the SERVEUR row inserted just before
                    ' it in the same call to take that id. Executer keeps that order. The port
                    ' starts at 21 and the connection mode at SFTP.
                    Executer(strBase, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE FTP', 'FTP', '" & CB & "')",
                             "INSERT INTO SERV_FTP (ID_SERVEUR, URL, PORT, MODE_CONNEXION, LOGIN, MDP) VALUES (1, 'ftp.banque-essai.fr', '21', 'SFTP', 'CLIENT1', 'SECRET')")
                    Dim strErreur As String = Nothing
                    Dim intFiches As Integer = 0
                    inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            ' The modules turned on are Transmission and SWIFTNet, not EBICS. The
                            ' server read back must still say FTP after the form has saved it
                            ' under these modules.
                            modules.SWIFTNet = True
                        End Sub,
                        Function(f)
                            If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("enregistrer") Then f.DialogResult = DialogResult.No : Return True
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f Is FormServeur Then
                                ' The user changes the port of the server and saves; a refused save is left.
                                Dim s As FormServeur = DirectCast(f, FormServeur)
                                intFiches += 1
                                ' Only the first meeting types the port and saves. A second
                                ' meeting would mean the form stayed open after a refused save,
                                ' and quitting it keeps the handler from looping. intFiches = 1
                                ' then shows the save was accepted.
                                If intFiches = 1 Then
                                    s.txtFTPPort.Text = "22"
                                    s.btnEnregistrer.PerformClick()
                                Else
                                    s.btnQuitter.PerformClick()
                                End If
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransServeurs.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionServeurs
                                ' The FTP server is the only row, but locating it by name keeps
                                ' Modifier on it even if the grid held others.
                                gv.FocusedRowHandle = gv.LocateByValue("NOM_SERVEUR", "BANQUE FTP")
                                Toolbar1.bbiBarreDOutilTransmissionServeursModifier.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intFiches)
                    Dim serveur As DataTable = Lire(strBase, "SELECT TYPE_SERVEUR, PORT, MODE_CONNEXION FROM SERVEUR INNER JOIN SERV_FTP ON SERVEUR.ID_SERVEUR = SERV_FTP.ID_SERVEUR")
                    ' TYPE_SERVEUR must still be FTP and MODE_CONNEXION still SFTP, as inserted.
                    ' The modification changed only the port, from 21 to 22.
                    Assert.Equal("FTP", CStr(serveur.Rows(0)("TYPE_SERVEUR")))
                    Assert.Equal("22", CStr(serveur.Rows(0)("PORT")))
                    Assert.Equal("SFTP", CStr(serveur.Rows(0)("MODE_CONNEXION")))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Serveur_ETEBACSansSesReglages_OngletsRecoiventLeFocus_SansErreur()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' An ETEBAC server whose settings row is missing: the form says so and shows no type.
                    Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                    ' Only the SERVEUR row is inserted, with no SERV_ETEBAC row behind it, so the
                    ' form opens on a server whose settings cannot be read.
                    Executer(strBase, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE ETEBAC', 'ETEBAC3', '30003')")
                    Dim strErreur As String = Nothing
                    Dim intFiches As Integer = 0
                    ' The program's handler of the exceptions that no code catches, as Main attaches it.
                    Dim gestion As New Alerte1.GestionDesExceptionsNonInterceptees(False)
                    ' While attached, an exception thrown on the UI thread goes to the program's
                    ' own handler. It is removed in Finally so that tests running later in the
                    ' same process do not inherit it.
                    AddHandler Application.ThreadException, AddressOf gestion.OnThreadException
                    Try
                        inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                            End Sub,
                            Function(f)
                                If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("enregistrer") Then f.DialogResult = DialogResult.No : Return True
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f Is FormServeur Then
                                    ' The user clicks in the tabs, then leaves the form.
                                    Dim s As FormServeur = DirectCast(f, FormServeur)
                                    intFiches += 1
                                    ' Focusing the tab control is the step that runs the form's
                                    ' tab handling. The test passes only if no error window is
                                    ' kept in strErreur and the form is met once.
                                    s.XTCServeur.Focus()
                                    s.btnQuitter.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransServeurs.Links(0)
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionServeurs
                                    gv.FocusedRowHandle = gv.LocateByValue("NOM_SERVEUR", "BANQUE ETEBAC")
                                    Toolbar1.bbiBarreDOutilTransmissionServeursModifier.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                    Finally
                        ' RemoveHandler takes the same AddressOf of the same gestion instance,
                        ' which is what lets it detach the handler added above.
                        RemoveHandler Application.ThreadException, AddressOf gestion.OnThreadException
                    End Try
                    Assert.Null(strErreur)
                    Assert.Equal(1, intFiches)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub OperationsEtScenario_CreesModifiesPuisLances_DemarrentLaTeletransmissionDeLOperationEtDuScenario()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                        ' The bank's servers: an ETEBAC one (1) and a French EBICS one (2).
                        Executer(strBase, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE ETEBAC', 'ETEBAC3', '30003')",
                                 "INSERT INTO SERV_ETEBAC (ID_SERVEUR, NO_TRANSPAC) VALUES (1, '175012345')",
                                 "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE EBICS', 'EBICS', '" & CB & "')",
                                 "INSERT INTO SERV_EBICS (ID_SERVEUR, URL, HOSTID, PAYS) VALUES (2, 'https://ebics.banque-essai.fr/ebics', 'HOSTESSAI', 'FR')")
                        ' Another scenario, SOIR, is the statements' default one.
                        File.WriteAllLines(Path.Combine(inst.Programme, "bpeuro.ini"), {"[Releves]", "RelScenario=SOIR"})
                        ' RelScenario names SOIR in both ini files. The assertions later read it
                        ' back from RalreRex.ini and from General.gstrScenarioDefaut, to show that
                        ' saving MATIN did not make it the default.
                        Dim strRalreRex As String = Path.Combine(inst.Programme, "RalreRex.ini")
                        ' AppendAllLines adds the section at the end of whatever RalreRex.ini the
                        ' installation holds, creating the file if it is absent. bpeuro.ini above
                        ' is written whole.
                        File.AppendAllLines(strRalreRex, {"[Releves]", "RelScenario=SOIR"})
                        Dim strErreur As String = Nothing
                        ' Both counters start at zero as Integer defaults. They count the meetings
                        ' with each form, and that count selects what is typed.
                        Dim intOperations, intScenarios As Integer
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.EBICS = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f Is FormOperation Then
                                    Dim o As FormOperation = DirectCast(f, FormOperation)
                                    intOperations += 1
                                    ' Cases 1 and 2 come from the two Nouveau clicks, case 3 from
                                    ' Modifier on ENVOI VIREMENTS. The file typed in case 1,
                                    ' VIR.TXT, is replaced in case 3 by VIR160.TXT, which the
                                    ' saved row must hold, proving the modification was saved.
                                    Select Case intOperations
                                        Case 1
                                            ' Sending the transfers over ETEBAC: its parameter card and size.
                                            o.LookUpEditServeur.EditValue = 1
                                            o.txtNomOperation.Text = "ENVOI VIREMENTS"
                                            o.cboSensOperation.EditValue = "A"
                                            o.txtCarteParametre.Text = "CARTE PARAMETRE ESSAI"
                                            o.cboTailleOperation.Text = "160"
                                            o.txtNomFichier.Text = Path.Combine(inst.Racine, "Remises", "VIR.TXT")
                                        Case 2
                                            ' Receiving the statements over EBICS: a download (FDL) of its file format.
                                            o.LookUpEditServeur.EditValue = 2
                                            o.txtNomOperation.Text = "RELEVES"
                                            ' FDL is chosen as the direction, yet the assertions
                                            ' expect SENS_TRANSFERT "R" with ORDER_TYPE "FDL" in
                                            ' OPE_EBICS. The order type is kept apart from the
                                            ' receiving direction.
                                            o.cboSensOperation.EditValue = "FDL"
                                            o.cboEbicsFranceFileFormat.EditValue = "camt.xxx.cfonb120.stm"
                                            o.txtNomFichier.Text = Path.Combine(inst.Racine, "AFB", "RELEVE.EXT")
                                        Case 3
                                            Assert.Equal("ENVOI VIREMENTS", o.txtNomOperation.Text)
                                            o.txtNomFichier.Text = Path.Combine(inst.Racine, "Remises", "VIR160.TXT")
                                    End Select
                                    o.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormScenario Then
                                    Dim s As FormScenario = DirectCast(f, FormScenario)
                                    intScenarios += 1
                                    ' On the first meeting (Nouveau) every operation row of the
                                    ' form's DataTable gets COCHE = 1, ticking both operations.
                                    If intScenarios = 1 Then
                                        s.txtNomScenario.Text = "MATIN"
                                        For Each l As DataRow In s.DataTableScenario.Rows
                                            l("COCHE") = 1
                                        Next
                                    Else
                                        ' The scenario shows its two operations ticked; it keeps the transfers only, at 7:30.
                                        Assert.Equal("MATIN", s.txtNomScenario.Text)
                                        Assert.Equal({True, True}, s.DataTableScenario.Rows.Cast(Of DataRow)().Select(Function(l) CBool(l("COCHE"))).ToArray())
                                        ' DataTable.Select with a filter returns the matching
                                        ' rows, and (0) takes the only RELEVES row. Only ENVOI
                                        ' VIREMENTS stays ticked, hence the single SCE_OPE row
                                        ' asserted later.
                                        s.DataTableScenario.Select("NOM_OPERATION = 'RELEVES'")(0)("COCHE") = 0
                                        s.radioProgOui.Checked = True
                                        ' AddHours(7.5) on today's midnight gives 07:30, since
                                        ' half an hour is the .5. Only the time part matters as
                                        ' the launch hour.
                                        s.dtmHeureLancement.Value = Date.Today.AddHours(7.5)
                                    End If
                                    s.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    ' Fichiers > Transmission opens the module; then its operations.
                                    m.bbiMainMenuFichiersTransmission.PerformClick()
                                    ' The menu item must both switch the navigation to the
                                    ' transmission group and open it. The assertion checks the
                                    ' group before the operations link is selected.
                                    Assert.Same(m.nbgTRANS, m.nbcModulesFrame1.ActiveGroup)
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransOperations.Links(0)
                                    Toolbar1.bbiBarreDOutilTransmissionOperationsNouveau.Links(0).PerformClick()
                                    Toolbar1.bbiBarreDOutilTransmissionOperationsNouveau.Links(0).PerformClick()
                                    Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionOperations
                                    gv.FocusedRowHandle = gv.LocateByValue("NOM_OPERATION", "ENVOI VIREMENTS")
                                    Toolbar1.bbiBarreDOutilTransmissionOperationsModifier.Links(0).PerformClick()
                                    gv.FocusedRowHandle = gv.LocateByValue("NOM_OPERATION", "RELEVES")
                                    ' Lancer acts on the focused RELEVES row. That gives the first
                                    ' start in the log, /ido+ followed by that operation's id.
                                    Toolbar1.bbiBarreDOutilTransmissionOperationsLancer.Links(0).PerformClick()
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransScenario.Links(0)
                                    Toolbar1.bbiBarreDOutilTransmissionScenariosNouveau.Links(0).PerformClick()
                                    Toolbar1.bbiBarreDOutilTransmissionScenariosModifier.Links(0).PerformClick()
                                    ' Scenario Modifier and Lancer act on the focused row of the
                                    ' scenario grid. The Modifier branch asserts the name MATIN,
                                    ' and Lancer gives /sce+MATIN.
                                    Toolbar1.bbiBarreDOutilTransmissionScenariosLancer.Links(0).PerformClick()
                                    ' Paramétrage > Communication: the program's own settings.
                                    m.bbiMainMenuParametragesParametrageCommunication.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' Three operation forms and two scenario forms were met: two creations and
                        ' one modification, then one creation and one modification.
                        Assert.Equal(3, intOperations)
                        Assert.Equal(2, intScenarios)

                        ' The left joins keep both operations whichever settings table holds their
                        ' row: the ETEBAC columns are null for the EBICS operation and the
                        ' reverse. ORDER BY ID_OPERATION puts ENVOI VIREMENTS, created first, at
                        ' row 0.
                        Dim operations As DataTable = Lire(strBase, "SELECT OPERATION.ID_OPERATION, ID_SERVEUR, NOM_FICHIER, SENS_TRANSFERT, CARTE_PARAM, TAILLE, ORDER_TYPE, FILE_FORMAT " &
                                                         "FROM (OPERATION LEFT JOIN OPE_ETEBAC ON OPERATION.ID_OPERATION = OPE_ETEBAC.ID_OPERATION) LEFT JOIN OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION ORDER BY OPERATION.ID_OPERATION")
                        Assert.Equal(2, operations.Rows.Count)
                        Dim envoi As DataRow = operations.Rows(0)
                        Assert.Equal(1, CInt(envoi("ID_SERVEUR")))
                        Assert.Equal(Path.Combine(inst.Racine, "Remises", "VIR160.TXT"), CStr(envoi("NOM_FICHIER")))
                        Assert.Equal("A", CStr(envoi("SENS_TRANSFERT")))
                        ' The stored parameter card is compared without trailing spaces, so
                        ' padding added on save does not fail the check.
                        Assert.Equal("CARTE PARAMETRE ESSAI", CStr(envoi("CARTE_PARAM")).TrimEnd())
                        Assert.Equal(160, CInt(envoi("TAILLE")))
                        Dim reception As DataRow = operations.Rows(1)
                        Assert.Equal("R", CStr(reception("SENS_TRANSFERT")))
                        Assert.Equal("FDL", CStr(reception("ORDER_TYPE")))
                        Assert.Equal("camt.xxx.cfonb120.stm", CStr(reception("FILE_FORMAT")))

                        Dim scenario As DataTable = Lire(strBase, "SELECT SCENARIO.ID_SCENARIO, PROGRAM, HEURE_LANCE, ID_OPERATION FROM SCENARIO INNER JOIN SCE_OPE ON SCENARIO.ID_SCENARIO = SCE_OPE.ID_SCENARIO WHERE NOM_SCENARIO = 'MATIN'")
                        Assert.Equal(1, scenario.Rows.Count)
                        ' The scenario row's operation id equals the send operation's. The
                        ' unticked RELEVES got no SCE_OPE row, or the inner join would have given
                        ' two rows.
                        Assert.Equal(CInt(envoi("ID_OPERATION")), CInt(scenario.Rows(0)("ID_OPERATION")))
                        Assert.Equal("Oui", CStr(scenario.Rows(0)("PROGRAM")))
                        ' MATIN, made and modified without the default box ticked, leaves SOIR the default.
                        Assert.Equal("SOIR", General.gstrScenarioDefaut)
                        Assert.Equal("SOIR", New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strRalreRex).LireINI("Releves", "RelScenario", ""))

                        ' Lancer: the receiving operation by its id, then the scenario by its name; then the settings.
                        Assert.Equal({"/ido+" & CInt(reception("ID_OPERATION")), "/sce+MATIN", "/PARAM"}, Lancements(strJournal))
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Operation_PlageHoraire_DebutApresLaFinRefuseDeuxFois_GardeLeDebutValable()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                    ' One ETEBAC server, id 1, is enough for the operation form's server lookup.
                    Executer(strBase, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE ETEBAC', 'ETEBAC3', '30003')",
                             "INSERT INTO SERV_ETEBAC (ID_SERVEUR, NO_TRANSPAC) VALUES (1, '175012345')")
                    Dim strErreur As String = Nothing
                    Dim lstDebuts As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Transmission = True,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f Is FormOperation Then
                                ' A time range from 8:00 to 18:00; a start after the end typed twice, each refused.
                                Dim o As FormOperation = DirectCast(f, FormOperation)
                                o.LookUpEditServeur.EditValue = 1
                                o.txtNomOperation.Text = "ENVOI VIREMENTS"
                                o.cboSensOperation.EditValue = "A"
                                o.txtCarteParametre.Text = "CARTE PARAMETRE ESSAI"
                                o.cboTailleOperation.Text = "160"
                                o.txtNomFichier.Text = Path.Combine(inst.Racine, "Remises", "VIR.TXT")
                                ' The end is set before the start, and the range is switched on
                                ' after both. With 18:00 as the end, the starts typed next, 19:00
                                ' and 20:00, both fall after it.
                                o.dtmFin.EditValue = "18:00"
                                o.dtmDebut.EditValue = "08:00"
                                o.radioHoraireOui.Checked = True
                                For Each strDebut As String In {"19:00", "20:00"}
                                    o.dtmDebut.EditValue = strDebut
                                    ' dtmDebut.Text is read right after each EditValue change.
                                    ' Both reads giving 08:00 shows that each refused value was
                                    ' replaced by the last valid start, twice in a row.
                                    lstDebuts.Add(o.dtmDebut.Text)
                                Next
                                o.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.bbiMainMenuFichiersTransmission.PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransOperations.Links(0)
                                Toolbar1.bbiBarreDOutilTransmissionOperationsNouveau.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal({"08:00", "08:00"}, lstDebuts.ToArray())
                    Dim operation As DataRow = Lire(strBase, "SELECT PLAGE_HORAIRE, HEURE_DEBUT, HEURE_FIN FROM OPERATION").Rows(0)
                    Assert.Equal("Oui", CStr(operation("PLAGE_HORAIRE")))
                    ' HEURE_DEBUT and HEURE_FIN are read as dates and formatted HH:mm, so whatever
                    ' date part the base stores does not affect the comparison.
                    Assert.Equal("08:00-18:00", CDate(operation("HEURE_DEBUT")).ToString("HH:mm") & "-" & CDate(operation("HEURE_FIN")).ToString("HH:mm"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BoiteDEnvoi_ListeLaRemiseDeVirements_EnvoyerLeFichierPuisTousLesFichiers_LaTransmettent()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        ' The account and the file are created before Demarrer, so the send box
                        ' lists the file when it is first shown.
                        Dim strFichier As String = RemiseDeVirements(inst)
                        Dim strErreur As String = Nothing
                        Dim ligne As DataRow = Nothing
                        ' -1 differs from any row count, so a main window branch that never runs
                        ' fails the one-row assertion.
                        Dim intLignes As Integer = -1
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.Virement = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user opens the send box, sends its file, then all its files.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                    intLignes = DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount
                                    ' The first grid row's DataRow is kept and asserted after
                                    ' Demarrer returns. It is read before the sends, while the
                                    ' file is still listed.
                                    ligne = DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(0)
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier.Links(0).PerformClick()
                                    ' The first button sends the focused file by its path; the
                                    ' second sends every listed file through the list file the
                                    ' program reads.
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        Assert.Equal(1, intLignes)
                        Assert.Equal("VIR160.TXT", CStr(ligne("NOM_FICHIER")))
                        Assert.Equal(strFichier, CStr(ligne("CHEMIN_COMPLET")))
                        Assert.Equal("Virements Domestiques", CStr(ligne("TYPE_OPERATION")))
                        Assert.Equal(Installation.SOCIETE, CStr(ligne("SOCIETE")))
                        Assert.Equal("BANQUE ESSAI", CStr(ligne("BANQUE")))
                        Assert.Equal("COMPTE COURANT", CStr(ligne("LIBELLE")))
                        ' 323,45 is the sum of the two detail amounts, 123,45 and 200,00, and
                        ' equals the total record of RemiseDeVirements.
                        Assert.Equal(323.45D, CDec(ligne("MONTANT_TOTAL")))
                        Assert.Equal(Date.Today, CDate(ligne("DATE_REMISE")))

                        ' The file by its path, then all the files through the list the program reads.
                        Assert.Equal({"/ope+" & strFichier, "/MOPE+"}, Lancements(strJournal))
                        Dim liste As New Xml.XmlDocument
                        ' Scenario_Fichier.XML under the program's log folder names exactly one
                        ' Fichier node, the remittance's path.
                        liste.Load(Path.Combine(inst.Programme, "log", "Scenario_Fichier.XML"))
                        Assert.Equal({strFichier}, liste.SelectNodes("/Liste_Fichier/Fichier").Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray())
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' A SEPA transfer file in the older format without payment type information, its creditor's
    ''' address without country: the print preview of the send box shows its remittance.
    ''' </summary>
    <Fact>
    Public Sub BoiteDEnvoi_VirementsSEPAPain00100102SansTypeDePaiementNiPays_ApercuMontreLaRemise()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' The pain.001.001.02 schema beside the program, as the product's updates bring it (here one
                ' that takes any content of the message).
                Dim strSchema As String = Path.Combine(Path.GetDirectoryName(GetType(Mainform).Assembly.Location), "pain.001.001.02.xsd")
                ' xs:any with processContents lax under Document lets any content validate. The
                ' message's own shape therefore cannot be what makes the preview fail.
                File.WriteAllText(strSchema, "<xs:schema xmlns:xs=""http://www.w3.org/2001/XMLSchema"" targetNamespace=""urn:iso:std:iso:20022:tech:xsd:pain.001.001.02"" elementFormDefault=""qualified"">" &
                    "<xs:element name=""Document""><xs:complexType><xs:sequence><xs:any processContents=""lax""/></xs:sequence></xs:complexType></xs:element></xs:schema>")
                Try
                    Using inst As New Installation()
                        ' The returned path is not used: the send box finds the file in Remises by
                        ' itself.
                        RemiseDeVirementsSEPA(inst)
                        Dim strErreur As String = Nothing
                        Dim strApercu As String = Nothing
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.SEPACreditTransfert = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                ' The preview's text is kept and its window closed before
                                ' returning False, so the main window branch continues after the
                                ' preview click.
                                If TypeOf f Is FormImpressionDevExpress Then strApercu = Repondeur.TexteApercu(f) : f.Close() : Return False
                                If TypeOf f IsNot Mainform Then Return False
                                ' The user opens the send box and the print preview of its file.
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The remittance's slip: its amount and its transfer's creditor, and no error.
                        Assert.DoesNotContain("Erreur lors du traitement du fichier.", r.Messages)
                        ' The amount comes out with a decimal comma and the currency, from the
                        ' 150.25 of the XML, which shows the remittance was read.
                        Assert.Contains("Montant de la remise (EUR) : 150,25 EUR", strApercu)
                        Assert.Contains("DUPONT ET FILS", strApercu)
                    End Using
                Finally
                    File.Delete(strSchema)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' Two files of first direct debits, one CORE and one B2B, deleted together from the send box:
    ''' each mandate is set back to its first use (FRST) in its own base.
    ''' </summary>
    <Fact>
    Public Sub BoiteDEnvoi_PremieresRemisesCoreEtB2BSupprimeesEnsemble_ChaqueMandatRevientAFRSTDansSaBase()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The accounts for SDD and B2B are added before the MANDAT rows, which name
                    ' SOC_CODE 1 and DOD_CODE 1.
                    inst.AjouterCompte("SDD", "B2B")
                    ' Each mandate was used by its file's first debit: it is recurrent now (RCUR).
                    Dim mandats = {Tuple.Create("SE_SEPA_DD", "MANDAT-DUPONT", "SDD01.B2C.SDD", "CORE"), Tuple.Create("SE_SEPA_DD_B2B", "MANDAT-MARTIN", "B2B01.B2B.SDD", "B2B")}
                    For Each e In mandats
                        ' In the Access SQL, Date() - 10 is ten days before today, the same day
                        ' that RemiseDePrelevementsSEPA writes as DtOfSgntr. The HISTO_MANDAT
                        ' check below takes each mandate as ID_MANDAT 1.
                        Executer(Path.Combine(inst.Donnees, e.Item1 & ".accdb"), "INSERT INTO MANDAT (SOC_CODE, DOD_CODE, MANDAT_REF, MANDAT_TYPE, MANDAT_DATE_SIGN, ETAT_MANDAT, MANDAT_ICS, DATE_CREATION) " &
                                 "VALUES (1, 1, '" & e.Item2 & "', 'Récurrent', Date() - 10, 'RCUR', 'FR12ZZZ123456', Date() - 10)")
                        RemiseDePrelevementsSEPA(inst, e.Item3, e.Item4, e.Item2)
                    Next
                    Dim strErreur As String = Nothing
                    Dim intLignes As Integer = -1
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            modules.SEPADebitDirect = True
                            modules.SEPADebitDirectB2b = True
                        End Sub,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user selects both files of the send box and deletes them.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                intLignes = DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount
                                ' SelectAll selects both rows, so one Supprimer click deletes both
                                ' and asks the plural confirmation naming 2 files.
                                DataGrid1.gvFrame2TransmissionBoiteEnvoi.SelectAll()
                                Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(2, intLignes)
                    Assert.Contains("Voulez-vous supprimer les 2 fichiers de remise sélectionnés ?", r.Messages)
                    ' A single message reports the reset, even though it touched two bases.
                    Assert.Contains("Les mandats ont été remis à l'état de première utilisation (FRST).", r.Messages)
                    ' Deleting from the send box removes the files themselves: the Remises folder
                    ' is left with none.
                    Assert.Empty(Directory.GetFiles(Path.Combine(inst.Racine, "Remises")))
                    For Each e In mandats
                        Dim strBase As String = Path.Combine(inst.Donnees, e.Item1 & ".accdb")
                        ' ItemArray joined by spaces gives the reference, the state and
                        ' MANDAT_FIRST printed as True. Single fails if a base holds anything but
                        ' one mandate.
                        Assert.Equal(e.Item2 & " FRST True", String.Join(" ", Lire(strBase, "SELECT MANDAT_REF, ETAT_MANDAT, MANDAT_FIRST FROM MANDAT").Rows.Cast(Of DataRow)().Single().ItemArray))
                        ' Each reset wrote one history row for the mandate in its own base.
                        Assert.Equal(1, Lire(strBase, "SELECT * FROM HISTO_MANDAT WHERE ID_MANDAT = 1").Rows.Count)
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BoiteDEnvoi_ProgrammeDeTransmissionAbsent_EnvoyerTousLesFichiers_DitQueLaTransmissionNEstPasParametree()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' bpeuro.ini names the transmission program beside the suite, which is not there.
                    RetirerProgrammeDeTransmission(inst)
                    RemiseDeVirements(inst)
                    Dim strErreur As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            modules.Virement = True
                        End Sub,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Messages(0) must be the settings message, so nothing was started or asked
                    ' before it.
                    Assert.Equal("Le paramétrage de la transmission n'a pas été réalisé.", r.Messages(0))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BoiteDEnvoi_ParapheurActif_FichierNonSigneRefuse_AlerterLeSignataireEcritSonCourriel()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        ' The file's path is kept for the refusal message, which quotes it in
                        ' full.
                        Dim strFichier As String = RemiseDeVirements(inst)
                        ' The signing book: one signature of the profile COMPTA for every file; the mails go
                        ' through Outlook (MailDefaut 0, as Paramétrage général writes it).
                        Executer(Path.Combine(inst.Donnees, "SE_ETEW.accdb"),
                                 "UPDATE PARAPHEUR SET ACTIF = True, ENVOI_MODE_T = 0",
                                 "INSERT INTO SIGN_PROFIL (PROFIL_SE, DROITS_S, MONTANT_SIMPLE_SIGNATURE, MONTANT_DOUBLE_SIGNATURE, ADRESSEMAIL) VALUES ('" & Installation.PROFIL & "', True, 0, 0, 'signataire@societe-essai.fr')",
                                 "INSERT INTO SIGN_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE) VALUES (0, 0, 'TOUS', 0, 1, 'PANIER')",
                                 "INSERT INTO SIGN_PANIER (ID_SERVICE, PROFIL_SE, PLAFOND) VALUES (1, '" & Installation.PROFIL & "', 0)")
                        ' MailDefaut is written to the [GENERAL] section of bpeuro.ini before
                        ' Demarrer.
                        Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                        ini.EcrireINI("GENERAL", "MailDefaut", "0")
                        ' Outlook's folders lie in the user's data folder: here the test's.
                        Environment.SetEnvironmentVariable("XDG_DATA_HOME", inst.Racine)
                        Dim strErreur As String = Nothing
                        Dim r As Repondeur = inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.Virement = True
                                modules.Parapheur = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                    m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier.Links(0).PerformClick()
                                    ' Envoyer is refused because the file has no signature.
                                    ' Alerter then writes the mail to the signer of profile
                                    ' PROFIL, whose address comes from SIGN_PROFIL.
                                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire.Links(0).PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The unsigned file was not sent.
                        Assert.Equal("Le fichier " & strFichier & " n'a pas été signé : il ne peut pas être envoyé.", r.Messages(0))
                        ' The log is absent or empty: the refusal came before the program could
                        ' start.
                        Assert.Empty(Lancements(strJournal))

                        ' The mail to the signer, with the file and the kind of its remittance.
                        Dim courriels As String() = Directory.GetFiles(Path.Combine(inst.Racine, "Outlook", "Outbox"), "*.eml")
                        ' Exactly one .eml file in the Outbox folder under the test's root means
                        ' one mail for the one signer.
                        Assert.Single(courriels)
                        Dim strCourriel As String = File.ReadAllText(courriels(0))
                        Assert.Contains("To: signataire@societe-essai.fr" & vbCrLf, strCourriel)
                        ' The subject is an RFC 2047 encoded word: the base64 of the UTF-8 bytes
                        ' between =?utf-8?B? and ?=. Building it here keeps the expected French
                        ' text readable.
                        Assert.Contains("Subject: =?utf-8?B?" & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("Votre signature est requise pour le fichier : VIR160.TXT")) & "?=", strCourriel)
                        Assert.Contains("un fichier de remise de Virements Domestiques est en attente de votre signature.", strCourriel)
                    Finally
                        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub BoiteDEnvoi_ChoixDesColonnesValideSansChangement_GardeLOrdreDesColonnes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strErreur As String = Nothing
                    Dim strAvant As String() = Nothing, strApres As String() = Nothing
                    Dim intChoix As Integer = 0
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules) modules.Transmission = True,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f Is FormChoixColonnes Then intChoix += 1 : DirectCast(f, FormChoixColonnes).btnEnregistrer.PerformClick() : Return True
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user moves the last column first, then opens the choice of columns and validates it as it is.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                ' Setting VisibleIndex 0 on the last visible column moves it to
                                ' the front, so the order differs from the grid's default.
                                DataGrid1.gvFrame2TransmissionBoiteEnvoi.VisibleColumns.Last().VisibleIndex = 0
                                strAvant = DataGrid1.gvFrame2TransmissionBoiteEnvoi.VisibleColumns.Select(Function(c) c.Name).ToArray()
                                ' This opens FormChoixColonnes, which the branch above validates
                                ' unchanged and counts in intChoix.
                                Recherche.sbSelectionTransmissionBoiteEnvoiChoixColonnes.PerformClick()
                                strApres = DataGrid1.gvFrame2TransmissionBoiteEnvoi.VisibleColumns.Select(Function(c) c.Name).ToArray()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Equal(1, intChoix)
                    ' With more than one visible column the order comparison means something; with
                    ' one, any order would match.
                    Assert.True(strAvant.Length > 1)
                    ' The arrays compare element by element, so the moved column must still be
                    ' first after validation.
                    Assert.Equal(strAvant, strApres)
                End Using
            End Sub)
    End Sub

    ''' <summary>The text of a preview's pages.</summary>
    <Fact>
    Public Sub JournalDesActionsEtJournalDeTeletransmission_ListentCeQuiAEteFait_EtLeursEtatsSApercoivent()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strFichier As String = RemiseDeVirements(inst)
                    ' The transmission program's own entry of its sending (code 15, an execution).
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_LOGW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            cmd.CommandText = "INSERT INTO LOG (CODE_ACTION, MODULE_ACTION, TYPE_ELEMENT, FICHIER_ACTION, LIBELLE_ACTION, SUCCES, PRIORITAIRE, PROFIL, NOM_MACHINE, DATE_ACTION) " &
                                              "VALUES (15, '6', 1, ?, ?, True, True, '_DEFAULT_', 'POSTE-ESSAI', ?)"
                            cmd.Parameters.AddWithValue("@p0", "Serveur BANQUE EBICS, fichier VIR.TXT, 2 opérations")
                            cmd.Parameters.AddWithValue("@p1", "Envoi du fichier VIR.TXT")
                            ' Today at 08:00 lies inside the journal's default listing, so the
                            ' entry appears without a search.
                            cmd.Parameters.AddWithValue("@p2", Date.Today.AddHours(8))
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim apercus As New List(Of String)
                    Dim actions, teletransmissions As New List(Of String)
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            modules.Virement = True
                        End Sub,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            ' Each preview's text is stored, then the window is closed and False
                            ' returned so the main window branch carries on. apercus keeps the
                            ' order of the three preview clicks.
                            If TypeOf f Is FormImpressionDevExpress Then
                                ' The one preview window shows each report: it is read and closed each time.
                                apercus.Add(Repondeur.TexteApercu(f))
                                f.Close()
                                Return False
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user deletes the file of the send box, then opens each journal and its report.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransBoiteEnvoi.Links(0)
                                ' Deleting the send box file is confirmed Yes and writes the one
                                ' action journal entry listed next.
                                Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransJournalAction.Links(0)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionJournalAction
                                For i As Integer = 0 To gv.RowCount - 1
                                    actions.Add(CStr(gv.GetRowCellValue(i, "ACTION_EFFECTUEE")))
                                Next
                                Toolbar1.bbiBarreDOutilTransmissionJournalActionApercuAvantImpression.Links(0).PerformClick()
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransJournalTransmission.Links(0)
                                gv = DataGrid1.gvFrame2TransmissionJournalTeletransmission
                                For i As Integer = 0 To gv.RowCount - 1
                                    ' Action and type are joined with " | " so one string
                                    ' comparison checks both.
                                    teletransmissions.Add(CStr(gv.GetRowCellValue(i, "ACTION_EFFECTUEE")) & " | " & CStr(gv.GetRowCellValue(i, "TYPE_ACTION")))
                                Next
                                Toolbar1.bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpression.Links(0).PerformClick()
                                ' The detail of the entry, whose details the program wrote.
                                Toolbar1.bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail.Links(0).PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    Assert.Contains("Voulez-vous supprimer ce fichier de remise ?", r.Messages)
                    Assert.False(File.Exists(strFichier))
                    ' The action journal: the deletion; the teletransmission journal: the program's sending.
                    Assert.Equal({"Le fichier " & strFichier & "  a été supprimé par "}, actions)
                    ' The one teletransmission row is the inserted entry, labelled with its type,
                    ' Exécution.
                    Assert.Equal({"Envoi du fichier VIR.TXT | Exécution"}, teletransmissions)
                    ' The three previews are the action list, the teletransmission list and the
                    ' detail.
                    Assert.Equal(3, apercus.Count)
                    Assert.Contains("Liste des actions effectuées", apercus(0))
                    Assert.Contains("Action réalisée", apercus(0))
                    ' Each journal's preview holds only its own entries: the sending is not in the
                    ' action list, and the deletion is not in the teletransmission list.
                    Assert.DoesNotContain("Envoi du fichier", apercus(0))
                    Assert.Contains("Envoi du fichier VIR.TXT", apercus(1))
                    Assert.DoesNotContain("supprimé", apercus(1))
                    Assert.Contains("Détail de l'action effectuée", apercus(2))
                    Assert.Contains("Module concerné : Télétransmission", apercus(2))
                    Assert.Contains("Poste utilisé : POSTE-ESSAI", apercus(2))
                    ' The detail prints the FICHIER_ACTION text bound to @p0, which here holds the
                    ' server, file and count.
                    Assert.Contains("Serveur BANQUE EBICS, fichier VIR.TXT, 2 opérations", apercus(2))
                End Using
            End Sub)
    End Sub

    ''' <summary>The teletransmission journal searched up to a date, the start date left empty.</summary>
    <Fact>
    Public Sub JournalDeTeletransmission_RechercheJusquAUneDateSansDateDeDebut_ListeLEnvoi()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, "SE_LOGW.accdb"))
                        cnx.Open()
                        Using cmd As OleDbCommand = cnx.CreateCommand()
                            cmd.CommandText = "INSERT INTO LOG (CODE_ACTION, MODULE_ACTION, TYPE_ELEMENT, FICHIER_ACTION, LIBELLE_ACTION, SUCCES, PRIORITAIRE, PROFIL, NOM_MACHINE, DATE_ACTION) " &
                                              "VALUES (15, '6', 1, 'VIR.TXT', 'Envoi du fichier VIR.TXT', True, True, '_DEFAULT_', 'POSTE-ESSAI', ?)"
                            ' The entry dates from today at 08:00, before the maximum date
                            ' searched below.
                            cmd.Parameters.AddWithValue("@p0", Date.Today.AddHours(8))
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Dim strErreur As String = Nothing
                    Dim teletransmissions As New List(Of String)
                    inst.Demarrer(
                        Sub(modules) modules.Transmission = True,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f IsNot Mainform Then Return False
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.nbcModulesFrame1.ActiveGroup = m.nbgTRANS
                                m.nbcModulesFrame1.SelectedLink = m.nbi_TransJournalTransmission.Links(0)
                                ' The date box is ticked but only the maximum, tomorrow, is given,
                                ' so the search has no start date. The 08:00 entry of today falls
                                ' before the maximum and must be listed.
                                Recherche.ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Checked = True
                                Recherche.deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue = Date.Today.AddDays(1)
                                Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.gvFrame2TransmissionJournalTeletransmission
                                For i As Integer = 0 To gv.RowCount - 1
                                    teletransmissions.Add(CStr(gv.GetRowCellValue(i, "ACTION_EFFECTUEE")))
                                Next
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Exactly one row is expected, the inserted sending.
                    Assert.Equal({"Envoi du fichier VIR.TXT"}, teletransmissions)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' The French EBICS server (1) of the bank and its transport profile (1), its PKCS12
    ''' certificates in the data folder's Keys, their X509 (a made-up self-signed certificate
    ''' valid until the 15th of December 2026, so that its renewal is due).
    ''' </summary>
    Private Shared Sub ServeurEBICS(ByVal inst As Installation)
        Const CERTIFICAT As String = "MIICCjCCAXOgAwIBAgIUaxgw7m5W8wR7hc2Vg/1eJVf6S+UwDQYJKoZIhvcNAQELBQAwFzEVMBMGA1UEAwwMVVNFUjAxIEVTU0FJMB4XDTI2MTIxNDIyNDk0NVoXDTI2MTIxNTIyNDk0NVowFzEVMBMGA1UEAwwMVVNFUjAxIEVTU0FJMIGfMA0GCSqGSIb3DQEBAQUAA4GNADCBiQKBgQDZRorTbda/u5L+eflkBBSq66c+yn6m+VgjcyoN1409A13tj/emJDpKHAM8Q2xJL23VEIqmaEuQmhc1jd4EtYVaGRgRBH/2XbBCuuWLPKbel67jYRogRrvKq1clgolMg6Ve0c/595TYDD/ov327KwZQdrNpIKqpsV7EIuN6vjDYuQIDAQABo1MwUTAdBgNVHQ4EFgQUyliA+hjiiTSg+8JImet12RyGK5swHwYDVR0jBBgwFoAUyliA+hjiiTSg+8JImet12RyGK5swDwYDVR0TAQH/BAUwAwEB/zANBgkqhkiG9w0BAQsFAAOBgQBKtTGS+QzDaOBs5x4aEILN5pjozpHz/ObkOKGvi0zQFSKKLgBOCtkMr3c9HWZrLoegyPo5/GhT/hATIcI1vLBUvCctv8RD+3661qk3cQkSMAg8AncEGU8Mbv2clbgNcM2ahqRtRweQbkkH/VRdjywSFMiwOBbyJzcZOx41IT3JBw=="
        ' Keys under inst.Donnees is the same folder where the profile form places its certificate
        ' files.
        Dim strCles As String = Path.Combine(inst.Donnees, "Keys")
        ' Server id 1 gets one profile, _DEFAULT_, with both transport directions on. X002, E002
        ' and A005 are the EBICS authentication, encryption and signature versions, and INI and
        ' HIA are marked OK. The same base64 text fills all three X509 columns. PROFILS gets
        ' ID_PROFIL 1 for _DEFAULT_.
        Executer(Path.Combine(inst.Donnees, "SE_ETEW.accdb"),
                 "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE EBICS', 'EBICS', '" & CB & "')",
                 "INSERT INTO SERV_EBICS (ID_SERVEUR, URL, HOSTID, VERSION_SERV, PAYS, PROFIL_T_ALLER, PROFIL_T_RETOUR) VALUES (1, 'https://ebics.banque-essai.fr/ebics', 'HOSTESSAI', '2.4', 'FR', True, True)",
                 "INSERT INTO SERV_EBICS_PROFIL (ID_SERVEUR, NOM_PROFIL_SE, PARTNERID, USERID, CERT_AUTH_CONFIG, CERT_ENCR_CONFIG, CERT_SIGN_CONFIG, CERT_AUTH_X509, CERT_ENCR_X509, CERT_SIGN_X509, AUTHENTIFICATIONVERSION, ENCRYPTIONVERSION, SIGNATUREVERSION, INI, HIA) " &
                 "VALUES (1, '_DEFAULT_', 'PARTNER01', 'USER01', 'PKCS12;" & Path.Combine(strCles, "_DEFAULT_.AUTH.p12") & ";', 'PKCS12;" & Path.Combine(strCles, "_DEFAULT_.ENCR.p12") & ";', 'PKCS12;" & Path.Combine(strCles, "_DEFAULT_.SIGN.p12") & ";', " &
                 "'" & CERTIFICAT & "', '" & CERTIFICAT & "', '" & CERTIFICAT & "', 'X002', 'E002', 'A005', 'OK', 'OK')",
                 "INSERT INTO PROFILS (ID_PROFIL, NOM_PROFIL_SE) VALUES (1, '_DEFAULT_')")
    End Sub

    <Fact>
    Public Sub CertificatsEBICS_RenouvellementDuTripletQuiExpire_PuisGestionDiagnosticEtRenouvellementDuProfil()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The log path is kept: the starts of the renewal, the diagnostic and the
                    ' profile's renewal are asserted in that order at the end.
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        ServeurEBICS(inst)
                        Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                        Dim strCles As String = Path.Combine(inst.Donnees, "Keys")
                        Dim strErreur As String = Nothing
                        Dim triplets As New List(Of String)
                        Dim grille As New List(Of String)
                        Dim reglages As String = Nothing
                        Dim etapes As New List(Of String)
                        Dim renouvellement As DataTable = Nothing
                        Dim intGestion As Integer
                        inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.EBICS = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                ' bbiMainMenuRenewCertLog opens this form first, since the X509 of
                                ' ServeurEBICS makes renewal due.
                                If TypeOf f Is FormRenouvellementEBICST Then
                                    ' The certificates due: the user gives their new password and renews them.
                                    Dim t As FormRenouvellementEBICST = DirectCast(f, FormRenouvellementEBICST)
                                    For i As Integer = 0 To t.GridView1.RowCount - 1
                                        ' Each row is reduced to profile label, server and
                                        ' certificate, joined for one comparison.
                                        triplets.Add(t.GridView1.GetRowCellValue(i, "NomProfil").ToString() & " | " & t.GridView1.GetRowCellValue(i, "NomServeur").ToString() & " | " & t.GridView1.GetRowCellValue(i, "Certificat").ToString())
                                    Next
                                    t.MdP.Text = "Nouveau1"
                                    t.MdP2.Text = "Nouveau1"
                                    ' BtnAuto starts the renewal with the typed password, the same
                                    ' in both boxes.
                                    t.BtnAuto.PerformClick()
                                    ' The renewal finishes while the UI thread keeps processing
                                    ' messages. The loop polls the label every 50 ms for at most
                                    ' 30 seconds. On timeout it just ends, and the assertions on
                                    ' renouvellement fail.
                                    Dim fin As Date = Date.Now.AddSeconds(30)
                                    While t.LabelPB.Text <> "Renouvellement complété." AndAlso Date.Now < fin
                                        Application.DoEvents()
                                        Threading.Thread.Sleep(50)
                                    End While
                                    ' The profile's new configuration is read before the form
                                    ' closes, in the state the renewal left it.
                                    renouvellement = Lire(strBase, "SELECT CERT_AUTH_CONFIG_NEW, CERT_ENCR_CONFIG_NEW, CERT_SIGN_CONFIG_NEW, CONFIG_CERT_SIGN FROM SERV_EBICS_PROFIL INNER JOIN PROFILS ON SERV_EBICS_PROFIL.ID_PROFIL = PROFILS.ID_PROFIL")
                                    t.Close()
                                    Return True
                                End If
                                If TypeOf f Is FormGestionCertificatsEBICS Then
                                    ' The profiles' certificates: the user runs the diagnostic, then renews them by hand.
                                    Dim g As FormGestionCertificatsEBICS = DirectCast(f, FormGestionCertificatsEBICS)
                                    intGestion += 1
                                    ' The management form is met again after the profile form. The
                                    ' second time it is left with Quitter so the run can end.
                                    If intGestion > 1 Then
                                        g.btnQuitter.PerformClick()
                                        Return True
                                    End If
                                    For i As Integer = 0 To g.GridViewProfil.RowCount - 1
                                        grille.Add(String.Join(" | ", {"SERVEUR", "PROFIL", "PARTNERID", "USERID", "ETAT"}.Select(Function(c) g.GridViewProfil.GetRowCellValue(i, c).ToString())))
                                    Next
                                    g.btnDiagnostic.PerformClick()
                                    ' The diagnostic runs first and its form is handled below.
                                    ' Then the single renewal opens the profile form. False leaves
                                    ' the management form to the program.
                                    g.btnMonoRenouveler.PerformClick()
                                    Return False
                                End If
                                If TypeOf f Is FormDiagnosticEBICS Then
                                    ' The settings it checks, its steps; the user starts the first one (the server's version).
                                    Dim d As FormDiagnosticEBICS = DirectCast(f, FormDiagnosticEBICS)
                                    ' The five labels are joined, as the assertion expects, into
                                    ' URL, HostID, PartnerID, UserID and profile label.
                                    reglages = String.Join(" | ", {d.lblURL.Text, d.lblHostID.Text, d.lblPartnerID.Text, d.lblUserID.Text, d.lblProfil.Text})
                                    For i As Integer = 0 To d.GridViewProfil.RowCount - 1
                                        etapes.Add(d.GridViewProfil.GetRowCellValue(i, "ORDERTYPE").ToString())
                                    Next
                                    d.GridViewProfil.FocusedRowHandle = 0
                                    d.GridViewProfil.FocusedColumn = d.GridViewProfil.Columns("LANCER")
                                    ' Focusing row 0 on the LANCER column and calling ShowEditor
                                    ' creates the in-place ButtonEdit. Clicking its first button
                                    ' starts that row's step, HEV.
                                    d.GridViewProfil.ShowEditor()
                                    Dim bouton As DevExpress.XtraEditors.ButtonEdit = DirectCast(d.GridViewProfil.ActiveEditor, DevExpress.XtraEditors.ButtonEdit)
                                    bouton.PerformClick(bouton.Properties.Buttons(0))
                                    d.btnQuitter.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormServeurEbicsProfil Then
                                    ' The new certificate files, typed in their boxes one after the other.
                                    Dim p As FormServeurEbicsProfil = DirectCast(f, FormServeurEbicsProfil)
                                    ' PartnerID is disabled while a profile is being renewed: only
                                    ' the certificate files may change.
                                    Assert.False(p.txtPartnerID.Enabled)
                                    For Each boite As Control In {p.txtAuthPKSC12Location, p.txtEncrPKSC12Location, p.txtSignPKSC12Location}
                                        ' Each box is made the active control before its text
                                        ' changes, and the save button after, so focus passes
                                        ' through the boxes as a user's would.
                                        p.ActiveControl = boite
                                        ' Substring(3, 4) skips the "txt" prefix and takes four
                                        ' letters. For txtAuthPKSC12Location it gives Auth,
                                        ' upper-cased AUTH, so the file becomes NOUVEAU.AUTH.p12;
                                        ' likewise ENCR and SIGN.
                                        boite.Text = Path.Combine(strCles, "NOUVEAU." & boite.Name.Substring(3, 4).ToUpper() & ".p12")
                                    Next
                                    p.ActiveControl = p.btnEnregistrer
                                    p.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Dim m As Mainform = DirectCast(f, Mainform)
                                Try
                                    m.bbiMainMenuRenewCertLog.PerformClick()
                                    m.bbiMainMenuParametragesGestionCertificatsEBICS.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)

                        ' The renewal of the triplet due: its new files' names, in the profile and for the program.
                        Assert.Equal({"Transport (Tous utilisateurs) | BANQUE EBICS | _DEFAULT_"}, triplets)
                        ' Month and Year are not zero-padded. For month 3 the suffix is "__3_"
                        ' followed by the four-digit year, placed between _DEFAULT_ and .AUTH.p12.
                        Dim strSuffixe As String = "__" & Date.Now.Month & "_" & Date.Now.Year
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "_DEFAULT_" & strSuffixe & ".AUTH.p12"), CStr(renouvellement.Rows(0)("CERT_AUTH_CONFIG_NEW")))
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "_DEFAULT_" & strSuffixe & ".SIGN.p12"), CStr(renouvellement.Rows(0)("CERT_SIGN_CONFIG_NEW")))
                        ' The signing configuration is the new SIGN file, the same as
                        ' CERT_SIGN_CONFIG_NEW.
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "_DEFAULT_" & strSuffixe & ".SIGN.p12"), CStr(renouvellement.Rows(0)("CONFIG_CERT_SIGN")))
                        Dim strListe As String = Path.Combine(inst.Programme, "log", "Certificate_To_Renew.tmp")
                        Dim strHCS As String = "/ebi+""ordertype=HCS;URL=https://ebics.banque-essai.fr/ebics;HostId=HOSTESSAI;Profil_ebics=_DEFAULT_;server_name=BANQUE EBICS;"" /profils+""_DEFAULT_"""
                        ' Certificate_To_Renew.tmp under the log folder holds one line, the HCS
                        ' order for the profile, handed to the program by /renewcert+.
                        Assert.Equal({strHCS}, File.ReadAllLines(strListe))

                        ' The management: the profile, the diagnostic's settings and steps, its renewal.
                        Assert.Equal({"BANQUE EBICS | Transport (Tous utilisateurs) | PARTNER01 | USER01 | 1"}, grille)
                        Assert.Equal("https://ebics.banque-essai.fr/ebics | HOSTESSAI | PARTNER01 | USER01 | Profil :  Transport (Tous utilisateurs)", reglages)
                        ' The steps come in the order of the diagnostic's grid; "-" is a row
                        ' between HIA and HPB.
                        Assert.Equal({"HEV", "INI", "HIA", "-", "HPB", "HTD", "PTK"}, etapes)
                        Dim profil As DataTable = Lire(strBase, "SELECT CERT_AUTH_CONFIG, CERT_AUTH_CONFIG_NEW, CERT_ENCR_CONFIG_NEW, CERT_SIGN_CONFIG_NEW FROM SERV_EBICS_PROFIL")
                        ' CERT_AUTH_CONFIG stays unchanged. The NEW columns hold the files typed
                        ' in the profile form, each with a trailing semicolon.
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "_DEFAULT_.AUTH.p12") & ";", CStr(profil.Rows(0)("CERT_AUTH_CONFIG")))
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "NOUVEAU.AUTH.p12") & ";", CStr(profil.Rows(0)("CERT_AUTH_CONFIG_NEW")))
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "NOUVEAU.ENCR.p12") & ";", CStr(profil.Rows(0)("CERT_ENCR_CONFIG_NEW")))
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "NOUVEAU.SIGN.p12") & ";", CStr(profil.Rows(0)("CERT_SIGN_CONFIG_NEW")))

                        ' The program: the renewal of the list, the diagnostic's step, the profile's renewal.
                        Dim strServeur As String = "URL=https://ebics.banque-essai.fr/ebics;HostId=HOSTESSAI;Profil_ebics=_DEFAULT_;server_name=BANQUE EBICS;"" /profils+"
                        ' The starts follow the clicks: the renewal of the list, with the password
                        ' and the list's path, then the diagnostic's HEV, then the HCS of the
                        ' profile's renewal.
                        Assert.Equal({"/renewcert+ /profils=_DEFAULT_;filename=" & strListe & ";mdp=Nouveau1 /profils+_DEFAULT_",
                                      """/ebi+ordertype=HEV;" & strServeur,
                                      """/ebi+ordertype=HCS;" & strServeur}, Lancements(strJournal))
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CertificatsEBICS_RenouvellementDuProfilSansConfigurationDeChiffrement_LeFichierSaisiDansSaBoite()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' The log path is not kept: only the new encryption configuration is checked.
                    ' The program is still copied so that starts do not fail.
                    ProgrammeDeTransmission(inst)
                    Try
                        ServeurEBICS(inst)
                        Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                        Dim strCles As String = Path.Combine(inst.Donnees, "Keys")
                        ' The profile has no encryption certificate set yet.
                        Executer(strBase, "UPDATE SERV_EBICS_PROFIL SET CERT_ENCR_CONFIG = ''")
                        Dim strErreur As String = Nothing
                        Dim intGestion As Integer
                        inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.EBICS = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f Is FormGestionCertificatsEBICS Then
                                    Dim g As FormGestionCertificatsEBICS = DirectCast(f, FormGestionCertificatsEBICS)
                                    intGestion += 1
                                    If intGestion > 1 Then
                                        g.btnQuitter.PerformClick()
                                        Return True
                                    End If
                                    g.btnMonoRenouveler.PerformClick()
                                    Return False
                                End If
                                If TypeOf f Is FormServeurEbicsProfil Then
                                    ' The user chooses a certificate file, clicks in its box and types the file there.
                                    Dim p As FormServeurEbicsProfil = DirectCast(f, FormServeurEbicsProfil)
                                    ' The certificate type is chosen before the box is filled. The
                                    ' box then takes focus, its text and the move to the save
                                    ' button, as at the other renewal.
                                    p.LookUpEditEncrType.EditValue = "PKCS12"
                                    p.ActiveControl = p.txtEncrPKSC12Location
                                    p.txtEncrPKSC12Location.Text = Path.Combine(strCles, "NOUVEAU.ENCR.p12")
                                    p.ActiveControl = p.btnEnregistrer
                                    p.btnEnregistrer.PerformClick()
                                    ' If the save left the form open, Quitter closes it so the
                                    ' handler is not met again with the same form.
                                    If p.Visible Then p.btnQuitter.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    DirectCast(f, Mainform).bbiMainMenuParametragesGestionCertificatsEBICS.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The typed file is stored as the new encryption configuration with its
                        ' trailing semicolon.
                        Assert.Equal("PKCS12;" & Path.Combine(strCles, "NOUVEAU.ENCR.p12") & ";", CStr(Lire(strBase, "SELECT CERT_ENCR_CONFIG_NEW FROM SERV_EBICS_PROFIL").Rows(0)(0)))
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CertificatsEBICS_SuspensionDuProfilTransport_LeProgrammeRecoitLeProfilDEFAULT()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strJournal As String = ProgrammeDeTransmission(inst)
                    Try
                        ServeurEBICS(inst)
                        Dim strErreur As String = Nothing
                        inst.Demarrer(
                            Sub(modules)
                                modules.Transmission = True
                                modules.EBICS = True
                            End Sub,
                            Function(f)
                                If ReponseCommune(f, strErreur) Then Return True
                                If TypeOf f Is FormGestionCertificatsEBICS Then
                                    ' The user suspends the transport profile's certificate, confirms, and leaves.
                                    Dim g As FormGestionCertificatsEBICS = DirectCast(f, FormGestionCertificatsEBICS)
                                    ' Suspendre's confirmation is answered Yes by ReponseCommune.
                                    ' Quitter then closes the form so the main window branch can
                                    ' end.
                                    g.btnSuspendre.PerformClick()
                                    g.btnQuitter.PerformClick()
                                    Return True
                                End If
                                If TypeOf f IsNot Mainform Then Return False
                                Try
                                    DirectCast(f, Mainform).bbiMainMenuParametragesGestionCertificatsEBICS.PerformClick()
                                Finally
                                    f.Close()
                                End Try
                                Return True
                            End Function)
                        Assert.Null(strErreur)
                        ' The program gets the profile as it knows it, _DEFAULT_, not the grid's label.
                        Assert.Equal({"""/ebi+ordertype=SPR;URL=https://ebics.banque-essai.fr/ebics;HostId=HOSTESSAI;Profil_ebics=_DEFAULT_;server_name=BANQUE EBICS;"" /profils+"}, Lancements(strJournal))
                    Finally
                        RetirerProgrammeDeTransmission(inst)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ConversionETEBAC3VersEBICS_SansServeursRefusee_PuisLOperationPasseAuServeurEBICS()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strBase As String = Path.Combine(inst.Donnees, "SE_ETEW.accdb")
                    ' An ETEBAC server (1) and its sending operation, a French EBICS server (2).
                    Executer(strBase, "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE ETEBAC', 'ETEBAC3', '30003')",
                             "INSERT INTO SERV_ETEBAC (ID_SERVEUR, NO_TRANSPAC) VALUES (1, '175012345')",
                             "INSERT INTO SERVEUR (NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE) VALUES ('BANQUE EBICS', 'EBICS', '" & CB & "')",
                             "INSERT INTO SERV_EBICS (ID_SERVEUR, URL, HOSTID, PAYS) VALUES (2, 'https://ebics.banque-essai.fr/ebics', 'HOSTESSAI', 'FR')",
                             "INSERT INTO OPERATION (ID_SERVEUR, TYPE_SERVEUR, NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT, PLAGE_HORAIRE) VALUES (1, 'ETEBAC3', 'ENVOI VIREMENTS', '" & Path.Combine(inst.Racine, "Remises", "VIR160.TXT") & "', 'A', 'Non')",
                             "INSERT INTO OPE_ETEBAC (ID_OPERATION, CARTE_PARAM, TRAME, RANG, TAILLE) VALUES (1, 'A0000160 CARTE ESSAI', 'Non', 0, 160)")
                    Dim strErreur As String = Nothing
                    ' intConversions counts the meetings with the conversion form. The first
                    ' Valider is refused, and the form is met again while still open.
                    Dim intConversions As Integer
                    Dim strAConvertir As String = Nothing
                    Dim r As Repondeur = inst.Demarrer(
                        Sub(modules)
                            modules.Transmission = True
                            modules.EBICS = True
                        End Sub,
                        Function(f)
                            If ReponseCommune(f, strErreur) Then Return True
                            If TypeOf f Is FormConvOperationsETEBAC Then
                                ' The window of the menu: refused without the servers, it stays open for the user to choose them.
                                Dim c As FormConvOperationsETEBAC = DirectCast(f, FormConvOperationsETEBAC)
                                intConversions += 1
                                If intConversions = 2 Then
                                    ' After the refusal the ETEBAC settings row is still there:
                                    ' nothing was converted yet.
                                    Assert.Equal(1, Lire(strBase, "SELECT * FROM OPE_ETEBAC").Rows.Count)
                                    ' The ids 1 and 2 are the ETEBAC and EBICS servers inserted
                                    ' above.
                                    c.LookUpEditServeurETEBAC3.EditValue = 1
                                    c.LookUpEditServeurEBICS.EditValue = 2
                                    strAConvertir = c.lblNombreOpeAConvertir.Text
                                End If
                                ' Valider is clicked only on the first two meetings. Any later
                                ' meeting returns False untouched, so the handler cannot loop.
                                If intConversions <= 2 Then c.btnValider.PerformClick()
                                Return False
                            End If
                            If TypeOf f Is FormOperation Then
                                ' The operation on the EBICS server: the user gives its EBICS direction and file format.
                                Dim o As FormOperation = DirectCast(f, FormOperation)
                                Assert.Equal("ENVOI VIREMENTS", o.txtNomOperation.Text)
                                Assert.Equal("BANQUE EBICS", o.LookUpEditServeur.Text)
                                ' FUL is chosen here, yet SENS_TRANSFERT stays "A" in the
                                ' assertions, with FUL stored as ORDER_TYPE.
                                o.cboSensOperation.EditValue = "FUL"
                                o.cboEbicsFranceFileFormat.EditValue = "pain.xxx.cfonb160.dct"
                                o.btnEnregistrer.PerformClick()
                                Return True
                            End If
                            If TypeOf f IsNot Mainform Then Return False
                            ' The user opens the conversion and starts it without choosing the servers, then with them.
                            Dim m As Mainform = DirectCast(f, Mainform)
                            Try
                                m.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS.PerformClick()
                            Finally
                                f.Close()
                            End Try
                            Return True
                        End Function)
                    Assert.Null(strErreur)
                    ' Exactly these two messages, in this order: the refusal without servers, then
                    ' the count of successful conversions.
                    Assert.Equal({"Veuillez choisir le serveur ETEBAC duquel vous voulez convertir les opérations et le serveur EBICS vers lequel vous voulez les convertir.",
                                  "1 conversions sur 1 ont été effectuées avec succès."}, r.Messages)
                    ' The form's count of operations to convert is "1", the one ETEBAC operation.
                    Assert.Equal("1", strAConvertir)
                    Dim operation As DataTable = Lire(strBase, "SELECT ID_SERVEUR, TYPE_SERVEUR, SENS_TRANSFERT, ORDER_TYPE, FILE_FORMAT FROM OPERATION INNER JOIN OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION")
                    Assert.Equal(1, operation.Rows.Count)
                    Assert.Equal(2, CInt(operation.Rows(0)("ID_SERVEUR")))
                    Assert.Equal("EBICS", CStr(operation.Rows(0)("TYPE_SERVEUR")))
                    Assert.Equal("A", CStr(operation.Rows(0)("SENS_TRANSFERT")))
                    Assert.Equal("FUL", CStr(operation.Rows(0)("ORDER_TYPE")))
                    Assert.Equal("pain.xxx.cfonb160.dct", CStr(operation.Rows(0)("FILE_FORMAT")))
                    ' The ETEBAC settings row is removed once the operation has moved to the EBICS
                    ' server.
                    Assert.Equal(0, Lire(strBase, "SELECT * FROM OPE_ETEBAC").Rows.Count)
                End Using
            End Sub)
    End Sub

End Class
