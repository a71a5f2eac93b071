' Prints a report of the processing steps recorded in a payment status report file, read as a
' pain.002.001.03 document or, failing that, as a pain.002.001.02 document. The constructor loads
' the file. The report-level BeforePrint fills the header and sets how many times the Detail and
' DetailRemise bands repeat, based on the sizes of the document's collections. Each print of
' DetailRemise then moves the shared index cpt to the next original payment information entry and
' writes its order id, order type, step, status and date into the band's labels, colouring them
' red when the step failed. The shared Get functions turn step names and reason codes into display
' text. The counters are fields that carry the position from one band event to the next, so they
' depend on the band printing order and must be reset before each run.
Imports TurboDLL
Imports System.Drawing.Printing

Public Class XR_REL_InfosComplementaires_HAC

    ''' <summary>
    ''' Full path of the file being reported on. The header shows only the file name part, taken
    ''' with Path.GetFileName.
    ''' </summary>
    Private strNomFichier As String = ""
    ''' <summary>
    ''' Version 03 reading of the file. When this field is non-Nothing, the version 03 branches are
    ''' chosen, because BeforePrint and FillHeader test doc213 before doc212.
    ''' </summary>
    Private doc213 As TurboDLL.pain_002_001_03.Document
    ''' <summary>
    ''' Version 02 reading of the file. It is used only when doc213 is Nothing.
    ''' </summary>
    Private doc212 As TurboDLL.pain_002_001_02.Document
    Public strDevise As String = "EUR"
    Public decimales As Integer = 2

    ''' <summary>
    ''' Incremented by DetailStatusReason_BeforePrint and read nowhere else in this class.
    ''' </summary>
    Private intCompteurRaison As Integer = 0
    ''' <summary>
    ''' Counts the prints of the additional-information band since the last status-reason band.
    ''' DetailStatusReason_BeforePrint sets it back to zero.
    ''' </summary>
    Private intCompteurLibelleCompl As Integer = 0
    ''' <summary>
    ''' Number of times DetailRemise has printed. It is incremented at the end of every
    ''' DetailRemise_BeforePrint call, so inside DetailTx_BeforePrint the value minus one is the
    ''' index of the payment entry just printed.
    ''' </summary>
    Private intCompteurRemise As Integer = 0
    ''' <summary>
    ''' Position of the transaction within the current payment entry, counted from 1. GroupHeader1
    ''' sets it to 1, DetailRemise sets it to 0, and DetailTx adds one after each print, reading the
    ''' transaction at value minus one.
    ''' </summary>
    Private intCompteurStatusRemise As Integer = 0
    ''' <summary>
    ''' Optional document given to the constructor. When it is present, BeforePrint hides
    ''' DetailReport and stops the Detail and DetailRemise bands from printing without a data
    ''' source, even if doc213 or doc212 was also loaded.
    ''' </summary>
    Private docPSRProtocolaireSMR As TurboDLL.pain_002_001_03.Document = Nothing
    ''' <summary>
    ''' Index of the last entry of OrgnlPmtInfAndStsCollection consumed by DetailRemise; -1 means
    ''' none yet. It is incremented before use, so the first band print reads item 0. BeforePrint
    ''' puts it back to -1, so a second print run starts again from the first entry.
    ''' </summary>
    Private cpt As Integer = -1
    ''' <summary>
    ''' Entry currently being printed by DetailRemise_BeforePrint. It is held in a field and is not
    ''' reset between band prints.
    ''' </summary>
    Private action As TurboDLL.pain_002_001_03.OriginalPaymentInformation1 = Nothing
    Private blnPremierpassage = False

    Private TabDrvDRE As DataRowView() = Nothing
    Private drvDRE As DataRowView = Nothing

    ''' <summary>
    ''' Loads the file named by strNomFichierPP and keeps the optional document. If neither version
    ''' check accepts the file, an exception is thrown and the report is not created. When the
    ''' language-administration flag is set, the constructor returns right after
    ''' InitializeComponent, leaving the file name and both documents at their defaults.
    ''' </summary>
    Public Sub New(ByVal strNomFichierPP As String, Optional ByVal docPSRProtocolaireSMRPP As TurboDLL.pain_002_001_03.Document = Nothing)

        MyBase.New()

        Dim ex As Exception

        Try
            'Required by designer
            InitializeComponent()

            ' Returning here skips loading the file, the product-name label and the translation
            ' call. This means a report built during language administration has no document to
            ' print from.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            Me.strNomFichier = strNomFichierPP
            Me.docPSRProtocolaireSMR = docPSRProtocolaireSMRPP

            ' IsPain212 is tried only when IsPain213 returns False. The document fields are passed
            ' to these checks, and the rest of the report reads whichever field is non-Nothing
            ' afterwards. The error message keeps the text after the last dot of ToString: for a
            ' type name such as "Namespace.XR_REL_InfosComplementaires_HAC" it gives
            ' "XR_REL_InfosComplementaires_HAC". When there is no dot, LastIndexOf returns -1, the
            ' start index becomes 0, and the whole string is kept.
            If Not Releves.IsPain213(Me.strNomFichier, Me.doc213) Then _
            If Not Releves.IsPain212(Me.strNomFichier, Me.doc212) Then Throw New Exception("Type de fichier inconnu dans la création de " & Me.ToString.Substring(Me.ToString().LastIndexOf(".") + 1))

            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            ' Hands the whole report, with its controls already created by InitializeComponent, to
            ' the shared translation routine. This is done after Text26 has been filled.
            Call TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Runs once before the report prints, before any band event. It stamps the print time and file
    ''' name, resets cpt, fills the header, then picks the band repeat settings. The optional
    ''' protocol document is checked first, then doc213, then doc212. The repeat counts set here
    ''' decide how many times DetailRemise_BeforePrint fires and therefore how many entries it
    ''' consumes.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Day/month/year followed by 24-hour time. For version 03 files, FillHeader replaces this
        ' text with the same stamp plus the message id.
        Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        Me.lblFichierAnalyse_Value.Text = IO.Path.GetFileName(Me.strNomFichier)

        ' Without this reset, a second print run would begin with cpt already at the last index,
        ' and DetailRemise would fill no labels.
        cpt = -1

        ' Called after lblDate is set because the version 03 branch of FillHeader overwrites
        ' lblDate.
        Call Me.FillHeader()

        ' The optional document takes precedence. Setting both repeat counts to zero and turning
        ' off printing on an empty data source means Detail and DetailRemise print nothing unless
        ' the report has a data source.
        If Not Me.docPSRProtocolaireSMR Is Nothing Then

            Me.DetailReport.Visible = False

            Me.DetailRemise.PrintOnEmptyDataSource = False
            Me.DetailRemise.RepeatCountOnEmptyDataSource = 0

            Me.Detail.RepeatCountOnEmptyDataSource = 0
            Me.Detail.PrintOnEmptyDataSource = False

        ElseIf Not Me.doc213 Is Nothing Then

            ' DetailRemise repeats once per original payment information entry. With 3 entries it
            ' prints 3 times, and DetailRemise_BeforePrint moves cpt to 0, 1 and 2. With 0 entries
            ' it does not print at all.
            Me.DetailRemise.PrintOnEmptyDataSource = Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0
            Me.DetailRemise.RepeatCountOnEmptyDataSource = Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count

            ' Without a group-level status, Detail repeats once per payment entry; with one, it
            ' prints exactly once. For example, 4 entries and no OrgnlGrpInfAndSts give 4, while
            ' the same 4 entries with a group status give 1.
            Me.Detail.RepeatCountOnEmptyDataSource = If(Me.doc213.CstmrPmtStsRpt.OrgnlGrpInfAndSts Is Nothing, Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count, 1)
            Me.Detail.PrintOnEmptyDataSource = True

        ElseIf Not Me.doc212 Is Nothing Then

            ' For version 02 files, DetailRemise repeats once per status reason of the original
            ' group status, and Detail prints once. DetailReport is hidden, as in the
            ' protocol-document case.
            Me.DetailReport.Visible = False
            Me.DetailRemise.PrintOnEmptyDataSource = Me.doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count > 0

            Me.DetailRemise.RepeatCountOnEmptyDataSource = Me.doc212.pain_002_001_02.OrgnlGrpInfAndSts.StsRsnInfCollection.Count

            Me.Detail.RepeatCountOnEmptyDataSource = 1

            Me.Detail.PrintOnEmptyDataSource = True

        End If

    End Sub

#Region "Gestion du Bind"
    ''' <summary>
    ''' Fires on each DetailRemise print. It takes the next payment entry and, when its
    ''' OrgnlPmtInfId is one of the known step names, walks the entry's status reasons and writes
    ''' the labels once per reason. With several reasons, the type, step and status text end up
    ''' coming from the last reason. Order id and date keep the last value any reason carried, and
    ''' red colouring stays once set. When cpt already points at the last entry, the labels are left
    ''' as the previous print filled them.
    ''' </summary>
    Private Sub DetailRemise_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailRemise.BeforePrint
        ' Starts False on every call and is set by the step name and by each reason code. A step
        ' such as FILE_UPLOAD whose reasons carry no Rsn code therefore stays False and prints in
        ' red.
        Dim blnEtatCorrect As Boolean


        If Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0 Then

            If cpt < Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count - 1 Then


                ' Clears the labels first because the loop below only ever sets red and never sets
                ' black, so the previous entry's colours and texts would otherwise carry over.
                ResetDesChamps()

                Dim strCodeAnomalie As String = ""
                cpt = cpt + 1
                action = Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Item(cpt)
                If (Not action.OrgnlPmtInfId Is Nothing) Then


                    ' Entries whose id is not one of these step names keep the blank labels just
                    ' set by ResetDesChamps.
                    Select Case action.OrgnlPmtInfId
                        Case "FILE_UPLOAD", "FILE_DOWNLOAD", "ES_UPLOAD", "ES_VERIFICATION", "VEU_FORWARDING", "VEU_VERIFICATION", "VEU_VERIFICATION_END", "VEU_CANCEL_ORDER", "ORDER_HAC_FINAL_POS", "ORDER_HAC_FINAL", "ORDER_HAC_FINAL_NEG"


                            ' Final-outcome steps set the starting state: NEG means failed, POS or
                            ' plain FINAL means correct. Any reason code read below still
                            ' overrides this.
                            If action.OrgnlPmtInfId.Equals("ORDER_HAC_FINAL_NEG") Then
                                blnEtatCorrect = False
                            End If

                            If action.OrgnlPmtInfId.Equals("ORDER_HAC_FINAL_POS") OrElse action.OrgnlPmtInfId.Equals("ORDER_HAC_FINAL") Then
                                blnEtatCorrect = True
                            End If

                            Dim rsnpour002_03 As TurboDLL.pain_002_001_03.StatusReasonInformation8
                            Dim ActionId As String
                            Dim PartnerIdRef As String
                            Dim MsgNameRef As String
                            Dim StatutId As String
                            Dim OrderId As String
                            Dim OrderIdRef As String
                            Dim OrderType As String
                            Dim AdminOrderTypeRef As String
                            Dim AdminOrderType As String
                            Dim UserId As String
                            Dim PartnerId As String
                            Dim ServieOptions As String
                            Dim SerivceNameRef As String
                            Dim FileFormat As String
                            Dim MsgName As String
                            Dim UserIdRef As String
                            Dim Scope As String
                            Dim ServiceName As String


                            For Each rsnpour002_03 In action.StsRsnInfCollection

                                ' Resets every extracted value for each reason, so an id from an
                                ' earlier reason cannot leak into a later one. The order id and
                                ' date are written directly to labels and are not cleared here, so
                                ' they keep earlier values.
                                UserIdRef = ""
                                ActionId = ""
                                UserId = ""
                                PartnerId = ""
                                MsgNameRef = ""
                                OrderId = ""
                                OrderIdRef = ""

                                OrderType = ""
                                AdminOrderTypeRef = ""
                                AdminOrderType = ""
                                ServieOptions = ""
                                SerivceNameRef = ""

                                FileFormat = ""
                                MsgName = ""

                                StatutId = ""
                                PartnerIdRef = ""
                                Scope = ""
                                ServiceName = ""

                                ' ActionId is filled only when the reason has an originator. A
                                ' reason without one therefore gets "Action inconnue" from
                                ' GetLibelleAction, and its code is looked up in the generic table
                                ' of GetLibelleCodeAnomalie.
                                If Not rsnpour002_03.Orgtr Is Nothing Then
                                    UserIdRef = rsnpour002_03.Orgtr.Nm
                                    ActionId = action.OrgnlPmtInfId

                                    If (Not rsnpour002_03.Orgtr.Id Is Nothing) Then
                                        Dim orgId_0 As TurboDLL.pain_002_001_03.Party6Choice = rsnpour002_03.Orgtr.Id
                                        ' The originator's Othr entries act as key/value pairs:
                                        ' SchmeNm.Prtry is the key and Id is the value. Entries
                                        ' without a scheme name or proprietary key are skipped.
                                        If (Not orgId_0.OrgId Is Nothing) AndAlso orgId_0.OrgId.OthrCollection.Count > 0 Then
                                            Dim idOthr As TurboDLL.pain_002_001_03.GenericOrganisationIdentification1
                                            For Each idOthr In orgId_0.OrgId.OthrCollection
                                                If (Not idOthr.SchmeNm Is Nothing) Then
                                                    If Not idOthr.SchmeNm.Prtry Is Nothing Then
                                                        ' Upper-casing makes the match case-insensitive, so
                                                        ' a key written "orderId" is treated like "ORDERID".
                                                        ' When the same key appears twice, the later entry
                                                        ' wins.
                                                        Select Case idOthr.SchmeNm.Prtry.ToUpper()
                                                            Case "USERID"
                                                                UserId = idOthr.Id
                                                            Case "PARTNERID"
                                                                PartnerId = idOthr.Id
                                                            Case "ORDERID" 'OrderId
                                                                Me.strorderID.Text = idOthr.Id
                                                            ' ADMINORDERTYPE fills both AdminOrderType and
                                                            ' OrderType, while ORDERTYPE fills only OrderType.
                                                            ' Which one ends up in OrderType therefore depends
                                                            ' on their order in the collection: ORDERTYPE
                                                            ' followed by ADMINORDERTYPE leaves the admin value.
                                                            Case "ADMINORDERTYPE"
                                                                AdminOrderType = idOthr.Id
                                                                OrderType = idOthr.Id
                                                            Case "SERVICENAME"
                                                                ServiceName = idOthr.Id
                                                            Case "SCOPE"
                                                                Scope = idOthr.Id
                                                            Case "MSGNAME"
                                                                MsgName = idOthr.Id
                                                            Case "SERVICEOPTION"
                                                                ServieOptions = idOthr.Id
                                                            Case "ORDERIDREF"
                                                                OrderIdRef = idOthr.Id
                                                            Case "ADMINORDERTYPEREF"
                                                                AdminOrderTypeRef = idOthr.Id
                                                            Case "PARTNERIDREF"
                                                                PartnerIdRef = idOthr.Id
                                                            Case "MSGNAMERef"
                                                                MsgNameRef = idOthr.Id
                                                            Case "SERVICENAMEREF"
                                                                SerivceNameRef = idOthr.Id
                                                            Case "FILEFORMAT"
                                                                FileFormat = idOthr.Id
                                                            Case "TIMESTAMP"
                                                                ' DateTime.Parse and ToString use the current
                                                                ' culture. Text that cannot be parsed raises a
                                                                ' FormatException out of the band event.
                                                                Me.strDate.Text = DateTime.Parse(idOthr.Id).ToString()
                                                            Case "ORDERTYPE"
                                                                OrderType = idOthr.Id
                                                        End Select
                                                    End If
                                                End If
                                            Next

                                        End If
                                    End If
                                End If

                                ' Only TS01, TS04 and DS01 count as success; any other code marks
                                ' the reason as failed. strCodeAnomalie is declared outside the
                                ' loop, so a reason without a code reuses the code of the previous
                                ' reason of the same entry.
                                If (Not rsnpour002_03.Rsn Is Nothing AndAlso Not rsnpour002_03.Rsn.Cd Is Nothing) Then
                                    If Not rsnpour002_03.Rsn.Cd.Equals("TS01") AndAlso Not rsnpour002_03.Rsn.Cd.Equals("TS04") AndAlso Not rsnpour002_03.Rsn.Cd.Equals("DS01") Then
                                        blnEtatCorrect = False
                                    Else
                                        blnEtatCorrect = True
                                    End If
                                    strCodeAnomalie = rsnpour002_03.Rsn.Cd
                                End If

                                ' Combines file format, message name and admin order type. For
                                ' example, an empty file format, a message name of "pain.001" and
                                ' an admin type of "FUL" give " pain.001 FUL".
                                Me.strTypeOrdre.Text = Me.GetTypeOrdre(FileFormat, MsgName, AdminOrderType)

                                Me.strEtape.Text = Me.GetLibelleAction(ActionId, OrderType)

                                ' Passes AdminOrderType, not OrderType, as the order type. For
                                ' example, ActionId "FILE_UPLOAD", AdminOrderType "INI", code
                                ' "TS01", PartnerId "P1" and UserId "U1" give "Initialisation
                                ' réussie pour les Partner Id: P1 UserId: U1".
                                Me.strStatut.Text = Me.GetLibelleCodeAnomalie(strCodeAnomalie, ActionId, AdminOrderType, PartnerId, UserId)

                                If blnEtatCorrect = False Then

                                    Me.strorderID.ForeColor = Color.Red
                                    Me.strTypeOrdre.ForeColor = Color.Red
                                    Me.strEtape.ForeColor = Color.Red
                                    Me.strStatut.ForeColor = Color.Red
                                    Me.strDate.ForeColor = Color.Red
                                End If

                            Next


                    End Select

                End If

            End If

        End If

        ' These run on every DetailRemise print, whichever branches were taken above, so
        ' intCompteurRemise always equals the number of band prints so far.
        intCompteurRemise += 1
        intCompteurStatusRemise = 0

    End Sub

    ''' <summary>
    ''' Restores the five DetailRemise labels to empty text in black. Public, so it can also be
    ''' called from outside the band event.
    ''' </summary>
    Public Sub ResetDesChamps()
        Me.strorderID.Text = ""
        Me.strorderID.ForeColor = Color.Black
        Me.strTypeOrdre.Text = ""
        Me.strTypeOrdre.ForeColor = Color.Black
        Me.strEtape.Text = ""
        Me.strEtape.ForeColor = Color.Black
        Me.strStatut.Text = ""
        Me.strStatut.ForeColor = Color.Black
        Me.strDate.Text = ""
        Me.strDate.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Two-level lookup: first on the step name, then, for FILE_UPLOAD and FILE_DOWNLOAD, on the
    ''' order type, then on the code. Any combination that finds no Return falls through to the
    ''' final "Code anomalie inconnu" text. The English generic table applies only to step names
    ''' with no case of their own. For example, ES_VERIFICATION with code AB01 gives "Code anomalie
    ''' inconnu AB01", not the AB01 text.
    ''' </summary>
    Public Shared Function GetLibelleCodeAnomalie(ByVal code As String, ByVal action As String, Optional ByVal orderType As String = "", Optional ByVal PartnerId As String = "", Optional ByVal UserId As String = "") As String
        Select Case action

            'FILE_UPLOAD   INI HIA
            Case "FILE_UPLOAD"

                ' INI and HIA have their own texts. The Case Else branch also covers the default
                ' empty orderType.
                Select Case orderType
                    Case "INI"
                        Select Case code

                            Case "DS0C"
                                Return "Utilisateur verrouillé/certificat révoqué"

                            Case "DS08"
                                Return "Erreur de décompression"

                            Case "DS09"
                                Return "Erreur de déchiffrement"

                            Case "TA01"
                                ' PartnerId and UserId are appended as given. When both are empty,
                                ' the text ends with "Partner Id: UserId: ".
                                Return "Echec de l'initialisation réussie pour les Partner Id:" & PartnerId & " UserId: " & UserId

                            Case "TS01"
                                Return "Initialisation réussie pour les Partner Id: " & PartnerId & " UserId: " & UserId

                        End Select
                    Case "HIA"
                        Select Case code

                            Case "DS0C"
                                Return "Utilisateur verrouillé/certificat révoqué"

                            Case "DS08"
                                Return "Erreur de décompression"

                            Case "DS09"
                                Return "Erreur de déchiffrement"

                            Case "TA01"
                                Return "Echec du HIA pour les Partner Id: " & PartnerId & " UserId: " & UserId

                            Case "TS01"
                                Return "HIA réussi pour les Partner Id: " & PartnerId & " UserId: " & UserId

                        End Select
                    Case Else
                        Select Case code

                            Case "DS0C"
                                Return "Utilisateur verrouillé/certificat révoqué Partner Id: " & PartnerId & " UserId: " & UserId

                            Case "DS08"
                                Return "Erreur de décompression"

                            Case "DS09"
                                Return "Erreur de déchiffrement"

                            Case "TA01"
                                Return "Echec de l'envoi"

                            Case "TS01"
                                Return "Envoi réussi"

                        End Select
                End Select

                'FILE_DOWNLOAD HPB HPD
            Case "FILE_DOWNLOAD"
                ' HPB and HAC know only TA01 and TS01. HPB with DS08 therefore gives "Code
                ' anomalie inconnu DS08", even though the Case Else branch below has a DS08 text.
                Select Case orderType
                    Case "HPB"
                        Select Case code

                            Case "TA01"
                                Return "Echec du HPB"

                            Case "TS01"
                                Return "HPB réussi"

                        End Select
                    Case "HAC"
                        Select Case code

                            Case "TA01"
                                Return "Echec du HAC"

                            Case "TS01"
                                Return "HAC réussi"

                        End Select
                    Case Else
                        Select Case code

                            Case "DS0C"
                                Return "Utilisateur verrouillé/certificat révoqué"

                            Case "DS08"
                                Return "Erreur de décompression"

                            Case "DS09"
                                Return "Erreur de déchiffrement"

                            Case "TA01"
                                Return "Téléchargement abandonnée"

                            Case "TD01"
                                Return "Aucune donnée disponible au téléchargement"

                            Case "TS01"
                                Return "Téléchargement réussi"

                        End Select
                End Select


            ' ES_UPLOAD ignores the order type and knows six codes, including ID01.
            Case "ES_UPLOAD"
                Select Case code

                    Case "ID01"
                        Return "Le dossier de commandes d'origine n'a pas été envoyé auparavant"

                    Case "DS0C"
                        Return "Utilisateur verrouillé/certificat révoqué"

                    Case "DS08"
                        Return "Erreur de décompression"

                    Case "DS09"
                        Return "Erreur de déchiffrement"

                    Case "TA01"
                        Return "Téléchargement de la signature électronique abandonné"

                    Case "TS01"
                        Return "Téléchargement de la signature électronique réussi"

                End Select
            ' Signature-check codes. Of the codes read by DetailRemise, only DS01 and TS04 count
            ' as success.
            Case "ES_VERIFICATION"

                Select Case code
                    Case "AM21"
                        Return "Le montant dépasse le plafond"
                    Case "DS01"
                        Return "Signature(s) électronique(s) correcte(s)"
                    Case "DS0A"
                        Return "Nombre de signatures électroniques insuffisant"
                    Case "DS0B"
                        Return "Signature(s) électronique(s) incorrecte(s)"
                    Case "DS0C"
                        Return "Certificat révoqué/utilisateur verrouillé"
                    Case "DS0D"
                        Return "Certificat non valide/clé publique non activée"
                    Case "DS0E"
                        Return "Certificat non présent/clé publique inexistante"
                    Case "DS0F"
                        Return "L'autorité de certification du certificat est inconnue"
                    Case "DS0G"
                        Return "Signataire non autorisé pour signer cette opération"
                    Case "DS0H"
                        Return "Signataire non autorisé à signer ce compte"
                    Case "DS08"
                        Return "Erreur de décompression"
                    Case "DS09"
                        Return "Erreur de déchiffrement"
                    Case "DS10"
                        Return "Certificat révoqué pour le premier signataire"
                    Case "DS11"
                        Return "Certificat non valide pour le premier signataire"
                    Case "DS12"
                        Return "Certificat absent pour le premier signataire"
                    Case "DS13"
                        Return "Autorité de certification inconnue pour le premier signataire"
                    Case "DS14"
                        Return "L'utilisateur (signataire) est inconnu sur le serveur"
                    Case "DS15"
                        Return "La même signature électronique (ES) a déjà été envoyée à la banque"
                    Case "DS16"
                        Return "Version de clé publique incorrecte"
                    Case "DS17"
                        Return "Les données de commande et les signatures électroniques (ES) ne correspondent pas"
                    Case "DS18"
                        Return "Répétition de commande (fichier non testable)"
                    Case "DS19"
                        Return "Les droits de signature électronique du signataire sont insuffisants"
                    Case "DS20"
                        Return "Certificat révoqué pour le second signataire"
                    Case "DS21"
                        Return "Certificat non valide pour le second signataire"
                    Case "DS22"
                        Return "Certificat absent pour le second signataire"
                    Case "DS23"
                        Return "Autorité de certification inconnue pour le second signataire"
                    Case "DS24"
                        Return "Expiration du délai d'attente et suppression du fichier par la banque"
                    Case "DS25"
                        Return "Fichier supprimé par la banque (causes multiples)"
                    Case "DS26"
                        Return "Le même utilisateur a signé plusieurs fois"
                    Case "DS27"
                        Return "Utilisateur (signataire) non encore activé"
                    Case "TD02"
                        Return "Fichier illisible"
                    Case "TD03"
                        Return "Le format de fichier n'est pas valide"
                    Case "TS04"
                        Return "Fichier envoyé en mode transport (EBICS T) => confirmation nécessaire"
                End Select

            ' Only DS06 has a text for this step; any other code falls through to the unknown-code
            ' message.
            Case "VEU_FORWARDING"

                Select Case code
                    Case "DS06"
                        Return "Commande transférée à la fonction VEU"
                End Select
            ' The same table as ES_VERIFICATION without DS0A, DS08, DS09 and TS04, so those four
            ' codes give the unknown-code message here.
            Case "VEU_VERIFICATION"
                Select Case code
                    Case "AM21"
                        Return "Le montant dépasse le plafond"
                    Case "DS01"
                        Return "Signature(s) électronique(s) correcte(s)"
                    Case "DS0B"
                        Return "Signature(s) électronique(s) incorrecte(s)"
                    Case "DS0C"
                        Return "Certificat révoqué/utilisateur verrouillé"
                    Case "DS0D"
                        Return "Certificat non valide/clé publique non activée"
                    Case "DS0E"
                        Return "Certificat non présent/clé publique inexistante"
                    Case "DS0F"
                        Return "L'autorité de certification du certificat est inconnue"
                    Case "DS0G"
                        Return "Signataire non autorisé pour signer cette opération"
                    Case "DS0H"
                        Return "Signataire non autorisé à signer ce compte"
                    Case "DS10"
                        Return "Certificat révoqué pour le premier signataire"
                    Case "DS11"
                        Return "Certificat non valide pour le premier signataire"
                    Case "DS12"
                        Return "Certificat absent pour le premier signataire"
                    Case "DS13"
                        Return "Autorité de certification inconnue pour le premier signataire"
                    Case "DS14"
                        Return "L'utilisateur (signataire) est inconnu sur le serveur"
                    Case "DS15"
                        Return "La même signature électronique (ES) a déjà été envoyée à la banque"
                    Case "DS16"
                        Return "Version de clé publique incorrecte"
                    Case "DS17"
                        Return "Les données de commande et les signatures électroniques (ES) ne correspondent pas"
                    Case "DS18"
                        Return "Répétition de commande (fichier non testable)"
                    Case "DS19"
                        Return "Les droits de signature électronique du signataire sont insuffisants"
                    Case "DS20"
                        Return "Certificat révoqué pour le second signataire"
                    Case "DS21"
                        Return "Certificat non valide pour le second signataire"
                    Case "DS22"
                        Return "Certificat absent pour le second signataire"
                    Case "DS23"
                        Return "Autorité de certification inconnue pour le second signataire"
                    Case "DS24"
                        Return "Expiration du délai d'attente et suppression du fichier par la banque"
                    Case "DS25"
                        Return "Fichier supprimé par la banque (causes multiples)"
                    Case "DS26"
                        Return "Le même utilisateur a signé plusieurs fois"
                    Case "DS27"
                        Return "Utilisateur (signataire) non encore activé"
                    Case "TD02"
                        Return "Fichier illisible"
                    Case "TD03"
                        Return "Le format de fichier n'est pas valide"
                End Select

            Case "VEU_VERIFICATION_END"
                Select Case code
                    Case "DS05"
                        Return "Commande correcte, réacheminée pour post-traitement"

                End Select

            Case "VEU_CANCEL_ORDER"
                Select Case code
                    Case "DS02"
                        Return "Commande annulée"
                    Case "DS03"
                        Return "Commande non annulée"
                End Select
            ' The three final steps return a fixed text whatever the code, so for them the reason
            ' code never appears in the status label.
            Case "ORDER_HAC_FINAL_POS"
                Return "Indication finale pour le traitement réussi de la commande."
            Case "ORDER_HAC_FINAL_NEG"
                Return "Indication finale pour l'échec du traitement de la commande."
            Case "ORDER_HAC_FINAL"
                Return "Indication finale du traitement de la commande."
            ' Generic English table, used for any step name not matched above, including the empty
            ' ActionId produced when a reason has no originator.
            Case Else
                Select Case code
                    Case "AB01"
                        Return "Clearing process aborted due to timeout."
                    Case "AB02"
                        Return "Clearing process aborted due to a fatal error."
                    Case "AB03"
                        Return "Settlement aborted due to timeout."
                    Case "AB04"
                        Return "Settlement process aborted due to a fatal error."
                    Case "AB05"
                        Return "Transaction stopped due to timeout at the Creditor Agent."
                    Case "AB06"
                        Return "Transaction stopped due to timeout at the Instructed Agent."
                    Case "AB07"
                        Return "Agent of message is not online.  Generic usage if it cannot be determined who exactly is not online."
                    Case "AB08"
                        Return "Creditor Agent is not online."
                    Case "AB09"
                        Return "Transaction stopped due to error at the Creditor Agent"
                    Case "AB10"
                        Return "Transaction stopped due to error at the Instructed Agent."
                    Case "AC01"
                        Return "Account number is invalid or missing."
                    Case "AC02"
                        Return "Debtor account number invalid or missing"
                    Case "AC03"
                        Return "Creditor account number invalid or missing"
                    Case "AC04"
                        Return "Account number specified has been closed on the bank of account's books."
                    Case "AC05"
                        Return "Debtor account number closed"
                    Case "AC06"
                        Return "Account specified is blocked, prohibiting posting of transactions against it."
                    Case "AC07"
                        Return "Creditor account number closed"
                    Case "AC08"
                        Return "Branch code is invalid or missing"
                    Case "AC09"
                        Return "Account currency is invalid or missing"
                    Case "AC10"
                        Return "Debtor account currency is invalid or missing"
                    Case "AC11"
                        Return "Creditor account currency is invalid or missing"
                    Case "AC12"
                        Return "Account type missing or invalid. Generic usage if cannot specify between group and payment information levels"
                    Case "AC13"
                        Return "Debtor account type missing or invalid"
                    Case "AC14"
                        Return "Creditor account type missing or invalid"
                    Case "AG01"
                        Return "Transaction forbidden on this type of account (formerly NoAgreement)"
                    Case "AG02"
                        Return "Bank Operation code specified in the message is not valid for receiver"
                    Case "AG03"
                        Return "Transaction type not supported/authorized on this account "
                    Case "AG04"
                        Return "Agent country code is missing or invalid.Generic usage if cannot specify between group and payment information levels."
                    Case "AG05"
                        Return "Debtor agent country code is missing or invalid"
                    Case "AG06"
                        Return "Creditor agent country code is missing or invalid"
                    Case "AG07"
                        Return "Debtor account cannot be debited for a generic reason. Code value may be used in general purposes and as a replacement for AM04 if debtor bank does not reveal its customer's insufficient funds for privacy reasons"
                    Case "AG08"
                        Return "Transaction failed due to invalid or missing user or access right"
                    Case "AG09"
                        Return "Original payment never received."
                    Case "AG10"
                        Return "Agent of message is suspended from the Real Time Payment system.Generic usage if it cannot be determined who exactly is suspended."
                    Case "AG11"
                        Return "Creditor Agent of message is suspended from the Real Time Payment system."
                    Case "AGNT"
                        Return "Agent in the payment workflow is incorrect"
                    Case "AM01"
                        Return "Specified message amount is equal to zero"
                    Case "AM02"
                        Return "Specific transaction/message amount is greater than allowed maximum"
                    Case "AM03"
                        Return "Specified message amount is an non processable currency outside of existing agreement"
                    Case "AM04"
                        Return "Amount of funds available to cover specified message amount is insufficient."
                    Case "AM05"
                        Return "Duplication"
                    Case "AM06"
                        Return "Specified transaction amount is less than agreed minimum."
                    Case "AM07"
                        Return "Amount of funds available to cover specified message amount is insufficient."
                    Case "AM09"
                        Return "Amount received is not the amount agreed or expected"
                    Case "AM10"
                        Return "Sum of instructed amounts does not equal the control sum."
                    Case "AM11"
                        Return "Transaction currency is invalid or missing"
                    Case "AM12"
                        Return "Amount is invalid or missing"
                    Case "AM13"
                        Return "Transaction amount exceeds limits set by clearing system"
                    Case "AM14"
                        Return "Transaction amount exceeds limits agreed between bank and client"
                    Case "AM15"
                        Return "Transaction amount below minimum set by clearing system"
                    Case "AM16"
                        Return "Control Sum at the Group level is invalid"
                    Case "AM17"
                        Return "Control Sum at the Payment Information level is invalid"
                    Case "AM18"
                        Return "Number of transactions is invalid or missing.Generic usage if cannot specify between group and payment information levels."
                    Case "AM19"
                        Return "Number of transactions at the Group level is invalid or missing"
                    Case "AM20"
                        Return "Number of transactions at the Payment Information level is invalid"
                    Case "AM21"
                        Return "Transaction amount exceeds limits agreed between bank and client."
                    Case "AM22"
                        Return "Unable to apply zero amount to designated account. For example, where the rules of a service allow the use of zero amount payments, however the back-office system is unable to apply the funds to the account. If the rules of a service prohibit the use of zero amount payments, then code AM01 is used to report the error condition."
                    Case "AM23"
                        Return "Transaction amount exceeds settlement limit."
                    Case "BE01"
                        Return "Identification of end customer is not consistent with associated account number. (formerly CreditorConsistency)."
                    Case "BE04"
                        Return "Specification of creditor's address, which is required for payment, is missing/not correct (formerly IncorrectCreditorAddress)."
                    Case "BE05"
                        Return "Party who initiated the message is not recognised by the end customer"
                    Case "BE06"
                        Return "End customer specified is not known at associated Sort/National Bank Code or does no longer exist in the books"
                    Case "BE07"
                        Return "Specification of debtor's address, which is required for payment, is missing/not correct."
                    Case "BE08"
                        Return "Debtor name is missing"
                    Case "BE09"
                        Return "Country code is missing or Invalid.Generic usage if cannot specifically identify debtor or creditor"
                    Case "BE10"
                        Return "Debtor country code is missing or invalid"
                    Case "BE11"
                        Return "Creditor country code is missing or invalid"
                    Case "BE12"
                        Return "Country code of residence is missing or Invalid.Generic usage if cannot specifically identify debtor or creditor"
                    Case "BE13"
                        Return "Country code of debtor's residence is missing or Invalid"
                    Case "BE14"
                        Return "Country code of creditor's residence is missing or Invalid"
                    Case "BE15"
                        Return "Identification code missing or invalid. Generic usage if cannot specifically identify debtor or creditor."
                    Case "BE16"
                        Return "Debtor or Ultimate Debtor identification code missing or invalid"
                    Case "BE17"
                        Return "Creditor or Ultimate Creditor identification code missing or invalid"
                    Case "BE18"
                        Return "Contact details missing or invalid"
                    Case "BE19"
                        Return "Charge bearer code for transaction type is invalid"
                    Case "BE20"
                        Return "Name length exceeds local rules for payment type."
                    Case "BE21"
                        Return "Name missing or invalid.  Generic usage if cannot specifically identify debtor or creditor."
                    Case "BE22"
                        Return "Creditor name is missing"
                    Case "CH03"
                        Return "Value in Requested Execution Date or Requested Collection Date is too far in the future"
                    Case "CH04"
                        Return "Value in Requested Execution Date or Requested Collection Date is too far in the past"
                    Case "CH07"
                        Return "Element is not to be used at B- and C-Level"
                    Case "CH09"
                        Return "Mandate changes are not allowed"
                    Case "CH10"
                        Return "Information on mandate changes are missing"
                    Case "CH11"
                        Return "Value in Creditor Identifier is incorrect"
                    Case "CH12"
                        Return "Creditor Identifier is ambiguous at Transaction Level"
                    Case "CH13"
                        Return "Original Debtor Account is not to be used"
                    Case "CH14"
                        Return "Original Debtor Agent  is not to be used"
                    Case "CH15"
                        Return "Content Remittance Information/Structured includes more than 140 characters"
                    Case "CH16"
                        Return "Content is incorrect"
                    Case "CH17"
                        Return "Element is not allowed"
                    Case "CH19"
                        Return "Values in Interbank Settlement Date or Requested Collection Date will be set to the next TARGET day"
                    Case "CH20"
                        Return "Number of decimal points not compatible with the currency"
                    Case "CH21"
                        Return "Mandatory element is missing "
                    Case "CH22"
                        Return "SDD CORE and B2B not permitted within one message "
                    Case "CNOR"
                        Return "Creditor bank is not registered under this BIC in the CSM"
                    Case "CURR"
                        Return "Currency of the payment is incorrect"
                    Case "CUST"
                        Return "Cancellation requested by the Debtor"
                    Case "DNOR"
                        Return "Debtor bank is not registered under this BIC in the CSM"
                    Case "DS01"
                        Return "The electronic signature(s) is/are correct"
                    Case "DS02"
                        Return "An authorized user has cancelled the order"
                    Case "DS03"
                        Return "The user’s attempt to cancel the order was not successful "
                    Case "DS04"
                        Return "The order was rejected by the bank side (for reasons concerning content)"
                    Case "DS05"
                        Return "The order was correct and could be forwarded for postprocessing"
                    Case "DS06"
                        Return "The order was transferred to VEU"
                    Case "DS07"
                        Return "All actions concerning the order could be done by the EBICS bank server"
                    Case "DS08"
                        Return "The decompression of the file was not successful"
                    Case "DS09"
                        Return "The decryption of the file was not successful"
                    Case "DS0A"
                        Return "Data signature is required."
                    Case "DS0B"
                        Return "Data signature for the format is not available or invalid."
                    Case "DS0C"
                        Return "The signer certificate is revoked."
                    Case "DS0D"
                        Return "The signer certificate is not valid (revoked or not active)."
                    Case "DS0E"
                        Return "The signer certificate is not present."
                    Case "DS0F"
                        Return "The authority of the signer certification sending the certificate is unknown."
                    Case "DS0G"
                        Return "Signer is not allowed to sign this operation type."
                    Case "DS0H"
                        Return "Signer is not allowed to sign for this account."
                    Case "DS0K"
                        Return "The number of transaction is over the number allowed for this signer."
                    Case "DS10"
                        Return "The certificate is revoked for the first signer."
                    Case "DS11"
                        Return "The certificate is not valid (revoked or not active) for the first signer."
                    Case "DS12"
                        Return "The certificate is not present for the first signer."
                    Case "DS13"
                        Return "The authority of signer certification sending the certificate is unknown for the first signer."
                    Case "DS14"
                        Return "The user is unknown on the server"
                    Case "DS15"
                        Return "The same signature has already been sent to the bank"
                    Case "DS16"
                        Return "The public key version is not correct. This code is returned when a customer sends signature files to the financial institution after conversion from an older program version (old ES format) to a new program version (new ES format) without having carried out re-initialisation with regard to a public key change."
                    Case "DS17"
                        Return "Order data and signatures don’t match"
                    Case "DS18"
                        Return "File cannot be tested, the complete order has to be repeated. This code is returned in the event of a malfunction during the signature check, e.g. not enough storage space."
                    Case "DS19"
                        Return "The user’s rights (concerning his signature) are insufficient to execute the order"
                    Case "DS20"
                        Return "The certificate is revoked for the second signer."
                    Case "DS21"
                        Return "The certificate is not valid (revoked or not active) for the second signer."
                    Case "DS22"
                        Return "The certificate is not present for the second signer."
                    Case "DS23"
                        Return "The authority of signer certification sending the certificate is unknown for the second signer."
                    Case "DS24"
                        Return "Waiting time expired due to incomplete order"
                    Case "DS25"
                        Return "The order file was deleted by the bank server  (for multiple reasons) "
                    Case "DS26"
                        Return "The same user has signed multiple times"
                    Case "DS27"
                        Return "The user is not yet activated (technically)"
                    Case "DT01"
                        Return "Invalid date (eg, wrong or missing settlement date)"
                    Case "DT02"
                        Return "Invalid creation date and time in Group Header (eg, historic date)"
                    Case "DT03"
                        Return "Invalid non bank processing date (eg, weekend or local public holiday)"
                    Case "DT04"
                        Return "Future date not supported"
                    Case "DT05"
                        Return "Associated message, payment information block or transaction was received after agreed processing cut-off date, i.e., date in the past."
                    Case "DT06"
                        Return "Execution Date has been modified in order for transaction to be processed"
                    Case "DU01"
                        Return "Message Identification is not unique."
                    Case "DU02"
                        Return "Payment Information Block is not unique."
                    Case "DU03"
                        Return "Transaction is not unique."
                    Case "DU04"
                        Return "End To End ID is not unique."
                    Case "DU05"
                        Return "Instruction ID is not unique."
                    Case "DUPL"
                        Return "Payment is a duplicate of another payment"
                    Case "ED01"
                        Return "Correspondent bank not possible."
                    Case "ED03"
                        Return "Balance of payments complementary info is requested"
                    Case "ED05"
                        Return "Settlement of the transaction has failed."
                    Case "ED06"
                        Return "Interbank settlement system not available."
                    Case "FF01"
                        Return "File Format incomplete or invalid"
                    Case "FF02"
                        Return "Syntax error reason is provided as narrative information in the additional reason information."
                    Case "FF03"
                        Return "Payment Type Information is missing or invalid.Generic usage if cannot specify Service Level or Local Instrument code"
                    Case "FF04"
                        Return "Service Level code is missing or invalid"
                    Case "FF05"
                        Return "Local Instrument code is missing or invalid"
                    Case "FF06"
                        Return "Category Purpose code is missing or invalid"
                    Case "FF07"
                        Return "Purpose is missing or invalid"
                    Case "FF08"
                        Return "End to End Id missing or invalid"
                    Case "FF09"
                        Return "Cheque number missing or invalid"
                    Case "FF10"
                        Return "File or transaction cannot be processed due to technical issues at the bank side"
                    Case "FF11"
                        Return "Clearing request rejected due it being subject to an abort operation."
                    Case "ID01"
                        Return "Signature file was sent to the bank but the corresponding original file has not been sent yet."
                    Case "MD01"
                        Return "No Mandate"
                    Case "MD02"
                        Return "Mandate related information data required by the scheme is missing."
                    Case "MD05"
                        Return "Creditor or creditor's agent should not have collected the direct debit"
                    Case "MD06"
                        Return "Return of funds requested by end customer"
                    Case "MD07"
                        Return "End customer is deceased."
                    Case "MS02"
                        Return "Reason has not been specified by end customer"
                    Case "MS03"
                        Return "Reason has not been specified by agent."
                    Case "NARR"
                        Return "Reason is provided as narrative information in the additional reason information."
                    Case "RC01"
                        Return "Bank identifier code specified in the message has an incorrect format (formerly IncorrectFormatForRoutingCode)."
                    Case "RC02"
                        Return "Bank identifier is invalid or missing.Generic usage if cannot specify between debit or credit account"
                    Case "RC03"
                        Return "Debtor bank identifier is invalid or missing"
                    Case "RC04"
                        Return "Creditor bank identifier is invalid or missing"
                    Case "RC05"
                        Return "BIC identifier is invalid or missing.Generic usage if cannot specify between debit or credit account."
                    Case "RC06"
                        Return "Debtor BIC identifier is invalid or missing"
                    Case "RC07"
                        Return "Creditor BIC identifier is invalid or missing"
                    Case "RC08"
                        Return "ClearingSystemMemberidentifier is invalid or missing.Generic usage if cannot specify between debit or credit account"
                    Case "RC09"
                        Return "Debtor ClearingSystemMember identifier is invalid or missing"
                    Case "RC10"
                        Return "Creditor ClearingSystemMember identifier is invalid or missing"
                    Case "RC11"
                        Return "Intermediary Agent is invalid or missing"
                    Case "RC12"
                        Return "Creditor Scheme Id is invalid or  missing"
                    Case "RCON"
                        Return "Conflict with R-Message"
                    Case "RF01"
                        Return "Transaction reference is not unique within the message."
                    Case "RR01"
                        Return "Specification of the debtor’s account or unique identification needed for reasons of regulatory requirements is insufficient or missing"
                    Case "RR02"
                        Return "Specification of the debtor’s name and/or address needed for regulatory requirements is insufficient or missing."
                    Case "RR03"
                        Return "Specification of the creditor’s name and/or address needed for regulatory requirements is insufficient or missing."
                    Case "RR04"
                        Return "Regulatory Reason"
                    Case "RR05"
                        Return "Regulatory or Central Bank Reporting information missing, incomplete or invalid."
                    Case "RR06"
                        Return "Tax information missing, incomplete or invalid."
                    Case "RR07"
                        Return "Remittance information structure does not comply with rules for payment type."
                    Case "RR08"
                        Return "Remittance information truncated to comply with rules for payment type."
                    Case "RR09"
                        Return "Structured creditor reference invalid or missing."
                    Case "RR10"
                        Return "Character set supplied not valid for the country and payment type."
                    Case "RR11"
                        Return "Invalid or missing identification of a bank proprietary service."
                    Case "RR12"
                        Return "Invalid or missing identification required within a particular country or payment type."
                    Case "SL01"
                        Return "Due to specific service offered by the Debtor Agent"
                    Case "SL02"
                        Return "Due to specific service offered by the Creditor Agent"
                    Case "SL11"
                        Return "Whitelisting service offered by the Debtor Agent; Debtor has not included the Creditor on its Whitelist (yet). In the Whitelist the Debtor may list all allowed Creditors to debit Debtor bank account."
                    Case "SL12"
                        Return "Blacklisting service offered by the Debtor Agent; Debtor included the Creditor on his Blacklist. In the Blacklist the Debtor may list all Creditors not allowed to debit Debtor bank account."
                    Case "SL13"
                        Return "Due to Maximum allowed Direct Debit Transactions per period service offered by the Debtor Agent."
                    Case "SL14"
                        Return "Due to Maximum allowed Direct Debit Transaction amount service offered by the Debtor Agent."
                    Case "TA01"
                        Return "The transmission of the file was not successful – it had to be aborted (for technical reasons)"
                    Case "TD01"
                        Return "There is no data available (for download)"
                    Case "TD02"
                        Return "The file cannot be read (e.g. unknown format)"
                    Case "TD03"
                        Return "The file format is incomplete or invalid"
                    Case "TM01"
                        Return "Associated message, payment information block, or transaction was received after agreed processing cut-off time."
                    Case "TS01"
                        Return "The (technical) transmission of the file was successful."
                    Case "TS04"
                        Return "The order was transferred to pass by accompanying note signed by hand"
                End Select
        End Select

        ' Reached by every unmatched step, order type and code. With an empty code, the text ends
        ' after "inconnu ".
        Return "Code anomalie inconnu " & code

    End Function

    ''' <summary>
    ''' Shared lookup from step name to a French label. The order type matters only for FILE_UPLOAD.
    ''' Empty or unknown step names give "Action inconnue".
    ''' </summary>
    Public Shared Function GetLibelleAction(ByVal action As String, Optional ByVal orderType As String = "") As String


        Select Case action

            Case "FILE_UPLOAD"
                Select Case orderType
                    Case "INI"
                        Return "Envoi du certificat de signature"
                    Case "HIA"
                        Return "Envoi des certificats de chiffrement et authentification"
                    Case Else
                        Return "Transmission de fichier"
                End Select

            Case "FILE_DOWNLOAD"
                Return "Téléchargement de fichier"

            Case "ES_UPLOAD"
                Return "Transmission de signature"
            Case "ES_VERIFICATION"
                Return "Vérification de signature"
            Case "VEU_FORWARDING"
                Return "Transfert VEU"
            Case "VEU_VERIFICATION"
                Return "Vérification VEU"
            Case "VEU_VERIFICATION_END"
                Return "Fin de Vérification VEU"
            Case "VEU_CANCEL_ORDER"
                Return "Annulation VEU"
            Case "ORDER_HAC_FINAL_POS"
                Return "Fin de compte rendu OK"
            Case "ORDER_HAC_FINAL_NEG"
                Return "Fin de compte rendu en erreur"
            Case "ORDER_HAC_FINAL"
                Return "Fin de compte rendu"
            Case Else
                Return "Action inconnue"
        End Select
    End Function

    ''' <summary>
    ''' Prefixes each non-empty part with a space, so any non-empty result starts with a space. For
    ''' example, ("XML", "", "") gives " XML", and three empty or Nothing arguments give "".
    ''' </summary>
    Private Function GetTypeOrdre(ByVal FileFormat As String, ByVal MsgName As String, ByVal AdminOrderType As String) As String
        Dim strResultat As String = ""
        If Not String.IsNullOrEmpty(FileFormat) Then
            strResultat += " " + FileFormat
        End If
        If Not String.IsNullOrEmpty(MsgName) Then
            strResultat += " " + MsgName
        End If
        If Not String.IsNullOrEmpty(AdminOrderType) Then
            strResultat += " " + AdminOrderType
        End If
        Return strResultat
    End Function

    Private Sub DetailSolo_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        If Not Me.doc213 Is Nothing Then

        ElseIf Not Me.doc212 Is Nothing Then

        End If
    End Sub

    ''' <summary>
    ''' Counts status-reason band prints and restarts the per-reason count of additional-information
    ''' prints.
    ''' </summary>
    Private Sub DetailStatusReason_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        Me.intCompteurRaison += 1
        Me.intCompteurLibelleCompl = 0
    End Sub

    ''' <summary>
    ''' Counts additional-information prints within the current status reason.
    ''' </summary>
    Private Sub DetailInfoCompl_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Me.intCompteurLibelleCompl += 1
    End Sub

    ''' <summary>
    ''' Builds a French phrase from strType plus a status word whose endings follow the gender and
    ''' number flags, then appends the code name in parentheses. For example, RJCT with "Remise",
    ''' feminine and plural gives "Remise rejetées (RJCT)". The defaults with ACTC give "Ordre
    ''' validé techniquement (ACTC)". A code without a case returns just its enum name.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TurboDLL.pain_002_001_03.TransactionGroupStatus3Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResultat As String = Nothing

        Select Case cd
            Case pain_002_001_03.TransactionGroupStatus3Code.ACCP
                ' ACCP takes only the plural ending, since "exécutable" does not change with
                ' gender. ACSP takes no ending at all.
                strResultat = strType & " exécutable" & If(blnPluriel, "s", "")

            Case pain_002_001_03.TransactionGroupStatus3Code.ACSP
                strResultat = strType & " en cours d'exécution"
            Case pain_002_001_03.TransactionGroupStatus3Code.ACTC
                strResultat = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_03.TransactionGroupStatus3Code.ACWC
                strResultat = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_03.TransactionGroupStatus3Code.PART
                strResultat = strType & " partiellement accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & ""
            Case pain_002_001_03.TransactionGroupStatus3Code.PDNG
                ' The plural ending goes on "attente", giving for example "Ordres en
                ' attentes/suspens" before the code.
                strResultat = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_03.TransactionGroupStatus3Code.RCVD
                strResultat = strType & " reçu" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case pain_002_001_03.TransactionGroupStatus3Code.RJCT

                strResultat = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")


        End Select


        ' A code with no phrase falls back to its own name.
        If strResultat Is Nothing Then
            ' Enum.GetName returns Nothing for a value that is not a defined member, so such a
            ' value makes the function return Nothing.
            strResultat = System.Enum.GetName(GetType(pain_002_001_03.TransactionGroupStatus3Code), cd)
        Else
            strResultat = strResultat + " (" + System.Enum.GetName(GetType(pain_002_001_03.TransactionGroupStatus3Code), cd) + ")"
        End If
        Return strResultat

    End Function

    ''' <summary>
    ''' Same phrases as the version 03 overload, for version 02 group codes.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TurboDLL.pain_002_001_02.TransactionGroupStatus1Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResultat As String = Nothing

        Select Case cd
            Case pain_002_001_02.TransactionGroupStatus1Code.ACCP
                strResultat = strType & " exécutable" & If(blnPluriel, "s", "")

            Case pain_002_001_02.TransactionGroupStatus1Code.ACSP
                strResultat = strType & " en cours d'exécution"
            Case pain_002_001_02.TransactionGroupStatus1Code.ACTC
                strResultat = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_02.TransactionGroupStatus1Code.ACWC
                strResultat = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_02.TransactionGroupStatus1Code.PART
                strResultat = strType & " partiellement accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & ""
            Case pain_002_001_02.TransactionGroupStatus1Code.PDNG
                strResultat = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_02.TransactionGroupStatus1Code.RCVD
                strResultat = strType & " reçu" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")
            Case pain_002_001_02.TransactionGroupStatus1Code.RJCT

                strResultat = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")


        End Select


        If strResultat Is Nothing Then
            strResultat = System.Enum.GetName(GetType(pain_002_001_02.TransactionGroupStatus1Code), cd)
        Else
            strResultat = strResultat + " (" + System.Enum.GetName(GetType(pain_002_001_02.TransactionGroupStatus1Code), cd) + ")"
        End If
        Return strResultat

    End Function

    ''' <summary>
    ''' Overload for version 02 reject reasons. It ignores strType and both flags and returns a
    ''' fixed French text followed by the code, for example "Compte fermé (AC04)". MD03 and MD04 are
    ''' set to Nothing explicitly, so, like codes with no case, they return only their enum name.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TurboDLL.pain_002_001_02.TransactionRejectReason2Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResultat As String = Nothing

        Select Case cd

            Case pain_002_001_02.TransactionRejectReason2Code.NARR
                strResultat = "Code libre"

            Case pain_002_001_02.TransactionRejectReason2Code.AC01
                strResultat = "Numéro de compte invalide ou absent"

            Case pain_002_001_02.TransactionRejectReason2Code.AC04
                strResultat = "Compte fermé"

            Case pain_002_001_02.TransactionRejectReason2Code.AC06
                strResultat = "Compte bloqué"

            Case pain_002_001_02.TransactionRejectReason2Code.AM01
                strResultat = "Le montant est à zéro"

            Case pain_002_001_02.TransactionRejectReason2Code.AM02
                strResultat = "Montant supérieur au maximum autorisé"

            Case pain_002_001_02.TransactionRejectReason2Code.AM03
                strResultat = "Montant dans une devise non valide"

            Case pain_002_001_02.TransactionRejectReason2Code.AM04
                strResultat = "Fond insuffisant"

            Case pain_002_001_02.TransactionRejectReason2Code.AM05
                strResultat = "Dupplication"

            Case pain_002_001_02.TransactionRejectReason2Code.AM06
                strResultat = "Montant inférieur au minium autorisé"

            Case pain_002_001_02.TransactionRejectReason2Code.AM07
                strResultat = "Montant des fonds disponibles pour ce type de transaction insuffisant"

            Case pain_002_001_02.TransactionRejectReason2Code.BE01
                strResultat = "Les informations du débiteur ne correspondent pas au numéro de compte"

            Case pain_002_001_02.TransactionRejectReason2Code.BE04
                strResultat = "L'adresse du créditeur est requise"

            Case pain_002_001_02.TransactionRejectReason2Code.BE05
                strResultat = "L'établissement émetteur n'est pas reconnu par le destinataire"

            Case pain_002_001_02.TransactionRejectReason2Code.AG01
                strResultat = "Opération interdite sur ce type de compte"

            Case pain_002_001_02.TransactionRejectReason2Code.AG02
                strResultat = "Le code dopération bancaire n'est pas valide selon le destinataire"

            Case pain_002_001_02.TransactionRejectReason2Code.DT01
                strResultat = "La date d'exécution est absente ou invalide"

            Case pain_002_001_02.TransactionRejectReason2Code.RF01
                strResultat = "La référence de la transacton n'est pas unique dans le message"

            Case pain_002_001_02.TransactionRejectReason2Code.RC01
                strResultat = "L'identifiant bancaire a un format incorrect"

            Case pain_002_001_02.TransactionRejectReason2Code.TM01
                strResultat = "Le message, les informations de paiement ou la transaction ont été reçues après la date de prise en compte convenue"

            Case pain_002_001_02.TransactionRejectReason2Code.ED01
                strResultat = "Banque de correspondance impossible"

            Case pain_002_001_02.TransactionRejectReason2Code.ED03
                strResultat = "Des informations complémentaires sur la balance de paiement sont requises"

            Case pain_002_001_02.TransactionRejectReason2Code.MS03
                strResultat = "La raison n'a pas été spécifiée par l'agent"

            Case pain_002_001_02.TransactionRejectReason2Code.MS02
                strResultat = "La raison n'a pas été spécifiée par le destinataire finale"

            Case pain_002_001_02.TransactionRejectReason2Code.BE06
                strResultat = "Le destinataire finale n'est pas ou plus connu de l'établissement bancaire finale"

            Case pain_002_001_02.TransactionRejectReason2Code.BE07
                strResultat = "L'adresse du débiteur est absente ou incorrecte"

            Case pain_002_001_02.TransactionRejectReason2Code.AM09
                strResultat = "Le montant reçu n'est pas celui convenu ou attendu"

            Case pain_002_001_02.TransactionRejectReason2Code.AM10
                strResultat = "La somme de controle n'est pas égale à la somme totale des montants spécifiées"

            Case pain_002_001_02.TransactionRejectReason2Code.MD01
                strResultat = "Pas de mandat"

            Case pain_002_001_02.TransactionRejectReason2Code.MD02
                strResultat = "Les informations de mandats nécessaires sont absentes"

            Case pain_002_001_02.TransactionRejectReason2Code.MD03
                strResultat = Nothing

            Case pain_002_001_02.TransactionRejectReason2Code.MD04
                strResultat = Nothing

            Case pain_002_001_02.TransactionRejectReason2Code.MD06
                strResultat = "Retour des fonds exigé par le destinataire finale"

            Case pain_002_001_02.TransactionRejectReason2Code.MD07
                strResultat = "Le destinataire finale est mort"

            Case pain_002_001_02.TransactionRejectReason2Code.ED05
                strResultat = "Le scellement de la transaction a échoué"


        End Select


        If strResultat Is Nothing Then
            strResultat = System.Enum.GetName(GetType(pain_002_001_02.TransactionRejectReason2Code), cd)
        Else
            strResultat = strResultat + " (" + System.Enum.GetName(GetType(pain_002_001_02.TransactionRejectReason2Code), cd) + ")"
        End If
        Return strResultat

    End Function

    ''' <summary>
    ''' Version 03 individual-transaction status overload. It has the same phrases as the group
    ''' overload, but only for ACCP, ACSP, ACTC, ACWC, PDNG and RJCT; any other value returns only
    ''' its enum name.
    ''' </summary>
    Public Function TransactionGroupCodeToString(ByVal cd As TurboDLL.pain_002_001_03.TransactionIndividualStatus3Code, Optional ByVal strType As String = "Ordre", Optional ByVal blnFeminin As Boolean = False, Optional ByVal blnPluriel As Boolean = False) As String
        Dim strResultat As String = Nothing

        Select Case cd
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACCP
                strResultat = strType & " exécutable" & If(blnPluriel, "s", "")

            Case pain_002_001_03.TransactionIndividualStatus3Code.ACSP
                strResultat = strType & " en cours d'exécution"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTC
                strResultat = strType & " validé" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " techniquement"
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACWC
                strResultat = strType & " accepté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "") & " avec modifications"
            Case pain_002_001_03.TransactionIndividualStatus3Code.PDNG
                strResultat = strType & " en attente" & If(blnPluriel, "s", "") & "/suspens"
            Case pain_002_001_03.TransactionIndividualStatus3Code.RJCT

                strResultat = strType & " rejeté" & If(blnFeminin, "e", "") & If(blnPluriel, "s", "")


        End Select


        ' A code with no phrase falls back to its own name.
        If strResultat Is Nothing Then
            strResultat = System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd)
        Else
            strResultat = strResultat + " (" + System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd) + ")"
        End If
        Return strResultat

    End Function

    ''' <summary>
    ''' Fixed labels with no type word or agreement. For example, RJCT gives "Rejeté (RJCT)" and
    ''' PDNG gives "en attente/suspens (PDNG)".
    ''' </summary>
    Public Function TxGroupCodeToString(ByVal cd As TurboDLL.pain_002_001_03.TransactionIndividualStatus3Code) As String
        Dim strResultat As String = Nothing


        Select Case cd
            Case pain_002_001_03.TransactionIndividualStatus3Code.ACCP

                strResultat = "Exécutable"

            Case pain_002_001_03.TransactionIndividualStatus3Code.ACSP
                strResultat = "En cours d'exécution"

            Case pain_002_001_03.TransactionIndividualStatus3Code.ACTC
                strResultat = "Validé techniquement"

            Case pain_002_001_03.TransactionIndividualStatus3Code.ACWC
                strResultat = "Accepté  avec modifications"

            Case pain_002_001_03.TransactionIndividualStatus3Code.PDNG
                strResultat = "en attente/suspens"

            Case pain_002_001_03.TransactionIndividualStatus3Code.RJCT
                strResultat = "Rejeté"

        End Select


        ' A code with no label falls back to its own name.
        If strResultat Is Nothing Then
            strResultat = System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd)
        Else
            strResultat = strResultat + " (" + System.Enum.GetName(GetType(pain_002_001_03.TransactionIndividualStatus3Code), cd) + ")"
        End If
        Return strResultat

    End Function

    ''' <summary>
    ''' Matches lower-cased substrings of the message name. InStr returns a position, which is 0
    ''' when the text is absent, and that position is used as the condition. The version is tested
    ''' before the variant. For example, "pain.001.001.03.ict" gives the v4 treasury transfer,
    ''' "pain.008.001.02.sbb" gives the inter-company direct debit, and an unmatched name gives "".
    ''' A Nothing argument fails on ToLower.
    ''' </summary>
    Public Function getTypeFichierByMsgNm(ByVal MsgNm As String) As String
        If InStr(MsgNm.ToLower, "pain.001.001.03") Then
            ' "ict" is tested before "xct", so a name containing both is labelled as a treasury
            ' transfer.
            If InStr(MsgNm.ToLower, "ict") Then
                Return "Virement SEPA v4 de trésorerie"
            ElseIf InStr(MsgNm.ToLower, "xct") Then
                Return "Virement international(XML)"
            Else
                Return "Virement SEPA v4"
            End If
        ElseIf InStr(MsgNm.ToLower, "pain.001.001.02") Then
            If InStr(MsgNm.ToLower, "ict") Then
                Return "Virement SEPA de trésorerie"
            Else
                Return "Virement SEPA"
            End If
        ElseIf InStr(MsgNm.ToLower, "pain.008.001.02") Then

            If InStr(MsgNm.ToLower, "sbb") Then
                Return "Prélèvement SEPA Inter-Entreprises"
            Else
                Return "Prélèvement SEPA"
            End If
        End If

        Return ""
    End Function

#End Region

#Region "fill information entete"

    ''' <summary>
    ''' Fills the header from whichever document was loaded. The version 03 path checks each link of
    ''' the initiating-party chain, looks up the bank name from the BIC, and hides each label pair
    ''' whose value is empty. The version 02 path reads the chain directly, so every link must be
    ''' present. It looks up the bank only when the BIC is not empty and otherwise shows the party
    ''' name, and it does not change label visibility.
    ''' </summary>
    Private Sub FillHeader()

        If Not Me.doc213 Is Nothing Then

            Dim strBic As String

            ' Replaces the stamp written by BeforePrint with the same date format followed by the
            ' group header's message id.
            Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm") & " MsgId: " & doc213.CstmrPmtStsRpt.GrpHdr.MsgId
            Me.lblDateEmission_Value.Text = doc213.CstmrPmtStsRpt.GrpHdr.CreDtTm.ToShortDateString

            strBic = ""
            ' Each link is tested in turn, so a missing party, id or organisation leaves the BIC
            ' empty rather than failing.
            If Not Me.doc213.CstmrPmtStsRpt.GrpHdr.InitgPty Is Nothing _
            AndAlso Not Me.doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id Is Nothing _
            AndAlso Not Me.doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId Is Nothing _
            AndAlso Not Me.doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI Is Nothing Then

                strBic = Me.doc213.CstmrPmtStsRpt.GrpHdr.InitgPty.Id.OrgId.BICOrBEI

            End If

            Me.lblBic_Value.Text = strBic

            ' Every "XXX" in the BIC is removed before the lookup; for example, "ABCDFRPPXXX"
            ' becomes "ABCDFRPP". The result is then passed through General.Crypter, and the
            ' lookup compares that value against both the IbanBicCode and UniqueBicCode columns.
            strBic = TurboDLL.General.Crypter(strBic.Replace("XXX", ""))

            ' Single quotes in the value are doubled inside the filter text. The looked-up
            ' InstitutionName goes through CStr and General.DeCrypter before display.
            Me.lblBanque_Value.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "IbanBicCode = '" & strBic.Replace("'", "''") & "' OR UniqueBicCode = '" & strBic.Replace("'", "''") & "'", "", Nothing)))
            ' When no bank name is found, both the caption and the value are blanked and hidden,
            ' so the header shows no empty "Banque :" line.
            If String.IsNullOrEmpty(Me.lblBanque_Value.Text) Then

                Me.lblBanque_Value.Visible = False
                Me.lblBanque.Visible = False

                Me.lblBanque_Value.Text = String.Empty
                Me.lblBanque.Text = String.Empty
            Else
                Me.lblBanque.Text = "Banque :"
                Me.lblBanque_Value.Visible = True
                Me.lblBanque.Visible = True
            End If

            ' Same rule for the BIC: an empty value hides the "Code BIC :" caption as well.
            If String.IsNullOrEmpty(Me.lblBic_Value.Text) Then

                Me.lblBic_Value.Text = String.Empty
                Me.lblBic.Text = String.Empty
                Me.lblBic.Visible = False
                Me.lblBic_Value.Visible = False
            Else
                Me.lblBic.Text = "Code BIC :"
                Me.lblBic.Visible = True
                Me.lblBic_Value.Visible = True
            End If

        ElseIf Not Me.doc212 Is Nothing Then

            Dim strBicCrypte As String

            Me.lblDateEmission_Value.Text = Me.doc212.pain_002_001_02.GrpHdr.CreDtTm.ToShortDateString

            Me.lblBic_Value.Text = Me.doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC


            ' When the BIC is empty, the initiating party's name is shown in the bank field
            ' instead of a looked-up name.
            If Not TurboDLL.General.IsEmpty(Me.doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC, True) Then

                strBicCrypte = TurboDLL.General.Crypter(Me.doc212.pain_002_001_02.GrpHdr.InitgPty.Id.OrgId.BIC.Replace("XXX", ""))
                Me.lblBanque_Value.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "IbanBicCode = '" & strBicCrypte.Replace("'", "''") & "' OR UniqueBicCode = '" & strBicCrypte.Replace("'", "''") & "'", "", Nothing)))
            Else
                ''Sinon Nom Institution

                Me.lblBanque_Value.Text = Me.doc212.pain_002_001_02.GrpHdr.InitgPty.Nm

            End If
        End If
    End Sub

#End Region

#Region "gestion des headers"

    ''' <summary>
    ''' Shows or hides the GroupHeaderInfos band according to blnAfficher.
    ''' </summary>
    Private Sub AfficherHeaders(ByVal blnAfficher As Boolean)
        GroupHeaderInfos.Visible = blnAfficher
    End Sub

    Private Sub DetailTransactions_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

    End Sub

    ''' <summary>
    ''' Reads the current transaction of the current payment entry. The entry index is
    ''' intCompteurRemise minus one, which is valid only after DetailRemise has printed at least
    ''' once. The transaction index is intCompteurStatusRemise minus one, starting at 0 after
    ''' GroupHeader1 sets the counter to 1. From the transaction it builds the reason text, the
    ''' creditor scheme id, the mandate signature date and the mandate reference into local strings.
    ''' </summary>
    Private Sub DetailTx_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        If Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection.Count > 0 Then

            ' The counter runs from 1 to Count. With 2 transactions, counter 1 reads index 0 and
            ' counter 2 reads index 1.
            If Me.intCompteurStatusRemise <= Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(Me.intCompteurRemise - 1).TxInfAndStsCollection.Count Then

                With Me.doc213.CstmrPmtStsRpt.OrgnlPmtInfAndStsCollection(Me.intCompteurRemise - 1).TxInfAndStsCollection(Me.intCompteurStatusRemise - 1)
                    Dim strStr As String = String.Empty

                    For Each rsn As pain_002_001_03.StatusReasonInformation8 In .StsRsnInfCollection
                        ' IIf evaluates both arguments, so rsn.Rsn must not be Nothing. The
                        ' proprietary code is used when Cd is Nothing.
                        Dim strCode As String = IIf(Not rsn.Rsn.Cd Is Nothing, rsn.Rsn.Cd, rsn.Rsn.Prtry)
                        For Each nsn As String In rsn.AddtlInfCollection
                            ' Strips the "NARR " prefix and joins the pieces with spaces. For
                            ' example, one reason with the text "NARR Compte clos" and code AC04
                            ' gives " Compte clos (AC04)" followed by a line break.
                            strStr = Trim(strStr) + " " + Trim(nsn.Replace("NARR ", ""))
                        Next
                        strStr = strStr & " (" & strCode & ")" & vbCrLf
                    Next

                    Dim x As TurboDLL.pain_002_001_03.OriginalTransactionReference13 = .OrgnlTxRef

                    Dim strICS As String = ""
                    Dim strDtSgnature As String = ""
                    Dim strRef As String = ""

                    If Not x.CdtrSchmeId Is Nothing _
                        AndAlso Not x.CdtrSchmeId.Id Is Nothing _
                        AndAlso Not x.CdtrSchmeId.Id.PrvtId Is Nothing _
                        AndAlso x.CdtrSchmeId.Id.PrvtId.OthrCollection.Count > 0 Then

                        ' Only the first Othr entry of the creditor scheme's private id is used.
                        strICS = "ICS: " & x.CdtrSchmeId.Id.PrvtId.OthrCollection(0).Id & " "


                    End If

                    If Not x.MndtRltdInf Is Nothing Then

                        ' The signature date is used only when its Specified flag is set. CStr
                        ' formats it with the current culture.
                        If x.MndtRltdInf.objDtOfSgntrSpecified Then
                            strDtSgnature = "signé le  " & CStr(x.MndtRltdInf.DtOfSgntr)
                        End If

                        If x.MndtRltdInf.objMndtId <> "" Then
                            strRef = "Réf. Unique Mandat  " & (x.MndtRltdInf.MndtId)
                        End If

                    End If

                    x = Nothing

                End With

            End If

            ' Increments after every print, including prints beyond the last transaction, so the
            ' next print reads the following index.
            Me.intCompteurStatusRemise += 1

        End If

    End Sub

    ''' <summary>
    ''' Restarts the transaction position at 1 each time this header prints, so DetailTx reads index
    ''' 0 first.
    ''' </summary>
    Private Sub GroupHeader1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        Me.intCompteurStatusRemise = 1
    End Sub

#End Region

    ''' <summary>
    ''' Counts the characters after the first separator, testing for a comma before a dot. For
    ''' example, "12,345" gives 3 and "1.5" gives 1. A value with neither separator reaches End
    ''' Function and returns the Integer default, 0.
    ''' </summary>
    Private Function GetNbDecimales(ByVal Montant As String) As Integer
        If InStr(Montant, ",") Then
            Return Montant.Split(",")(1).Length
        ElseIf InStr(Montant, ".") Then
            Return Montant.Split(".")(1).Length
        End If
    End Function


End Class
