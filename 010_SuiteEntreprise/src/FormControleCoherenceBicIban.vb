' Checks, for SEPA credit-transfer beneficiaries, direct-debit recipients and company accounts,
' that the stored BIC agrees with the BIC looked up from the bank code inside each IBAN. The check
' button loads the ticked tables and starts a ThreadControl scan on a background thread.
' TimerControl_Tick polls that scan, copies its growing error list into the results grid under a
' shared lock, and takes its shared-bank map when the thread ends. The correction handlers turn
' result rows into SQL statements per module, run them as transactions, and then start a fresh
' check. The export writes the rows flagged as obsolete bank codes to a semicolon-separated CSV
' file.
Imports System.Text
Imports System.IO
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports SuiteEntreprise.Pivot.PivotGeneral

''' <summary>
''' Results, correction bookkeeping and the worker thread all live on this form instance, so a
''' re-check reuses the correction hashtables below.
''' </summary>
Public Class FormControleCoherenceBicIban

    ''' <summary>
    ''' Rows to scan for each module; each is set to Nothing before a check and only loaded when its
    ''' box is ticked, so an unticked module is skipped by the scan.
    ''' </summary>
    Dim dtBenefSCT As DataTable
    Dim dtDestSDD As DataTable
    Dim dtDomSoc As DataTable
    ''' <summary>
    ''' Background scan thread; TimerControl_Tick uses IsAlive to tell a running scan from a
    ''' finished one.
    ''' </summary>
    Dim threadManager As Threading.Thread
    ''' <summary>
    ''' Scanner whose lstErreur and intNbDone the timer reads while the thread writes them.
    ''' </summary>
    Dim threadControlcls As ThreadControl
    ''' <summary>
    ''' Rebuilt empty at each check; the timer appends rows to it from index Rows.Count onward, so
    ''' each scan error is copied once.
    ''' </summary>
    Dim dtResultats As DataTable
    ''' <summary>
    ''' Rows with a real BIC proposal, as opposed to empty proposals or "Code banque" labels; reset
    ''' only when a check starts and lowered by the correction handlers.
    ''' </summary>
    Dim intNbCorrectible As Integer = 0
    ''' <summary>
    ''' Error id to List(Of BuddyBrock), taken from the scanner only when its thread has ended.
    ''' </summary>
    Dim htBuddyBrock As New Hashtable
    ''' <summary>
    ''' Domiciliation code (DOX) to the BIC already applied to it by CorrectionSCT; nothing in this
    ''' form clears it, so it spans every correction made while the form is open.
    ''' </summary>
    Dim htIdBanqueCorrigeSCT As New Hashtable
    ''' <summary>
    ''' Bank code cut from the IBAN to the ID_BANQUE of the bank row CorrectionSCT inserted for it,
    ''' so later rows with the same code reuse that bank.
    ''' </summary>
    Dim htIbanSCTcorrige As New Hashtable
    ''' <summary>
    ''' SDD counterparts of the two SCT tables above, filled by CorrectionSDD.
    ''' </summary>
    Dim htIdBanqueCorrigeSDD As New Hashtable
    Dim htIbanSDDcorrige As New Hashtable
    ''' <summary>
    ''' Module list passed by the caller; Nothing ticks every box and leaves the company box
    ''' disabled.
    ''' </summary>
    Private strModules As String = Nothing

    ''' <summary>
    ''' Sets the icons and logos, translates the controls, then keeps the module list for the Load
    ''' handler.
    ''' </summary>
    Public Sub New(Optional ByVal strModulesPP As String = Nothing)

        ' Cette méthode est required par le Concepteur Windows Form.
        InitializeComponent()

        ' Déclaré icône de la form
        Me.Icon = IconeSuiteEntreprise

        'Déclaration du Logo de la SE
        Me.Logo.Image = LogoSuiteEntreprise
        If gblnAfficherLogoTurbo = True Then imgLogoTurbo.Visible = True Else imgLogoTurbo.Visible = False
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = LogoTurbo
        GeneralRechercherControlATraduire(Me)

        strModules = strModulesPP
        'A partir de la, y ajouter tout code ajoutant à l'initialisation.
    End Sub

    ''' <summary>
    ''' One inconsistency found by the scan. intIndice is unique across all three modules and keys
    ''' htBuddyBrock. strBicCorrectif holds either the proposed BIC or a "Code banque ..." label.
    ''' For company rows the slots shift: strID1 holds SOC_CODE, strBQ_ID holds DOS_CODE, strDOX is
    ''' Nothing, and an obsolete-code label sits in strBic with an empty proposal.
    ''' </summary>
    Private Structure ErreurCoherence
        Dim intIndice As Integer
        Dim strDenomination As String
        Dim strID1 As String
        Dim strBQ_ID As String
        Dim strDOX As String
        Dim strModule As String
        Dim strIban As String
        Dim strBic As String
        Dim strBicCorrectif As String
        Dim strBanqueNom As String
        Dim intTailleCodeBanque As Integer

        Public Sub New(ByVal intIndicePP As Integer, ByVal strDenominationPP As String, ByVal strID1PP As String, _
                            ByVal strBQ_IDPP As String, ByVal strDOXPP As String, ByVal strModulePP As String, ByVal strIbanPP As String, ByVal strBicPP As String, _
                            ByVal strBicCorrectifPP As String, ByVal strBanqueNomPP As String, ByVal intTailleCodeBanquePP As Integer)
            intIndice = intIndicePP
            strDenomination = strDenominationPP
            strID1 = strID1PP
            strBQ_ID = strBQ_IDPP
            strModule = strModulePP
            strIban = strIbanPP
            strBic = strBicPP
            strBicCorrectif = strBicCorrectifPP
            strBanqueNom = strBanqueNomPP
            strDOX = strDOXPP
            intTailleCodeBanque = intTailleCodeBanquePP
        End Sub

    End Structure

    ''' <summary>
    ''' Another domiciliation that points at the same BANQUE row as a flagged one. strUniqueIdBanque
    ''' holds the bank code of the flagged IBAN, and strIdDomiciliation holds the other
    ''' domiciliation's code.
    ''' </summary>
    Structure BuddyBrock
        Dim strUniqueIdBanque As String
        Dim strIdDomiciliation As String

        Public Sub New(ByVal strUIdBanque As String, ByVal strIdDom As String)
            strUniqueIdBanque = strUIdBanque
            strIdDomiciliation = strIdDom
        End Sub
    End Structure

    ''' <summary>
    ''' Runs on the worker thread. intNbDone counts every row visited, whether or not it is flagged,
    ''' so it can drive the progress bar. Every lstErreur access here and in the timer locks
    ''' lstErreur itself.
    ''' </summary>
    Private Class ThreadControl

        Dim dtBenefSCT As DataTable
        Dim dtDestSDD As DataTable
        Dim dtDomSoc As DataTable
        Public intNbDone As Integer = 0
        Public lstErreur As New List(Of ErreurCoherence)
        Public htBuddyBrock As New Hashtable

        Public Sub New(ByRef dtBenefSCTPP As DataTable, ByRef dtDestSDDPP As DataTable, dtDomSocPP As DataTable)
            dtBenefSCT = dtBenefSCTPP
            dtDestSDD = dtDestSDDPP
            dtDomSoc = dtDomSocPP
        End Sub
        ''' <summary>
        ''' The lock keeps an Add from running while TimerControl_Tick counts and indexes the list.
        ''' </summary>
        Private Sub AjouterErreur(ByVal erreur As ErreurCoherence)
            SyncLock lstErreur
                lstErreur.Add(erreur)
            End SyncLock
        End Sub
        ''' <summary>
        ''' Scans SCT, then SDD, then company rows. The two global flags are raised for the whole
        ''' scan and lowered at the end. intIdReference grows by one per error added, and a buddy
        ''' list is stored under the id of the error just added, before the increment.
        ''' </summary>
        Public Sub ThreadLoop()
            gblnModeSansAcces = True
            gblnAllBanque = True
            Dim intIdReference As Integer = 0
            If Not dtBenefSCT Is Nothing Then
                For Each dr As DataRow In dtBenefSCT.Rows
                    Dim strIban As String = dr("DOB_IBAN").ToString()
                    Dim blnDejaInseree As Boolean = False

                    ' intF starts at -1 and goes to GetTailleCodeBanque with the country code; its
                    ' value after the call sets the start of the bank code for non-French IBANs.
                    Dim intF As Integer = -1
                    Dim intTailleCodeBanque As Integer = 0
                    ' Blank or two-character IBANs keep a size of 0; the lookup needs the country
                    ' prefix.
                    If strIban.Trim.Length > 2 Then intTailleCodeBanque = GetTailleCodeBanque(strIban.Substring(0, 2), intF)
                    ' An IBAN no longer than the bank-code size is skipped but still counted as
                    ' done.
                    If strIban.Trim.Length > intTailleCodeBanque Then

                        Dim strCodeComplet As String = String.Empty
                        ' Outside France, a positive intF is lowered by one to a zero-based offset
                        ' and anything else becomes 0. For example, intF 5 and size 5 read
                        ' characters 4 to 8.
                        If Not strIban.Substring(0, 2).ToUpper() = "FR" Then
                            If intF > 0 Then
                                intF -= 1
                            Else
                                intF = 0
                            End If

                            strCodeComplet = strIban.Substring(intF, intTailleCodeBanque)
                        Else
                            ' A non-empty message from the French IBAN check is reported as an
                            ' obsolete bank code. blnDejaInseree then stops the same row from also
                            ' being reported as a BIC mismatch.
                            Dim strControle As String = GeneralControlerValiditeIBAN(strIban)
                            If Not strControle = "" Then
                                AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("BENEF_RS"), , True), TransformeCStr(dr("BENEFICIAIRE.ID_BENEF"), , True), TransformeCStr(dr("BANQUE.ID_BANQUE"), , True), TransformeCStr(dr("DOB_CODE"), , True), "SCT", TransformeCStr(dr("DOB_IBAN"), , True), TransformeCStr(dr("BQE_BIC"), , True), "Code banque Obsolète", TransformeCStr(dr("BQE_NOM"), , True), intTailleCodeBanque))
                                intIdReference += 1
                                blnDejaInseree = True
                            End If
                            ' French bank code: the size characters after the country code and
                            ' check digits, e.g. "12345" from "FR7612345…" with size 5.
                            strCodeComplet = strIban.Substring(4, intTailleCodeBanque)
                        End If
                        ' Both lookup variants are decrypted. The True variant is also the BIC
                        ' proposed as the correction.
                        Dim strBicIban As String = SEPARecupererIBAN_BIC_CODE(strCodeComplet, strIban.Substring(0, 2), False)
                        Dim strBicIbanNonObfusque As String = SEPARecupererIBAN_BIC_CODE(strCodeComplet, strIban.Substring(0, 2), True)
                        Dim strBicBanque As String = DeCrypter(strBicIbanNonObfusque)
                        Dim strBicBanqueObfusque As String = DeCrypter(strBicIban)
                        ' The row is only flagged when the stored BQE_BIC differs from both
                        ' lookups and also from the False variant with "XXX" appended, so an
                        ' 8-character result matches a stored 11-character BIC ending in XXX.
                        If strBicBanque <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso strBicBanqueObfusque <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso strBicBanqueObfusque & "XXX" <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso Not blnDejaInseree Then
                            AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("BENEF_RS"), , True), TransformeCStr(dr("BENEFICIAIRE.ID_BENEF"), , True), TransformeCStr(dr("BANQUE.ID_BANQUE"), , True), TransformeCStr(dr("DOB_CODE"), , True), "SCT", TransformeCStr(dr("DOB_IBAN"), , True), TransformeCStr(dr("BQE_BIC"), , True), strBicBanque, TransformeCStr(dr("BQE_NOM"), , True), intTailleCodeBanque))
                            ' Rescans the whole table for other domiciliations (different
                            ' DOB_CODE) that share this BANQUE.ID_BANQUE. Correcting that bank
                            ' row's BIC would change those rows too, and CorrectionSCT uses this
                            ' list to decide whether to create a separate bank instead.
                            Dim lstBuddyBrock As New List(Of BuddyBrock)
                            For Each drBenef2 As DataRow In dtBenefSCT.Rows

                                Dim strIban2 As String = drBenef2("DOB_IBAN").ToString()
                                Dim strTaille As String = GetTailleCodeBanque(strIban.Substring(0, 2), 5)
                                Dim strCodePartage As String = strIban.Substring(4, intTailleCodeBanque)

                                If TransformeCStr(dr("BANQUE.ID_BANQUE"), , True) = TransformeCStr(drBenef2("BANQUE.ID_BANQUE"), , True) AndAlso TransformeCStr(dr("DOB_CODE"), , True) <> TransformeCStr(drBenef2("DOB_CODE"), , True) Then
                                    lstBuddyBrock.Add(New BuddyBrock(strCodePartage, TransformeCStr(drBenef2("DOB_CODE"), , True)))
                                End If

                            Next

                            ' Only non-empty lists are stored, so a missing key later means the
                            ' bank row is not shared.
                            If lstBuddyBrock.Count > 0 Then
                                htBuddyBrock.Add(intIdReference, lstBuddyBrock)
                            End If

                            intIdReference += 1
                        End If
                    End If
                    ' One per row, matching the SCT share of the progress-bar maximum.
                    intNbDone += 1
                Next
            End If

            ' The SDD pass differs from the SCT one: the bank code always starts at offset 4, its
            ' size comes from GetTailleCodeBanque(country, 5), and only French IBANs get the
            ' validity check.
            If Not dtDestSDD Is Nothing Then
                For Each dr As DataRow In dtDestSDD.Rows

                    Dim strIban As String = dr("DOD_IBAN").ToString()
                    ' IBANs of two characters or fewer get size 0 and still go through the length
                    ' test below.
                    Dim intTailleCodeBanque As String = If(strIban.Trim.Length > 2, GetTailleCodeBanque(strIban.Substring(0, 2), 5), 0)
                    Dim strCodeComplet As String
                    Dim blnDejaInserree As Boolean = False
                    If strIban.Trim.Length > intTailleCodeBanque Then
                        strCodeComplet = strIban.Substring(4, intTailleCodeBanque)
                        If strIban.Substring(0, 2).Equals("FR") Then
                            Dim strControle As String = GeneralControlerValiditeIBAN(strIban)
                            If Not strControle = "" Then
                                AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("DEST_RS"), , True), TransformeCStr(dr("DESTINATAIRE.ID_DEST"), , True), TransformeCStr(dr("BANQUE.ID_BANQUE"), , True), TransformeCStr(dr("DOD_CODE"), , True), "SDD", TransformeCStr(dr("DOD_IBAN"), , True), TransformeCStr(dr("BQE_BIC"), , True), "Code banque Obsolète", TransformeCStr(dr("BQE_NOM"), , True), intTailleCodeBanque))
                                intIdReference += 1
                                blnDejaInserree = True
                            End If
                        End If
                        Dim strBicIban As String = SEPARecupererIBAN_BIC_CODE(strCodeComplet, strIban.Substring(0, 2), False)
                        Dim strBicIbanNonObfusque As String = SEPARecupererIBAN_BIC_CODE(strCodeComplet, strIban.Substring(0, 2), True)
                        Dim strBicBanque As String = DeCrypter(strBicIbanNonObfusque)

                        Dim strBicBanqueObfusque As String = DeCrypter(strBicIban)
                        ' Same three-way comparison and buddy collection as the SCT pass, over
                        ' DOD_CODE and the recipients table.
                        If strBicBanque <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso strBicBanqueObfusque <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso strBicBanqueObfusque & "XXX" <> TransformeCStr(dr("BQE_BIC"), , True) AndAlso Not blnDejaInserree Then
                            AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("DEST_RS"), , True), TransformeCStr(dr("DESTINATAIRE.ID_DEST"), , True), TransformeCStr(dr("BANQUE.ID_BANQUE"), , True), TransformeCStr(dr("DOD_CODE"), , True), "SDD", TransformeCStr(dr("DOD_IBAN"), , True), TransformeCStr(dr("BQE_BIC"), , True), strBicBanque, TransformeCStr(dr("BQE_NOM"), , True), intTailleCodeBanque))
                            Dim lstBuddyBrock As New List(Of BuddyBrock)
                            For Each drBenef2 As DataRow In dtDestSDD.Rows
                                Dim strIban2 As String = drBenef2("DOD_IBAN").ToString()
                                Dim strTaille As String = GetTailleCodeBanque(strIban.Substring(0, 2), 5)
                                Dim strCodePartage As String = strIban.Substring(4, intTailleCodeBanque)

                                If TransformeCStr(dr("BANQUE.ID_BANQUE"), , True) = TransformeCStr(drBenef2("BANQUE.ID_BANQUE"), , True) AndAlso TransformeCStr(dr("DOD_CODE"), , True) <> TransformeCStr(drBenef2("DOD_CODE"), , True) Then
                                    lstBuddyBrock.Add(New BuddyBrock(strCodePartage, TransformeCStr(drBenef2("DOD_CODE"), , True)))
                                End If

                            Next

                            If lstBuddyBrock.Count > 0 Then
                                htBuddyBrock.Add(intIdReference, lstBuddyBrock)
                            End If
                            intIdReference += 1
                        End If
                    End If
                    intNbDone += 1
                Next
            End If
            ' Company accounts are only skipped when the IBAN is blank. They have no bank table or
            ' buddies, so only the BIC stored in DOS_BIC is compared.
            If Not dtDomSoc Is Nothing Then
                For Each dr As DataRow In dtDomSoc.Rows

                    Dim strIban As String = dr("DOS_IBAN").ToString()
                    Dim blnDejaInserree As Boolean = False
                    Dim intTailleCodeBanque As String
                    If Not strIban.Trim.Length = 0 Then
                        intTailleCodeBanque = GetTailleCodeBanque(strIban.Substring(0, 2), 5)

                        Dim strCodeComplet As String = strIban.Substring(4, intTailleCodeBanque)
                        If strIban.Substring(0, 2).Equals("FR") Then
                            Dim strControle As String = GeneralControlerValiditeIBAN(strIban)
                            If Not strControle = "" Then
                                ' The message prefix picks the label. "Le code banque" gives
                                ' obsolete and "Attention" gives soon obsolete. Any other message
                                ' adds nothing and lets the BIC comparison below run.
                                If strControle.ToString.StartsWith("Le code banque") Then
                                    AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("SOC_NOM"), , True) & " : " & TransformeCStr(dr("DOS_INTITULE"), , True), TransformeCStr(dr("SOCIETE.SOC_CODE"), , True), TransformeCStr(dr("DOS_CODE"), , True), Nothing, "SOC", TransformeCStr(dr("DOS_IBAN"), , True), "Code banque Obsolète", "", "", intTailleCodeBanque))
                                    intIdReference += 1
                                    blnDejaInserree = True
                                ElseIf strControle.ToString.StartsWith("Attention") Then
                                    AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("SOC_NOM"), , True) & " : " & TransformeCStr(dr("DOS_INTITULE"), , True), TransformeCStr(dr("SOCIETE.SOC_CODE"), , True), TransformeCStr(dr("DOS_CODE"), , True), Nothing, "SOC", TransformeCStr(dr("DOS_IBAN"), , True), "Code banque bientôt Obsolète", "", "", intTailleCodeBanque))
                                    intIdReference += 1
                                    blnDejaInserree = True
                                End If
                            End If
                        End If

                        'C'est une societé
                        Dim strBicCodeBanqueNoOfuscation As String = SEPARecupererIBAN_BIC_CODE(strCodeComplet, strIban.Substring(0, 2), True)
                        ' Only the True lookup is compared here, with no XXX allowance. A mismatch
                        ' proposes that lookup as the new DOS_BIC.
                        Dim strBicCodeBanque As String = DeCrypter(strBicCodeBanqueNoOfuscation)
                        If strBicCodeBanque <> TransformeCStr(dr("DOS_BIC"), , True) AndAlso Not blnDejaInserree Then
                            AjouterErreur(New ErreurCoherence(intIdReference, TransformeCStr(dr("SOC_NOM"), , True) & " : " & TransformeCStr(dr("DOS_INTITULE"), , True), TransformeCStr(dr("SOCIETE.SOC_CODE"), , True), TransformeCStr(dr("DOS_CODE"), , True), Nothing, "SOC", TransformeCStr(dr("DOS_IBAN"), , True), TransformeCStr(dr("DOS_BIC"), , True), strBicCodeBanque, "", intTailleCodeBanque))
                            intIdReference += 1
                        End If
                    End If
                    intNbDone += 1

                Next
            End If
            ' Reached only when the scan finishes without an exception.
            gblnModeSansAcces = False
            gblnAllBanque = False

        End Sub



    End Class

    ''' <summary>
    ''' The SCT and SDD boxes follow the licence flags. A module list ticks only the boxes whose
    ''' code it contains, e.g. "SCT;SOC" leaves SDD unticked.
    ''' </summary>
    Private Sub FormControleCoherenceBicIban_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CheckEditSCT.Enabled = AccesModule.NumeroSerie.SEPACreditTransfert
        CheckEditSDD.Enabled = AccesModule.NumeroSerie.SEPADebitDirect
        CheckEditSoc.Enabled = strModules IsNot Nothing
        CheckEditSCT.Checked = strModules Is Nothing OrElse strModules.Contains("SCT")
        CheckEditSDD.Checked = strModules Is Nothing OrElse strModules.Contains("SDD")
        CheckEditSoc.Checked = strModules Is Nothing OrElse strModules.Contains("SOC")

    End Sub

    ''' <summary>
    ''' Shared by the three boxes, so the check button stays usable while at least one is ticked.
    ''' </summary>
    Private Sub CheckEditSDD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEditSDD.CheckedChanged, CheckEditSCT.CheckedChanged, CheckEditSoc.CheckedChanged

        SimpleButtonContrôler.Enabled = CheckEditSCT.Checked OrElse CheckEditSDD.Checked OrElse CheckEditSoc.Checked

    End Sub

    ''' <summary>
    ''' HelpRequested is also handled by FormAjoutModifProfils_HelpRequested, so the main form's
    ''' help handler is called from both.
    ''' </summary>
    Private Sub FormReleveControlCoherence_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' While the scan runs, the progress, the counts and any new errors are copied inside the list
    ''' lock; exceptions are ignored and the next tick retries. Once the thread has ended, the UI is
    ''' restored, the remaining errors are drained and the buddy map is taken.
    ''' </summary>
    Private Sub TimerControl_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerControl.Tick
        If threadManager.IsAlive Then
            Try
                ' The lock blocks AjouterErreur for the whole copy. Exit Sub inside SyncLock still
                ' releases it.
                SyncLock threadControlcls.lstErreur
                ProgressBarControl.Value = threadControlcls.intNbDone
                lblAvertissement.Visible = (threadControlcls.intNbDone = 0)
                lblInfoErreur.Text = threadControlcls.lstErreur.Count & If(threadControlcls.lstErreur.Count > 1, " incohérences", " incohérence")

                If threadControlcls.lstErreur.Count = 0 Then Exit Sub
                ' Starts after the rows already copied. For example, with 3 rows shown and 5
                ' errors, only indices 3 and 4 are added.
                For i As Integer = dtResultats.Rows.Count To threadControlcls.lstErreur.Count - 1
                    Dim dr As DataRow = dtResultats.NewRow()
                    dr("ID") = threadControlcls.lstErreur(i).intIndice
                    dr("MODULE") = threadControlcls.lstErreur(i).strModule
                    dr("INTITULE") = threadControlcls.lstErreur(i).strDenomination
                    dr("ID1") = threadControlcls.lstErreur(i).strID1
                    dr("BQ_ID") = threadControlcls.lstErreur(i).strBQ_ID
                    dr("DOX") = threadControlcls.lstErreur(i).strDOX
                    dr("IBAN") = threadControlcls.lstErreur(i).strIban
                    dr("BIC") = threadControlcls.lstErreur(i).strBic
                    dr("BQE_NOM") = threadControlcls.lstErreur(i).strBanqueNom
                    dr("BIC_CORRECTIF") = threadControlcls.lstErreur(i).strBicCorrectif
                    dr("TAILLE_CODE_BANQUE") = threadControlcls.lstErreur(i).intTailleCodeBanque

                    ' A row counts as correctible when its proposal is non-empty and holds no
                    ' "Code banque" label.
                    If dr("BIC_CORRECTIF").ToString <> "" AndAlso Not dr("BIC_CORRECTIF").ToString.Contains("Code banque") Then
                        intNbCorrectible += 1
                    End If

                    dtResultats.Rows.Add(dr)
                Next

                ' The count accumulates across ticks because intNbCorrectible is only reset when a
                ' check starts.
                lblInfoErreur.Text &= " dont " & intNbCorrectible & If(intNbCorrectible > 1, " correctibles", " correctible")
                GridViewResultats.RefreshData()
                End SyncLock
            Catch ex As Exception
            End Try
        Else
            ' From here on the thread has ended, so the list no longer grows and is read without
            ' the lock.
            lblAvertissement.Visible = False
            ProgressBarControl.Visible = False
            SimpleButtonContrôler.Enabled = True
            TimerControl.Stop()
            TimerControl.Enabled = False
            lblInfoErreur.Visible = True
            GridControlResultats.Visible = True
            ProgressBarControl.Value = 0
            lblRes.Visible = True

            lblInfoErreur.Text = threadControlcls.lstErreur.Count & If(threadControlcls.lstErreur.Count > 1, " incohérences", " incohérence")
            SimpleButtonCorrectAll.Enabled = True

            If threadControlcls.lstErreur.Count = 0 Then Exit Sub
            For i As Integer = dtResultats.Rows.Count To threadControlcls.lstErreur.Count - 1
                Dim dr As DataRow = dtResultats.NewRow()
                dr("ID") = threadControlcls.lstErreur(i).intIndice
                dr("MODULE") = threadControlcls.lstErreur(i).strModule
                dr("INTITULE") = threadControlcls.lstErreur(i).strDenomination
                dr("ID1") = threadControlcls.lstErreur(i).strID1
                dr("BQ_ID") = threadControlcls.lstErreur(i).strBQ_ID
                dr("DOX") = threadControlcls.lstErreur(i).strDOX
                dr("IBAN") = threadControlcls.lstErreur(i).strIban
                dr("BIC") = threadControlcls.lstErreur(i).strBic
                dr("BQE_NOM") = threadControlcls.lstErreur(i).strBanqueNom
                dr("BIC_CORRECTIF") = threadControlcls.lstErreur(i).strBicCorrectif
                dr("TAILLE_CODE_BANQUE") = threadControlcls.lstErreur(i).intTailleCodeBanque

                If dr("BIC_CORRECTIF").ToString <> "" AndAlso Not dr("BIC_CORRECTIF").ToString.Contains("Code banque") Then
                    intNbCorrectible += 1
                End If

                dtResultats.Rows.Add(dr)
            Next

            ' The buddy map is only taken once the scan is complete, so the corrections never see
            ' a partial map.
            htBuddyBrock = threadControlcls.htBuddyBrock
            lblInfoErreur.Text &= " dont " & intNbCorrectible & If(intNbCorrectible > 1, " correctibles", " correctible")
            GridViewResultats.RefreshData()
            SimpleButtonContrôler.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the check on the boxes ticked (SEPA beneficiaries, direct-debit recipients, company
    ''' accounts): the results table starts empty and is shown in the grid, the tables are read,
    ''' and the scan goes on in a worker thread that TimerControl_Tick follows until it ends. The
    ''' corrections call it again to show what is left.
    ''' </summary>
    Private Sub SimpleButtonContrôler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonContrôler.Click
        SimpleButtonContrôler.Enabled = False
        SimpleButtonCorrectAll.Enabled = False
        GridControlResultats.Visible = False
        lblRes.Visible = False
        lblInfoErreur.Visible = False
        ' Counter and results table restart together, so the correctible count matches the rows
        ' the new scan brings.
        intNbCorrectible = 0

        ' Column names must match those written by TimerControl_Tick and read by the correction
        ' and export code.
        dtResultats = New DataTable
        dtResultats.Columns.Add("ID", GetType(Integer))
        For Each strColonne As String In New String() {"MODULE", "INTITULE", "ID1", "BQ_ID", "DOX", "IBAN", "BIC", "BQE_NOM", "BIC_CORRECTIF"}
            dtResultats.Columns.Add(strColonne, GetType(String))
        Next
        dtResultats.Columns.Add("TAILLE_CODE_BANQUE", GetType(Integer))
        GridControlResultats.DataSource = dtResultats

        ' Clearing first means a module unticked since the last check is not rescanned with its
        ' old rows.
        dtBenefSCT = Nothing
        dtDestSDD = Nothing
        dtDomSoc = Nothing
        If CheckEditSCT.Checked Then LoadBenefSCT()
        If CheckEditSDD.Checked Then LoadDestSDD()
        If CheckEditSoc.Checked Then LoadCompte()

        ' Must follow the loads, since the maximum is the sum of their row counts.
        SetProgressBar()
        lblAvertissement.Visible = True
        ' A new scanner per check starts with an empty error list and empty buddy map.
        threadControlcls = New ThreadControl(dtBenefSCT, dtDestSDD, dtDomSoc)
        threadManager = New Threading.Thread(AddressOf threadControlcls.ThreadLoop)
        ' A background thread does not keep the process alive if the application closes during a
        ' scan.
        threadManager.IsBackground = True
        threadManager.Start()
        TimerControl.Enabled = True
        TimerControl.Start()
    End Sub

    ''' <summary>
    ''' Corrects the focused row only, then runs a full check again, which rebuilds the grid.
    ''' </summary>
    Private Sub RepositoryItemButtonEditCorrection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemButtonEditCorrection.Click
        Dim dr As DataRow = GridViewResultats.GetFocusedDataRow
        If dr Is Nothing Then Exit Sub
        Dim lstRequeteSct As New List(Of String)
        Dim lstRequeteSdd As New List(Of String)
        Dim intIdBanqueSdd As Integer = 0
        Dim intIdBanqueSct As Integer = 0

        ' The next bank id is probed by inserting a dummy bank, reading the highest ID_BANQUE and
        ' adding one, then deleting the dummy. For example, if the dummy gets 41, 42 is used as
        ' the id of the next bank CorrectionSCT inserts.
        If AccesModule.NumeroSerie.SEPACreditTransfert Then
            ExecuterRequete("INSERT INTO BANQUE  (BQE_NOM,BQE_BIC) VALUES ('TEST','TEST')", ListeModule.ModuleSEPACreditTransfert.BDD, True)
            intIdBanqueSct = TransformeCInt(RecupererDonneeChamp(ListeModule.ModuleSEPACreditTransfert.BDD, "BANQUE", "ID_BANQUE", , "ID_BANQUE DESC")) + 1
            ExecuterRequete("DELETE FROM BANQUE WHERE  BQE_NOM='TEST' AND BQE_BIC = 'TEST'", ListeModule.ModuleSEPACreditTransfert.BDD, True)
        End If

        If AccesModule.NumeroSerie.SEPADebitDirect Then
            ExecuterRequete("INSERT INTO BANQUE  (BQE_NOM,BQE_BIC) VALUES ('TEST','TEST')", ListeModule.ModuleSEPADebitDirect.BDD, True)
            intIdBanqueSdd = TransformeCInt(RecupererDonneeChamp(ListeModule.ModuleSEPADebitDirect.BDD, "BANQUE", "ID_BANQUE", , "ID_BANQUE DESC")) + 1
            ExecuterRequete("DELETE FROM BANQUE WHERE  BQE_NOM='TEST' AND BQE_BIC = 'TEST'", ListeModule.ModuleSEPADebitDirect.BDD, True)
        End If

        ' SCT and SDD statements run as one transaction on their own database. A company row needs
        ' a single update, because its BQ_ID slot holds DOS_CODE.
        Dim strModule As String = TransformeCStr(dr("MODULE"))
        If strModule = "SCT" Then
            CorrectionSCT(lstRequeteSct, intIdBanqueSct, dr)
            ExecuterTransaction(lstRequeteSct.ToArray(), ListeModule.ModuleSEPACreditTransfert.BDD)
        ElseIf strModule = "SDD" Then
            CorrectionSDD(lstRequeteSdd, intIdBanqueSdd, dr)
            ExecuterTransaction(lstRequeteSdd.ToArray(), ListeModule.ModuleSEPADebitDirect.BDD)
        ElseIf strModule = "SOC" Then
            Dim requete As String = "UPDATE DOMICILIATION_SOCIETE SET DOS_BIC = '" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "' " & " WHERE DOS_CODE = " & TransformeCStr(dr("BQ_ID"))
            ExecuterRequete(requete, ListeModule.ModuleSociete.BDD, True)
        End If

        ' The label is updated immediately, although the check started below replaces the rows and
        ' counts.
        dtResultats.Rows.Remove(dr)
        intNbCorrectible -= 1
        lblInfoErreur.Text = dtResultats.Rows.Count & " " & Traduire("incohérence(s)") & " " & Traduire("dont") & " " & intNbCorrectible & " " & Traduire("correctible(s)")
        SimpleButtonContrôler_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Gathers the statements for every correctible row first, then runs one transaction per
    ''' module. Each id returned by a correction is passed to the next call, so inserted banks get
    ''' consecutive ids.
    ''' </summary>
    Private Sub SimpleButtonCorrectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCorrectAll.Click
        Dim intNbChanged As String = 0
        Dim lstRequeteSct As New List(Of String)
        Dim lstRequeteSdd As New List(Of String)
        Dim lstRequeteSoc As New List(Of String)
        Dim intLastIdBanqueSdd As Integer = 0
        Dim intLastIdBanqueSct As Integer = 0

        ' Same dummy insert and delete probe as the single-row correction, done once before the
        ' loop.
        If AccesModule.NumeroSerie.SEPACreditTransfert Then
            ExecuterRequete("INSERT INTO BANQUE  (BQE_NOM,BQE_BIC) VALUES ('TEST','TEST')", ListeModule.ModuleSEPACreditTransfert.BDD, True)
            intLastIdBanqueSct = TransformeCInt(RecupererDonneeChamp(ListeModule.ModuleSEPACreditTransfert.BDD, "BANQUE", "ID_BANQUE", , "ID_BANQUE DESC")) + 1
            ExecuterRequete("DELETE FROM BANQUE WHERE  BQE_NOM='TEST' AND BQE_BIC = 'TEST'", ListeModule.ModuleSEPACreditTransfert.BDD, True)
        End If

        If AccesModule.NumeroSerie.SEPADebitDirect Then
            ExecuterRequete("INSERT INTO BANQUE  (BQE_NOM,BQE_BIC) VALUES ('TEST','TEST')", ListeModule.ModuleSEPADebitDirect.BDD, True)
            intLastIdBanqueSdd = TransformeCInt(RecupererDonneeChamp(ListeModule.ModuleSEPADebitDirect.BDD, "BANQUE", "ID_BANQUE", , "ID_BANQUE DESC")) + 1
            ExecuterRequete("DELETE FROM BANQUE WHERE  BQE_NOM='TEST' AND BQE_BIC = 'TEST'", ListeModule.ModuleSEPADebitDirect.BDD, True)
        End If

        For Each dr As DataRow In dtResultats.Rows
            ' The same correctible test as the timer, so intNbChanged matches the rows counted
            ' there.
            If dr("BIC_CORRECTIF").ToString.Trim.Length > 0 AndAlso Not dr("BIC_CORRECTIF").ToString.Contains("Code banque") Then
                Dim strModule As String = TransformeCStr(dr("MODULE"))
                If strModule = "SCT" Then
                    intLastIdBanqueSct = CorrectionSCT(lstRequeteSct, intLastIdBanqueSct, dr)
                ElseIf strModule = "SDD" Then
                    intLastIdBanqueSdd = CorrectionSDD(lstRequeteSdd, intLastIdBanqueSdd, dr)
                ElseIf strModule = "SOC" Then
                    Dim requete As String = "UPDATE DOMICILIATION_SOCIETE SET DOS_BIC = '" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "' " & " WHERE DOS_CODE = " & TransformeCStr(dr("BQ_ID"))
                    lstRequeteSoc.Add(requete)
                End If
                intNbChanged += 1
            End If
        Next

        ' The SCT and SDD transactions only run when licensed; the company list always runs, even
        ' when empty.
        intNbCorrectible -= intNbChanged
        If AccesModule.NumeroSerie.SEPACreditTransfert Then ExecuterTransaction(lstRequeteSct.ToArray(), ListeModule.ModuleSEPACreditTransfert.BDD)
        If AccesModule.NumeroSerie.SEPADebitDirect Then ExecuterTransaction(lstRequeteSdd.ToArray(), ListeModule.ModuleSEPADebitDirect.BDD)
        ExecuterTransaction(lstRequeteSoc.ToArray(), ListeModule.ModuleSociete.BDD)

        ' The total is the row count before the new check, which includes rows that could not be
        ' corrected.
        MessageBox.Show(intNbChanged & " " & Traduire("correction(s) sur ") & dtResultats.Rows.Count & " " & Traduire("incohérence(s)"), Traduire("Fin de correction"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        lblInfoErreur.Text = dtResultats.Rows.Count & " " & Traduire("incohérence(s)") & " " & Traduire("dont") & " " & intNbCorrectible & " " & Traduire("correctible(s)")
        SimpleButtonContrôler_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Replaces the module code in group headers with a readable heading.
    ''' </summary>
    Private Sub GridViewResultats_CustomDrawGroupRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridViewResultats.CustomDrawGroupRow

        Dim regInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo = e.Info
        If regInfo.Column.FieldName = "MODULE" Then
            If regInfo.GroupText.Contains("SCT") Then
                regInfo.GroupText = "Virement SEPA :"
            ElseIf regInfo.GroupText.Contains("SDD") Then
                regInfo.GroupText = "Prélèvement SEPA :"
            ElseIf regInfo.GroupText.Contains("SOC") Then
                regInfo.GroupText = "Société :"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The CORRECTION cell shows the working button only when there is a real BIC proposal. Empty
    ''' or "Code banque" proposals get the inactive editor.
    ''' </summary>
    Private Sub GridViewResultats_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridViewResultats.CustomRowCellEdit
        If e.RowHandle >= 0 AndAlso e.Column.FieldName = "CORRECTION" Then
            If GridViewResultats.GetRowCellValue(e.RowHandle, "BIC_CORRECTIF") Is Nothing OrElse GridViewResultats.GetRowCellValue(e.RowHandle, "BIC_CORRECTIF").ToString.Trim = "" Then
                e.RepositoryItem = RepositoryItemButtonEditPasCorrection
            ElseIf GridViewResultats.GetRowCellValue(e.RowHandle, "BIC_CORRECTIF").ToString.StartsWith("Code banque") Then
                e.RepositoryItem = RepositoryItemButtonEditPasCorrection
            Else
                e.RepositoryItem = RepositoryItemButtonEditCorrection
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the help context to CONTROLE_BIC_IBAN before calling the main form's help handler.
    ''' </summary>
    Private Sub FormAjoutModifProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        AideMajParametres(-1, "", "CONTROLE_BIC_IBAN")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Maximum equals the rows the scan will visit, so intNbDone reaches it exactly when the scan
    ''' ends.
    ''' </summary>
    Public Sub SetProgressBar()
        ProgressBarControl.Value = 0
        ProgressBarControl.Maximum = If(dtDestSDD IsNot Nothing, dtDestSDD.Rows.Count, 0) + If(dtBenefSCT IsNot Nothing, dtBenefSCT.Rows.Count, 0) + If(dtDomSoc IsNot Nothing, dtDomSoc.Rows.Count, 0)
        ProgressBarControl.Visible = True
    End Sub

    ''' <summary>
    ''' Joins each recipient domiciliation to its bank. The scan reads columns such as DOD_IBAN,
    ''' BQE_BIC and BANQUE.ID_BANQUE from this result.
    ''' </summary>
    Private Sub LoadDestSDD()
        dtDestSDD = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM DESTINATAIRE,DOMICILIATION_DESTINATAIRE,BANQUE WHERE DOMICILIATION_DESTINATAIRE.ID_BANQUE = BANQUE.ID_BANQUE AND DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST ORDER BY DEST_RS", ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing)
    End Sub


    ''' <summary>
    ''' Beneficiary domiciliations joined to their banks, sorted by name for the scan.
    ''' </summary>
    Private Sub LoadBenefSCT()
        dtBenefSCT = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM BENEFICIAIRE,DOMICILIATION_BENEFICIAIRE, BANQUE WHERE DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE AND BENEFICIAIRE.ID_BENEF = DOMICILIATION_BENEFICIAIRE.ID_BENEF ORDER BY BENEF_RS", ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing)
    End Sub

    ''' <summary>
    ''' Rows with a null IBAN are left out here. Blank but non-null IBANs are skipped by the scan.
    ''' </summary>
    Private Sub LoadCompte()
        dtDomSoc = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM SOCIETE,DOMICILIATION_SOCIETE WHERE SOCIETE.SOC_CODE = DOMICILIATION_SOCIETE.SOC_CODE AND DOS_IBAN IS NOT NULL ORDER BY DOS_INTITULE", ListeModule.ModuleSociete.BDD, True, Nothing)
    End Sub

    ''' <summary>
    ''' Adds the statements for one SDD row to the caller's list and returns the next free bank id.
    ''' A bank row shared with domiciliations not yet corrected is left alone, and a new bank is
    ''' created for this one. Otherwise the bank's BIC is updated in place.
    ''' </summary>
    Private Function CorrectionSDD(ByRef lstRequetesSDD As List(Of String), ByVal intLastIdBanqueSDD As Integer, ByVal dr As DataRow) As Integer
        Dim blnAllreadyInsered As Boolean = False
        Dim lstBuddy As List(Of BuddyBrock)
        ' A missing key means the bank row had no other users at scan time.
        lstBuddy = If(htBuddyBrock.ContainsKey(dr("ID")), DirectCast(htBuddyBrock(dr("ID")), List(Of BuddyBrock)), New List(Of BuddyBrock))
        ' The flag becomes True as soon as one sharer has not been corrected yet.
        For Each b As BuddyBrock In lstBuddy
            If Not htIdBanqueCorrigeSDD.ContainsKey(b.strIdDomiciliation) Then
                blnAllreadyInsered = True
                Exit For
            End If
        Next
        ' Direct path: this domiciliation is not yet corrected and no pending sharer would be
        ' affected.
        If Not htIdBanqueCorrigeSDD.ContainsKey(dr("DOX")) AndAlso Not blnAllreadyInsered Then
            Dim requete As String = "UPDATE BANQUE SET BQE_BIC = '" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "' " & " WHERE ID_BANQUE = " & TransformeCStr(dr("BQ_ID"))
            lstRequetesSDD.Add(requete)
            htIdBanqueCorrigeSDD.Add(dr("DOX"), TransformeCStr(dr("BIC_CORRECTIF")))
        ElseIf blnAllreadyInsered OrElse Not TransformeCStr(htIdBanqueCorrigeSDD(dr("DOX"))) = TransformeCStr(dr("BIC_CORRECTIF")) Then
            ' The bank code is cut the same way the French scan does it: TAILLE_CODE_BANQUE
            ' characters after the four-character prefix.
            Dim strCodeComplet As String = dr("IBAN").ToString.Substring(4, TransformeCInt(dr("TAILLE_CODE_BANQUE")))
            If Not htIbanSDDcorrige.ContainsKey(strCodeComplet) Then
                Dim strNom As String = TransformeCStr(dr("BQE_NOM"))
                ' A name longer than 24 characters after trimming keeps its first 24, then "-" and
                ' the code follow. For example, a 30-character name with a 5-digit code becomes 30
                ' characters.
                If strNom.Trim.Length > 24 Then strNom = strNom.Substring(0, 24)
                strNom &= "-" & strCodeComplet
                Dim requete As String = "INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES ('" & dr("IBAN").ToString.Substring(0, 2).Replace("'", "''") & "','" & strNom.Replace("'", "''") & "','" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "')"
                lstRequetesSDD.Add(requete)
                ' The domiciliation is pointed at the id the insert above is expected to receive.
                requete = "UPDATE DOMICILIATION_DESTINATAIRE SET ID_BANQUE = " & intLastIdBanqueSDD & " WHERE DOD_CODE = " & dr("DOX").ToString
                lstRequetesSDD.Add(requete)
                htIbanSDDcorrige.Add(strCodeComplet, intLastIdBanqueSDD)


                ' Recording the DOX lets its sharers take the direct path later. For example, with
                ' A and B sharing bank 7, A gets a new bank because B is pending, and B then
                ' updates bank 7 itself.
                If blnAllreadyInsered Then
                    htIdBanqueCorrigeSDD.Add(dr("DOX"), TransformeCStr(dr("BIC_CORRECTIF")))
                End If

                intLastIdBanqueSDD += 1
            Else
                ' A bank was already inserted for this code during this form's life, so it is
                ' reused instead of inserting another.
                Dim requete As String = "UPDATE DOMICILIATION_DESTINATAIRE SET ID_BANQUE = " & TransformeCStr(htIbanSDDcorrige(strCodeComplet)) & " WHERE DOD_CODE = " & dr("DOX").ToString
                lstRequetesSDD.Add(requete)
            End If
        End If
        ' Goes up only when a bank row was inserted.
        Return intLastIdBanqueSDD
    End Function

    ''' <summary>
    ''' Same rules as CorrectionSDD, applied to beneficiary domiciliations (DOB_CODE) and the SCT
    ''' hashtables.
    ''' </summary>
    Public Function CorrectionSCT(ByRef lstRequetesSCT As List(Of String), ByVal intLastIdBanqueSCT As Integer, ByVal dr As DataRow) As Integer
        Dim blnAllreadyInsered As Boolean = False
        Dim lstBuddy As List(Of BuddyBrock)
        lstBuddy = If(htBuddyBrock.ContainsKey(dr("ID")), DirectCast(htBuddyBrock(dr("ID")), List(Of BuddyBrock)), New List(Of BuddyBrock))
        For Each b As BuddyBrock In lstBuddy
            If Not htIdBanqueCorrigeSCT.ContainsKey(b.strIdDomiciliation) Then
                blnAllreadyInsered = True
                Exit For
            End If
        Next
        If Not htIdBanqueCorrigeSCT.ContainsKey(dr("DOX")) AndAlso Not blnAllreadyInsered Then
            Dim requete As String = "UPDATE BANQUE SET BQE_BIC = '" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "' " & " WHERE ID_BANQUE = " & TransformeCStr(dr("BQ_ID"))
            lstRequetesSCT.Add(requete)
            htIdBanqueCorrigeSCT.Add(dr("DOX"), TransformeCStr(dr("BIC_CORRECTIF")))
        ElseIf blnAllreadyInsered OrElse Not TransformeCStr(htIdBanqueCorrigeSCT(dr("DOX"))) = TransformeCStr(dr("BIC_CORRECTIF")) Then
            Dim strCodeComplet As String = dr("IBAN").ToString.Substring(4, TransformeCInt(dr("TAILLE_CODE_BANQUE")))
            If Not htIbanSCTcorrige.ContainsKey(strCodeComplet) Then
                Dim strNom As String = TransformeCStr(dr("BQE_NOM"))
                If strNom.Trim.Length > 24 Then strNom = strNom.Substring(0, 24)
                strNom &= "-" & strCodeComplet
                Dim requete As String = "INSERT INTO BANQUE (BQE_CODEPAYS, BQE_NOM, BQE_BIC) VALUES ('" & dr("IBAN").ToString.Substring(0, 2).Replace("'", "''") & "','" & strNom.Replace("'", "''") & "','" & TransformeCStr(dr("BIC_CORRECTIF")).Replace("'", "''") & "')"
                lstRequetesSCT.Add(requete)
                requete = "UPDATE DOMICILIATION_BENEFICIAIRE SET ID_BANQUE = " & intLastIdBanqueSCT & " WHERE DOB_CODE = " & dr("DOX").ToString
                lstRequetesSCT.Add(requete)
                htIbanSCTcorrige.Add(strCodeComplet, intLastIdBanqueSCT)


                If blnAllreadyInsered Then
                    htIdBanqueCorrigeSCT.Add(dr("DOX"), TransformeCStr(dr("BIC_CORRECTIF")))
                End If

                ' The caller passes this value back in on the next row, so the next inserted bank
                ' gets the next id.
                intLastIdBanqueSCT += 1
            Else
                Dim requete As String = "UPDATE DOMICILIATION_BENEFICIAIRE SET ID_BANQUE = " & TransformeCStr(htIbanSCTcorrige(strCodeComplet)) & " WHERE DOB_CODE = " & dr("DOX").ToString
                lstRequetesSCT.Add(requete)
            End If
        End If
        Return intLastIdBanqueSCT
    End Function


    Private Sub BtnExporter_Click(sender As Object, e As EventArgs) Handles BtnExporter.Click

        Exporter()

    End Sub

    ''' <summary>
    ''' Builds the CSV text in memory, asks where to save it, writes it as Windows-1252, offers to
    ''' open it, and reports success through DialogResult.
    ''' </summary>
    Sub Exporter()

        Dim err As Boolean
        Dim Fichier As String = ""
        Dim strTitre As String
        Dim dr As DataRow
        Dim Contenu As StringBuilder
        Dim Ligne As String

        Try

            Contenu = New StringBuilder

            ' Without a check run there is no table, so Fichier stays empty and the error message
            ' below is shown.
            If dtResultats IsNot Nothing Then

                ' The header is always written, so a table with no flagged rows still exports the
                ' header line alone.
                Contenu.Append("NOM" & ";" & " IBAN" & ";" & "BIC" & ";" & "Module")
                Contenu.AppendLine()

                For Each dr In dtResultats.Rows

                    Ligne = dr("INTITULE").ToString() & ";" & dr("IBAN").ToString() & ";" & dr("BIC").ToString() & ";" & dr("MODULE").ToString()

                    ' Only rows flagged exactly "Code banque Obsolète" (in the proposal, or in the
                    ' BIC column for company accounts) are exported, one line each under the header.
                    If dr("BIC_CORRECTIF").ToString.Equals("Code banque Obsolète") OrElse dr("BIC").ToString.Equals("Code banque Obsolète") Then
                        Contenu.Append(Ligne)
                        Contenu.AppendLine()
                    End If
                Next

                ' Any exception while building the text leaves Fichier empty and falls through to
                ' the no-data message.
                Fichier = Contenu.ToString()

            End If

        Catch ex As Exception

            strTitre = ""

        End Try

        'Pas de données à exporter
        If String.IsNullOrEmpty(Fichier) Then

            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'export : aucune donnée à exporter", "Erreur lors de l'export", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        ' The file name carries the day's date in dd-MM-yyyy form.
        Dim strTitreFichier As String = "Export_CodesBanquesErronés_" & (Format(DateTime.Now, "dd-MM-yyyy")) & ".CSV"
        ' The last export folder is read from the INI file, falling back to the application
        ' folder.
        Dim StrInitialChemin As String = GBPEuroIni.LireINI("GENERAL", "CheminExportCSV", Application.StartupPath)

        SaveFileDialog1.FileName = strTitreFichier
        SaveFileDialog1.InitialDirectory = StrInitialChemin
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.Filter = "Fichiers CSV (*.CSV)|*.CSV"

        ' err stays True only when the dialog is confirmed and the write succeeds, so True means
        ' success here.
        err = True

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The chosen folder is saved before writing, so it becomes the next default even if
            ' the write fails.
            GBPEuroIni.EcrireINI("GENERAL", "CheminExportCSV", Path.GetDirectoryName(SaveFileDialog1.FileName))

            Try

                ' The whole file is written in one call, replacing any existing file of the same
                ' name.
                File.WriteAllText(SaveFileDialog1.FileName, Fichier, Encoding.GetEncoding(1252))

            Catch ex As Exception

                XtraMessageBox.Show("Erreur lors de l'export : " & ex.Message)
                err = False

            End Try

        Else

            err = False

        End If

        'Souhaite t’on ouvrir le fichier ?
        If err Then

            ' The file is opened with its associated application.
            If XtraMessageBox.Show("Export terminé. Ouvrir le fichier ?", "Ouvrir le fichier exporté", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                Process.Start(SaveFileDialog1.FileName)

            End If

        End If

        'Export réussi
        If (err = True) Then

            ' Setting DialogResult closes the form when it was shown modally.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If


    End Sub

End Class
