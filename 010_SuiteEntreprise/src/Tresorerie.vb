' Reconciles realised bank entries with forecast entries. The entries sit in two module-level
' views, DataViewEcritureRecue and DataViewEcriturePrev, and a realised row is paired with a
' forecast row when both carry the same lettering code in the RAPPRO column. CleanUncompleteRappro
' removes codes found on only one side, NextAvailableLettrage picks an unused code, and
' EnregistrementDesRapprochementsEffectues turns each pair into SQL statements for the caller plus
' a summary row in dtOperationsEffectuees. These steps replace the view filters and depend on
' Treso_RowFilterBackup_Realisees and Treso_RowFilterBackup_Previsionnelles to hold the user's own
' filters. The module also holds date-window helpers, saving of the reconciliation options to an
' ini file, removal of matching transfers from SCT v3 and v4 XML files, and release of the shared
' views and lists.
Imports TurboDLL
Imports System.IO

Partial Module Trésorerie

#Region "Synthese Deroulement Apres rapprochement"

#End Region

#Region "Liste des Ecritures pour Stoquage avant le rapprochement (lorsque recherche adhoc)"

#End Region

#Region "Variable Modules Rapprochement"

#Region "Mode de Rapprochement"
#End Region

#End Region

#Region "Tresorerie Rapprochement - Charge"


#End Region

#Region "Tresorerie Rapprochement - Enregistrement"

    ''' <summary>
    ''' Enregistrement des rapprochement lettrage effectué.
    ''' </summary>
    ''' <param name="strRequetes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EnregistrementDesRapprochementsEffectues(ByRef strRequetes As List(Of String)) As String

        ' Pairs each lettered realised row with every forecast row, in the forecast view as
        ' currently filtered, that carries the same code. The statements are only collected into
        ' strRequetes and are never executed here. Any exception, including the many-to-many check
        ' below, is caught and its message returned, while "OK" means every row went through.
        ' Statements added before a failure stay in the list, so only the returned text tells the
        ' caller that the run stopped part way.
        Dim NumRapprochement As String
        Dim NombreOccurance As Integer
        Dim NombreOccurancePrev As Integer
        Dim rowOperations As DataRow
        Dim ret() As String

        Dim sQuery As String

        Try

            ' The realised view keeps only lettered rows, ANDed with the saved user filter when
            ' that filter is not empty. This filter is still on the view when the method returns.
            DataViewEcritureRecue.RowFilter = "RAPPRO IS NOT NULL AND RAPPRO <> ''" & If(TurboDLL.General.IsEmpty(Treso_RowFilterBackup_Realisees, True), "", " AND " & Treso_RowFilterBackup_Realisees)

            For Each row As DataRowView In DataViewEcritureRecue

                If row("RAPPRO").ToString <> "" Then

                    NumRapprochement = TurboDLL.General.TransformeCStr(row("RAPPRO"), False, True)

                    ' On vérifie le nombre de fois qu'il est en ecriture réalisee
                    NombreOccurance = DataViewEcritureRecue.Table.Select("RAPPRO = '" & TurboDLL.General.CleanSqlArgument(NumRapprochement, False) & "'").Length

                    ' On vérifie le nombre de fois qu'il est en ecriture prev
                    NombreOccurancePrev = DataViewEcriturePrev.Table.Select("RAPPRO = '" & TurboDLL.General.CleanSqlArgument(NumRapprochement, False) & "'").Length

                    ' Both counts come from the whole underlying tables, so neither view filter
                    ' affects them. One realised row may match several forecasts, and several
                    ' realised rows may match one forecast, but a code used more than once on both
                    ' sides is rejected. For example, 2 realised and 3 forecast rows sharing one
                    ' code throws, while 1 and 3, or 2 and 1, pass.
                    If NombreOccurancePrev > 1 AndAlso NombreOccurance > 1 Then
                        Throw New Exception("Le lettrage '" & NumRapprochement & "' est incorrect car il est mentionné " & NombreOccurance & " fois dans les écritures réalisées et " & NombreOccurancePrev & " fois dans les écritures prévisionnelles")
                    End If

                    ' Asks Releves.AjouterEcritureComplementaire for a statement built from the
                    ' realised entry number and the text "Rapprochée le <today> avec :", and keeps
                    ' only the first string returned. Insert(0) puts it ahead of everything
                    ' already in the list. With realised rows A then B, the list ends as [B's
                    ' note, A's note, earlier items, A's inserts, B's inserts].
                    ret = Releves.AjouterEcritureComplementaire(row("ECR_NUM"), "Rapprochée le " & DateTime.Now.ToShortDateString & " avec :", False, "", -1)
                    If ret.Length > 0 Then
                        strRequetes.Insert(0, ret(0))
                    End If

                    ' Walks the forecast view, so its current filter limits which partners are
                    ' written, unlike the counts above. When a code has two realised rows and one
                    ' forecast row, that forecast row is written once for each realised row.
                    For Each row2 As DataRowView In DataViewEcriturePrev

                        If row2("RAPPRO").ToString = row("RAPPRO").ToString Then

                            ' Placeholders {0} to {2} are plain ToString values, and {3}, {4} and
                            ' {6} take whatever the date and amount helpers return, all without
                            ' quotes added here. The text values are wrapped in quotes and have
                            ' single quotes doubled, and the libellé and reference are cut to 31
                            ' and 16 characters first.
                            Dim strInsertRapproEcr As String = "INSERT INTO RAPPRO_ECRITURES (ECR_NUM_REALISEE, ECR_PREV_NUM, ECR_PREV_DOS_CODE, ECR_PREV_DATE_OPE, ECR_PREV_DATE_VAL, ECR_PREV_CODEOPE, ECR_PREV_MONTANT_TRANSMIS, ECR_PREV_LIBELLE, ECR_PREV_REF, ECR_PREV_NUMPIECE, ECR_PREV_COMPL) VALUES ({0}, {1}, {2}, {3}, {4}, '{5}', {6}, '{7}', '{8}', '{9}', '{10}');"
                            sQuery = String.Format(strInsertRapproEcr, _
                                    row("ECR_NUM").ToString, _
                                    row2("ECR_NUM").ToString, _
                                    row2("DOS_CODE").ToString, _
                                    TurboDLL.General.FormaterDate(CDate(row2("ECR_DATEOPE")), False), _
                                    TurboDLL.General.FormaterDate(CDate(row2("ECR_DATEVAL")), False), _
                                    row2("ECR_CODEOPE").ToString.Replace("'", "''"), _
                                    BaseDeDonnees.FormaterMontantSQL(row2("ECR_MONTANT_TRANSMIS").ToString), _
                                    TurboDLL.General.CutString(row2("ECR_LIBELLE").ToString, 31).Replace("'", "''"), _
                                    TurboDLL.General.CutString(row2("ECR_REF").ToString, 16).Replace("'", "''"), _
                                    row2("ECR_NUMPIECE").ToString.Replace("'", "''"), _
                                    row2("ECR_COMPL").ToString.Replace("'", "''"))

                            strRequetes.Add(sQuery)

                            'Enregistrement de la rapprochement pour la synthèse de rapprochement effectue
                            rowOperations = dtOperationsEffectuees.NewRow
                            ' The summary row holds both sides, with the realised values in
                            ' ECR_REL_* and the forecast values in ECR_PREV_*. Entry numbers and
                            ' dates are copied as stored, and every other field is copied as text.
                            rowOperations("ECR_REL_NUM") = row("ECR_NUM")
                            rowOperations("ECR_REL_DOS_CODE") = row("DOS_CODE").ToString
                            rowOperations("ECR_REL_DATE_OPE") = row("ECR_DATEOPE")
                            rowOperations("ECR_REL_DATE_VAL") = row("ECR_DATEVAL")
                            rowOperations("ECR_REL_CODEOPE") = row("ECR_CODEOPE").ToString
                            rowOperations("ECR_REL_MONTANT_TRANSMIS") = row("ECR_MONTANT_TRANSMIS").ToString
                            rowOperations("ECR_REL_LIBELLE") = row("ECR_LIBELLE").ToString
                            rowOperations("ECR_REL_REF") = row("ECR_REF").ToString
                            rowOperations("ECR_REL_NUMPIECE") = row("ECR_NUMPIECE").ToString
                            rowOperations("ECR_REL_COMPL") = row("ECR_COMPL").ToString
                            rowOperations("ECR_REL_GROUPE_OPE") = row("GROUPE_OPE").ToString



                            rowOperations("ECR_PREV_NUM") = row2("ECR_NUM")
                            rowOperations("ECR_PREV_DOS_CODE") = row2("DOS_CODE").ToString
                            rowOperations("ECR_PREV_DATE_OPE") = row2("ECR_DATEOPE")
                            rowOperations("ECR_PREV_DATE_VAL") = row2("ECR_DATEVAL")
                            rowOperations("ECR_PREV_CODEOPE") = row2("ECR_CODEOPE").ToString
                            rowOperations("ECR_PREV_MONTANT_TRANSMIS") = row2("ECR_MONTANT_TRANSMIS").ToString
                            rowOperations("ECR_PREV_LIBELLE") = row2("ECR_LIBELLE").ToString
                            rowOperations("ECR_PREV_REF") = row2("ECR_REF").ToString
                            rowOperations("ECR_PREV_NUMPIECE") = row2("ECR_NUMPIECE").ToString
                            rowOperations("ECR_PREV_COMPL") = row2("ECR_COMPL").ToString
                            rowOperations("ECR_PREV_GROUPE_OPE") = row2("GROUPE_OPE").ToString

                            ' LETTRAGE is read from the forecast row, whose code matched the
                            ' realised row's code in the test above.
                            rowOperations("LETTRAGE") = TurboDLL.General.TransformeCStr(row2("RAPPRO"), False, True)

                            ' Rows pile up across calls, because this method never clears
                            ' dtOperationsEffectuees.
                            dtOperationsEffectuees.Rows.Add(rowOperations)

                        End If

                    Next

                End If

            Next

            Return "OK"

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

#End Region

#Region "Enregistrement des Options du Rapprochement"

    ''' <summary>
    ''' Returns without writing anything while blnLoading is set, so calls made while the options
    ''' are being loaded save nothing.
    ''' </summary>
    Public Sub SaveOptionsRapprochement()

        If blnLoading Then
            Return
        End If

        ' Options go to Ralrerex.ini in the application directory, section TRESORERIE.
        Dim cFichierIni As GestionDesFichiersIni.GestionFichierIni = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        ' Each option is written under section TRESORERIE and copied into its module flag, so the
        ' running session uses the new value without reading the file again.
        cFichierIni.EcrireINI("TRESORERIE", "AFFICHER_RAPPRO_AUTOMATIQUE", Recherche.CheckEditAfficherEcritureRapprocheeAutomatiquement.Checked)
        blnAfficherRapproAutomatique = Recherche.CheckEditAfficherEcritureRapprocheeAutomatiquement.Checked

        cFichierIni.EcrireINI("TRESORERIE", "REGROUPEMENT_PAR_COMPTE", Recherche.CheckEditRegroupementParCompte.Checked)
        blnRegroupementParCompte = Recherche.CheckEditRegroupementParCompte.Checked

        cFichierIni.EcrireINI("TRESORERIE", "REGROUPEMENT_PAR_OPERATION", Recherche.CheckEditRegroupementParTypeOpe.Checked)
        blnRegroupementParOperation = Recherche.CheckEditRegroupementParTypeOpe.Checked

        cFichierIni.EcrireINI("TRESORERIE", "INCLURE_ECRITURE_ANCIENNES_NON_RAPPROCHEE", Recherche.CheckEditInclureToutEcritureNonRapprochee.Checked)
        blnAfficherTouteEcriture = Recherche.CheckEditInclureToutEcritureNonRapprochee.Checked

        ' This last option is only written to the file, and no module flag is updated for it here.
        cFichierIni.EcrireINI("TRESORERIE", "InclureEcritureNonAffectee", Recherche.CheckEditInclureEcrNonAffectees.Checked)

    End Sub

#End Region

#Region "Tresorerie Rapprochement - Gestion"


#Region "CleanUncompleteRappro"
    ''' <summary>
    ''' Supprimer les lettrages non complet.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CleanUncompleteRappro()

        ' Clears both filters so that every row is examined, then sorts both views on RAPPRO
        ' descending. That sort puts the non-empty codes first and lets FindRows look a code up in
        ' the other view by its sort key. A code present on only one side is removed from its row.
        ' The user filters are restored from the backups at the end, while the sort stays RAPPRO
        ' DESC.
        Dim drview As DataRowView
        Dim strRappro As String
        Dim blnIsPresent As Boolean

        DataViewEcriturePrev.RowFilter = ""
        DataViewEcritureRecue.RowFilter = ""

        DataViewEcriturePrev.Sort = "RAPPRO DESC"
        DataViewEcritureRecue.Sort = "RAPPRO DESC"

        blnIsPresent = False


        ' Empty codes sort after every non-empty one, so the first empty code ends the loop. Any
        ' exception also ends the loop, and the rows after it are left unchecked.
        For Each drview In DataViewEcritureRecue

            Try

                strRappro = drview("RAPPRO").ToString
                If strRappro <> "" Then

                    blnIsPresent = DataViewEcriturePrev.FindRows(strRappro).Length > 0

                    If blnIsPresent Then
                        Continue For
                    Else
                        drview("RAPPRO") = Nothing
                    End If

                Else
                    Exit For
                End If

            Catch
                Exit For
            End Try

        Next

        ' Runs after the realised pass and checks each forecast code against the realised view in
        ' the same way.
        For Each drview In DataViewEcriturePrev

            Try

                strRappro = drview("RAPPRO").ToString
                If strRappro <> "" Then

                    blnIsPresent = DataViewEcritureRecue.FindRows(strRappro).Length > 0

                    If blnIsPresent Then
                        Continue For
                    Else
                        drview("RAPPRO") = Nothing
                    End If

                Else
                    Exit For
                End If

            Catch
                Exit For
            End Try

        Next

        DataViewEcriturePrev.RowFilter = Treso_RowFilterBackup_Previsionnelles
        DataViewEcritureRecue.RowFilter = Treso_RowFilterBackup_Realisees

    End Sub

#End Region

#Region "NextAvailableLettrage"

    ''' <summary>
    ''' Returns the prefix followed by the smallest positive integer not yet used as a RAPPRO value
    ''' anywhere in the realised table, whatever the view filter. For example, with RAPP1 and RAPP3
    ''' present, 1 is taken and 2 is free, so "RAPP2" is returned. Forecast rows are not consulted,
    ''' and each candidate rescans the whole table.
    ''' </summary>
    Private Function NextAvailableLettrage(Optional ByVal strLettrage As String = "RAPP") As String
        Dim blnLettrageExist As Boolean
        Dim intIncrement As Integer
        intIncrement = 1
        blnLettrageExist = False
        Dim row As DataRow

        Do
            blnLettrageExist = False

            For Each row In DataViewEcritureRecue.Table.Rows
                If row("RAPPRO").ToString = (strLettrage & intIncrement) Then
                    blnLettrageExist = True
                    Exit For
                End If
            Next

            If blnLettrageExist Then
                intIncrement += 1
            End If

        Loop While blnLettrageExist

        Return strLettrage & intIncrement

    End Function

#End Region

#Region "CalculDateLimite"

    ''' <summary>
    ''' Calcul la date limite en tenant compte des règles de paramétrage situé dans PARAM_DIVERS
    ''' </summary>
    ''' <remarks></remarks>
    Public Function CalculDateLimite() As Date

        ' Goes back 90 days from now by default. When PARAM_DIVERS, read from the relevé module's
        ' database, has the key PROFONDEUR_ANALYSE_ECRITURE, its value replaces the 90. A value of
        ' 30 gives now minus 30 days, and the time of day is kept.
        Dim chaineParam As TurboDLL.General.Chaine

        Dim DefaultDays As Integer = 90

        chaineParam = New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD(), "PARAM_DIVERS", "PARAM_DIVERS", True)

        If chaineParam.IsClePresente("PROFONDEUR_ANALYSE_ECRITURE") Then
            DefaultDays = chaineParam.GetValeur("PROFONDEUR_ANALYSE_ECRITURE")
        End If

        Return DateAdd(DateInterval.Day, -DefaultDays, Now)

    End Function

    ''' <summary>
    ''' Calcul la Date Limite du Futur 
    ''' La date à retourner va dépendre de différente règle 
    ''' 
    ''' Étape 1 : Si le paramétrage - PROFONDEUR_ANALYSE_ECRITURE_FUTUR, c'est ce paramétrage qui sera utiliser avant tout
    ''' Exemple si la clée existe et que la valeur est 15, on returnera aujourd'hui + 15 jours 
    ''' 
    ''' Étape 2 : Si le paramétrage n’a pas été trouvé
    ''' Dans ce cas, la durée sera calculer par rapport SEUL au jour du sabbats. 
    ''' Exemple : un vendredi => Date du jour + 3 ; Samedi : Date du jour + 2 ; Dimanche : Date du jour + 1 ; 
    ''' Lundi au Jeudi : date jour.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalculDateLimiteFutur() As DateTime

        ' The number of days added to now comes from TresorerieGetProfondeurFUTUR called with an
        ' empty string, which replaces the 9999 before it is used. The time of day of Now is kept
        ' in the result.
        Dim DefaultDays As Integer = 9999
        DefaultDays = TresorerieGetProfondeurFUTUR("")

        Return DateAdd(DateInterval.Day, DefaultDays, Now)

    End Function

    ''' <summary>
    ''' triple surchage avec la date butoir peut être spécifié 
    ''' </summary>
    ''' <param name="strLimiteDateFutur"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalculDateLimiteFutur(ByVal strLimiteDateFutur As String) As DateTime

        ' Works like the parameterless version but passes strLimiteDateFutur on to
        ' TresorerieGetProfondeurFUTUR, so the caller's value drives the day count.
        Dim DefaultDays As Integer = 9999
        DefaultDays = TresorerieGetProfondeurFUTUR(strLimiteDateFutur)

        Return DateAdd(DateInterval.Day, DefaultDays, Now)

    End Function


#End Region

#End Region

#Region "Destruction du Rapprochement"

    ''' <summary>
    ''' Liberation des Ressources Utilisée par le Rapprochement des Écritures
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LiberationRessourceRapprochement()
        ' Disposes the two reconciliation views and the domiciliation and currency views, and
        ' empties the four lists, each only when it is set. The fields still point at the disposed
        ' views afterwards, so the DataView properties below go on returning them. GC.Collect then
        ' forces a collection of every generation.
        If DataViewEcriturePrev IsNot Nothing Then
            DataViewEcriturePrev.Dispose()
        End If
        If DataViewEcritureRecue IsNot Nothing Then
            DataViewEcritureRecue.Dispose()
        End If
        If dvDomiciliationSociete IsNot Nothing Then
            dvDomiciliationSociete.Dispose()
        End If
        If dvDevise IsNot Nothing Then
            dvDevise.Dispose()
        End If
        If listEcriturePrevisionelle IsNot Nothing Then
            listEcriturePrevisionelle.Clear()
        End If
        If listEcritureRealisee IsNot Nothing Then
            listEcritureRealisee.Clear()
        End If

        If listRegles IsNot Nothing Then
            listRegles.Clear()
        End If
        If listGroupesOperation IsNot Nothing Then
            listGroupesOperation.Clear()
        End If

        GC.Collect(GC.MaxGeneration)
    End Sub

#End Region

#Region "Purge des Transaction SCT v3"
    ''' <summary>
    ''' Loads an SCT v3 (pain.001.001.02) XML file and removes up to DeleteLimit credit transfers
    ''' that meet every criterion given. It then writes the file back, or deletes the file when no
    ''' payment block is left. A criterion left as Nothing is ignored, so with no criteria the first
    ''' DeleteLimit transfers in file order are removed. For text criteria, a blank value on either
    ''' side also counts as a match, so only two non-blank, differing values stop a deletion.
    ''' </summary>
    Public Sub PurgeTransactionSCTv3(ByVal strFileName As String _
                                    , Optional ByVal LibellePP As String = Nothing _
                                    , Optional ByVal ReferencePP As String = Nothing _
                                    , Optional ByVal DevisePP As String = Nothing _
                                    , Optional ByVal MontantPP As Object = Nothing _
                                    , Optional ByVal BicPP As String = Nothing _
                                    , Optional ByVal NomPP As String = Nothing _
                                    , Optional ByVal IbanPP As String = Nothing _
                                    , Optional ByVal CodeEcoPP As String = Nothing _
                                    , Optional ByVal IdentificationDuMessagePP As String = Nothing _
                                    , Optional ByVal DateExecutionPP As Object = Nothing _
                                    , Optional ByVal BbanPP As String = Nothing _
                                    , Optional ByVal DeleteLimit As Integer = 1)

        ' A limit of zero or less returns before the file is even opened.
        If DeleteLimit <= 0 Then Exit Sub

        Dim objSctV3 As New SCTv3.Document
        Dim srSCTv3 As New StreamReader(strFileName)
        Dim xs As New System.Xml.Serialization.XmlSerializer(objSctV3.GetType())
        Try
            objSctV3 = xs.Deserialize(srSCTv3)
        Finally
            srSCTv3.Close()
        End Try

        ' Matches are gathered into lists and removed after each loop, because a collection cannot
        ' be changed while For Each is walking it.
        Dim ListPaiementToDelete As New List(Of SCTv3.PaymentInstructionInformation1)

        For Each infoPaiement As SCTv3.PaymentInstructionInformation1 In objSctV3.pain_001_001_02.PmtInfCollection

            Dim ListTransactionToDelete As New List(Of SCTv3.CreditTransferTransactionInformation1)

            For Each TransactionSCT As SCTv3.CreditTransferTransactionInformation1 In infoPaiement.CdtTrfTxInfCollection

                Dim blnDelete As Boolean = True

                If LibellePP IsNot Nothing Then
                    ' Compares only the first unstructured remittance line, exactly and with case.
                    If (TransactionSCT.RmtInf.UstrdCollection.Count > 0) AndAlso TransactionSCT.RmtInf.UstrdCollection(0).Trim.Length > 0 AndAlso LibellePP.Trim.Length > 0 Then
                        If TransactionSCT.RmtInf.UstrdCollection(0) <> LibellePP Then blnDelete = False
                    End If
                End If

                If ReferencePP IsNot Nothing Then
                    If ReferencePP.Trim.Length > 0 AndAlso infoPaiement.PmtInfId.Trim.Length > 0 Then
                        ' This is a prefix test: with ReferencePP "VIR01", a PmtInfId of "VIR01-2"
                        ' matches.
                        If Not infoPaiement.PmtInfId.StartsWith(ReferencePP) Then blnDelete = False
                    End If
                End If

                If DevisePP IsNot Nothing Then
                    If (DevisePP.Trim.Length > 0) AndAlso infoPaiement.DbtrAcct.Ccy.Trim.Length > 0 Then
                        ' The currency is read from the payment block's debtor account, so it
                        ' gives the same answer for every transfer in the block.
                        If infoPaiement.DbtrAcct.Ccy <> DevisePP Then blnDelete = False
                    End If
                End If

                If MontantPP IsNot Nothing Then
                    ' Amount and execution date have no blank exception, so a given value must
                    ' equal the file's value exactly, and MontantPP must convert to Decimal.
                    If TransactionSCT.Amt.InstdAmt.Value <> CDec(MontantPP) Then blnDelete = False
                End If

                If BicPP IsNot Nothing Then
                    If BicPP.Trim.Length > 0 AndAlso TransactionSCT.CdtrAgt.FinInstnId.BIC.Trim.Length > 0 Then
                        If TransactionSCT.CdtrAgt.FinInstnId.BIC <> BicPP Then blnDelete = False
                    End If
                End If

                If NomPP IsNot Nothing Then
                    If (TransactionSCT.Cdtr.Nm.Trim.Length > 0) AndAlso NomPP.Trim.Length > 0 Then
                        If TransactionSCT.Cdtr.Nm <> NomPP Then blnDelete = False
                    End If
                End If

                If IbanPP IsNot Nothing Then
                    If IbanPP.Trim.Length > 0 AndAlso TransactionSCT.CdtrAcct.Id.IBAN.Trim.Length > 0 Then
                        If TransactionSCT.CdtrAcct.Id.IBAN <> IbanPP Then blnDelete = False
                    End If
                End If

                If BbanPP IsNot Nothing Then
                    If BbanPP.Trim.Length > 0 AndAlso Not TurboDLL.General.IsEmpty(TransactionSCT.CdtrAcct.Id.BBAN, True) Then
                        If TransactionSCT.CdtrAcct.Id.BBAN <> BbanPP Then blnDelete = False
                    End If
                End If

                If CodeEcoPP IsNot Nothing Then
                    ' The economic code is the regulatory reporting's code, read from its field so
                    ' that no empty element is added to the transactions written back.
                    If CodeEcoPP.Trim.Length > 0 AndAlso TransactionSCT.RgltryRptgCollection.Count > 0 AndAlso TransactionSCT.RgltryRptgCollection(0)._RgltryDtls IsNot Nothing AndAlso Not TurboDLL.General.IsEmpty(TransactionSCT.RgltryRptgCollection(0)._RgltryDtls.Cd, True) Then
                        If TransactionSCT.RgltryRptgCollection(0)._RgltryDtls.Cd <> CodeEcoPP Then blnDelete = False
                    End If
                End If

                If IdentificationDuMessagePP IsNot Nothing Then
                    If IdentificationDuMessagePP.Trim.Length > 0 AndAlso Not TurboDLL.General.IsEmpty(objSctV3.pain_001_001_02.GrpHdr.MsgId, True) Then
                        ' The message id lives in the group header, so this criterion accepts or
                        ' rejects every transfer in the file at once.
                        If objSctV3.pain_001_001_02.GrpHdr.MsgId <> IdentificationDuMessagePP Then blnDelete = False
                    End If
                End If

                If DateExecutionPP IsNot Nothing Then
                    If infoPaiement.ReqdExctnDt <> CDate(DateExecutionPP) Then blnDelete = False
                End If

                If blnDelete Then
                    ListTransactionToDelete.Add(TransactionSCT)
                    ' The count runs down across payment blocks. With DeleteLimit 3 and two
                    ' matches in the first block, one more transfer can still go from a later
                    ' block.
                    DeleteLimit -= 1
                    If DeleteLimit = 0 Then Exit For
                End If

            Next

            For Each TransactionToDelete As SCTv3.CreditTransferTransactionInformation1 In ListTransactionToDelete
                infoPaiement.CdtTrfTxInfCollection.Remove(TransactionToDelete)
                ' The header totals drop for each removed transfer. Taking a 150.00 transfer out
                ' of a file with NbOfTxs 4 and CtrlSum 1000.00 leaves 3 and 850.00. In this format
                ' only the group header is updated.
                objSctV3.pain_001_001_02.GrpHdr.NbOfTxs = objSctV3.pain_001_001_02.GrpHdr.NbOfTxs - 1
                objSctV3.pain_001_001_02.GrpHdr.CtrlSum = (objSctV3.pain_001_001_02.GrpHdr.CtrlSum - TransactionToDelete.Amt.InstdAmt.Value)
            Next

            ' A payment block left without transfers is removed after the outer loop ends.
            If infoPaiement.CdtTrfTxInfCollection.Count = 0 Then
                ListPaiementToDelete.Add(infoPaiement)
            End If

            ' Stops scanning blocks once the limit is reached, after this block's removals have
            ' been applied.
            If DeleteLimit = 0 Then Exit For

        Next

        For Each PaiementToDelete As SCTv3.PaymentInstructionInformation1 In ListPaiementToDelete
            objSctV3.pain_001_001_02.PmtInfCollection.Remove(PaiementToDelete)
        Next
        ' Overwrites the file in place with the reduced document. When every block was removed,
        ' the file itself is deleted.
        If objSctV3.pain_001_001_02.PmtInfCollection.Count > 0 Then
            Dim swSCTv3 As New StreamWriter(strFileName)
            Dim xs_swSCTv3 As New System.Xml.Serialization.XmlSerializer(objSctV3.GetType())
            xs_swSCTv3.Serialize(swSCTv3, objSctV3)
            swSCTv3.Close()
        Else
            File.Delete(strFileName)
        End If

    End Sub

#End Region

#Region "Purge des Transaction SCT v4"
    ''' <summary>
    ''' Performs the same purge as PurgeTransactionSCTv3 on the SCT v4 schema, whose root is
    ''' CstmrCdtTrfInitn. The differences are where the BBAN and the economic code are read, and
    ''' that each payment block's own totals are adjusted too.
    ''' </summary>
    Public Sub PurgeTransactionSCTv4(ByVal strFileName As String _
                                            , Optional ByVal LibellePP As String = Nothing _
                                            , Optional ByVal ReferencePP As String = Nothing _
                                            , Optional ByVal DevisePP As String = Nothing _
                                            , Optional ByVal MontantPP As Object = Nothing _
                                            , Optional ByVal BicPP As String = Nothing _
                                            , Optional ByVal NomPP As String = Nothing _
                                            , Optional ByVal IbanPP As String = Nothing _
                                            , Optional ByVal CodeEcoPP As String = Nothing _
                                            , Optional ByVal IdentificationDuMessagePP As String = Nothing _
                                            , Optional ByVal DateExecutionPP As Object = Nothing _
                                            , Optional ByVal BbanPP As String = Nothing _
                                            , Optional ByVal DeleteLimit As Integer = 1)

        If DeleteLimit <= 0 Then Exit Sub

        Dim objSctV4 As New SCTv4.Document
        Dim srSCTv4 As New StreamReader(strFileName)
        Dim xs As New System.Xml.Serialization.XmlSerializer(objSctV4.GetType())
        Try
            objSctV4 = xs.Deserialize(srSCTv4)
        Finally
            srSCTv4.Close()
        End Try

        Dim ListPaiementToDelete As New List(Of SCTv4.PaymentInstructionInformation3)

        For Each infoPaiement As SCTv4.PaymentInstructionInformation3 In objSctV4.CstmrCdtTrfInitn.PmtInfCollection

            Dim ListTransactionToDelete As New List(Of SCTv4.CreditTransferTransactionInformation10)

            For Each TransactionSCT As SCTv4.CreditTransferTransactionInformation10 In infoPaiement.CdtTrfTxInfCollection

                Dim blnDelete As Boolean = True

                If LibellePP IsNot Nothing Then
                    If (TransactionSCT.RmtInf.UstrdCollection.Count > 0) AndAlso TransactionSCT.RmtInf.UstrdCollection(0).Trim.Length > 0 AndAlso LibellePP.Trim.Length > 0 Then
                        If TransactionSCT.RmtInf.UstrdCollection(0) <> LibellePP Then blnDelete = False
                    End If
                End If

                If ReferencePP IsNot Nothing Then
                    If ReferencePP.Trim.Length > 0 AndAlso infoPaiement.PmtInfId.Trim.Length > 0 Then
                        If Not infoPaiement.PmtInfId.StartsWith(ReferencePP) Then blnDelete = False
                    End If
                End If

                If DevisePP IsNot Nothing Then
                    If (DevisePP.Trim.Length > 0) AndAlso infoPaiement.DbtrAcct.Ccy.Trim.Length > 0 Then
                        If infoPaiement.DbtrAcct.Ccy <> DevisePP Then blnDelete = False
                    End If
                End If

                If MontantPP IsNot Nothing Then
                    If TransactionSCT.Amt.InstdAmt.Value <> CDec(MontantPP) Then blnDelete = False
                End If

                If BicPP IsNot Nothing Then
                    If BicPP.Trim.Length > 0 AndAlso TransactionSCT.CdtrAgt.FinInstnId.BIC.Trim.Length > 0 Then
                        If TransactionSCT.CdtrAgt.FinInstnId.BIC <> BicPP Then blnDelete = False
                    End If
                End If

                If NomPP IsNot Nothing Then
                    If (TransactionSCT.Cdtr.Nm.Trim.Length > 0) AndAlso NomPP.Trim.Length > 0 Then
                        If TransactionSCT.Cdtr.Nm <> NomPP Then blnDelete = False
                    End If
                End If

                If IbanPP IsNot Nothing Then
                    If IbanPP.Trim.Length > 0 AndAlso TransactionSCT.CdtrAcct.Id.IBAN.Trim.Length > 0 Then
                        If TransactionSCT.CdtrAcct.Id.IBAN <> IbanPP Then blnDelete = False
                    End If
                End If

                If BbanPP IsNot Nothing Then
                    ' In this format a BBAN is the account's other identification (Othr).
                    If BbanPP.Trim.Length > 0 AndAlso TransactionSCT.CdtrAcct.Id.objOthr IsNot Nothing AndAlso Not TurboDLL.General.IsEmpty(TransactionSCT.CdtrAcct.Id.objOthr.Id, True) Then
                        If TransactionSCT.CdtrAcct.Id.objOthr.Id <> BbanPP Then blnDelete = False
                    End If
                End If

                If CodeEcoPP IsNot Nothing Then
                    ' Reads the code from the first details entry of the first regulatory
                    ' reporting. The criterion is skipped when either entry is missing or the code
                    ' is blank.
                    If CodeEcoPP.Trim.Length > 0 AndAlso TransactionSCT.RgltryRptgCollection.Count > 0 AndAlso TransactionSCT.RgltryRptgCollection(0).DtlsCollection.Count > 0 AndAlso Not TurboDLL.General.IsEmpty(TransactionSCT.RgltryRptgCollection(0).DtlsCollection(0).Cd, True) Then
                        If TransactionSCT.RgltryRptgCollection(0).DtlsCollection(0).Cd <> CodeEcoPP Then blnDelete = False
                    End If
                End If

                If IdentificationDuMessagePP IsNot Nothing Then
                    If IdentificationDuMessagePP.Trim.Length > 0 AndAlso Not TurboDLL.General.IsEmpty(objSctV4.CstmrCdtTrfInitn.GrpHdr.MsgId, True) Then
                        If objSctV4.CstmrCdtTrfInitn.GrpHdr.MsgId <> IdentificationDuMessagePP Then blnDelete = False
                    End If
                End If

                If DateExecutionPP IsNot Nothing Then
                    If infoPaiement.ReqdExctnDt <> CDate(DateExecutionPP) Then blnDelete = False
                End If

                If blnDelete Then
                    ListTransactionToDelete.Add(TransactionSCT)
                    DeleteLimit -= 1
                    If DeleteLimit = 0 Then Exit For
                End If

            Next

            For Each TransactionToDelete As SCTv4.CreditTransferTransactionInformation10 In ListTransactionToDelete
                infoPaiement.CdtTrfTxInfCollection.Remove(TransactionToDelete)
                ' Unlike v3, each removed transfer lowers both the payment block's NbOfTxs and
                ' CtrlSum and the group header's.
                infoPaiement.NbOfTxs -= 1
                objSctV4.CstmrCdtTrfInitn.GrpHdr.NbOfTxs -= 1
                infoPaiement.CtrlSum = (infoPaiement.CtrlSum - TransactionToDelete.Amt.InstdAmt.Value)
                objSctV4.CstmrCdtTrfInitn.GrpHdr.CtrlSum = (objSctV4.CstmrCdtTrfInitn.GrpHdr.CtrlSum - TransactionToDelete.Amt.InstdAmt.Value)
            Next

            If infoPaiement.CdtTrfTxInfCollection.Count = 0 Then
                ListPaiementToDelete.Add(infoPaiement)
            End If

            If DeleteLimit = 0 Then Exit For

        Next

        For Each PaiementToDelete As SCTv4.PaymentInstructionInformation3 In ListPaiementToDelete
            objSctV4.CstmrCdtTrfInitn.PmtInfCollection.Remove(PaiementToDelete)
        Next
        If objSctV4.CstmrCdtTrfInitn.PmtInfCollection.Count > 0 Then
            Dim swSCTv4 As New StreamWriter(strFileName)
            Dim xs_swSCTv4 As New System.Xml.Serialization.XmlSerializer(objSctV4.GetType())
            xs_swSCTv4.Serialize(swSCTv4, objSctV4)
            swSCTv4.Close()
        Else
            File.Delete(strFileName)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Besoin d’un flag pour montrer que la liste est chargé et que pour la première
    ''' fois on doit montrer l’icone dans le menu en mode d'avertissement
    ''' True uniquement quand on passe par la libraire  de recherche et qu'on clique sur le bouton Avancé. 
    ''' la zone des rapprochement avancé rafraichit l’icone 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property RapproNeedStatusBarRefresh() As Boolean
        Get
            Return blnRapproNeedStatusBarRefresh
        End Get
        Set(ByVal value As Boolean)
            blnRapproNeedStatusBarRefresh = value
        End Set
    End Property


    Public Property FenetreRapprochementFocus() As FenetreRapprochement
        Get
            Return fenetreRapprochementAvecFocus
        End Get
        Set(ByVal value As FenetreRapprochement)
            fenetreRapprochementAvecFocus = value
        End Set
    End Property


    ''' <summary>
    ''' These two properties give direct access to the shared views that the reconciliation methods
    ''' filter, sort and read. Assigning one replaces the view those methods work on.
    ''' </summary>
    Public Property DataViewRapprochementEcriturePrevisionelle() As DataView
        Get
            Return DataViewEcriturePrev
        End Get
        Set(ByVal value As DataView)
            DataViewEcriturePrev = value
        End Set
    End Property
    Public Property DataViewRapprochementEcritureRealisee() As DataView
        Get
            Return DataViewEcritureRecue
        End Get
        Set(ByVal value As DataView)
            DataViewEcritureRecue = value
        End Set
    End Property
    Public Property IsEcritureDeplaceeAJ() As Boolean
        Get
            Return blnEcritureDeplaceeAJ
        End Get
        Set(ByVal value As Boolean)
            blnEcritureDeplaceeAJ = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the table that EnregistrementDesRapprochementsEffectues fills with one row per saved
    ''' pair. The module's own table object is returned, so rows a caller adds or removes change the
    ''' shared summary.
    ''' </summary>
    Public ReadOnly Property DataTableOperationRapprochementEffectuee As DataTable
        Get
            Return dtOperationsEffectuees
        End Get
    End Property


    ''' <summary>
    ''' Returns the module's own list object, so changes made through it affect the shared list.
    ''' </summary>
    Public ReadOnly Property ListeDosCodeMiseAJourRapprochement() As List(Of String)
        Get
            Return listDOS_CODE
        End Get
    End Property

    Public Property SocCodeSelectionne() As String
        Get
            Return strSocCodeSelectionne
        End Get
        Set(ByVal value As String)
            strSocCodeSelectionne = value
        End Set
    End Property
End Module
