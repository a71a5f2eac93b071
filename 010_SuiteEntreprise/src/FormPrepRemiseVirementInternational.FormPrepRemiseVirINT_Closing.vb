' When the form is closed with a result other than Cancel, this handler validates the input and
' builds an issuer details array from the selected account row. It then normalises execution dates
' and fee codes on the transfer table objTableVir and splits its rows into one or more batches by
' execution date, by currency, or both, according to an option digit in strStructRemise. Each
' batch goes through VirementsInternationaux.VirementsInternationauxGestionRemise to produce the
' file, then EnregistrerRemise to obtain a batch number, then HistorierVir to record it. The batch
' number, reference, total and count are then written back onto the matching rows of objTableVir.
' On success a copy of that table is placed in Me.Tag for the caller, a log entry is written and
' the main form or search panel is refreshed; any failure shows an alert and returns before Me.Tag
' is set.
Imports TurboDLL.clsTranslate
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules
Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm
#Region "TEST DES ERREURS A LA FERMETURE DU FORM"

    ''' <summary>
    ''' The steps must run in this order: the header columns must exist before rows are stamped,
    ''' execution dates must be filled before the distinct date list is built, and fees must be
    ''' forced before the rows are split into batches.
    ''' </summary>
    Private Sub FormPrepRemiseVirINT_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'fermeture du form par test d'erreur

        Dim objTableVir1 As DataView 'pour la gestion des différentes devises de la remise
        ' Shared loop variable, reused by every For Each over objTableVir.Rows below.
        Dim objRowVir As DataRow 'pour la gestion des différentes devises de la remise
        ' Receives the message code from TestValidationChamps, where 0 means the input is valid.
        Dim result As Integer
        ' Outer loop index: first over view rows, then over dates in case 1 and 2 or over
        ' currencies in case 3.
        Dim k As Integer = 0            'variable de gestion pour les boucles
        ' Inner loop index over currencies, used only in case 1.
        Dim l As Integer = 0            'variable de gestion pour les boucles
        ' Index used to copy and sum the rows of the current batch.
        Dim intEx As Integer = 0        'variable de gestion pour les boucles
        ' Receives the number returned by EnregistrerRemise; any value of 0 or below is treated as
        ' a failed registration.
        Dim intIdRemise As Integer = -1   'recuperer le numero de remise retournéexx
        ' Fee mode passed to every GestionRemise call. It stays "PI" unless the MT101 branch
        ' switches it to "RF".
        Dim strModeFrais As String = "PI"

        'test fermeture sans enregistrement
        If Me.DialogResult = DialogResult.Cancel Then
            ' A Cancel close saves nothing; clearing Tag tells the caller there is no batch data
            ' to read.
            Me.Tag = Nothing
            Exit Sub
        End If

        ' A non-zero code is both the failure signal and the message shown. Setting e.Cancel keeps
        ' the form open so the user can correct the fields.
        result = TestValidationChamps()
        If result <> 0 Then
            'affichage du code message erreur retournée
            Alerte1.AlerteAfficherMessage(result, "", "", "")
            e.Cancel = True
            Exit Sub
        End If

        ' The IBAN/BBAN computed here goes only into the VIRINT array; the MT101 array reads
        ' DOS_IBAN straight from the account row.
        Dim strIBANBBAN As String = RecupererIbanBban()

        ' Stays Nothing when the selected module is neither MT101 nor VIRINT. Slot 16
        ' (DOS_CODEPAYS) is read later by ForcerFraisPaysEEE.
        Dim strInfosEmetteur() As String = Nothing
        ' MT101 array layout: 0 to 13 are account and company columns, 14 and 15 are the
        ' characters at positions 3 and 2 of strStructRemise, 16 is the issuer country code, 17 is
        ' True, and 18 to 22 hold the RFT account type, IBAN, currency, country and BIC.
        If gstrModuleSelectionne = ModuleMT101.ValeurModule Then
            Try
                ' The row is picked by the combo's SelectedIndex, so objTableComptes rows must be
                ' in the same order as the combo items. Only SOC_AD1 and SOC_SIRET are mapped from
                ' DBNull to an empty string; the other columns are taken as stored.
                strInfosEmetteur = {objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_NOMFIC"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_NOM"),
                                If(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD1") Is DBNull.Value, "", objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD1")),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD2"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD3"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_IBAN"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_BIC"),
                                If(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_SIRET") Is DBNull.Value, "", objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_SIRET")),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_TYPE"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_DEVISE"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_TYPE"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_IBAN"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_DEVISE"),
                                strStructRemise.Substring(3, 1),
                                strStructRemise.Substring(2, 1),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_CODEPAYS"),
                                True,
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_TYPE_RFT"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_IBAN_RFT"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_DEVISE_RFT"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_CODEPAYS_RFT"),
                                objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_BIC_RFT")}
            Catch ex As Exception

            End Try
            ' RFT fee mode for MT101 batches.
            strModeFrais = "RF"
        ElseIf gstrModuleSelectionne = ModuleVIRINT.ValeurModule Then

            ' The VIRINT array keeps the same slot positions as the MT101 one up to slot 16, sets
            ' slot 17 to False and fills the RFT slots that follow with empty strings.
            strInfosEmetteur = {objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_NOMFIC"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_NOM"),
                                    If(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD1") Is DBNull.Value, "", objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD1")),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD2"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_AD3"),
                                    strIBANBBAN,
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_BIC"),
                                    If(objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_SIRET") Is DBNull.Value, "", objTableComptes.Rows(cboCompte.SelectedIndex).Item("SOC_SIRET")),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_TYPE"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_DEVISE"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_TYPE"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_IBAN"),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_FRAIS_DEVISE"),
                                    strStructRemise.Substring(3, 1),
                                    strStructRemise.Substring(2, 1),
                                    objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_CODEPAYS"),
                                    False,
                                    "",
                                    "",
                                    "",
                                    ""}
            ' Set explicitly so the VIRINT path does not depend on the initial value.
            strModeFrais = "PI"
        End If

        ' BeginInit/EndInit wrap the schema changes. Each Contains guard lets the code run on a
        ' table that already carries the column.
        objTableVir.BeginInit()

        '178 en-tete de remise 
        'ajout colonne gestion date remise et numéro remise
        If Not objTableVir.Columns.Contains("REV_DATE") Then objTableVir.Columns.Add(New DataColumn("REV_DATE"))
        If Not objTableVir.Columns.Contains("REV_NUM") Then objTableVir.Columns.Add(New DataColumn("REV_NUM"))
        If Not objTableVir.Columns.Contains("REV_REFERENCE") Then objTableVir.Columns.Add(New DataColumn("REV_REFERENCE"))
        ' MONTANT_TOTAL is typed Double. MONTANT_TOTAL2 is typed String and receives the same
        ' rounded total as text. Columns created without a type default to String.
        If Not objTableVir.Columns.Contains("MONTANT_TOTAL") Then objTableVir.Columns.Add(New DataColumn("MONTANT_TOTAL", Type.GetType("System.Double")))
        If Not objTableVir.Columns.Contains("MONTANT_TOTAL2") Then objTableVir.Columns.Add(New DataColumn("MONTANT_TOTAL2", Type.GetType("System.String")))
        If Not objTableVir.Columns.Contains("NOMBRE_TOTAL") Then objTableVir.Columns.Add(New DataColumn("NOMBRE_TOTAL"))
        ' The intermediary bank, contract, purchase date and RC columns are only created here so
        ' downstream consumers find them; this handler never fills them.
        If Not objTableVir.Columns.Contains("VIR_BQEINTERMEDIAIRE_BIC") Then objTableVir.Columns.Add(New DataColumn("VIR_BQEINTERMEDIAIRE_BIC"))
        If Not objTableVir.Columns.Contains("VIR_BQEINTERMEDIAIRE_NOM") Then objTableVir.Columns.Add(New DataColumn("VIR_BQEINTERMEDIAIRE_NOM"))
        If Not objTableVir.Columns.Contains("VIR_BQEINTERMEDIAIRE_PAYS") Then objTableVir.Columns.Add(New DataColumn("VIR_BQEINTERMEDIAIRE_PAYS"))
        If Not objTableVir.Columns.Contains("VIR_REF_CONTRAT") Then objTableVir.Columns.Add(New DataColumn("VIR_REF_CONTRAT"))
        If Not objTableVir.Columns.Contains("VIR_DATE_ACHAT") Then objTableVir.Columns.Add(New DataColumn("VIR_DATE_ACHAT"))
        If Not objTableVir.Columns.Contains("VIR_RC1") Then objTableVir.Columns.Add(New DataColumn("VIR_RC1"))
        If Not objTableVir.Columns.Contains("VIR_RC2") Then objTableVir.Columns.Add(New DataColumn("VIR_RC2"))
        If Not objTableVir.Columns.Contains("VIR_RC3") Then objTableVir.Columns.Add(New DataColumn("VIR_RC3"))
        ' The mode and fee text columns are filled only for grouped transfers, in the block below.
        If Not objTableVir.Columns.Contains("VIR_MODE_REG_TEXT") Then objTableVir.Columns.Add(New DataColumn("VIR_MODE_REG_TEXT"))
        If Not objTableVir.Columns.Contains("VIR_FRAIS_TEXT") Then objTableVir.Columns.Add(New DataColumn("VIR_FRAIS_TEXT"))
        objTableVir.EndInit()


        'REMISE DE TYPE DATE LIGNE DE VIR
        'GESTION DE LA date exécution SI CHOIX DES Viréments
        'POUR INTEGRER LA DATE EXECUTION SELECTIONNE SUR LA REMISE

        If Not radDate1.Checked _
        AndAlso gstrNoeudSelectionne <> ModuleVIRINT.VIRINT_VIREMENTS_GROUPES AndAlso gstrNoeudSelectionne <> ModuleMT101.MT101_VIREMENTS_GROUPES Then

            ' Reached when radDate1 is unchecked and the node is not a grouped one. Only the
            ' pending-transfer nodes with the date picker shown get dates here, and only rows
            ' without an execution date are filled; rows that already have a date keep it.
            If (gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENT_EN_ATTENTE) _
                AndAlso dtpDateExecution.Visible Then
                ' seulement si le numero de la demande<O ALORS LA RECUPERATION DE REMISE SE FAIT DIRECTEMENT
                'SINON ON POURSUIT L'ENPREGISTREMENT NORMAL
                For Each objRowVir In objTableVir.Rows
                    ' The null check means a date the user already gave a transfer wins over the
                    ' picker.
                    If objRowVir("VIR_EXECUTION") Is DBNull.Value Then
                        objRowVir("VIR_EXECUTION") = dtpDateExecution.DateTime
                    End If
                Next
            End If
        Else
            ' Reached when radDate1 is checked or the node is a grouped one: every row is
            ' overwritten with the picker date, so all transfers share one execution date.
            For Each objRowVir In objTableVir.Rows
                objRowVir("VIR_EXECUTION") = dtpDateExecution.DateTime
            Next
        End If

        ' Grouped transfers get a uniform fee code from the [Virements Internationaux] CodeFrais
        ' key of bpeuro.ini next to the executable. The default is "14" with the text "Emetteur et
        ' bénéficiaire".
        If gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENTS_GROUPES OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENTS_GROUPES Then
            Dim strCodeFrais As String = "14"
            Dim strTypeFrais As String = "Emetteur et bénéficiaire"
            Dim gestioninitmodeReglement As New GestionDesFichiersIni.GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' Despite its prefix this is a String; "-1" is returned when the key is absent.
            Dim intValeur As String = gestioninitmodeReglement.LireINI("Virements Internationaux", "CodeFrais", "-1")
            ' Worked cases: the ini gives "15", so the code is "15" with the text "Emetteur"; the
            ' ini gives "16", so the text is "Bénéficiaire"; the key is missing, so the code
            ' becomes "-1" while the text stays "Emetteur et bénéficiaire".
            If intValeur <> "14" Then
                strCodeFrais = gestioninitmodeReglement.LireINI("Virements Internationaux", "CodeFrais", "-1")
                If strCodeFrais.Equals("15") Then
                    strTypeFrais = "Emetteur"
                Else
                    If strCodeFrais.Equals("16") Then
                        strTypeFrais = "Bénéficiaire"
                    End If
                End If
            End If

            ' Every grouped row receives the global economic code, the chosen fee and the fixed
            ' payment mode "0" with the text "Virement".
            For Each objRowVir In objTableVir.Rows
                objRowVir("VIR_ECO") = gstrCodeEco
                objRowVir("VIR_FRAIS") = strCodeFrais
                objRowVir("VIR_MODE_REG") = "0"
                objRowVir("VIR_MODE_REG_TEXT") = "Virement"
                objRowVir("VIR_FRAIS_TEXT") = strTypeFrais
            Next

        End If
        '*********************************************************************************************************************************

        ' Gestion des frais en Fonction de la Devise du Compte du Pays de la banque et Des frais 
        '14 -->   SI (DEVISE = EURO ET PAYS = FR) ou 5 ADHERENTS SEPA ==> Frais:partageIBAN OUR
        '15 -->   SI (DEVISE <> EURO ET PAYS = FR) OU (DEVISE = EURO  OR PAYS <> FR)  => Frais:Banque emettrice BEN
        '16 -->   SI DEVISE DU COMPTE <> EURO ET PAYS <> FR => Frais:Paiement auprès de la banque SHA
        '*********************************************************************************************************************************
        objTableVir1 = New DataView(objTableVir)
        ' Holds the fee before forcing so that a change made by ForcerFraisPaysEEE can be
        ' detected.
        Dim strFav As String
        ' The view has no sort or filter yet, so view position k and objTableVir.Rows(k) refer to
        ' the same row. Adding a Sort before this loop would break that match.
        For k = 0 To objTableVir1.Count - 1
            strFav = objTableVir1.Item(k)("VIR_FRAIS")

            ' The fee is recomputed from the current code, the issuer country (slot 16) and the
            ' beneficiary bank country; the result replaces VIR_FRAIS in memory.
            objTableVir.Rows(k).Item("VIR_FRAIS") = TurboDLL.General.ForcerFraisPaysEEE(objTableVir.Rows(k).Item("VIR_FRAIS"), strInfosEmetteur(16), objTableVir.Rows(k).Item("VIR_BQE_CODEPAYS"))

            'On enregistre le changement de frais dans historique
            If objTableVir.Rows(k).Item("VIR_FRAIS").ToString() <> strFav Then
                'UPDATE de VIR_FRAIS uniquement les virement en cours 1< entree logs
                '#Obsolete Enlever le changment de frai mais Vigilance sur modulation future
                If Not blnForcerFrais Then
                    ' Form-level flag. It is not reset in this handler and triggers message 1180
                    ' after all batches are produced.
                    blnForcerFrais = True
                End If
                ' The update targets the VIREMENT row whose VIR_NUM matches the current row, on
                ' the VIRINT module database.
                Dim strsql As String = "UPDATE VIREMENT SET VIR_FRAIS =14 "
                strsql += "WHERE VIR_NUM=" & objTableVir.Rows(k).Item("VIR_NUM") & ";"
                ExecuterRequete(strsql, ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing)

            End If
        Next
        '*********************************************************************************************************************************

        ' 1ETAPE
        'Créer  des remises Correspondantes par Devise 
        'GestionRemise_Devise

        Dim strDeviseSource() As String = Nothing
        ' Distinct execution dates of the rows. Together with strDeviseSource it drives the
        ' batching choice below.
        Dim strExecSource() As Date = Nothing
        'Determiner la devise du fichier

        objTableVir1 = New DataView(objTableVir)
        '*********************************************************************************************************************************
        'RECUPERER LA LISTE DES DEVISES ET DES DATES D'EXECUTION
        'FICHIER SOURCE POUR ALLEGER LA LISTE SI PLUSIEURS LIGNES DE DONNES AVEC LES MEMES VALEURS.
        '*********************************************************************************************************************************

        objTableVir1.Sort = "VIR_DEVISE"
        ' Sorting puts equal currencies next to each other, so comparing each value only with the
        ' last stored one yields the distinct list. Example: EUR, USD, EUR sorts to EUR, EUR, USD
        ' and gives {EUR, USD}. With an empty table the array stays Nothing, so at least one row
        ' is required.
        For k = 0 To objTableVir1.Count - 1
            If strDeviseSource Is Nothing Then
                ' ReDim Preserve grows the array by one slot while keeping the earlier entries.
                ReDim Preserve strDeviseSource(0)
                strDeviseSource(strDeviseSource.Length - 1) = objTableVir1.Item(k)("VIR_DEVISE")
            Else
                If objTableVir1.Item(k)("VIR_DEVISE").ToString <> strDeviseSource(strDeviseSource.Length - 1) Then
                    ReDim Preserve strDeviseSource(strDeviseSource.Length)
                    strDeviseSource(strDeviseSource.Length - 1) = objTableVir1.Item(k)("VIR_DEVISE")
                End If
            End If
        Next

        ' Same distinct pass on dates. The CDate and DirectCast reads assume every row now holds a
        ' VIR_EXECUTION value.
        objTableVir1.Sort = "VIR_EXECUTION"
        For k = 0 To objTableVir1.Count - 1
            If strExecSource Is Nothing Then
                ReDim Preserve strExecSource(0)
                strExecSource(strExecSource.Length - 1) = CDate(objTableVir1.Item(k)("VIR_EXECUTION"))
            Else
                If DirectCast(objTableVir1.Item(k)("VIR_EXECUTION"), Date) <> strExecSource(strExecSource.Length - 1) Then
                    ReDim Preserve strExecSource(strExecSource.Length)
                    strExecSource(strExecSource.Length - 1) = CDate(objTableVir1.Item(k)("VIR_EXECUTION"))
                End If
            End If
        Next

        'recuperer la valeur de la page d'option
        Dim intOptionRemise As Integer

        ' The batching option is one digit of strStructRemise: zero-based position 4 for MT101,
        ' position 1 for VIRINT. If neither module matches, it stays 0.
        Select Case gstrModuleSelectionne
            Case ModuleMT101.ValeurModule
                intOptionRemise = CInt(strStructRemise.Substring(4, 1))
            Case ModuleVIRINT.ValeurModule
                intOptionRemise = CInt(strStructRemise.Substring(1, 1))
        End Select
        ' ## Fichier RFT
        '1 REMISE PAR 
        ' 1 REMISE (recherche PAR DATE D'EXECUTION PUIS PAR DEVISE) 1ére demande précisée par l'utilisateur
        ' 2 REMISE PAR DATE DEXECUTION 
        ' 3 REMISE PAR DEVISE ( Moins 1 remise par devise )
        ' 4 REMISE GLOBALE UNIQUE 

        If strExecSource.Length = 1 AndAlso strDeviseSource.Length = 1 Then intOptionRemise = 1
        ' si Toutes les dates sont identiques et les devise aussi ALORS 1 REMISE GLOBALE
        If strExecSource.Length = 1 AndAlso strDeviseSource.Length > 1 Then
            ' Reached with one date and several currencies; the all-single case was already forced
            ' to 1 just above. Options 1 and 3 become 1 (one batch per currency for that date);
            ' options 2 and 4 become 2 (one batch holding every currency). Example: option 4 with
            ' EUR and USD on the same day gives case 2 with a single batch.
            If intOptionRemise = 1 OrElse intOptionRemise = 3 Then
                intOptionRemise = 1
            Else
                intOptionRemise = 2
            End If
        End If
        'DEVISE IDENTIQUE MAIS DATES DIFFERENTES
        If strExecSource.Length > 1 AndAlso strDeviseSource.Length = 1 Then
            ' One currency spread over several dates: options 1 and 2 become 1 (one batch per
            ' date); options 3 and 4 become 3 (a single batch for the currency). With several
            ' dates and several currencies the option is kept as read.
            If intOptionRemise = 1 OrElse intOptionRemise = 2 Then
                intOptionRemise = 1
            Else
                intOptionRemise = 3
            End If
        End If

        ' Called once before any batch is produced, not once per batch.
        VirementsInternationaux.InitNomFichierRemiseVirementInternationaux()

        Dim blnResultat As Boolean
        ' Batch date for cases 3 and 4, where the date comes from a row rather than from
        ' strExecSource.
        Dim strDateVirement As DateTime
        'passage de la remise au fichier
        Select Case intOptionRemise

            ' One batch per date and currency pair that actually has rows. Example: dates D1 and
            ' D2 with currencies EUR and USD, but rows only for D1/EUR, D1/USD and D2/EUR, give
            ' three batches; D2/USD is skipped.
            Case 1
                'REMISE DANS 1 FICHIER
                'boucler sur les dates
                For k = 0 To strExecSource.Length - 1
                    'boucler sur les devises
                    For l = 0 To strDeviseSource.Length - 1

                        ' Clone copies only the schema. Rows are added from ItemArray, so the
                        ' batch table holds copies and the original rows stay in objTableVir for
                        ' stamping below.
                        Dim objTableVirTempo As New DataView(objTableVir1.Table.Clone())
                        ' FormaterDate(…, False) supplies the date literal for the
                        ' DataTable.Select filter; the currency is quoted as a string literal.
                        Dim strFiltre As String = "VIR_EXECUTION = " & TurboDLL.General.FormaterDate(strExecSource(k), False) & " AND VIR_DEVISE = '" & strDeviseSource(l) & "'"
                        Dim objRows As DataRow() = objTableVir.Select(strFiltre, "VIR_EXECUTION, VIR_DEVISE")
                        'si remise vide , ne pas l'enregistrer->suivante
                        If objRows.Length = 0 Then Continue For
                        For intEx = 0 To objRows.Length - 1
                            objTableVirTempo.Table.Rows.Add(objRows(intEx).ItemArray)
                        Next
                        Dim blnInterruptionManuelle As Boolean = False
                        Dim blnPremiereRemise As Boolean = False
                        ' The first-batch flag is true only for the first date and currency pair
                        ' of the loops.
                        If k = 0 AndAlso l = 0 Then
                            blnPremiereRemise = True
                        End If
                        ' A copy of the batch table is handed over with the batch currency and
                        ' date. A user cancellation is reported back through
                        ' blnInterruptionManuelle.
                        blnResultat = VirementsInternationaux.VirementsInternationauxGestionRemise(intIdCompte, objTableVirTempo.Table.Copy(), strInfosEmetteur, strModeFrais,
                                                                                                   txtEmetteur.Text,
                                                                                                   intOptionRemise, objRows(0)("VIR_DEVISE"),
                                                                                                   strExecSource(k), txtRefRemise.Text, "", False, blnPremiereRemise, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnInterruptionManuelle)
                        Me.Refresh()
                        ' Batches produced in earlier iterations stay recorded. A manual
                        ' interruption leaves silently; other failures show 88021.
                        If blnResultat = False Then
                            If blnInterruptionManuelle = True Then Exit Sub
                            Alerte1.AlerteAfficherMessage(88021, "", "", "")
                            Exit Sub
                        End If
                        'recuperer le numero de remise dernierement incrementé
                        intIdRemise = EnregistrerRemise(strExecSource(k), False)
                        ' The second argument of EnregistrerRemise is False for the date-based
                        ' cases 1 and 2 and True for cases 3 and 4.
                        If intIdRemise <= 0 Then
                            Alerte1.AlerteAfficherMessage(8802, "", "", "")
                            Exit Sub
                        End If
                        'Enregistrer le numero de remise pour toutes les lignes de vir
                        If HistorierVir(objTableVirTempo.Table, intIdRemise) = False Then
                            ' HistorierVir records intIdRemise against the batch rows; a failure
                            ' here uses the same message as a failed registration.
                            Alerte1.AlerteAfficherMessage(8802, "", "", "")
                            Exit Sub
                        End If
                        ' The total is summed from the original rows, each one formatted with its
                        ' own VIR_NBDECIMALE, before any stamping.
                        Dim dblMontantRemise As Double = 0

                        'calculer le montant de la remise avant de changer les valeurs du fichier de vir
                        For intEx = 0 To objRows.Length - 1
                            dblMontantRemise += General.FormaterMontantRemise(objRows(intEx)("VIR_MONTANT"), objRows(intEx)("VIR_NBDECIMALE"))
                        Next

                        ' The loop that follows stamps the batch header values onto every original
                        ' row of this date and currency, so the table copied into Me.Tag carries
                        ' them.
                        objTableVir.BeginInit()
                        'Supprimer les bénéficiaires de date et de devises idendiques avec la remise courante
                        For Each objRowVir In objTableVir.Rows
                            ' The date is compared with DirectCast, so every row's VIR_EXECUTION
                            ' must hold a Date.
                            If objRowVir("VIR_DEVISE").ToString() = strDeviseSource(l) _
                            AndAlso DirectCast(objRowVir("VIR_EXECUTION"), Date) = strExecSource(k) Then

                                objRowVir("REV_DATE") = strExecSource(k).ToShortDateString
                                objRowVir("REV_NUM") = intIdRemise
                                objRowVir("REV_REFERENCE") = txtRefRemise.Text
                                ' Both total columns receive the total rounded to 2 decimals;
                                ' MONTANT_TOTAL2 stores it in its string column.
                                objRowVir("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantRemise, 2))
                                objRowVir("MONTANT_TOTAL2") = CDbl(FormaterMontant(dblMontantRemise, 2))
                                ' Row count of this batch only, not of the whole table.
                                objRowVir("NOMBRE_TOTAL") = objRows.Length
                            End If
                        Next
                        objTableVir.EndInit()
                    Next
                Next
            ' One batch per execution date, holding all currencies, so an empty currency is
            ' passed. No empty-batch check is needed because every date in the list comes from at
            ' least one row.
            Case 2
                'REMISE PAR DATE
                'boucler sur les dates
                For k = 0 To strExecSource.Length - 1

                    Dim objTableVirTempo As New DataView(objTableVir1.Table.Clone())
                    Dim strFiltre As String = "VIR_EXECUTION = " & TurboDLL.General.FormaterDate(strExecSource(k), False)
                    Dim objRows As DataRow() = objTableVir.Select(strFiltre, "VIR_EXECUTION")
                    For intEx = 0 To objRows.Length - 1
                        objTableVirTempo.Table.Rows.Add(objRows(intEx).ItemArray)
                    Next

                    ' Only the first date's batch is flagged as the first one.
                    Dim blnPremiereRemise As Boolean = True
                    If k > 0 Then blnPremiereRemise = False

                    Dim blnInterruptionManuelle As Boolean = False
                    blnResultat = VirementsInternationaux.VirementsInternationauxGestionRemise(intIdCompte, objTableVirTempo.Table.Copy(), strInfosEmetteur, strModeFrais,
                                                                                          txtEmetteur.Text,
                                                                                          intOptionRemise, "",
                                                                                          strExecSource(k), txtRefRemise.Text, "", False, blnPremiereRemise, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnInterruptionManuelle)
                    ' Repaints the form between batches while the file generation runs.
                    Me.Refresh()
                    If blnResultat = False Then
                        If blnInterruptionManuelle = True Then Exit Sub
                        Alerte1.AlerteAfficherMessage(88021, "", "", "")
                        Exit Sub
                    End If
                    'recuperer le numero de remise dernierement incrementé
                    intIdRemise = EnregistrerRemise(strExecSource(k), False)
                    ' Same failure rule as case 1: a number of 0 or below aborts, with earlier
                    ' batches already recorded.
                    If intIdRemise <= 0 Then
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If
                    'Enregistrer le numero de remise pour toutes les lignes de vir
                    If HistorierVir(objTableVirTempo.Table, intIdRemise) = False Then
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If

                    ' The total covers every row of this date, whatever its currency.
                    Dim dblMontantRemise As Double = 0
                    'calculer le montant de la remise avant de changer les valeurs du fichier de vir
                    For intEx = 0 To objRows.Length - 1
                        dblMontantRemise += General.FormaterMontantRemise(objRows(intEx)("VIR_MONTANT"), objRows(intEx)("VIR_NBDECIMALE"))
                    Next

                    objTableVir.BeginInit()
                    'Supprimer les bénéficiaires de date et de devises idendiques avec la remise courante
                    For Each objRowVir In objTableVir.Rows
                        ' Rows are matched on date alone, so all currencies of that day share one
                        ' batch number and total.
                        If DirectCast(objRowVir("VIR_EXECUTION"), Date) = strExecSource(k) Then
                            objRowVir("REV_DATE") = strExecSource(k).ToShortDateString
                            objRowVir("REV_NUM") = intIdRemise
                            objRowVir("REV_REFERENCE") = txtRefRemise.Text
                            objRowVir("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantRemise, 2))
                            objRowVir("MONTANT_TOTAL2") = CDbl(FormaterMontant(dblMontantRemise, 2))
                            objRowVir("NOMBRE_TOTAL") = objRows.Length
                        End If
                    Next
                    objTableVir.EndInit()
                Next
            ' One batch per currency across all dates. objRows(0) always exists because each
            ' currency in the list came from a row.
            Case 3
                'REMISE PAR DEVISE
                'boucler sur les devises
                For k = 0 To strDeviseSource.Length - 1
                    Dim objTableVirTempo As New DataView(objTableVir1.Table.Clone())
                    Dim strFiltre As String = "VIR_DEVISE = '" & strDeviseSource(k) & "'"
                    Dim objRows As DataRow() = objTableVir.Select(strFiltre, "VIR_DEVISE")
                    For intEx = 0 To objRows.Length - 1
                        objTableVirTempo.Table.Rows.Add(objRows(intEx).ItemArray)
                    Next
                    ' The batch date is that of the first selected row; when a currency spans
                    ' several dates, only that one date is passed and registered.
                    strDateVirement = objRows(0).Item("VIR_EXECUTION")

                    ' Only the first currency's batch is flagged as the first one.
                    Dim blnPremiereRemise As Boolean = True
                    If k > 0 Then blnPremiereRemise = False

                    Dim blnInterruptionManuelle As Boolean = False
                    ' The currency of the batch is passed along with the date taken from its first
                    ' row.
                    blnResultat = VirementsInternationaux.VirementsInternationauxGestionRemise(intIdCompte, objTableVirTempo.Table.Copy(), strInfosEmetteur, strModeFrais,
                                                                                          txtEmetteur.Text,
                                                                                          intOptionRemise, objRows(0)("VIR_DEVISE"),
                                                                                          strDateVirement, txtRefRemise.Text, "", False, blnPremiereRemise, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnInterruptionManuelle)
                    Me.Refresh()
                    ' Same outcome handling as the other cases: a manual interruption leaves
                    ' silently, other failures show 88021.
                    If blnResultat = False Then
                        If blnInterruptionManuelle = True Then Exit Sub
                        Alerte1.AlerteAfficherMessage(88021, "", "", "")
                        Exit Sub
                    End If
                    'recuperer le numero de remise dernierement incrementé
                    intIdRemise = EnregistrerRemise(strDateVirement, True)
                    'Enregistrer le numero de remise pour toutes les lignes de vir
                    If intIdRemise <= 0 Then
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If
                    ' Rows are recorded against this currency's batch number.
                    If HistorierVir(objTableVirTempo.Table, intIdRemise) = False Then
                        Alerte1.AlerteAfficherMessage(8802, "", "", "")
                        Exit Sub
                    End If
                    ' The total covers every row of this currency, across all dates.
                    Dim dblMontantRemise As Double = 0
                    'calculer le montant de la remise 
                    For intEx = 0 To objRows.Length - 1
                        dblMontantRemise += General.FormaterMontantRemise(objRows(intEx)("VIR_MONTANT"), objRows(intEx)("VIR_NBDECIMALE"))
                    Next
                    '************************************************************************************
                    objTableVir.BeginInit()
                    ' All rows of the currency are stamped. REV_DATE is blanked because the batch
                    ' is not tied to a single date.
                    For Each objRowVir In objTableVir.Rows
                        'remise cumuls par devises --> Le numéro du fichier sera le dernier gérée
                        If objRowVir("VIR_DEVISE").ToString() = strDeviseSource(k) Then

                            ' Empty rather than a date, since one currency batch may hold rows
                            ' with different execution dates.
                            objRowVir("REV_DATE") = ""
                            objRowVir("REV_NUM") = intIdRemise
                            objRowVir("REV_REFERENCE") = txtRefRemise.Text
                            objRowVir("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantRemise, 2))
                            objRowVir("MONTANT_TOTAL2") = CDbl(FormaterMontant(dblMontantRemise, 2))
                            objRowVir("NOMBRE_TOTAL") = objRows.Length
                        End If
                    Next
                    ' Closes the stamping of this currency's rows.
                    objTableVir.EndInit()
                Next
            ' A single batch for the whole table, dated from the first row of objTableVir. The
            ' full table copy is passed with an empty currency and the first-batch flag set to
            ' True.
            Case 4
                'REMISE UNIQUE
                strDateVirement = objTableVir.Rows(0).Item("VIR_EXECUTION")
                Dim blnInterruptionManuelle As Boolean = False
                blnResultat = VirementsInternationaux.VirementsInternationauxGestionRemise(intIdCompte, objTableVir.Copy(), strInfosEmetteur, strModeFrais,
                                                                                      txtEmetteur.Text,
                                                                                      intOptionRemise, "",
                                                                                      strDateVirement, txtRefRemise.Text, "", False, True, CheckEditAddPieceJointe.Checked, TextEditPathPieceJointe.Text, TextEditCommentaire.Text, blnInterruptionManuelle)
                Me.Refresh()
                ' A manual interruption leaves silently; other failures show 88021.
                If blnResultat = False Then
                    If blnInterruptionManuelle = True Then Exit Sub
                    Alerte1.AlerteAfficherMessage(88021, "", "", "")
                    Exit Sub
                End If
                'recuperer le numero de remise dernierement incrementé
                intIdRemise = EnregistrerRemise(strDateVirement, True)
                'Enregistrer le numero de remise pour toutes les lignes de vir
                If intIdRemise <= 0 Then
                    ' Registration failure: no rows have been stamped yet at this point.
                    Alerte1.AlerteAfficherMessage(8802, "", "", "")
                    Exit Sub
                End If
                ' The whole table is recorded against the single batch number.
                If HistorierVir(objTableVir, intIdRemise) = False Then
                    Alerte1.AlerteAfficherMessage(8802, "", "", "")
                    Exit Sub
                End If
                ' The total sums every row of the table, each formatted with its own decimals.
                Dim dblMontantRemise As Double = 0
                'calculer le montant de la remise 
                For intEx = 0 To objTableVir.Rows.Count - 1
                    dblMontantRemise += General.FormaterMontantRemise(objTableVir.Rows(intEx)("VIR_MONTANT"), objTableVir.Rows(intEx)("VIR_NBDECIMALE"))
                Next
                '************************************************************************************
                objTableVir.BeginInit()
                ' Every row receives the same batch number, total and count; REV_DATE is blank as
                ' in case 3.
                For Each objRowVir In objTableVir.Rows
                    'remise unique
                    objRowVir("REV_NUM") = intIdRemise
                    objRowVir("REV_REFERENCE") = txtRefRemise.Text
                    objRowVir("MONTANT_TOTAL") = CDbl(FormaterMontant(dblMontantRemise, 2))
                    objRowVir("MONTANT_TOTAL2") = CDbl(FormaterMontant(dblMontantRemise, 2))
                    ' Row count of the whole table, since there is only one batch.
                    objRowVir("NOMBRE_TOTAL") = objTableVir.Rows.Count
                    objRowVir("REV_DATE") = ""
                Next
                ' Closes the stamping of the single batch.
                objTableVir.EndInit()

        End Select


        ' Warns the user that at least one fee code was changed by the forcing rule.
        If blnForcerFrais Then
            Alerte1.AlerteAfficherMessage(1180, "", "", "")
        End If

        'Gestion des logs
        GestionLog.InsertLog(TurboDLL.General.Traduire("Virement Internationaux"), "1", "94", "94", True, Nothing, True, Nothing, Nothing, TurboDLL.General.Traduire("Le fichier") + " """ + TurboDLL.General.gstrCheminRemises + "\" + gstrNomFichierRemise + """ " + TurboDLL.General.Traduire("a été créé par") + " " + TurboDLL.General.gstrNomUtilisateurProfilEnCours, True, Nothing, Nothing)

        'recuperer les informations nécessaire à la remise psi celui ci figure dans la liste des comptes affichés sinon la remise ne sera pas pris en compte car total erreur(i.pays)
        Me.Tag = objTableVir.Copy()

        ' For the pending-transfer nodes the main form layout is reset after the batches are
        ' created.
        If gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENT_EN_ATTENTE Then
            ' Called with both flags False to reset the main form display.
            General.MiseEnFormeFormPrincipale(False, False)
        End If

        ' The search panel is refreshed for every node except the grouped-transfer ones.
        If gstrNoeudSelectionne <> ModuleVIRINT.VIRINT_VIREMENTS_GROUPES AndAlso gstrNoeudSelectionne <> ModuleMT101.MT101_VIREMENTS_GROUPES Then
            Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If


    End Sub
#End Region

End Class
