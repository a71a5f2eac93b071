' Turns one remittance file from the send box into rows of the shared table dtTableTraitee, or
' records why it cannot through TransmissionErreurFichierRemise. Oversized files are rejected. XML
' files that pass the XML test go through the SCT, SCTv4 or SDD deserializer to
' TransmissionRemplirTable, EDIFACT files go to Edifact.LoadEdifactDansTransmission, and other
' files are parsed as fixed-width lines. For those lines, the length (160, 240, 320 or 400) picks
' the format, the first two characters pick the record kind, and strTypeEnreg picks the field
' positions. Each remittance yields a header row, detail rows and a closing row, and the closing
' record writes counts, totals and its line number back onto the header.
Imports System.IO
Imports ModuleTransmission = TurboDLL.AccesModules.ListeModule.ModuleTransmission
Imports ModuleSociete = TurboDLL.AccesModules.ListeModule.ModuleSociete
Imports ModuleParapheur = TurboDLL.AccesModules.ListeModule.ModuleParapheur

Partial Module Transmission

    Partial Public Class ThreadRemplissageBoiteEnvoi

        ''' <summary>
        ''' Takes the full path of one remittance file and returns nothing. Its results are the rows
        ''' appended to dtTableTraitee and the error entries made through
        ''' TransmissionErreurFichierRemise. In the flat-file loop, every reported error ends the
        ''' reading at the offending line. Rows already stored for earlier lines are not removed
        ''' here, so a rejected file can leave a partial remittance in the table. Both Try blocks
        ''' turn exceptions into error entries instead of letting them escape, and they use the line
        ''' reached so far in nbLigneEnClair.
        ''' </summary>
        Public Sub ControleConformiteFichiersDeRemise(ByVal strFichierDeRemise As String)
            ' Vérification du type de fichier, les fichiers de sauvegarde et de signature sont ignorés

            If UCase(System.IO.Path.GetExtension(strFichierDeRemise)) = ".BAK" Then
                Exit Sub
            ElseIf UCase(System.IO.Path.GetExtension(strFichierDeRemise)) = ".SIG" Then
                Exit Sub
            End If

            Dim clsIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            Dim strTexteErreur As String = ""
            Dim strLigneEnCours As String = ""
            ' Record codes handed to the per-line check of the next line, slash-separated. It
            ' starts as 03. Each record branch below replaces it: for example, 06/07/08 after a
            ' header of operation 08, 85 or 86, and 03 again after a closing record. Keep the
            ' value set in each branch in step with the record kinds that branch lets follow.
            Dim strCodeOpeConforme As String = "03"

            Dim fiInfoFichier As System.IO.FileInfo = Nothing ' Création des objets utilisés dans la fonction

            Dim nbLigneEnClair As Integer = 0

            Dim rowRemise As DataRow = Nothing

            ' Numbers the remittances of this file from 1 and is raised at each header record. The
            ' rows built for a remittance carry it as ID_REMISE, which is how headers, details and
            ' closing rows of one remittance are tied together in the flat table.
            Dim idRemise As Integer = 0
            ' Restarts at 0 on each header, so the header row has lot 0. Each detail or closing
            ' row that raises it gets the next number.
            Dim idLot As Integer = 0
            ' Counts FO recipient records over the whole file and is never reset at a
            ' 400-character header. The FO, FC, EC, FA and T rows store the current value as
            ' NUM_SEQUENCE, so rows of one recipient share the number of their FO line.
            Dim numSequence As Integer = 0

            ' Row index in dtTableTraitee of the current header. It is set right after each header
            ' row is added. Every later record of that remittance reads the header's type, bank
            ' and company columns through it, and the closing record writes counts and totals back
            ' through it.
            Dim lastLigneEnregActif As Integer = 0
            ' Row index of the latest 320-character operation row, or of the pending 400-character
            ' FO recipient row. 320-character 07 records write their reason fields onto it. In
            ' 400-character files, 0 stands for no pending recipient, and it is reset to 0 by each
            ' T record.
            Dim lastLigneOpeElem As Integer = 0
            ' Indicator from column 309 of the current 320-character header, or 4 when blank. An
            ' operation takes the header currency when it is 1 or 3, and its own currency columns
            ' otherwise. The closing record sets it back to 0.
            Dim lastTypeSect As Integer = 0
            ' Operation code of the file. It is passed to TransmissionTestFichierXML on the XML
            ' route and to TransmissionControlerEnregistrementsRemises for each flat line before
            ' being read. The Select Case blocks compare it with codes such as 08, 60, 20, 62, PI
            ' or CH to choose the layout, and report any other value as an invalid operation code.
            Dim strTypeEnreg As String = ""

            ' Operation rows counted since the last closing record. It is copied into
            ' NB_OPERATIONS of the closing row and of its header, then reset to 0. In
            ' 400-character files it counts the EC lines of the current recipient instead, and is
            ' reset at each FO and T record.
            Dim nbOperationParRemise As Integer = 0
            ' Incremented together with nbOperationParRemise and reset at every 400-character
            ' header, so it counts the operation rows of the current remittance across all its
            ' recipients. Only the 400-character trailer reads it.
            Dim nbOperationParRemiseSCT As Integer = 0

            ' Currency of the first operation of the current 320-character PI or RF remittance,
            ' and whether a later operation used another one. The closing record uses both to set
            ' ACCEPTATION_OPERATION and VIR_DEVISE, then clears them so the next remittance starts
            ' fresh.
            Dim lastDevise As String = ""
            Dim plusieursDevisesParFichierSCT As Boolean = False

            ' Running sum of operation amounts as a Double. For 320-character files it is per
            ' remittance and becomes MONTANT_TOTAL_REMISE of the closing row. For 400-character
            ' files it is per recipient and becomes MONTANT_A_PAYER of the FO row.
            Dim montantRemise As Double = 0.0
            ' Signed amount of a 400-character FA line, built from columns 48 to 62 and negated
            ' when column 63 holds a minus sign.
            Dim montantFacture As Double

            ' Cleared by whichever lookup load runs first, so each lookup table is read from the
            ' BPEURO base at most once per call. One flag guards the TYPE_PRELEVEMENT,
            ' TYPE_REMISE, TYPE_VIREMENT, CODE_REGLEMENT and CODE_FRAIS loads alike, so within one
            ' call only the first group loaded is available.
            Dim recuperationTypeFichier As Boolean = True

            ' Each lookup group below holds a query text, the loaded table, a DataView sorted on
            ' its code column, and the index DataView.Find returned, which is -1 when the code is
            ' absent.
            Dim strSelectTypeOfRegl As String = ""
            Dim dtTypeReglement As DataTable = New DataTable()
            Dim dvTypeReglement As DataView = New DataView()
            Dim positionCodeOfReglement As Integer = -1

            Dim strSelectTypeOfFrais As String = ""
            Dim dtTypeFrais As DataTable = New DataTable()
            Dim dvTypeFrais As DataView = New DataView()
            Dim positionCodeOfFrais As Integer = -1

            Dim strSelectTypeRemise As String = ""
            Dim dtTypeRemise As DataTable = Nothing
            Dim dvTypeRemise As DataView = New DataView()
            Dim positionTypeOfRemise As Integer = -1

            Dim strSelect As String = ""
            Dim dt As DataTable = Nothing

            ' Variable de type Document pour CAPE et CREDIT TRANSFERT
            Dim docCreditTransfert As SCT.Document = Nothing
            ' Variable de type Document pour SCTInst
            Dim docCreditTransfertV4 As SCTv4.Document = Nothing
            ' Variable de type Document pour DEBIT DIRECT
            Dim docDebitDirect As SDD.Document = Nothing

            ' Filled only on the oversized-file path, where it is passed to the error entry.
            Dim strTypeFichier As String

            Try
                ' A path that does not exist goes to the Else at the end. That branch removes the
                ' records tied to the file name instead of reporting an error.
                If System.IO.File.Exists(strFichierDeRemise) Then
                    fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)

                    If fiInfoFichier.Length > gintTailleFichierMaxTransmission Then
                        strTypeFichier = TransmissionRecupTypeFichierRemise(strFichierDeRemise)
                        If isXML(strFichierDeRemise) = True Then
                            TransmissionErreurFichierRemise("Le fichier est trop volumineux pour être analysé", "PII", 0, idRemise, fiInfoFichier, strTypeFichier)
                            Exit Sub
                        End If
                        TransmissionErreurFichierRemise("Le fichier est trop volumineux pour être analysé", "03", nbLigneEnClair, idRemise, fiInfoFichier, strTypeFichier)
                        Exit Sub
                    End If

                    ' The XML route is taken only when the file is XML and
                    ' TransmissionTestFichierXML returns True. An XML file that fails that test
                    ' falls through to the EDIFACT check and then to fixed-width parsing.
                    ' strTypeEnreg is still empty before this call, and the Select below switches
                    ' on the value it holds afterwards.
                    If isXML(strFichierDeRemise) = True AndAlso TransmissionTestFichierXML(strFichierDeRemise, strTexteErreur, strTypeEnreg) = True Then
                        ' An error text that comes back together with True is logged with code
                        ' PII, prefixed by the translated word Erreur. The method still goes on to
                        ' deserialize and load the document.
                        If strTexteErreur <> "" Then
                            fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)
                            strTexteErreur = TurboDLL.General.Traduire("Erreur") & " " & strTexteErreur
                            TransmissionErreurFichierRemise(strTexteErreur, "PII", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                        End If

                        ' SCT, SCTv4 and SDD are the only codes handled here. Any other value of
                        ' strTypeEnreg leaves an XML file that passed the test without rows or an
                        ' error entry.
                        Select Case strTypeEnreg
                            Case "SCT"
                                ' GestionFichier is built from the folder and the file name. Its
                                ' RecupererCheminFichierRemise result is the path the deserializer
                                ' reads.
                                Dim gestionFichierDR As New TurboDLL.GestionDesFichiers.GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                docCreditTransfert = CreditTransfert.DeserialiserXMLCreditTransfert(gestionFichierDR, gestionFichierDR.RecupererCheminFichierRemise(), strTexteErreur)

                                ' A Nothing document means deserialization failed. A document is
                                ' passed with the original path and the current error text to
                                ' TransmissionRemplirTable, which builds the table rows from it.
                                If (Not IsNothing(docCreditTransfert)) Then
                                    ' Appel de la fonction pour remplir une ligne du tableau via des données récupérées depuis le fichier CAPE
                                    TransmissionRemplirTable(docCreditTransfert, strFichierDeRemise, strTexteErreur)
                                Else
                                    ' Only a Nothing message is replaced by the translated generic
                                    ' one; an empty string is logged as it is.
                                    If IsNothing(strTexteErreur) Then
                                        strTexteErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    ' A fresh FileInfo is taken for the error entry and dropped
                                    ' again right after the call.
                                    fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strTexteErreur, "PII", 0, idRemise, fiInfoFichier, Nothing)
                                    fiInfoFichier = Nothing
                                End If
                            Case "SCTv4"
                                Dim gestionFichierDR As New TurboDLL.GestionDesFichiers.GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                ' The SCTv4 deserializer takes only the resolved path and the
                                ' error text, not the GestionFichier object used by the other two.
                                docCreditTransfertV4 = CreditTransfert.DeserialiserXMLCreditTransferSCTv4(gestionFichierDR.RecupererCheminFichierRemise(), strTexteErreur)

                                If (Not IsNothing(docCreditTransfertV4)) Then
                                    ' Appel de la fonction pour remplir une ligne du tableau via des données récupérées depuis le fichier CAPE
                                    TransmissionRemplirTable(docCreditTransfertV4, strFichierDeRemise, strTexteErreur)
                                Else
                                    If IsNothing(strTexteErreur) Then
                                        strTexteErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strTexteErreur, "PII", 0, idRemise, fiInfoFichier, Nothing)
                                    fiInfoFichier = Nothing
                                End If

                            Case "SDD"
                                Dim gestionFichierDR As New TurboDLL.GestionDesFichiers.GestionFichier(Path.GetDirectoryName(strFichierDeRemise), Path.GetFileName(strFichierDeRemise))
                                ' The SDD deserializer gets Nothing where the others get
                                ' strTexteErreur. On failure, the message logged is whatever the
                                ' XML test left in strTexteErreur, or the generic one if that is
                                ' Nothing.
                                docDebitDirect = DebitDirect.DeserialiserXMLDebitDirect(gestionFichierDR, gestionFichierDR.RecupererCheminFichierRemise(), Nothing)

                                If (Not IsNothing(docDebitDirect)) Then
                                    ' Appel de la fonction pour remplir une ligne du tableau via des données récupérées depuis le fichier SDD
                                    TransmissionRemplirTable(docDebitDirect, strFichierDeRemise, strTexteErreur)
                                Else
                                    If IsNothing(strTexteErreur) Then
                                        strTexteErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                                    End If
                                    fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)
                                    TransmissionErreurFichierRemise(strTexteErreur, "PII", 0, idRemise, fiInfoFichier, Nothing)
                                    fiInfoFichier = Nothing
                                End If
                        End Select

                    ElseIf TurboDLL.Edifact.IsEdifact(strFichierDeRemise) Then
                        ' EDIFACT content is loaded straight into dtTableTraitee by the Edifact
                        ' module, with none of the line-by-line checks below.
                        Edifact.LoadEdifactDansTransmission(strFichierDeRemise, dtTableTraitee)

                    Else
                        ' Vérification de la structure du fichier, si la structure est invalide, le fichier est rejeté dans la boite d'envoi
                        TurboDLL.Transmission.TransmissionVerificationFichier(strFichierDeRemise)

                        ' Ouverture du fichier de remise et stockage du contenu dans DataTable
                        fiInfoFichier = New System.IO.FileInfo(strFichierDeRemise)
                        ' Encoding.Default is used unless a byte-order mark says otherwise,
                        ' because the third argument turns on BOM detection.
                        Dim sReader As New System.IO.StreamReader(fiInfoFichier.FullName, System.Text.Encoding.Default, True)
                        ' Reset so that line numbering starts at 1 for this file.
                        nbLigneEnClair = 0

                        Try
                            ' Peek returns -1 at end of stream, so the loop runs once per
                            ' remaining line. An empty file adds nothing and logs nothing.
                            Do While sReader.Peek >= 0

                                ' Reading stops as soon as gstrNoeudSelectionne is neither the
                                ' send-box node nor the pending-files node. The reader is closed
                                ' here because Exit Sub would skip the Close after the inner Try.
                                ' Rows already added for earlier lines stay in dtTableTraitee.
                                If (gstrNoeudSelectionne <> ModuleTransmission.TRANS_BOITE_DENVOI And gstrNoeudSelectionne <> ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE) Then
                                    sReader.Close()
                                    Exit Sub
                                End If

                                strLigneEnCours = sReader.ReadLine()

                                ' NUL characters become spaces without changing the length. The
                                ' length test below still picks the right format, and Trim can
                                ' strip the padding, which it would not do for NUL.
                                strLigneEnCours = Replace(strLigneEnCours, Chr(0), " ")
                                nbLigneEnClair += 1

                                ' Vérification de l'affectation du ou des enregistrements présent dans le fichier de remise
                                strTexteErreur = TransmissionControlerEnregistrementsRemises(strLigneEnCours, strTypeEnreg, strCodeOpeConforme, fiInfoFichier.FullName)
                                ' Each line goes to TransmissionControlerEnregistrementsRemises
                                ' first, with the operation code and the code list
                                ' strCodeOpeConforme left by the previous record. A non-empty
                                ' result becomes an error naming the line, for example Erreur
                                ' followed by the text and Dans le fichier à la ligne 7.
                                If strTexteErreur <> "" Then
                                    strTexteErreur = "Erreur " & strTexteErreur & " Dans le fichier à la ligne " & nbLigneEnClair & "."

                                    ' The record code given to the error entry depends on the
                                    ' operation code: H followed by a space for VC, UNB with an
                                    ' empty message for VCEF, and 03 for every other code.
                                    Select Case strTypeEnreg

                                        Case "VC"
                                            ' En cas d'erreur, on enregistre dans la boite d’envoi
                                            TransmissionErreurFichierRemise(strTexteErreur, "H ", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)

                                        Case "VCEF"

                                            TransmissionErreurFichierRemise("", "UNB", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)

                                        Case Else

                                            ' En cas d'erreur, on enregistre dans la boite d’envoi
                                            TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                    End Select

                                    ' The first rejected line stops the reading. Nothing after it
                                    ' is stored, and the rows of the current remittance get no
                                    ' closing data.
                                    Exit Do
                                Else

                                    ' Stockage de l'entête de la remise dans un Dataset contenant 3 tables 1-Grande remise, 2-Lot de transaction et 3-Opération élémentaire
                                    If Len(strLigneEnCours) = 160 Then

                                        ' 160-character records: 03 opens a remittance, 06 adds an
                                        ' operation, 07 only changes the allowed codes, 16 adds an
                                        ' address to the previous row, and 08 closes the
                                        ' remittance. Any other two-character code matches no
                                        ' Case, so the line is skipped without a row or an error
                                        ' here. A line of any length other than 160, 240, 320 or
                                        ' 400 is skipped the same way.
                                        Select Case Left(strLigneEnCours, 2)

                                            Case "03"

                                                ' Création d'une remise à partir de l'entête
                                                rowRemise = Nothing
                                                ' The new header row is added to the table only
                                                ' after its type and bank columns are set. An
                                                ' invalid operation code exits the loop before the
                                                ' row is added.
                                                rowRemise = dtTableTraitee.NewRow()

                                                ' Raised before the operation code is validated, so
                                                ' an invalid-code error is reported with the id the
                                                ' rejected header would have had.
                                                idRemise += 1 ' Incrémentation de l'Id de la remise

                                                idLot = 0

                                                rowRemise("NUM_DEBUT_REMISE") = nbLigneEnClair

                                                ' The header layout depends on the operation code:
                                                ' 08, 85 and 86 use the prélèvement layout, 60 the
                                                ' LCR layout, and 02, 27, 28, 73, 76, 77 and 78 the
                                                ' virement layout. Any other code is logged as
                                                ' invalid.
                                                Select Case strTypeEnreg

                                                    ' SEPA Prélèvements (code 08, 85, 86)
                                                    Case "08", "85", "86"

                                                        ' After this header, the check of the next line
                                                        ' receives 06/07/08.
                                                        strCodeOpeConforme = "06/07/08"
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise
                                                        ' Fixed positions as one-based start and length:
                                                        ' NUM_EMETTEUR 13-6, bank code 150-5, branch 87-5,
                                                        ' account 92-11, RAISON_SOCIALE 31-24 and REF_REMISE
                                                        ' 55-7. The bank code is read from 150 in this
                                                        ' layout, while the LCR layout reads it from 82.
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 13, 6))
                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 150, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 87, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 92, 11))
                                                        ' DOS_CLERIB is whatever GeneralControlerRib returns
                                                        ' for bank code, branch and account joined with 00
                                                        ' appended. For full fields that is a 23-character
                                                        ' string: 5 + 5 + 11 characters plus 00.
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(rowRemise("DOS_CB")) & Trim(rowRemise("DOS_CG")) & Trim(rowRemise("DOS_COMPTE")) & "00")

                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        ' For 160-character files the creation date comes
                                                        ' from the file system, not from the record.
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 55, 7))
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                        ' The currency is fixed to EUR for these formats.
                                                        ' The value also feeds the DOS_DEVISE condition of
                                                        ' the bank query below.
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                        ' A blank five-character date field at 26 leaves
                                                        ' DATE_REMISE unset; otherwise
                                                        ' TransmissionFormaterDates converts it.
                                                        If Trim(Mid$(strLigneEnCours, 26, 5)) <> "" Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 26, 5)))
                                                        End If

                                                        ' The prélèvement types are read once and sorted on
                                                        ' Typ_code, so DataView.Find can look up the
                                                        ' operation code itself as the key.
                                                        If recuperationTypeFichier = True Then

                                                            ' Récupération des types de prélèvement
                                                            strSelectTypeRemise = "SELECT * FROM TYPE_PRELEVEMENT;"
                                                            dtTypeRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectTypeRemise, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                                            dvTypeRemise = New DataView(dtTypeRemise)
                                                            dvTypeRemise.Sort = "Typ_code"
                                                            recuperationTypeFichier = False
                                                        End If

                                                        ' Find returns -1 when strTypeEnreg is not a
                                                        ' Typ_code. That leaves TYPE_REMISE unset, unless
                                                        ' operation 86 sets it below.
                                                        positionTypeOfRemise = dvTypeRemise.Find(strTypeEnreg)

                                                        If positionTypeOfRemise <> -1 Then
                                                            rowRemise("TYPE_REMISE") = dvTypeRemise(positionTypeOfRemise)("TYP_LIBELLE")
                                                        End If

                                                        ' Operation 86 gets a fixed label for both
                                                        ' TYPE_FICHIER and TYPE_REMISE, replacing any label
                                                        ' found in the lookup.
                                                        If strTypeEnreg <> "86" Then
                                                            rowRemise("TYPE_FICHIER") = "Prélèvement"
                                                        Else
                                                            rowRemise("TYPE_FICHIER") = "Téléreglement"
                                                            rowRemise("TYPE_REMISE") = "Téléreglement"
                                                        End If

                                                    ' LCR header. Unlike the other 160-character
                                                    ' layouts, the bank code is at 82-5, REF_REMISE at
                                                    ' 150-11, and the date is six characters at 25.
                                                    Case "60"
                                                        ' The code list also allows 16, the address record
                                                        ' that may follow an LCR operation.
                                                        strCodeOpeConforme = "06/07/16/08"
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 13, 6))
                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 82, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 87, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 92, 11))
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(rowRemise("DOS_CB")) & Trim(rowRemise("DOS_CG")) & Trim(rowRemise("DOS_COMPTE")) & "00")
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 150, 11))
                                                        rowRemise("TYPE_FICHIER") = "LCR"
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                        If Trim(Mid$(strLigneEnCours, 25, 6)) <> "" Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 25, 6)))
                                                        End If

                                                        ' A value date at 119-6 is kept unless it is blank
                                                        ' or 000000. The bank lookup below clears it again
                                                        ' when it finds no account, or several accounts with
                                                        ' no name match.
                                                        If Trim(Mid$(strLigneEnCours, 119, 6)) <> "" AndAlso Trim(Mid$(strLigneEnCours, 119, 6)) <> "000000" Then
                                                            rowRemise("DATE_VALEUR") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 119, 6)))
                                                        End If
                                                        If recuperationTypeFichier = True Then

                                                            strSelectTypeRemise = "SELECT * FROM TYPE_REMISE;"
                                                            dtTypeRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectTypeRemise, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                                            dvTypeRemise = New DataView(dtTypeRemise)
                                                            dvTypeRemise.Sort = "Tyr_code"
                                                            recuperationTypeFichier = False
                                                        End If

                                                        ' Remise types are keyed on the single character at
                                                        ' column 79, looked up in TYPE_REMISE sorted on
                                                        ' Tyr_code, not on the operation code.
                                                        positionTypeOfRemise = dvTypeRemise.Find(Trim(Mid$(strLigneEnCours, 79, 1)))
                                                        If positionTypeOfRemise <> -1 Then
                                                            rowRemise("TYPE_REMISE") = dvTypeRemise(positionTypeOfRemise)("TYR_LIBELLE")
                                                        End If

                                                    ' Virement header: same positions as the prélèvement
                                                    ' header, with labels taken from TYPE_VIREMENT
                                                    ' sorted on Tyv_code.
                                                    Case "02", "27", "28", "73", "76", "77", "78"

                                                        strCodeOpeConforme = "06/07/08"
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 13, 6))
                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 150, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 87, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 92, 11))
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(rowRemise("DOS_CB")) & Trim(rowRemise("DOS_CG")) & Trim(rowRemise("DOS_COMPTE")) & "00")
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 55, 7))
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                        If Trim(Mid$(strLigneEnCours, 26, 5)) <> "" Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 26, 5)))
                                                        End If

                                                        If recuperationTypeFichier = True Then
                                                            strSelectTypeRemise = "SELECT * FROM TYPE_VIREMENT;"
                                                            dtTypeRemise = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectTypeRemise, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                                            dvTypeRemise = New DataView(dtTypeRemise)
                                                            dvTypeRemise.Sort = "Tyv_code"
                                                            recuperationTypeFichier = False
                                                        End If

                                                        ' Operation 02 in a file whose extension is .VFS, in
                                                        ' any case, is looked up under code ZZ instead of
                                                        ' 02.
                                                        If strTypeEnreg = "02" AndAlso UCase(System.IO.Path.GetExtension(strFichierDeRemise)) = ".VFS" Then
                                                            positionTypeOfRemise = dvTypeRemise.Find("ZZ")
                                                        Else
                                                            positionTypeOfRemise = dvTypeRemise.Find(strTypeEnreg)
                                                        End If

                                                        ' TYPE_FICHIER is set before the lookup result is
                                                        ' tested, so an unknown code still yields Virement
                                                        ' while TYPE_REMISE stays unset. Exit Select leaves
                                                        ' only the operation-code Select, and the bank
                                                        ' lookup still runs.
                                                        rowRemise("TYPE_FICHIER") = "Virement"

                                                        If positionTypeOfRemise = -1 Then
                                                            Exit Select
                                                        End If
                                                        rowRemise("TYPE_REMISE") = dvTypeRemise(positionTypeOfRemise)("TYV_LIBELLE")

                                                    ' Any other operation code is logged as invalid at
                                                    ' this line, and reading stops before the header row
                                                    ' is added.
                                                    Case Else

                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do

                                                End Select


                                                ' Récupération et entrée des données de banque de la remise (info maître)
                                                Dim positionInfosBancaires As Integer = -1

                                                ' Bank details are searched by bank code, branch,
                                                ' account and currency, joined on SOC_CODE. Each
                                                ' value has its single quotes doubled before being
                                                ' placed in the SQL text, so a name containing an
                                                ' apostrophe stays one literal.
                                                strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(rowRemise("DOS_CB").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(DirectCast(rowRemise("DOS_CG"), String), "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(rowRemise("DOS_COMPTE").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(DirectCast(rowRemise("VIR_DEVISE"), String), "'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

                                                ' ModuleSociete.BDD() supplies the company database.
                                                ' A Nothing result skips the whole block, leaving
                                                ' the bank columns and ACCEPTATION_OPERATION as
                                                ' NewRow gave them.
                                                dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelect, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                                                If dt IsNot Nothing Then

                                                    Select Case dt.Rows.Count
                                                        Case Is >= 1

                                                            ' When several accounts match, the company is chosen
                                                            ' by name. The first 24 characters of SOC_NOM are
                                                            ' compared with RAISON_SOCIALE, which was read from
                                                            ' a 24-character field. The loop does not stop at a
                                                            ' match, so the last matching row wins.
                                                            If dt.Rows.Count > 1 Then
                                                                For i As Integer = 0 To dt.Rows.Count - 1
                                                                    If Left(CStr(dt.Rows(i)("SOC_NOM")), 24) = rowRemise("RAISON_SOCIALE").ToString() Then

                                                                        positionInfosBancaires = i
                                                                    End If
                                                                Next

                                                                ' With no name match, the bank columns are blanked,
                                                                ' ACCEPTATION_OPERATION is set to 0 and DATE_VALEUR
                                                                ' is cleared. Exit Select then skips the copy below.
                                                                If positionInfosBancaires = -1 Then

                                                                    rowRemise("DOS_INTITULE") = ""
                                                                    rowRemise("DOS_BANQUE") = ""
                                                                    rowRemise("DOS_AGENCE") = ""
                                                                    rowRemise("DOS_NUMFAX") = ""
                                                                    rowRemise("DOS_SIEGE") = ""
                                                                    rowRemise("SOC_AD1") = ""
                                                                    rowRemise("SOC_AD2") = ""
                                                                    rowRemise("SOC_CP") = ""
                                                                    rowRemise("SOC_VILLE") = ""
                                                                    rowRemise("ACCEPTATION_OPERATION") = "0"
                                                                    rowRemise("DATE_VALEUR") = System.DBNull.Value

                                                                    Exit Select
                                                                End If
                                                            Else
                                                                ' A single matching account is used without
                                                                ' comparing names.
                                                                positionInfosBancaires = 0
                                                            End If

                                                            ' Each column is copied, with DBNull turned into an
                                                            ' empty string. The detail and closing rows that
                                                            ' later copy these columns from the header therefore
                                                            ' receive text, not DBNull.
                                                            If dt.Rows(positionInfosBancaires)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_INTITULE") = dt.Rows(positionInfosBancaires)("DOS_INTITULE")
                                                            Else
                                                                rowRemise("DOS_INTITULE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_BANQUE") = dt.Rows(positionInfosBancaires)("DOS_BANQUE")
                                                            Else
                                                                rowRemise("DOS_BANQUE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_AGENCE") = dt.Rows(positionInfosBancaires)("DOS_AGENCE")
                                                            Else
                                                                rowRemise("DOS_AGENCE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_NUMFAX") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_NUMFAX") = dt.Rows(positionInfosBancaires)("DOS_NUMFAX")
                                                            Else
                                                                rowRemise("DOS_NUMFAX") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_SIEGE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_SIEGE") = dt.Rows(positionInfosBancaires)("DOS_SIEGE")
                                                            Else
                                                                rowRemise("DOS_SIEGE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD1") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD1") = dt.Rows(positionInfosBancaires)("SOC_AD1")
                                                            Else
                                                                rowRemise("SOC_AD1") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD2") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD2") = dt.Rows(positionInfosBancaires)("SOC_AD2")
                                                            Else
                                                                rowRemise("SOC_AD2") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_CP") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_CP") = dt.Rows(positionInfosBancaires)("SOC_CP")
                                                            Else
                                                                rowRemise("SOC_CP") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                            ' DOS_ACC true gives 1, and false or DBNull gives 0.
                                                            ' This flag is what later records copy into their
                                                            ' own ACCEPTATION_OPERATION.
                                                            If dt.Rows(positionInfosBancaires)("DOS_ACC") IsNot System.DBNull.Value Then

                                                                ' Pour la transmission et selon le paramétrage
                                                                ' de l'acceptation, la correction est prise en compte ou non
                                                                If DirectCast(dt.Rows(positionInfosBancaires)("DOS_ACC"), Boolean) Then
                                                                    rowRemise("ACCEPTATION_OPERATION") = "1"
                                                                Else
                                                                    rowRemise("ACCEPTATION_OPERATION") = "0"
                                                                End If
                                                            Else

                                                                rowRemise("ACCEPTATION_OPERATION") = "0"
                                                            End If

                                                            ' DATE_CONVENTION stays DBNull when the account has
                                                            ' no DOS_ACC_DATE.
                                                            If dt.Rows(positionInfosBancaires)("DOS_ACC_DATE") IsNot System.DBNull.Value Then
                                                                rowRemise("DATE_CONVENTION") = dt.Rows(positionInfosBancaires)("DOS_ACC_DATE")
                                                            Else
                                                                rowRemise("DATE_CONVENTION") = System.DBNull.Value
                                                            End If


                                                        ' No account found: the bank columns are blanked and
                                                        ' DATE_VALEUR is cleared, but ACCEPTATION_OPERATION
                                                        ' becomes 1. Several accounts with no name match
                                                        ' give 0 instead.
                                                        Case 0
                                                            rowRemise("DOS_INTITULE") = ""
                                                            rowRemise("DOS_BANQUE") = ""
                                                            rowRemise("DOS_AGENCE") = ""
                                                            rowRemise("DOS_NUMFAX") = ""
                                                            rowRemise("DOS_SIEGE") = ""
                                                            rowRemise("SOC_AD1") = ""
                                                            rowRemise("SOC_AD2") = ""
                                                            rowRemise("SOC_CP") = ""
                                                            rowRemise("SOC_VILLE") = ""
                                                            rowRemise("ACCEPTATION_OPERATION") = "1"
                                                            rowRemise("DATE_VALEUR") = System.DBNull.Value

                                                    End Select
                                                End If

                                                ' This point is reached only when the check returned
                                                ' no message, so the header's conformity report
                                                ' holds that empty result.
                                                rowRemise("RAPPORT_CONFORMITE_REMISE") = strTexteErreur


                                                ' The header keeps lot 0; the first detail record
                                                ' raises idLot to 1.
                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                ' Once this header is added, its index is stored in
                                                ' lastLigneEnregActif. That is the row every later
                                                ' record of the remittance reads from and writes
                                                ' back to.
                                                dtTableTraitee.Rows.Add(rowRemise) ' Ajout de la remise dans le DatSet

                                                ' Sauvegarde de la position de la remise courante
                                                lastLigneEnregActif = dtTableTraitee.Rows.Count - 1

                                            ' Création et stockage d'une opération (table enfant de la grande remise)
                                            Case "06"
                                                ' Operation record: a new detail row under the
                                                ' current header. It takes TYPE_FICHIER and
                                                ' SOC_VILLE from that header before its own fields
                                                ' are read.
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idLot += 1
                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")

                                                Select Case strTypeEnreg
                                                    Case "08", "85", "86"

                                                        rowRemise("CODE_ENREGISTREMENT") = "06"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        ' NOM_OPERANT 31-24, LIBELLE_OPERATION 119-31,
                                                        ' DOM_BANCAIRE_OPERANT 55-24 and REF_OPERATION
                                                        ' 19-12.
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 119, 31))
                                                        rowRemise("DOM_BANCAIRE_OPERANT") = Trim(Mid$(strLigneEnCours, 55, 24))
                                                        ' RIB_OPERANT is the bank code, branch, account and
                                                        ' the GeneralControlerRib result, separated by
                                                        ' single spaces. The key is computed here, not read
                                                        ' from the line.
                                                        rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 150, 5)) & " " & Trim(Mid$(strLigneEnCours, 87, 5)) & " " & Trim(Mid$(strLigneEnCours, 92, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 150, 5)) & Trim(Mid$(strLigneEnCours, 87, 5)) & Trim(Mid$(strLigneEnCours, 92, 11)) & "00")
                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 19, 12))
                                                        ' The 16-character amount at 103 goes through
                                                        ' TransmissionFormaterMontant with 2 decimals.
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 16)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("VIR_NBDECIMALES") = 2
                                                        ' The operation's due date is the header's
                                                        ' DATE_REMISE, because this layout carries no date
                                                        ' of its own.
                                                        rowRemise("DATE_ECHEANCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DATE_REMISE")
                                                        strCodeOpeConforme = "06/07/08"

                                                    ' LCR operation: bank code at 82-5, amount at
                                                    ' 103-12, SIREN_OPERANT at 142-9, creation date at
                                                    ' 125-6, REF_TIRE at 21-10 and REF_TIREUR at 151-10.
                                                    Case "60"

                                                        rowRemise("CODE_ENREGISTREMENT") = "06"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("DOM_BANCAIRE_OPERANT") = Trim(Mid$(strLigneEnCours, 55, 24))
                                                        rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 82, 5)) & " " & Trim(Mid$(strLigneEnCours, 87, 5)) & " " & Trim(Mid$(strLigneEnCours, 92, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 82, 5)) & Trim(Mid$(strLigneEnCours, 87, 5)) & Trim(Mid$(strLigneEnCours, 92, 11)) & "00")
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 12)), 2)
                                                        rowRemise("SIREN_OPERANT") = Trim(Mid$(strLigneEnCours, 142, 9))
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("VIR_NBDECIMALES") = 2

                                                        ' The acceptance character at column 79 is compared
                                                        ' with the numbers 0 to 3, each mapped to a French
                                                        ' label. A digit outside that range leaves
                                                        ' ACCEPTATION_OPERATION unset.
                                                        Select Case Trim(Mid$(strLigneEnCours, 79, 1))

                                                            Case 0
                                                                rowRemise("ACCEPTATION_OPERATION") = "Non accepté"

                                                            Case 1
                                                                rowRemise("ACCEPTATION_OPERATION") = "Accepté"

                                                            Case 2
                                                                rowRemise("ACCEPTATION_OPERATION") = "Billet à ordre"

                                                            Case 3
                                                                rowRemise("ACCEPTATION_OPERATION") = "En attente"
                                                        End Select

                                                        If Trim(Mid$(strLigneEnCours, 125, 6)) <> "" Then
                                                            rowRemise("DATE_CREATION") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 125, 6)))
                                                        End If

                                                        rowRemise("REF_TIRE") = Trim(Mid$(strLigneEnCours, 21, 10))
                                                        rowRemise("REF_TIREUR") = Trim(Mid$(strLigneEnCours, 151, 10))
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")

                                                        ' A due date of 000000 means none and is not stored.
                                                        If Trim(Mid$(strLigneEnCours, 119, 6)) <> "000000" Then
                                                            rowRemise("DATE_ECHEANCE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 119, 6)))
                                                        End If

                                                        ' 16 is allowed next, so an address record can
                                                        ' follow this LCR operation.
                                                        strCodeOpeConforme = "06/07/16/08"
                                                    ' Virement operation: same positions as the
                                                    ' prélèvement operation, with the due date again
                                                    ' taken from the header.
                                                    Case "02", "27", "28", "73", "76", "77", "78"

                                                        rowRemise("CODE_ENREGISTREMENT") = "06"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 31, 24))
                                                        rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 119, 31))
                                                        rowRemise("DOM_BANCAIRE_OPERANT") = Trim(Mid$(strLigneEnCours, 55, 24))
                                                        rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 150, 5)) & " " & Trim(Mid$(strLigneEnCours, 87, 5)) & " " & Trim(Mid$(strLigneEnCours, 92, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 150, 5)) & Trim(Mid$(strLigneEnCours, 87, 5)) & Trim(Mid$(strLigneEnCours, 92, 11)) & "00")
                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 19, 12))
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 16)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("VIR_NBDECIMALES") = 2
                                                        rowRemise("DATE_ECHEANCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DATE_REMISE")
                                                        strCodeOpeConforme = "06/07/08"

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                ' The row is added and both counters are raised.
                                                ' nbOperationParRemise is what the next 08 record
                                                ' stores as the operation count.
                                                dtTableTraitee.Rows.Add(rowRemise)
                                                nbOperationParRemise += 1 ' Incrémentation du nombre d'opération par remise
                                                nbOperationParRemiseSCT += 1 ' Incrémentation du nombre d'opération par remise SCT

                                            ' Record 07 adds no row. It only sets which records
                                            ' may come next: 06 or 08, plus 16 for LCR.
                                            Case "07"
                                                Select Case strTypeEnreg
                                                    Case "08", "85", "86"
                                                        strCodeOpeConforme = "06/08"
                                                    Case "60"
                                                        strCodeOpeConforme = "06/16/08"
                                                    Case "02", "27", "28", "73", "76", "77", "78"
                                                        strCodeOpeConforme = "06/08"
                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                            ' Address record: it writes onto the last row in the
                                            ' table, which is the operation just added when it
                                            ' follows an 06 line. The three 32-character fields
                                            ' are at 19, 51 and 83. Afterwards only 06 or 08 may
                                            ' follow.
                                            Case "16"
                                                dtTableTraitee.Rows(dtTableTraitee.Rows.Count - 1)("ADRESSE_OPERANT") = Trim(Mid$(strLigneEnCours, 19, 32))
                                                dtTableTraitee.Rows(dtTableTraitee.Rows.Count - 1)("CODE_POSTAL_OPERANT") = Trim(Mid$(strLigneEnCours, 51, 32))
                                                dtTableTraitee.Rows(dtTableTraitee.Rows.Count - 1)("VILLE_OPERANT") = Trim(Mid$(strLigneEnCours, 83, 32))
                                                strCodeOpeConforme = "06/08"


                                            ' Closing record: builds a trailer row, copies its
                                            ' total and the operation count onto the header, and
                                            ' hands 03 to the next check so that a new remittance
                                            ' may start.
                                            Case "08"

                                                strCodeOpeConforme = "03"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                ' The trailer takes the next lot number after the
                                                ' last operation.
                                                idLot += 1

                                                Select Case strTypeEnreg
                                                    Case "08", "85", "86"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        ' The total is read from the 16 characters at 103,
                                                        ' or the 12 at 103 for LCR, with 2 decimals.
                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 16)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        ' Stockage du nombre d'opérations de la remise
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                    Case "60"

                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 12)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        ' Stockage du nombre d'opérations de la remise
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                    Case "02", "27", "28", "73", "76", "77", "78"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 103, 16)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        ' Stockage du nombre d'opérations de la remise
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemise

                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair
                                                ' The trailer copies the header's bank, address,
                                                ' acceptance, value date, company name and account
                                                ' columns, so it can be shown without looking up its
                                                ' header.
                                                rowRemise("DOS_BANQUE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_BANQUE")
                                                rowRemise("DOS_AGENCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_AGENCE")
                                                rowRemise("DOS_SIEGE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_SIEGE")
                                                rowRemise("SOC_AD1") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD1")
                                                rowRemise("SOC_AD2") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD2")
                                                rowRemise("SOC_CP") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_CP")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("ACCEPTATION_OPERATION") = dtTableTraitee.Rows(lastLigneEnregActif)("ACCEPTATION_OPERATION")
                                                rowRemise("DATE_VALEUR") = dtTableTraitee.Rows(lastLigneEnregActif)("DATE_VALEUR")
                                                rowRemise("RAISON_SOCIALE") = dtTableTraitee.Rows(lastLigneEnregActif)("RAISON_SOCIALE")

                                                rowRemise("DOS_CB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CB")
                                                rowRemise("DOS_CG") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CG")
                                                rowRemise("DOS_COMPTE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_COMPTE")
                                                rowRemise("DOS_CLERIB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CLERIB")

                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' Remise du nombre d'opération à 0, pour la remise suivante
                                                nbOperationParRemise = 0

                                        End Select


                                    ElseIf Len(strLigneEnCours) = 240 Then
                                        ' 240-character records: 01, 04 and 09 form a remittance
                                        ' of operation 20, while 03, 06 and 08 form one of
                                        ' operation 62. Other codes add nothing.
                                        Select Case Left(strLigneEnCours, 2)

                                            ' Stockage de l'entête de la remise
                                            Case "01"

                                                ' Création d'une remise à partir de l'entête
                                                rowRemise = Nothing
                                                ' This header is built like the 160-character ones,
                                                ' but from its own positions.
                                                rowRemise = dtTableTraitee.NewRow()

                                                idRemise += 1 ' Incrémentation de l'Id de la remise

                                                idLot = 0

                                                rowRemise("NUM_DEBUT_REMISE") = nbLigneEnClair


                                                Select Case strTypeEnreg
                                                    ' Only operation 20 is handled after an 01 record,
                                                    ' and the next line may be 04 or 08.
                                                    Case "20"
                                                        strCodeOpeConforme = "04/08"
                                                        ' CODE_ENREGISTREMENT is 03 even though the line
                                                        ' starts with 01. Header rows thus share one code
                                                        ' across the flat formats, as closing rows share 08.
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        ' The dates are six characters at 11 for the
                                                        ' remittance and at 37 for file creation. Here the
                                                        ' creation date comes from the record, not from the
                                                        ' file system.
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 37, 6)))
                                                        ' Account at 22-5, 27-5 and 32-11, and
                                                        ' RAISON_SOCIALE at 43-35.
                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 22, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 27, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 32, 11))
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(rowRemise("DOS_CB")) & Trim(rowRemise("DOS_CG")) & Trim(rowRemise("DOS_COMPTE")) & "00")

                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 43, 35))
                                                        rowRemise("TYPE_FICHIER") = "Virement multi-ordonnateurs (VMO)"
                                                        rowRemise("TYPE_REMISE") = "Virement multi-ordonnateurs (VMO)"
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select


                                                ' Récupération et entrée des données de banque de la remise (info maître)
                                                Dim positionInfosBancaires As Integer = -1

                                                ' Same bank search as for 160-character headers,
                                                ' with EUR as the currency.
                                                strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(rowRemise("DOS_CB").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(DirectCast(rowRemise("DOS_CG"), String), "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(rowRemise("DOS_COMPTE").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(DirectCast(rowRemise("VIR_DEVISE"), String), "'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

                                                dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelect, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                                                If dt IsNot Nothing Then

                                                    Select Case dt.Rows.Count
                                                        Case Is >= 1

                                                            If dt.Rows.Count > 1 Then
                                                                For i As Integer = 0 To dt.Rows.Count - 1
                                                                    ' Here the whole SOC_NOM must equal RAISON_SOCIALE,
                                                                    ' without the 24-character cut, and the last
                                                                    ' matching row wins.
                                                                    If DirectCast(dt.Rows(i)("SOC_NOM"), String) = rowRemise("RAISON_SOCIALE").ToString() Then

                                                                        positionInfosBancaires = i
                                                                    End If
                                                                Next

                                                                ' Unlike the 160-character headers, no outcome of
                                                                ' this lookup sets ACCEPTATION_OPERATION,
                                                                ' DATE_VALEUR or DATE_CONVENTION.
                                                                If positionInfosBancaires = -1 Then

                                                                    rowRemise("DOS_INTITULE") = ""
                                                                    rowRemise("DOS_BANQUE") = ""
                                                                    rowRemise("DOS_AGENCE") = ""
                                                                    rowRemise("DOS_NUMFAX") = ""
                                                                    rowRemise("DOS_SIEGE") = ""
                                                                    rowRemise("SOC_AD1") = ""
                                                                    rowRemise("SOC_AD2") = ""
                                                                    rowRemise("SOC_CP") = ""
                                                                    rowRemise("SOC_VILLE") = ""

                                                                    Exit Select
                                                                End If
                                                            Else
                                                                positionInfosBancaires = 0
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_INTITULE") = dt.Rows(positionInfosBancaires)("DOS_INTITULE")
                                                            Else
                                                                rowRemise("DOS_INTITULE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_BANQUE") = dt.Rows(positionInfosBancaires)("DOS_BANQUE")
                                                            Else
                                                                rowRemise("DOS_BANQUE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_AGENCE") = dt.Rows(positionInfosBancaires)("DOS_AGENCE")
                                                            Else
                                                                rowRemise("DOS_AGENCE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_NUMFAX") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_NUMFAX") = dt.Rows(positionInfosBancaires)("DOS_NUMFAX")
                                                            Else
                                                                rowRemise("DOS_NUMFAX") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_SIEGE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_SIEGE") = dt.Rows(positionInfosBancaires)("DOS_SIEGE")
                                                            Else
                                                                rowRemise("DOS_SIEGE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD1") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD1") = dt.Rows(positionInfosBancaires)("SOC_AD1")
                                                            Else
                                                                rowRemise("SOC_AD1") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD2") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD2") = dt.Rows(positionInfosBancaires)("SOC_AD2")
                                                            Else
                                                                rowRemise("SOC_AD2") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_CP") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_CP") = dt.Rows(positionInfosBancaires)("SOC_CP")
                                                            Else
                                                                rowRemise("SOC_CP") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                        Case 0
                                                            rowRemise("DOS_INTITULE") = ""
                                                            rowRemise("DOS_BANQUE") = ""
                                                            rowRemise("DOS_AGENCE") = ""
                                                            rowRemise("DOS_NUMFAX") = ""
                                                            rowRemise("DOS_SIEGE") = ""
                                                            rowRemise("SOC_AD1") = ""
                                                            rowRemise("SOC_AD2") = ""
                                                            rowRemise("SOC_CP") = ""
                                                            rowRemise("SOC_VILLE") = ""

                                                    End Select
                                                End If

                                                rowRemise("RAPPORT_CONFORMITE_REMISE") = strTexteErreur


                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                ' The index of this header becomes
                                                ' lastLigneEnregActif for the 04 and 09 records.
                                                dtTableTraitee.Rows.Add(rowRemise) ' Ajout de la remise dans le DatSet

                                                ' Sauvegarde de la position de la remise courante
                                                lastLigneEnregActif = dtTableTraitee.Rows.Count - 1

                                            ' 240-character 03 header, handled only for operation
                                            ' 62.
                                            Case "03"

                                                ' Création d'une remise à partir de l'entête
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idRemise += 1 ' Incrémentation de l'Id de la remise

                                                idLot = 0

                                                rowRemise("NUM_DEBUT_REMISE") = nbLigneEnClair

                                                Select Case strTypeEnreg
                                                    ' Positions: DATE_REMISE 11-6, NUM_EMETTEUR 17-8,
                                                    ' DATE_VALEUR 31-6, creation date 37-6,
                                                    ' SIREN_OPERANT 43-14, account 77-5, 82-5 and 87-11,
                                                    ' RAISON_SOCIALE 98-24, and REF_OPERATION 122-6.
                                                    ' Labels are fixed text, with no lookup table.
                                                    Case "62"
                                                        strCodeOpeConforme = "06/08"
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 17, 8))
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("DATE_VALEUR") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 31, 6)))
                                                        rowRemise("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 37, 6)))
                                                        rowRemise("SIREN_OPERANT") = Trim(Mid$(strLigneEnCours, 43, 14))
                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 77, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 82, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 87, 11))
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(rowRemise("DOS_CB")) & Trim(rowRemise("DOS_CG")) & Trim(rowRemise("DOS_COMPTE")) & "00")
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 98, 24))
                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 122, 6))
                                                        rowRemise("TYPE_FICHIER") = "Reponse aux LCR"
                                                        rowRemise("TYPE_REMISE") = "Reponse aux LCR"
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select


                                                ' Récupération et entrée des données de banque de la remise (info maître)
                                                Dim positionInfosBancaires As Integer = -1

                                                ' Same search as above, with EUR as the currency and
                                                ' exact name matching when several accounts are
                                                ' found.
                                                strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(rowRemise("DOS_CB").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(DirectCast(rowRemise("DOS_CG"), String), "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(rowRemise("DOS_COMPTE").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(DirectCast(rowRemise("VIR_DEVISE"), String), "'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"

                                                dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelect, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                                                If dt IsNot Nothing Then

                                                    Select Case dt.Rows.Count
                                                        Case Is >= 1

                                                            If dt.Rows.Count > 1 Then
                                                                For i As Integer = 0 To dt.Rows.Count - 1
                                                                    If DirectCast(dt.Rows(i)("SOC_NOM"), String) = rowRemise("RAISON_SOCIALE").ToString() Then

                                                                        positionInfosBancaires = i
                                                                    End If
                                                                Next

                                                                If positionInfosBancaires = -1 Then

                                                                    rowRemise("DOS_INTITULE") = ""
                                                                    rowRemise("DOS_BANQUE") = ""
                                                                    rowRemise("DOS_AGENCE") = ""
                                                                    rowRemise("DOS_NUMFAX") = ""
                                                                    rowRemise("DOS_SIEGE") = ""
                                                                    rowRemise("SOC_AD1") = ""
                                                                    rowRemise("SOC_AD2") = ""
                                                                    rowRemise("SOC_CP") = ""
                                                                    rowRemise("SOC_VILLE") = ""

                                                                    Exit Select
                                                                End If
                                                            Else
                                                                positionInfosBancaires = 0
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_INTITULE") = dt.Rows(positionInfosBancaires)("DOS_INTITULE")
                                                            Else
                                                                rowRemise("DOS_INTITULE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_BANQUE") = dt.Rows(positionInfosBancaires)("DOS_BANQUE")
                                                            Else
                                                                rowRemise("DOS_BANQUE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_AGENCE") = dt.Rows(positionInfosBancaires)("DOS_AGENCE")
                                                            Else
                                                                rowRemise("DOS_AGENCE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_NUMFAX") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_NUMFAX") = dt.Rows(positionInfosBancaires)("DOS_NUMFAX")
                                                            Else
                                                                rowRemise("DOS_NUMFAX") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_SIEGE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_SIEGE") = dt.Rows(positionInfosBancaires)("DOS_SIEGE")
                                                            Else
                                                                rowRemise("DOS_SIEGE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD1") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD1") = dt.Rows(positionInfosBancaires)("SOC_AD1")
                                                            Else
                                                                rowRemise("SOC_AD1") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD2") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD2") = dt.Rows(positionInfosBancaires)("SOC_AD2")
                                                            Else
                                                                rowRemise("SOC_AD2") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_CP") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_CP") = dt.Rows(positionInfosBancaires)("SOC_CP")
                                                            Else
                                                                rowRemise("SOC_CP") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                        Case 0
                                                            rowRemise("DOS_INTITULE") = ""
                                                            rowRemise("DOS_BANQUE") = ""
                                                            rowRemise("DOS_AGENCE") = ""
                                                            rowRemise("DOS_NUMFAX") = ""
                                                            rowRemise("DOS_SIEGE") = ""
                                                            rowRemise("SOC_AD1") = ""
                                                            rowRemise("SOC_AD2") = ""
                                                            rowRemise("SOC_CP") = ""
                                                            rowRemise("SOC_VILLE") = ""

                                                    End Select
                                                End If

                                                rowRemise("RAPPORT_CONFORMITE_REMISE") = strTexteErreur


                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                dtTableTraitee.Rows.Add(rowRemise) ' Ajout de la remise dans le DatSet

                                                ' Sauvegarde de la position de la remise courante
                                                lastLigneEnregActif = dtTableTraitee.Rows.Count - 1

                                            ' Operation record of an operation-20 remittance. Each
                                            ' 04 line carries its own DOS_CB, DOS_CG, DOS_COMPTE
                                            ' and RAISON_SOCIALE from 78-5, 83-5, 88-11 and 99-24.
                                            ' These sit next to RIB_OPERANT from 22, 27 and 32,
                                            ' and NOM_OPERANT from 43-35.
                                            Case "04"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idLot += 1
                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")

                                                Select Case strTypeEnreg
                                                    Case "20"

                                                        rowRemise("CODE_ENREGISTREMENT") = "04"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 43, 35))
                                                        rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 22, 5)) & " " & Trim(Mid$(strLigneEnCours, 27, 5)) & " " & Trim(Mid$(strLigneEnCours, 32, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 22, 5)) & Trim(Mid$(strLigneEnCours, 27, 5)) & Trim(Mid$(strLigneEnCours, 32, 11)) & "00")
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 99, 24))

                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 78, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 83, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 88, 11))
                                                        ' The key for the line's own account is computed
                                                        ' with GeneralControlerRib, as for the header.
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 78, 5)) & Trim(Mid$(strLigneEnCours, 83, 5)) & Trim(Mid$(strLigneEnCours, 88, 11)) & "00")

                                                        ' REF_OPERATION 153-32, LIBELLE_OPERATION 185-32,
                                                        ' and the amount 229-12 with 2 decimals.
                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 153, 32))
                                                        rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 185, 32))
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 229, 12)), 2)
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("VIR_NBDECIMALES") = 2
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                        ' The next line may be another 04 or the 09 closing
                                                        ' record.
                                                        strCodeOpeConforme = "04/09"

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows.Add(rowRemise)
                                                nbOperationParRemise += 1 ' Incrémentation du nombre d'opération par remise
                                                nbOperationParRemiseSCT += 1 ' Incrémentation du nombre d'opération par remise SCT

                                            ' Operation record of an operation-62 remittance.
                                            Case "06"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idLot += 1
                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")

                                                Select Case strTypeEnreg

                                                    Case "62"

                                                        rowRemise("CODE_ENREGISTREMENT") = "06"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        ' Due date 67-6, value date 155-6, creation date
                                                        ' 183-6, and the acceptance digit at 162.
                                                        rowRemise("DATE_ECHEANCE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 67, 6)))
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 43, 24))
                                                        rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 22, 5)) & " " & Trim(Mid$(strLigneEnCours, 27, 5)) & " " & Trim(Mid$(strLigneEnCours, 32, 11)) & " " & TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 22, 5)) & Trim(Mid$(strLigneEnCours, 27, 5)) & Trim(Mid$(strLigneEnCours, 32, 11)) & "00")
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 99, 24))

                                                        rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 78, 5))
                                                        rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 83, 5))
                                                        rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 88, 11))
                                                        rowRemise("DOS_CLERIB") = TurboDLL.General.GeneralControlerRib(Trim(Mid$(strLigneEnCours, 78, 5)) & Trim(Mid$(strLigneEnCours, 83, 5)) & Trim(Mid$(strLigneEnCours, 88, 11)) & "00")

                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 123, 8))
                                                        rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 131, 8))
                                                        rowRemise("DATE_VALEUR") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 155, 6)))
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 229, 12)), 2)
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("VIR_NBDECIMALES") = 2

                                                        ' The acceptance digit at 162 maps to NA, AC, BO or
                                                        ' an empty string for 0 to 3. Other digits leave the
                                                        ' column unset.
                                                        Select Case Trim(Mid$(strLigneEnCours, 162, 1))

                                                            Case 0
                                                                rowRemise("ACCEPTATION_OPERATION") = "NA"

                                                            Case 1
                                                                rowRemise("ACCEPTATION_OPERATION") = "AC"

                                                            Case 2
                                                                rowRemise("ACCEPTATION_OPERATION") = "BO"

                                                            Case 3
                                                                rowRemise("ACCEPTATION_OPERATION") = ""
                                                        End Select

                                                        If Trim(Mid$(strLigneEnCours, 183, 6)) <> "" Then
                                                            rowRemise("DATE_CREATION") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 183, 6)))
                                                        End If

                                                        rowRemise("REF_TIRE") = Trim(Mid$(strLigneEnCours, 173, 10))
                                                        rowRemise("REF_TIREUR") = Trim(Mid$(strLigneEnCours, 163, 10))
                                                        rowRemise("MOTIF_IMPAYE") = Trim(Mid$(strLigneEnCours, 189, 2))
                                                        ' MONTANT_IMPAYE comes from 191-12 with 2 decimals,
                                                        ' and MOTIF_IMPAYE from 189-2.
                                                        rowRemise("MONTANT_IMPAYE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 191, 12)), 2)
                                                        rowRemise("NUM_ORDRE_ETABLISSEMENT") = Trim(Mid$(strLigneEnCours, 204, 8))
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")

                                                        ' The amount to pay is the operation amount minus
                                                        ' the unpaid amount. Both are converted to Double,
                                                        ' and the difference goes back to text before
                                                        ' General.TransformerMontant. Columns converting to
                                                        ' 150 and 40 give the string 110.
                                                        rowRemise("MONTANT_A_PAYER") = General.TransformerMontant(CStr(CDbl(rowRemise("MONTANT_OPERATION")) - CDbl(rowRemise("MONTANT_IMPAYE"))), True, 2)

                                                        ' After this operation, 06 or 08 may follow.
                                                        strCodeOpeConforme = "06/08"

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows.Add(rowRemise)
                                                nbOperationParRemise += 1 ' Incrémentation du nombre d'opération par remise
                                                nbOperationParRemiseSCT += 1 ' Incrémentation du nombre d'opération par remise SCT

                                            ' Closing record of an operation-62 remittance.
                                            Case "08"

                                                strCodeOpeConforme = "03"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                idLot += 1

                                                Select Case strTypeEnreg
                                                    Case "62"
                                                        strCodeOpeConforme = "03"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 17, 8))
                                                        rowRemise("DATE_VALEUR") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 31, 6)))
                                                        rowRemise("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 37, 6)))
                                                        ' The totals are read from the record, all with 2
                                                        ' decimals: total 193-12, operation amount 229-12,
                                                        ' unpaid 205-12, and amount to pay 217-12.
                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 193, 12)), 2)
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 229, 12)), 2)
                                                        rowRemise("MONTANT_IMPAYE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 205, 12)), 2)
                                                        rowRemise("MONTANT_A_PAYER") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 217, 12)), 2)

                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        ' Stockage du nombre d'opérations de la remise
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemise

                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair
                                                ' These three amounts also go onto the header, in
                                                ' addition to the count, total and end line shared
                                                ' with the other formats.
                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_OPERATION") = rowRemise("MONTANT_OPERATION")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_IMPAYE") = rowRemise("MONTANT_IMPAYE")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_A_PAYER") = rowRemise("MONTANT_A_PAYER")
                                                rowRemise("DOS_BANQUE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_BANQUE")
                                                rowRemise("DOS_AGENCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_AGENCE")
                                                rowRemise("DOS_SIEGE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_SIEGE")
                                                rowRemise("SOC_AD1") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD1")
                                                rowRemise("SOC_AD2") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD2")
                                                rowRemise("SOC_CP") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_CP")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")

                                                rowRemise("RAISON_SOCIALE") = dtTableTraitee.Rows(lastLigneEnregActif)("RAISON_SOCIALE")

                                                rowRemise("DOS_CB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CB")
                                                rowRemise("DOS_CG") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CG")
                                                rowRemise("DOS_COMPTE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_COMPTE")
                                                rowRemise("DOS_CLERIB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CLERIB")


                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' Remise du nombre d'opération à 0, pour la remise suivante
                                                nbOperationParRemise = 0

                                            ' Closing record of an operation-20 remittance. It is
                                            ' stored with CODE_ENREGISTREMENT 08 like the other
                                            ' closing rows, its total is at 229-12, and 01 is
                                            ' handed to the next check.
                                            Case "09"

                                                strCodeOpeConforme = "01"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                idLot += 1

                                                Select Case strTypeEnreg
                                                    Case "20"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 6)))
                                                        rowRemise("DATE_CREATION_FICHIER") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 37, 6)))
                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 229, 12)), 2)
                                                        ' Stockage du nombre d'opérations de la remise
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemise

                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair
                                                rowRemise("DOS_BANQUE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_BANQUE")
                                                rowRemise("DOS_AGENCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_AGENCE")
                                                rowRemise("DOS_SIEGE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_SIEGE")
                                                rowRemise("SOC_AD1") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD1")
                                                rowRemise("SOC_AD2") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD2")
                                                rowRemise("SOC_CP") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_CP")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")

                                                rowRemise("RAISON_SOCIALE") = dtTableTraitee.Rows(lastLigneEnregActif)("RAISON_SOCIALE")

                                                rowRemise("DOS_CB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CB")
                                                rowRemise("DOS_CG") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CG")
                                                rowRemise("DOS_COMPTE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_COMPTE")
                                                rowRemise("DOS_CLERIB") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_CLERIB")

                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' Remise du nombre d'opération à 0, pour la remise suivante
                                                nbOperationParRemise = 0

                                        End Select


                                    ElseIf Len(strLigneEnCours) = 320 Then


                                        ' Stockage de l'entête de la remise dans un Dataset contenant 3 tables 1-Grande remise, 2-Lot de transaction et 3-Opération élémentaire
                                        Select Case Left(strLigneEnCours, 2)

                                            ' 320-character header for the PI, RF and CH layouts.
                                            ' montantRemise is reset here because the total of PI
                                            ' and RF remittances is summed from their operations.
                                            Case "03"

                                                ' Création d'une remise à partir de l'entête
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idRemise += 1 ' Incrémentation de l'Id de la remise


                                                idLot = 0

                                                rowRemise("NUM_DEBUT_REMISE") = nbLigneEnClair

                                                montantRemise = 0.0

                                                Select Case strTypeEnreg

                                                    ' PI header positions: NUM_EMETTEUR 238-16, IBAN
                                                    ' type 200, IBAN 201-34, DOS_DEVISE 235-3,
                                                    ' RAISON_SOCIALE 19-35, REF_REMISE 173-16, date
                                                    ' 310-8, and the transfer currency 318-3.
                                                    Case "PI"
                                                        strCodeOpeConforme = "04/08"

                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 238, 16))
                                                        rowRemise("TYPE_IBAN") = Trim(Mid$(strLigneEnCours, 200, 1))
                                                        rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 201, 34))
                                                        ' With IBAN type 2, the first four characters are
                                                        ' dropped: a 27-character value keeps characters 5
                                                        ' to 27, 23 in all.
                                                        If rowRemise("TYPE_IBAN").ToString() = "2" Then
                                                            rowRemise("DOS_IBAN") = Mid(rowRemise("DOS_IBAN"), 5, Len(rowRemise("DOS_IBAN")))
                                                        End If

                                                        rowRemise("DOS_DEVISE") = Trim(Mid$(strLigneEnCours, 235, 3))

                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 19, 35))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 173, 16))
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                        ' A date made of blanks or 00000000 is not stored.
                                                        If Trim(Mid$(strLigneEnCours, 310, 8)) <> "" AndAlso
                                                                Trim(Mid$(strLigneEnCours, 310, 8)) <> Nothing AndAlso
                                                                Trim(Mid$(strLigneEnCours, 310, 8)) <> "00000000" Then

                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 310, 8)))
                                                        End If
                                                        rowRemise("VIR_DEVISE") = Trim(Mid$(strLigneEnCours, 318, 3))
                                                        rowRemise("TYPE_REMISE") = "Virement international ou européen"
                                                        rowRemise("TYPE_FICHIER") = "Virement international ou européen"

                                                        ' Column 309 is read as a digit and defaults to 4
                                                        ' when blank. A non-digit raises an exception, which
                                                        ' the inner Catch reports for this line.
                                                        If Trim(Mid$(strLigneEnCours, 309, 1)) = "" Then
                                                            lastTypeSect = 4
                                                        Else
                                                            lastTypeSect = CInt(Trim(Mid$(strLigneEnCours, 309, 1)))
                                                        End If

                                                    'MT101(SWIFT)
                                                    Case "RF"
                                                        ' RF header: the main IBAN block is read from 254,
                                                        ' 255 and 289. The block at 200, 201 and 235, which
                                                        ' PI uses as its main one, goes into the _SUPL
                                                        ' columns.
                                                        strCodeOpeConforme = "04/08"
                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("NUM_EMETTEUR") = Trim(Mid$(strLigneEnCours, 238, 16))
                                                        rowRemise("TYPE_IBAN") = Trim(Mid$(strLigneEnCours, 254, 1))
                                                        rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 255, 34))
                                                        If rowRemise("TYPE_IBAN").ToString() = "2" Then
                                                            rowRemise("DOS_IBAN") = Mid(rowRemise("DOS_IBAN"), 5, Len(rowRemise("DOS_IBAN")))
                                                        End If
                                                        rowRemise("DOS_DEVISE") = Trim(Mid$(strLigneEnCours, 289, 3))

                                                        rowRemise("TYPE_IBAN_SUPL") = Trim(Mid$(strLigneEnCours, 200, 1))
                                                        rowRemise("DOS_IBAN_SUPL") = Trim(Mid$(strLigneEnCours, 201, 34))
                                                        rowRemise("DOS_DEVISE_SUPL") = Trim(Mid$(strLigneEnCours, 235, 3))

                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 19, 35))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 173, 16))
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                        If Trim(Mid$(strLigneEnCours, 310, 8)) <> "" And Trim(Mid$(strLigneEnCours, 310, 8)) <> Nothing Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 310, 8)))
                                                        End If

                                                        rowRemise("VIR_DEVISE") = Trim(Mid$(strLigneEnCours, 318, 3))
                                                        rowRemise("TYPE_REMISE") = "MT101 (SWIFT)"
                                                        rowRemise("TYPE_FICHIER") = "MT101 (SWIFT)"

                                                        If Trim(Mid$(strLigneEnCours, 309, 1)) = "" Then
                                                            lastTypeSect = 4
                                                        Else
                                                            lastTypeSect = CInt(Trim(Mid$(strLigneEnCours, 309, 1)))
                                                        End If

                                                    ' Image Chèques remis (code CH)
                                                    Case "CH"
                                                        ' Cheque image header: date 11-8, RAISON_SOCIALE
                                                        ' 19-35, reason fields 54-14 and 68-43, REF_REMISE
                                                        ' 111-24, IBAN type at 135, and IBAN 136-34.
                                                        strCodeOpeConforme = "04/08"

                                                        rowRemise("CODE_ENREGISTREMENT") = "03"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("ID_REMISE") = idRemise

                                                        If Trim(Mid$(strLigneEnCours, 11, 8)) <> "" And
                                                                        Trim(Mid$(strLigneEnCours, 11, 8)) <> Nothing Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 8)))
                                                        End If

                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 19, 35))
                                                        rowRemise("VIR_MOTIF1") = Trim(Mid$(strLigneEnCours, 54, 14))
                                                        rowRemise("VIR_MOTIF2") = Trim(Mid$(strLigneEnCours, 68, 43))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 111, 24))
                                                        rowRemise("TYPE_IBAN") = Trim(Mid$(strLigneEnCours, 135, 1))
                                                        rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 136, 34))

                                                        ' With type 2, the bank code, branch and account are
                                                        ' the first 5, next 5 and next 11 characters of that
                                                        ' same field at 136.
                                                        If CDbl(rowRemise("TYPE_IBAN").ToString()) = 2 Then

                                                            rowRemise("DOS_CB") = Trim(Mid$(strLigneEnCours, 136, 5))
                                                            rowRemise("DOS_CG") = Trim(Mid$(strLigneEnCours, 141, 5))
                                                            rowRemise("DOS_COMPTE") = Trim(Mid$(strLigneEnCours, 146, 11))

                                                        End If
                                                        ' The currency is fixed to EUR for cheque images.
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                        rowRemise("TYPE_REMISE") = "Image Chèques"
                                                        rowRemise("TYPE_FICHIER") = "Image Chèques"


                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select


                                                ' Récupération et entrée des données de banque de la remise (info maître)
                                                Dim positionInfosBancaires As Integer = -1

                                                ' Cas particulier: image chèques, avec IBAN de type 2, données banque à part
                                                If strTypeEnreg = "CH" AndAlso rowRemise("TYPE_IBAN").ToString() = "2" Then
                                                    ' For cheques with type 2, the account is searched
                                                    ' by bank code, branch and account cut from
                                                    ' DOS_IBAN, with no currency condition.
                                                    strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(Trim(Mid(CStr(rowRemise("DOS_IBAN")), 1, 5)), "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(Trim(Mid(CStr(rowRemise("DOS_IBAN")), 6, 5)), "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(Trim(Mid(CStr(rowRemise("DOS_IBAN")), 11, 11)), "'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                                Else

                                                    ' Every other 320-character header is searched by
                                                    ' DOS_IBAN and DOS_DEVISE.
                                                    strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & Replace(DirectCast(rowRemise("DOS_IBAN"), String), "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(DirectCast(rowRemise("DOS_DEVISE"), String), "'", "''") & "' AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                                                End If

                                                dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelect, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                                                If dt IsNot Nothing Then

                                                    Select Case dt.Rows.Count
                                                        Case Is >= 1

                                                            If dt.Rows.Count > 1 Then
                                                                For i As Integer = 0 To dt.Rows.Count - 1
                                                                    ' The full SOC_NOM must equal RAISON_SOCIALE, and
                                                                    ' the last matching row wins.
                                                                    If DirectCast(dt.Rows(i)("SOC_NOM"), String) = rowRemise("RAISON_SOCIALE").ToString() Then

                                                                        positionInfosBancaires = i
                                                                    End If
                                                                Next

                                                                If positionInfosBancaires = -1 Then

                                                                    rowRemise("DOS_INTITULE") = ""
                                                                    rowRemise("DOS_BANQUE") = ""
                                                                    rowRemise("DOS_AGENCE") = ""
                                                                    rowRemise("DOS_NUMFAX") = ""
                                                                    rowRemise("DOS_SIEGE") = ""
                                                                    rowRemise("SOC_AD1") = ""
                                                                    rowRemise("SOC_AD2") = ""
                                                                    rowRemise("SOC_CP") = ""
                                                                    rowRemise("SOC_VILLE") = ""

                                                                    Exit Select
                                                                End If
                                                            Else
                                                                positionInfosBancaires = 0
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_INTITULE") = dt.Rows(positionInfosBancaires)("DOS_INTITULE")
                                                            Else
                                                                rowRemise("DOS_INTITULE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_BANQUE") = dt.Rows(positionInfosBancaires)("DOS_BANQUE")
                                                            Else
                                                                rowRemise("DOS_BANQUE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_AGENCE") = dt.Rows(positionInfosBancaires)("DOS_AGENCE")
                                                            Else
                                                                rowRemise("DOS_AGENCE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_NUMFAX") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_NUMFAX") = dt.Rows(positionInfosBancaires)("DOS_NUMFAX")
                                                            Else
                                                                rowRemise("DOS_NUMFAX") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_SIEGE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_SIEGE") = dt.Rows(positionInfosBancaires)("DOS_SIEGE")
                                                            Else
                                                                rowRemise("DOS_SIEGE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD1") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD1") = dt.Rows(positionInfosBancaires)("SOC_AD1")
                                                            Else
                                                                rowRemise("SOC_AD1") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD2") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD2") = dt.Rows(positionInfosBancaires)("SOC_AD2")
                                                            Else
                                                                rowRemise("SOC_AD2") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_CP") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_CP") = dt.Rows(positionInfosBancaires)("SOC_CP")
                                                            Else
                                                                rowRemise("SOC_CP") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                        Case 0
                                                            rowRemise("DOS_INTITULE") = ""
                                                            rowRemise("DOS_BANQUE") = ""
                                                            rowRemise("DOS_AGENCE") = ""
                                                            rowRemise("DOS_NUMFAX") = ""
                                                            rowRemise("DOS_SIEGE") = ""
                                                            rowRemise("SOC_AD1") = ""
                                                            rowRemise("SOC_AD2") = ""
                                                            rowRemise("SOC_CP") = ""
                                                            rowRemise("SOC_VILLE") = ""

                                                    End Select
                                                End If

                                                rowRemise("RAPPORT_CONFORMITE_REMISE") = strTexteErreur


                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                ' This header index is what the 04 and 08 records
                                                ' read through lastLigneEnregActif.
                                                dtTableTraitee.Rows.Add(rowRemise) ' Ajout de la remise dans le DatSet

                                                ' Sauvegarde de la position de la remise courante
                                                lastLigneEnregActif = dtTableTraitee.Rows.Count - 1

                                            ' Operation record of a 320-character remittance,
                                            ' handled for PI, RF and CH.
                                            Case "04"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idLot += 1

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                Select Case strTypeEnreg

                                                    Case "PI", "RF"

                                                        rowRemise("CODE_ENREGISTREMENT") = "04"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot
                                                        ' NOM_OPERANT 46-35, IBAN type at 11 and
                                                        ' IBAN_OPERANT 12-34, with the same four-character
                                                        ' cut for type 2.
                                                        rowRemise("NOM_OPERANT") = Trim(Mid$(strLigneEnCours, 46, 35))

                                                        rowRemise("TYPE_IBAN") = Trim(Mid$(strLigneEnCours, 11, 1))
                                                        rowRemise("IBAN_OPERANT") = Trim(Mid$(strLigneEnCours, 12, 34))
                                                        If rowRemise("TYPE_IBAN").ToString() = "2" Then
                                                            rowRemise("IBAN_OPERANT") = Mid(rowRemise("IBAN_OPERANT"), 5, Len(rowRemise("IBAN_OPERANT")))
                                                        End If

                                                        rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 205, 16))
                                                        ' The amount at 226-14 is formatted with the number
                                                        ' of decimals given by the digit at 240. A non-digit
                                                        ' there raises an exception, which is caught below.
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 226, 14)), CInt(Trim(Mid$(strLigneEnCours, 240, 1))))
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")

                                                        ' Récupération de la date d'échéance de l'opération
                                                        If Trim(Mid$(strLigneEnCours, 310, 8)) <> "" And
                                                            Trim(Mid$(strLigneEnCours, 310, 8)) <> Nothing Then
                                                            ' The due date comes from 310-8, or from the
                                                            ' header's DATE_REMISE when that field is blank.
                                                            rowRemise("DATE_ECHEANCE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 310, 8)))
                                                        Else
                                                            rowRemise("DATE_ECHEANCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DATE_REMISE")
                                                        End If

                                                        rowRemise("CODE_ECO") = Trim(Mid$(strLigneEnCours, 242, 3))

                                                        ' Récupération de la devise de l'opération
                                                        If lastTypeSect = 1 OrElse lastTypeSect = 3 Then
                                                            ' An indicator of 1 or 3 takes the header currency.
                                                            ' Any other value, including the default 4, takes
                                                            ' the operation's own currency at 318-3.
                                                            rowRemise("VIR_DEVISE") = dtTableTraitee.Rows(lastLigneEnregActif)("VIR_DEVISE")
                                                        Else
                                                            rowRemise("VIR_DEVISE") = Trim(Mid$(strLigneEnCours, 318, 3))
                                                        End If


                                                        ' Gestion de nombre de devise dans le fichier
                                                        If lastDevise = "" Then
                                                            ' The first operation sets lastDevise. Any later
                                                            ' operation with another currency sets the flag,
                                                            ' which stays set until the closing record.
                                                            lastDevise = CStr(rowRemise("VIR_DEVISE")) ' Cas où on est sur la première opération élémentaire de la remise
                                                        ElseIf lastDevise <> rowRemise("VIR_DEVISE").ToString() Then
                                                            plusieursDevisesParFichierSCT = True ' Cas où il existe plusieurs devises dans le même lot, on met le montant total sur la transaction
                                                        End If

                                                        ' REF_TIRE defaults to T when column 221 is blank.
                                                        If Trim(Mid$(strLigneEnCours, 221, 1)) <> "" Then
                                                            rowRemise("REF_TIRE") = Trim(Mid$(strLigneEnCours, 221, 1))
                                                        Else
                                                            rowRemise("REF_TIRE") = "T"
                                                        End If

                                                        rowRemise("VIR_NBDECIMALES") = Trim(Mid$(strLigneEnCours, 240, 1))
                                                        ' The amount is added to montantRemise after CDbl
                                                        ' converts the formatted text, so the closing record
                                                        ' can store the sum.
                                                        montantRemise += CDbl(rowRemise("MONTANT_OPERATION"))

                                                        'Récupération des données provenant des tables Code règlement et Code frais

                                                        If recuperationTypeFichier = True Then


                                                            ' The CODE_REGLEMENT and CODE_FRAIS tables are
                                                            ' loaded together on the first PI or RF operation,
                                                            ' both sorted on Code for Find.
                                                            strSelectTypeOfRegl = "SELECT * FROM CODE_REGLEMENT;"
                                                            dtTypeReglement = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectTypeOfRegl, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                                            dvTypeReglement = New DataView(dtTypeReglement)
                                                            dvTypeReglement.Sort = "Code"

                                                            strSelectTypeOfFrais = "SELECT * FROM CODE_FRAIS;"
                                                            dtTypeFrais = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelectTypeOfFrais, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                                                            dvTypeFrais = New DataView(dtTypeFrais)
                                                            dvTypeFrais.Sort = "Code"
                                                            recuperationTypeFichier = False
                                                        End If

                                                        ' The settlement code at 247 is looked up as it is,
                                                        ' except that F is looked up as 0. No match leaves
                                                        ' MODE_REG_TEXT unset.
                                                        positionCodeOfReglement = dvTypeReglement.Find(IIf(Trim(Mid$(strLigneEnCours, 247, 1)) = "F", "0", Trim(Mid$(strLigneEnCours, 247, 1))))
                                                        If positionCodeOfReglement <> -1 Then
                                                            rowRemise("MODE_REG_TEXT") = dvTypeReglement(positionCodeOfReglement)("Libelle")
                                                        End If


                                                        ' The two-character fee code at 248 gives
                                                        ' CODE_FRAIS_TEXT when found.
                                                        positionCodeOfFrais = dvTypeFrais.Find(Trim(Mid$(strLigneEnCours, 248, 2)))
                                                        If positionCodeOfFrais <> -1 Then
                                                            rowRemise("CODE_FRAIS_TEXT") = dvTypeFrais(positionCodeOfFrais)("Libelle")
                                                        End If

                                                        ' The header takes the decimal count of each
                                                        ' operation, so after the last one it holds that
                                                        ' operation's value.
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("VIR_NBDECIMALES") = rowRemise("VIR_NBDECIMALES")
                                                        ' After a PI or RF operation, the next line may be
                                                        ' 05, 06, 07 or 08.
                                                        strCodeOpeConforme = "05/06/07/08"

                                                    ' Image Chèques remis (code CH)
                                                    Case "CH"
                                                        ' Cheque operation: value date 11-8, reason fields
                                                        ' 20-7, 27-12 and 39-12, creation date 86-8,
                                                        ' REF_TIREUR 94-24, amount 118-12 with 2 decimals,
                                                        ' acceptance at 130, and REF_TIRE 134-31.
                                                        rowRemise("CODE_ENREGISTREMENT") = "04"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot

                                                        If Trim(Mid$(strLigneEnCours, 11, 8)) <> "" And
                                                                        Trim(Mid$(strLigneEnCours, 11, 8)) <> Nothing Then
                                                            rowRemise("DATE_VALEUR") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 8)))
                                                        End If
                                                        rowRemise("VIR_MOTIF1") = Trim(Mid$(strLigneEnCours, 20, 7))
                                                        rowRemise("VIR_MOTIF2") = Trim(Mid$(strLigneEnCours, 27, 12))
                                                        rowRemise("VIR_MOTIF3") = Trim(Mid$(strLigneEnCours, 39, 12))

                                                        If Trim(Mid$(strLigneEnCours, 86, 8)) <> "" And
                                                                    Trim(Mid$(strLigneEnCours, 86, 8)) <> Nothing Then
                                                            rowRemise("DATE_CREATION") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 86, 8)))
                                                        End If
                                                        rowRemise("REF_TIREUR") = Trim(Mid$(strLigneEnCours, 94, 24))
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 118, 12)), 2)
                                                        rowRemise("ACCEPTATION_OPERATION") = Trim(Mid$(strLigneEnCours, 130, 1))
                                                        rowRemise("REF_TIRE") = Trim(Mid$(strLigneEnCours, 134, 31))
                                                        rowRemise("VIR_DEVISE") = "EUR"
                                                        rowRemise("DATE_CREATION_FICHIER") = fiInfoFichier.CreationTime.ToString()
                                                        rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                        rowRemise("TYPE_REMISE") = "Image Chèques"
                                                        rowRemise("TYPE_FICHIER") = "Image Chèques"
                                                        ' Cheque amounts are summed too, but the cheque
                                                        ' closing record reads its total from its own line
                                                        ' instead.
                                                        montantRemise += CDbl(rowRemise("MONTANT_OPERATION"))

                                                        strCodeOpeConforme = "04/08"

                                                    Case Else
                                                        strTexteErreur = "Erreur : le code opération n'est pas valide."
                                                        ' En cas d'erreur, on enregistre dans la boite d’envoi
                                                        TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                                                        Exit Do
                                                End Select

                                                dtTableTraitee.Rows.Add(rowRemise)
                                                nbOperationParRemise += 1 ' Incrémentation du nombre d'opération par remise
                                                nbOperationParRemiseSCT += 1 ' Incrémentation du nombre d'opération par remise SCT

                                                ' The new row's index is kept so that 07 records can
                                                ' attach their reason fields to it.
                                                lastLigneOpeElem = dtTableTraitee.Rows.Count - 1

                                            ' 05 writes the bank name 11-35 and the country code
                                            ' 162-2 onto the last row in the table, which is the
                                            ' operation just added.
                                            Case "05"
                                                strCodeOpeConforme = "04/06/07/08"
                                                ' Récupération du nom de la banque du donneur d'ordre et du code pays
                                                dtTableTraitee.Rows(dtTableTraitee.Rows.Count - 1)("NOM_BANQUE_OPERANT") = Trim(Mid$(strLigneEnCours, 11, 35))
                                                dtTableTraitee.Rows(dtTableTraitee.Rows.Count - 1)("CODE_PAYS") = Trim(Mid$(strLigneEnCours, 162, 2))

                                            ' 06 adds nothing and only changes the codes allowed
                                            ' next.
                                            Case "06"
                                                strCodeOpeConforme = "04/07/08"

                                            ' 07 fills four 35-character reason fields, at 11, 46,
                                            ' 81 and 116, on the latest operation row.
                                            Case "07"
                                                strCodeOpeConforme = "04/08"
                                                ' Récupération du motif du virement
                                                dtTableTraitee.Rows(lastLigneOpeElem)("VIR_MOTIF1") = Trim(Mid$(strLigneEnCours, 11, 35))
                                                dtTableTraitee.Rows(lastLigneOpeElem)("VIR_MOTIF2") = Trim(Mid$(strLigneEnCours, 46, 35))
                                                dtTableTraitee.Rows(lastLigneOpeElem)("VIR_MOTIF3") = Trim(Mid$(strLigneEnCours, 81, 35))
                                                dtTableTraitee.Rows(lastLigneOpeElem)("VIR_MOTIF4") = Trim(Mid$(strLigneEnCours, 116, 35))

                                            ' 320-character closing record. 03 is handed to the
                                            ' next check so that a new header may follow.
                                            Case "08"

                                                strCodeOpeConforme = "03"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                idLot += 1
                                                Select Case strTypeEnreg

                                                    Case "PI", "RF"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot

                                                        ' MONTANT_OPERATION of the closing row is the
                                                        ' 18-character field at 254, formatted with 0
                                                        ' decimals.
                                                        rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 254, 18)), 0)
                                                        ' The total is the running sum, not a field of the
                                                        ' line. Operations converting to 100.5 and 20.25
                                                        ' give 120.75 on both the closing row and the
                                                        ' header.
                                                        rowRemise("MONTANT_TOTAL_REMISE") = montantRemise

                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")
                                                        rowRemise("NB_OPERATIONS") = nbOperationParRemise

                                                        ' ACCEPTATION_OPERATION holds 1 when the operations
                                                        ' used more than one currency. Otherwise it holds 0,
                                                        ' and the shared currency is stored as VIR_DEVISE.
                                                        If plusieursDevisesParFichierSCT Then
                                                            rowRemise("ACCEPTATION_OPERATION") = "1"

                                                        Else
                                                            rowRemise("ACCEPTATION_OPERATION") = "0"
                                                            rowRemise("VIR_DEVISE") = lastDevise
                                                        End If

                                                        dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemise
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_OPERATION") = rowRemise("MONTANT_OPERATION")
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair

                                                    Case "CH"
                                                        rowRemise("CODE_ENREGISTREMENT") = "08"
                                                        rowRemise("CODE_OPERATION") = strTypeEnreg
                                                        rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                        rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                        rowRemise("ID_REMISE") = idRemise
                                                        rowRemise("ID_LOT_OPERATION") = idLot

                                                        If Trim(Mid$(strLigneEnCours, 11, 8)) <> "" And
                                                                        Trim(Mid$(strLigneEnCours, 11, 8)) <> Nothing Then
                                                            rowRemise("DATE_REMISE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 11, 8)))
                                                        End If

                                                        rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 19, 35))
                                                        rowRemise("VIR_MOTIF1") = Trim(Mid$(strLigneEnCours, 54, 14))
                                                        rowRemise("VIR_MOTIF2") = Trim(Mid$(strLigneEnCours, 68, 43))
                                                        rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 111, 24))
                                                        rowRemise("TYPE_IBAN") = Trim(Mid$(strLigneEnCours, 135, 1))
                                                        rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 136, 34))
                                                        rowRemise("VIR_DEVISE") = "EUR"

                                                        rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 173, 12)), 2)
                                                        rowRemise("TYPE_REMISE") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_REMISE")

                                                        ' For cheques, the count is read from 186-5 on the
                                                        ' closing row, while the header gets the number of
                                                        ' 04 lines counted. A line saying 5 after four
                                                        ' operations leaves 5 on the closing row and 4 on
                                                        ' the header.
                                                        rowRemise("NB_OPERATIONS") = Trim(Mid$(strLigneEnCours, 186, 5))

                                                        dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemise
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                        dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair
                                                End Select


                                                ' Bank and company columns are copied from the
                                                ' header for PI, RF and CH alike.
                                                rowRemise("DOS_BANQUE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_BANQUE")
                                                rowRemise("DOS_AGENCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_AGENCE")
                                                rowRemise("DOS_SIEGE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_SIEGE")
                                                rowRemise("SOC_AD1") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD1")
                                                rowRemise("SOC_AD2") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD2")
                                                rowRemise("SOC_CP") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_CP")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")

                                                rowRemise("RAISON_SOCIALE") = dtTableTraitee.Rows(lastLigneEnregActif)("RAISON_SOCIALE")

                                                ' DOS_IBAN is taken from the header, replacing the
                                                ' value a cheque closing record read from its own
                                                ' line.
                                                rowRemise("DOS_IBAN") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_IBAN")

                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' Remise du nombre d'opération à 0, pour la remise suivante
                                                nbOperationParRemise = 0
                                                ' Per-remittance currency state is cleared here,
                                                ' while montantRemise is cleared at the next header
                                                ' instead.
                                                lastTypeSect = 0
                                                lastDevise = ""
                                                plusieursDevisesParFichierSCT = False

                                        End Select


                                    ElseIf Len(strLigneEnCours) = 400 Then

                                        ' 400-character records: H opens a remittance, FO starts a
                                        ' recipient, FC adds its contact, EC adds an operation
                                        ' that is counted and summed, FA adds a signed line that
                                        ' is neither, and T closes. Each recipient's totals are
                                        ' written on its FO row when the next FO or the T record
                                        ' arrives.
                                        Select Case Left(strLigneEnCours, 2)

                                            Case "H "
                                                ' After the header, the check receives FO/T. T is
                                                ' followed by a space, like the two-character record
                                                ' code it stands for.
                                                strCodeOpeConforme = "FO/T "
                                                ' Création d'une remise à partir de l'entête
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idRemise += 1 ' Incrémentation de l'Id de la remise
                                                idLot = 0

                                                rowRemise("NUM_DEBUT_REMISE") = nbLigneEnClair

                                                montantRemise = 0.0
                                                nbOperationParRemiseSCT = 0

                                                ' Stored with CODE_ENREGISTREMENT 03 like the other
                                                ' headers. This layout has no operation-code switch,
                                                ' so no value of strTypeEnreg is rejected here.
                                                rowRemise("CODE_ENREGISTREMENT") = "03"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("ID_REMISE") = idRemise
                                                ' TYPE_IBAN is 1 when the first four characters of
                                                ' the 34-character field at 107 are blank, and 2
                                                ' otherwise. In both cases the trimmed field is
                                                ' kept.
                                                rowRemise("DOS_IBAN") = Mid(strLigneEnCours, 107, 34)
                                                If Trim(Left(CStr(rowRemise("DOS_IBAN")), 4)) = "" Then
                                                    rowRemise("TYPE_IBAN") = "1"
                                                    rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 107, 34))
                                                Else
                                                    rowRemise("TYPE_IBAN") = "2"
                                                    rowRemise("DOS_IBAN") = Trim(Mid$(strLigneEnCours, 107, 34))
                                                End If

                                                rowRemise("DOS_DEVISE") = Trim(Mid$(strLigneEnCours, 69, 3))
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                ' The creation date comes from yymmdd at 35 to 40,
                                                ' with 20 put before the two-digit year. Non-numeric
                                                ' text raises an exception, which is reported for
                                                ' this line.
                                                rowRemise("DATE_CREATION_FICHIER") = DateSerial(CInt("20" & Mid(strLigneEnCours, 35, 2)), CInt(Mid(strLigneEnCours, 37, 2)), CInt(Mid(strLigneEnCours, 39, 2)))
                                                rowRemise("RAISON_SOCIALE") = Trim(Mid$(strLigneEnCours, 72, 35))
                                                rowRemise("REF_REMISE") = Trim(Mid$(strLigneEnCours, 59, 7))
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                rowRemise("VIR_DEVISE") = Trim(Mid$(strLigneEnCours, 69, 3))
                                                rowRemise("TYPE_REMISE") = "Virement commercial"
                                                rowRemise("TYPE_FICHIER") = "Virement commercial"


                                                ' Récupération et entrée des données de banque de la remise (info maître)
                                                Dim positionInfosBancaires As Integer = -1

                                                ' The trimmed IBAN and the currency at 69-3 are the
                                                ' search keys; when several accounts match, the full
                                                ' company name decides.
                                                strSelect = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_IBAN='" & Replace(rowRemise("DOS_IBAN").ToString(), "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='" & Replace(DirectCast(rowRemise("DOS_DEVISE"), String), "'", "''") & "'  AND Domiciliation_Societe.SOC_CODE=societe.SOC_CODE;"

                                                dt = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSelect, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                                                If dt IsNot Nothing Then

                                                    Select Case dt.Rows.Count
                                                        Case Is >= 1

                                                            If dt.Rows.Count > 1 Then
                                                                For i As Integer = 0 To dt.Rows.Count - 1
                                                                    If DirectCast(dt.Rows(i)("SOC_NOM"), String) = rowRemise("RAISON_SOCIALE").ToString() Then

                                                                        positionInfosBancaires = i
                                                                    End If
                                                                Next

                                                                If positionInfosBancaires = -1 Then

                                                                    rowRemise("DOS_INTITULE") = ""
                                                                    rowRemise("DOS_BANQUE") = ""
                                                                    rowRemise("DOS_AGENCE") = ""
                                                                    rowRemise("DOS_NUMFAX") = ""
                                                                    rowRemise("DOS_SIEGE") = ""
                                                                    rowRemise("SOC_AD1") = ""
                                                                    rowRemise("SOC_AD2") = ""
                                                                    rowRemise("SOC_CP") = ""
                                                                    rowRemise("SOC_VILLE") = ""

                                                                    Exit Select
                                                                End If
                                                            Else
                                                                positionInfosBancaires = 0
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_INTITULE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_INTITULE") = dt.Rows(positionInfosBancaires)("DOS_INTITULE")
                                                            Else
                                                                rowRemise("DOS_INTITULE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_BANQUE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_BANQUE") = dt.Rows(positionInfosBancaires)("DOS_BANQUE")
                                                            Else
                                                                rowRemise("DOS_BANQUE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_AGENCE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_AGENCE") = dt.Rows(positionInfosBancaires)("DOS_AGENCE")
                                                            Else
                                                                rowRemise("DOS_AGENCE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_NUMFAX") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_NUMFAX") = dt.Rows(positionInfosBancaires)("DOS_NUMFAX")
                                                            Else
                                                                rowRemise("DOS_NUMFAX") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("DOS_SIEGE") IsNot System.DBNull.Value Then
                                                                rowRemise("DOS_SIEGE") = dt.Rows(positionInfosBancaires)("DOS_SIEGE")
                                                            Else
                                                                rowRemise("DOS_SIEGE") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD1") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD1") = dt.Rows(positionInfosBancaires)("SOC_AD1")
                                                            Else
                                                                rowRemise("SOC_AD1") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_AD2") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_AD2") = dt.Rows(positionInfosBancaires)("SOC_AD2")
                                                            Else
                                                                rowRemise("SOC_AD2") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_CP") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_CP") = dt.Rows(positionInfosBancaires)("SOC_CP")
                                                            Else
                                                                rowRemise("SOC_CP") = ""
                                                            End If

                                                            If dt.Rows(positionInfosBancaires)("SOC_VILLE") IsNot System.DBNull.Value Then
                                                                rowRemise("SOC_VILLE") = dt.Rows(positionInfosBancaires)("SOC_VILLE")
                                                            Else
                                                                rowRemise("SOC_VILLE") = ""
                                                            End If

                                                        Case 0
                                                            rowRemise("DOS_INTITULE") = ""
                                                            rowRemise("DOS_BANQUE") = ""
                                                            rowRemise("DOS_AGENCE") = ""
                                                            rowRemise("DOS_NUMFAX") = ""
                                                            rowRemise("DOS_SIEGE") = ""
                                                            rowRemise("SOC_AD1") = ""
                                                            rowRemise("SOC_AD2") = ""
                                                            rowRemise("SOC_CP") = ""
                                                            rowRemise("SOC_VILLE") = ""

                                                    End Select
                                                End If

                                                rowRemise("RAPPORT_CONFORMITE_REMISE") = strTexteErreur


                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                dtTableTraitee.Rows.Add(rowRemise) ' Ajout de la remise dans le DatSet

                                                ' Sauvegarde de la position de la remise courante
                                                lastLigneEnregActif = dtTableTraitee.Rows.Count - 1

                                            ' Recipient record: a row coded 04 with SIREN_OPERANT
                                            ' 3-16, LIBELLE_OPERATION 37-32, an address and bank
                                            ' data, and no lot number.
                                            Case "FO"
                                                ' Fiche du destinataire
                                                strCodeOpeConforme = "FC/EC"
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                numSequence += 1

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("DATE_CREATION_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("DATE_CREATION_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("CODE_ENREGISTREMENT") = "04"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                rowRemise("ID_REMISE") = idRemise
                                                rowRemise("NUM_SEQUENCE") = numSequence
                                                rowRemise("SIREN_OPERANT") = Trim(Mid$(strLigneEnCours, 3, 16))
                                                rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 37, 32))
                                                ' The first address line is at 69-32. Up to four
                                                ' more 32-character lines, at 101, 133, 165 and 197,
                                                ' are added only when not blank, each after a CR LF.
                                                rowRemise("ADRESSE_OPERANT") = Trim(Mid$(strLigneEnCours, 69, 32))
                                                If Trim(Mid$(strLigneEnCours, 101, 32)) <> "" Then
                                                    rowRemise("ADRESSE_OPERANT") = rowRemise("ADRESSE_OPERANT").ToString() & vbCrLf & Trim(Mid$(strLigneEnCours, 101, 32))
                                                End If
                                                If Trim(Mid$(strLigneEnCours, 133, 32)) <> "" Then
                                                    rowRemise("ADRESSE_OPERANT") = rowRemise("ADRESSE_OPERANT").ToString() & vbCrLf & Trim(Mid$(strLigneEnCours, 133, 32))
                                                End If
                                                If Trim(Mid$(strLigneEnCours, 165, 32)) <> "" Then
                                                    rowRemise("ADRESSE_OPERANT") = rowRemise("ADRESSE_OPERANT").ToString() & vbCrLf & Trim(Mid$(strLigneEnCours, 165, 32))
                                                End If
                                                If Trim(Mid$(strLigneEnCours, 197, 32)) <> "" Then
                                                    rowRemise("ADRESSE_OPERANT") = rowRemise("ADRESSE_OPERANT").ToString() & vbCrLf & Trim(Mid$(strLigneEnCours, 197, 32))
                                                End If
                                                ' The postal code at 232-5 and the city at 237-22
                                                ' are appended to whatever the new row holds in
                                                ' those columns.
                                                rowRemise("CODE_POSTAL_OPERANT") = rowRemise("CODE_POSTAL_OPERANT").ToString() & Trim(Mid$(strLigneEnCours, 232, 5))
                                                rowRemise("VILLE_OPERANT") = rowRemise("VILLE_OPERANT").ToString() & Trim(Mid$(strLigneEnCours, 237, 22))
                                                ' RIB_OPERANT joins bank code 261-5, branch 266-5,
                                                ' account 271-11 and the two-character key at 282,
                                                ' with no separator. The key is read from the line,
                                                ' not computed.
                                                rowRemise("RIB_OPERANT") = Trim(Mid$(strLigneEnCours, 261, 5)) & Trim(Mid$(strLigneEnCours, 266, 5)) & Trim(Mid$(strLigneEnCours, 271, 11)) & Trim(Mid$(strLigneEnCours, 282, 2))
                                                rowRemise("CODE_PAYS") = Trim(Mid$(strLigneEnCours, 339, 3))
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' The previous recipient's totals are written when
                                                ' the next one starts. With FO A, then EC rows
                                                ' converting to 10 and 5, then FO B, row A gets
                                                ' MONTANT_A_PAYER 15 and NB_OPERATIONS 2, and the
                                                ' sums restart for B.
                                                If lastLigneOpeElem <> 0 Then
                                                    dtTableTraitee.Rows(lastLigneOpeElem)("MONTANT_A_PAYER") = montantRemise
                                                    dtTableTraitee.Rows(lastLigneOpeElem)("NB_OPERATIONS") = nbOperationParRemise
                                                End If

                                                lastLigneOpeElem = dtTableTraitee.Rows.Count - 1
                                                montantRemise = 0.0
                                                nbOperationParRemise = 0

                                            ' Contact record: it stores the 16 characters at 3 as
                                            ' CTC_EMAIL under the current NUM_SEQUENCE, without a
                                            ' lot number, and is not counted.
                                            Case "FC"
                                                strCodeOpeConforme = "EC/FO/T "
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("CODE_ENREGISTREMENT") = "05"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                rowRemise("ID_REMISE") = idRemise
                                                rowRemise("NUM_SEQUENCE") = numSequence
                                                rowRemise("CTC_EMAIL") = Trim(Mid$(strLigneEnCours, 3, 16))
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                dtTableTraitee.Rows.Add(rowRemise)

                                            ' Operation line: a new lot with REF_OPERATION 3-10,
                                            ' due date 13-8, two 70-character reason fields, the
                                            ' amount at 386-15, and the currency at 350-3, which
                                            ' defaults to EUR when blank.
                                            Case "EC"
                                                strCodeOpeConforme = "EC/FO/FA/T "
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                idLot += 1

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("CODE_ENREGISTREMENT") = "06"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                rowRemise("ID_REMISE") = idRemise
                                                rowRemise("NUM_SEQUENCE") = numSequence
                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                rowRemise("REF_OPERATION") = Trim(Mid$(strLigneEnCours, 3, 10))
                                                rowRemise("DATE_ECHEANCE") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 13, 8)))
                                                rowRemise("VIR_MOTIF1") = Trim(Mid$(strLigneEnCours, 65, 70))
                                                rowRemise("VIR_MOTIF2") = Trim(Mid$(strLigneEnCours, 135, 70))
                                                rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 386, 15)), 2)
                                                rowRemise("VIR_DEVISE") = IIf(Trim(Mid$(strLigneEnCours, 350, 3)) = "", "EUR", Trim(Mid$(strLigneEnCours, 350, 3)))
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                ' The recipient's identity, address and bank columns
                                                ' are copied from the FO row held in
                                                ' lastLigneOpeElem. They are skipped when it is 0,
                                                ' meaning no FO line came first.
                                                If lastLigneOpeElem <> 0 Then
                                                    rowRemise("SIREN_OPERANT") = dtTableTraitee.Rows(lastLigneOpeElem)("SIREN_OPERANT")
                                                    rowRemise("LIBELLE_OPERATION") = dtTableTraitee.Rows(lastLigneOpeElem)("LIBELLE_OPERATION")
                                                    rowRemise("ADRESSE_OPERANT") = dtTableTraitee.Rows(lastLigneOpeElem)("ADRESSE_OPERANT")
                                                    rowRemise("CODE_POSTAL_OPERANT") = dtTableTraitee.Rows(lastLigneOpeElem)("CODE_POSTAL_OPERANT")
                                                    rowRemise("VILLE_OPERANT") = dtTableTraitee.Rows(lastLigneOpeElem)("VILLE_OPERANT")
                                                    rowRemise("RIB_OPERANT") = dtTableTraitee.Rows(lastLigneOpeElem)("RIB_OPERANT")
                                                    rowRemise("CODE_PAYS") = dtTableTraitee.Rows(lastLigneOpeElem)("CODE_PAYS")
                                                End If

                                                dtTableTraitee.Rows.Add(rowRemise)
                                                nbOperationParRemise += 1 ' Incrémentation du nombre d'opération par remise
                                                nbOperationParRemiseSCT += 1 ' Incrémentation du nombre d'opération par remise SCT
                                                ' Each EC amount feeds the recipient sum written
                                                ' later on the FO row. Both counters are raised
                                                ' above.
                                                montantRemise += CDbl(rowRemise("MONTANT_OPERATION").ToString())

                                            ' Detail line: stored under the current lot without
                                            ' raising idLot, and left out of the counts and sums.
                                            Case "FA"
                                                strCodeOpeConforme = "FA/EC/FO/T "
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("CODE_ENREGISTREMENT") = "07"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                rowRemise("ID_REMISE") = idRemise
                                                rowRemise("NUM_SEQUENCE") = numSequence
                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                rowRemise("REF_TIRE") = Trim(Mid$(strLigneEnCours, 5, 20))
                                                rowRemise("REF_TIREUR") = Trim(Mid$(strLigneEnCours, 25, 20))

                                                ' The amount at 48-15 is unsigned. A minus sign at
                                                ' 63 negates it, and that sign character is also
                                                ' kept in VIR_MOTIF3.
                                                montantFacture = CDbl(Trim(Mid$(strLigneEnCours, 48, 15)))
                                                If Trim(Mid$(strLigneEnCours, 63, 1)) = "-" Then
                                                    montantFacture *= -1
                                                End If

                                                rowRemise("MONTANT_OPERATION") = TransmissionFormaterMontant(montantFacture, 2)
                                                rowRemise("VIR_MOTIF3") = Trim(Mid$(strLigneEnCours, 63, 1))
                                                rowRemise("DATE_CREATION") = TransmissionFormaterDates(Trim(Mid$(strLigneEnCours, 64, 8)))
                                                rowRemise("LIBELLE_OPERATION") = Trim(Mid$(strLigneEnCours, 72, 32))
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair
                                                dtTableTraitee.Rows.Add(rowRemise)

                                            ' Closing record. H followed by a space is handed to
                                            ' the next check, so only a new header may follow.
                                            Case "T "
                                                strCodeOpeConforme = "H "
                                                rowRemise = Nothing
                                                rowRemise = dtTableTraitee.NewRow()

                                                rowRemise("TYPE_FICHIER") = dtTableTraitee.Rows(lastLigneEnregActif)("TYPE_FICHIER")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("CODE_ENREGISTREMENT") = "08"
                                                rowRemise("CODE_OPERATION") = strTypeEnreg
                                                rowRemise("NOM_FICHIER") = fiInfoFichier.Name
                                                rowRemise("CHEMIN_COMPLET_FICHIER") = fiInfoFichier.FullName
                                                rowRemise("ID_REMISE") = idRemise
                                                rowRemise("NUM_SEQUENCE") = numSequence
                                                rowRemise("ID_LOT_OPERATION") = idLot
                                                ' The remittance total is read from 386-15, not
                                                ' summed from the EC lines.
                                                rowRemise("MONTANT_TOTAL_REMISE") = TransmissionFormaterMontant(Trim(Mid$(strLigneEnCours, 386, 15)), 2)
                                                rowRemise("NUM_LIGNE") = nbLigneEnClair

                                                ' The header gets the remittance counter
                                                ' nbOperationParRemiseSCT and the total amount read
                                                ' from position 386 of the trailer.
                                                dtTableTraitee.Rows(lastLigneEnregActif)("NB_OPERATIONS") = nbOperationParRemiseSCT
                                                dtTableTraitee.Rows(lastLigneEnregActif)("MONTANT_TOTAL_REMISE") = rowRemise("MONTANT_TOTAL_REMISE")
                                                dtTableTraitee.Rows(lastLigneEnregActif)("NUM_FIN_REMISE") = nbLigneEnClair

                                                ' The trailer copies the header's bank, company and
                                                ' IBAN columns.
                                                rowRemise("DOS_BANQUE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_BANQUE")
                                                rowRemise("DOS_AGENCE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_AGENCE")
                                                rowRemise("DOS_SIEGE") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_SIEGE")
                                                rowRemise("SOC_AD1") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD1")
                                                rowRemise("SOC_AD2") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_AD2")
                                                rowRemise("SOC_CP") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_CP")
                                                rowRemise("SOC_VILLE") = dtTableTraitee.Rows(lastLigneEnregActif)("SOC_VILLE")
                                                rowRemise("RAISON_SOCIALE") = dtTableTraitee.Rows(lastLigneEnregActif)("RAISON_SOCIALE")
                                                rowRemise("DOS_IBAN") = dtTableTraitee.Rows(lastLigneEnregActif)("DOS_IBAN")

                                                dtTableTraitee.Rows.Add(rowRemise)

                                                ' The last recipient of the remittance gets its
                                                ' totals here. The recipient state is then cleared,
                                                ' so the next remittance starts with no pending FO
                                                ' row.
                                                If lastLigneOpeElem <> 0 Then
                                                    dtTableTraitee.Rows(lastLigneOpeElem)("MONTANT_A_PAYER") = montantRemise
                                                    dtTableTraitee.Rows(lastLigneOpeElem)("NB_OPERATIONS") = nbOperationParRemise
                                                End If

                                                montantRemise = 0.0
                                                nbOperationParRemise = 0
                                                lastLigneOpeElem = 0

                                        End Select

                                    End If
                                End If

                            Loop

                        Catch ex As Exception
                            ' Any exception while parsing ends the reading and is logged with the
                            ' line reached and code 03. This includes a non-numeric field given to
                            ' CInt, CDbl or DateSerial.
                            strTexteErreur = "Erreur dans le fichier à la ligne " & nbLigneEnClair & "."
                            TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, fiInfoFichier, Nothing)
                        End Try

                        ' Closes the reader after a normal end or a caught exception. The early
                        ' exit on a node change closes it itself.
                        sReader.Close()

                    End If
                Else

                    ' Finds the last backslash. For C:\a\b.txt, InStr finds 3 and then 5, so
                    ' position ends at 5, and Mid takes the 5 characters from 6, which gives
                    ' b.txt. A path without a backslash is used whole.
                    Dim position As Integer = 0
                    While (InStr(position + 1, strFichierDeRemise, "\", CompareMethod.Text) <> 0)
                        position = InStr(position + 1, strFichierDeRemise, "\", CompareMethod.Text)
                    End While

                    ' This text is set, but no error entry is made for a missing file; only the
                    ' records tied to its name are removed.
                    strTexteErreur = "Fichier inexistant."

                    TransmissionSupprimerEnregistrementLiesAuFichier(Mid(strFichierDeRemise, position + 1, strFichierDeRemise.Length - position))
                End If

            Catch ce As Exception
                ' Exceptions outside the line loop, including those from the size check and the
                ' XML and EDIFACT paths, are logged with the translated generic message, code 03
                ' and the line count reached.
                strTexteErreur = TurboDLL.General.Traduire("Erreur lors du traitement du fichier.")
                TransmissionErreurFichierRemise(strTexteErreur, "03", nbLigneEnClair, idRemise, New System.IO.FileInfo(strFichierDeRemise), Nothing)
            End Try

        End Sub


    End Class

End Module
