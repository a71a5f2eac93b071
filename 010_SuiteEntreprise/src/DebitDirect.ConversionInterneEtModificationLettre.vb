' Supports SEPA direct-debit mandate handling, reading and writing either the standard or the B2B
' SDD database depending on the blnIsB2B flag each method receives. Module-level globals act as
' caches filled on first use: the list of existing mandate references, the custom-RUM flag with
' its deserialized settings, and the internal-conversion increment counter persisted in
' PARAM_DIVERS. Other members check that a company has an SDD issuer account, build the next-debit
' text for a mandate row, open letter templates for editing, purge stale recipient markers, and
' rebuild the mandate grid filter from the search controls. Everything here is compiled only when
' SansBDD is 0.
#If SansBDD = 0 Then
Imports TurboDLL
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Text
Imports System.Reflection

Partial Module DebitDirect





#Region "ConversionInterne"

    ''' <summary>
    ''' Loads the distinct MANDAT_REF values into the shared list only on the first call or when
    ''' forced. The cache does not record which database filled it, so switching blnIsB2B only
    ''' reloads when blnForcerRecuperationReferences is True.
    ''' </summary>
    Public Sub SDDRecupererReferencesMandatExistantes(ByVal blnIsB2B As Boolean, Optional ByVal blnForcerRecuperationReferences As Boolean = False)

        If IsNothing(gListeReferencesMandatExistantes) OrElse blnForcerRecuperationReferences Then
            ' The list is created before the query runs, so an empty table or a failed query
            ' leaves an empty list rather than Nothing, and later calls will not retry unless
            ' forced.
            gListeReferencesMandatExistantes = New List(Of String)

            Dim strSql As String = "SELECT DISTINCT MANDAT_REF FROM MANDAT"
            Dim rstConversionInterneReferences As DataTable = RecupererDonneesBase(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

            If Not IsNothing(rstConversionInterneReferences) AndAlso _
               rstConversionInterneReferences.Rows.Count > 0 Then

                For Each drConversionInterneReference As DataRow In rstConversionInterneReferences.Rows
                    gListeReferencesMandatExistantes.Add(drConversionInterneReference("MANDAT_REF").ToString)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' First caches the custom-RUM flag as text, then, only when that text is "True", loads the
    ''' internal-conversion RUM settings once from PARAM_DIVERS. Callers such as
    ''' isGenerationRUMParametreeAvecInformationsGroupes rely on both globals being set after this
    ''' call.
    ''' </summary>
    Public Sub SDDRecupererParametrageConversionInterne(ByVal blnIsB2B As Boolean)

        ' récupération connexion ini société (du fichier BPEuro.ini)
        If IsNothing(gstrReferenceMandatPersonnalisee) OrElse _
           gstrReferenceMandatPersonnalisee = String.Empty Then
            Dim myGestIniEuro As New GestionDesFichiersIni.GestionFichierIni(Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))
            ' The flag is stored as the ToString text of the result, and the test below compares
            ' it with the exact string "True".
            gstrReferenceMandatPersonnalisee = SDDisGenerationRUMPersonnalisee().ToString
        End If


        If gstrReferenceMandatPersonnalisee = "True" Then

            Try
                'si on n'a pas déjà rempli les paramètres
                If IsNothing(gParametresGenerationRUMConversionInterne) Then
                    ' The CONVERSION_INTERNE row holds a ReferenceMandatManuelle object serialized
                    ' as XML and then encoded in Base64; only the first row returned is used.
                    Dim strSql As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_INTERNE'"
                    Dim rstParam As DataTable = _
                        RecupererDonneesBase(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

                    If Not IsNothing(rstParam) AndAlso _
                       rstParam.Rows.Count > 0 Then

                        Dim strSerialise As String = rstParam.Rows(0).Item("VALEUR_PARAM").ToString
                        Dim mySerializer As New Xml.Serialization.XmlSerializer(GetType(ReferenceMandatManuelle))

                        ' Decoding runs in two stages, Base64 to bytes and then XML to the object.
                        ' Invalid Base64 or XML that does not match the type throws and is handled
                        ' by the Catch below.
                        Using myReader As New MemoryStream(Convert.FromBase64String(strSerialise))
                            gParametresGenerationRUMConversionInterne = _
                                CType(mySerializer.Deserialize(myReader), ReferenceMandatManuelle)

                        End Using
                    End If

                End If

            Catch ex As Exception
                AddErreurSev2ToLog("Erreur lors de la récupération des paramètres de génération de RUM en conversion interne : " + ex.Message + ex.StackTrace)
                ' Resetting to Nothing makes callers see "no settings", and because loading is
                ' gated on IsNothing, the next call tries to read the parameter again.
                gParametresGenerationRUMConversionInterne = Nothing
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Keeps the internal-conversion counter. The value -1 in
    ''' gIntDernierIncrementMandatConversionAuto means "not yet read". Every call then adds 1 to
    ''' gIntIncrementMandatConversionInterne. For example, a stored '41' gives 41 and then 42, and
    ''' 42 is written back unless blnConversionAuto is True. Later calls skip the read and yield 43,
    ''' 44 and so on. In automatic mode nothing is written here, so the caller must call
    ''' SDDUpdateDenierIncrementConversionAuto once the batch is done.
    ''' </summary>
    Public Sub SDDRecupererDernierIncrementAutoConversionInterne(ByVal blnIsB2B As Boolean, ByVal blnConversionAuto As Boolean)
        If gIntDernierIncrementMandatConversionAuto = -1 Then
            'récupération du dernier increment auto de conversion interne

            Dim strSql As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'INCREMENT_CONVERSION_AUTO'"
            Dim rstConversionInterneIncrementAuto As DataTable = RecupererDonneesBase(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

            If Not IsNothing(rstConversionInterneIncrementAuto) AndAlso _
               rstConversionInterneIncrementAuto.Rows.Count > 0 Then

                Dim strLastIncrementConversionInterne As String = rstConversionInterneIncrementAuto.Rows(0)("VALEUR_PARAM").ToString

                ' When parsing fails, TryParse sets the out global to 0, so it is no longer -1 and
                ' the value is not read again. The counter then starts from 0 and becomes 1 after
                ' the increment below.
                If (Not Integer.TryParse(strLastIncrementConversionInterne, gIntDernierIncrementMandatConversionAuto)) Then
                    gIntIncrementMandatConversionInterne = 0
                Else
                    gIntIncrementMandatConversionInterne = gIntDernierIncrementMandatConversionAuto
                End If
            Else
                ' When no row exists, one is created with '1'. The globals are not touched, so the
                ' sentinel stays -1 and the next call reads the new row. The counter in memory
                ' keeps its previous value before the +1.
                strSql = "INSERT INTO PARAM_DIVERS(NOM_PARAM, VALEUR_PARAM) " & _
                         "VALUES ('INCREMENT_CONVERSION_AUTO', '1')"

                ' A result of 0 from ExecuterRequete is treated as a failure and only logged; the
                ' method carries on.
                If ExecuterRequete(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), , , True) = 0 Then
                    AddErreurSev2ToLog("Problème 1 lors de l'ajout de l'incrément de conversion auto dans PARAM_DIVERS de la base SDD")
                End If
            End If
        End If

        gIntIncrementMandatConversionInterne += 1
        'mise à jour du dernier increment de mandat de conversion interne
        If Not blnConversionAuto Then
            SDDUpdateDenierIncrementConversionAuto(blnIsB2B)
        End If
    End Sub

    ''' <summary>
    ''' Writes the in-memory counter as text into the existing INCREMENT_CONVERSION_AUTO row. If the
    ''' row is missing, the UPDATE changes nothing and the 0 result is logged.
    ''' </summary>
    Public Sub SDDUpdateDenierIncrementConversionAuto(ByVal blnIsB2B As Boolean)
        Dim strSql As String = "UPDATE PARAM_DIVERS SET VALEUR_PARAM = '" & gIntIncrementMandatConversionInterne & "' WHERE NOM_PARAM = 'INCREMENT_CONVERSION_AUTO'"
        If ExecuterRequete(strSql, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), , , True) = 0 Then
            AddErreurSev2ToLog("Problème 2 lors de l'update de l'incrément de conversion auto dans PARAM_DIVERS de la base SDD")
        End If
    End Sub

#End Region

    Public Function SDDControlerPresenceCompteEmetteurSDD() As Boolean
        Dim strAndWhere As String = ""
        Dim strWhere As String = ""

        ' When the user is restricted to some accounts, gstrListeComptes is inserted as is into IN
        ' (...), so it must already be a comma-separated list of valid SQL values.
        If gblnRestreindreSociete Then
            strAndWhere = " DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ") AND "
            strWhere = " WHERE DOMICILIATION_SOCIETE.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        ' The query groups by company name, giving one row per company that has a domiciliation
        ' linked to an issuer number for application 'SDD'. Only whether at least one row comes
        ' back decides the result.
        Dim strSQL As String = "" & _
                               "SELECT FIRST(domiciliation_societe.SOC_CODE), " & _
                               "FIRST(domiciliation_societe.DOS_CODE), " & _
                               "FIRST(no_emetteur.DOS_CODE), " & _
                               "FIRST(no_emetteur.APPL_CODE), " & _
                               "FIRST(societe.SOC_CODE), " & _
                               "FIRST(societe.SOC_NOM) " & _
                               "FROM domiciliation_societe, " & _
                               "no_emetteur, " & _
                               "societe " & _
                               "WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE AND " & _
                               strAndWhere & "  no_emetteur.DOS_CODE=domiciliation_societe.DOS_CODE AND no_emetteur.APPL_CODE='SDD' " & _
                               "GROUP BY societe.SOC_NOM " & _
                               "ORDER BY societe.SOC_NOM;"

        Dim rstCompte = RecupererDonneesBase(strSQL, ModuleSociete.BDD)

        If Not IsNothing(rstCompte) AndAlso _
           rstCompte.Rows.Count > 0 Then

            Return True
        End If

        Return False

    End Function


#Region "GenerationRUM"

    ''' <summary>
    ''' Returns True only when custom RUM generation is on, settings were loaded with at least one
    ''' rule, and any rule takes its value from a creditor, debtor or CI group field. It always
    ''' loads the settings from the non-B2B database.
    ''' </summary>
    Private Function isGenerationRUMParametreeAvecInformationsGroupes() As Boolean
        SDDRecupererParametrageConversionInterne(False)
        ' AndAlso stops the evaluation early, so ReglesCreationCI is read only when the settings
        ' object exists.
        If CBool(gstrReferenceMandatPersonnalisee) AndAlso _
            gParametresGenerationRUMConversionInterne IsNot Nothing AndAlso _
            gParametresGenerationRUMConversionInterne.ReglesCreationCI.Count > 0 Then

            For Each objRegleCI As RegleCreationCI In gParametresGenerationRUMConversionInterne.ReglesCreationCI
                ' la génération de la RUM est paramétrée avec un champ groupe ("Groupe_créanciers", "Groupe_débiteur" ou "Groupe_CI")
                If objRegleCI.SelectionDepuisDest = RegleCreationCI.SelectionDepuisDestinataire.Groupe_créanciers OrElse _
                    objRegleCI.SelectionDepuisDest = RegleCreationCI.SelectionDepuisDestinataire.Groupe_débiteur OrElse _
                    objRegleCI.SelectionDepuisDest = RegleCreationCI.SelectionDepuisDestinataire.Groupe_CI Then

                    Return True
                End If
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' Récupère  la date du prochain prélèvement
    ''' </summary>
    ''' <param name="drMandat">Datarow à analyser</param>
    ''' <returns>Date du prochain prélèvement</returns>
    Public Function setDateProchainPrelevement(ByVal drMandat As DataRow, ByVal blnIsB2B As Boolean) As String
        'récupère les infos de l'id_mandat de la masterview, si id repère différents ND
        Try
            ' The mandate check runs only when the row has the mandate id, recipient marker and
            ' DOD_CODE columns. It finds the mandate registered in REPERE_DESTINATAIRE for this
            ' marker and domiciliation. If that mandate differs from the row's own, the method
            ' returns an empty string, so only the mandate linked to the marker gets a next-debit
            ' text. Any exception in this check is swallowed and processing continues.
            If drMandat.Table.Columns.Contains("MANDAT.ID_MANDAT") AndAlso _
                drMandat.Table.Columns.Contains("DEST_REPERE") AndAlso _
                drMandat.Table.Columns.Contains("MANDAT.DOD_CODE") Then

                Dim strIDMandatDataRow As String = CStr(drMandat("MANDAT.ID_MANDAT"))

                If Not IsEmpty(drMandat("DEST_REPERE"), True) Then
                    Dim objIDMandatRepere As Object = _
                        TurboDLL.RecupererDonneeChamp( _
                            If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), _
                            "REPERE_DESTINATAIRE", _
                            "ID_MANDAT", _
                            "DOD_CODE = " & drMandat("MANDAT.DOD_CODE").ToString & " AND DEST_REPERE = '" & drMandat("DEST_REPERE").ToString.Replace("'", "''") & "'", _
                            "", _
                            Nothing)

                    ' Once the lookup has returned a value, it is fetched again as a string so it
                    ' can be compared with the row's mandate id. Single quotes in the marker are
                    ' doubled to keep the SQL literal intact.
                    If Not IsEmpty(objIDMandatRepere, True) Then
                        Dim strIDMandatRepere As String = CStr(RecupererDonneeChamp( _
                                                            If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), _
                                                            "REPERE_DESTINATAIRE", _
                                                            "ID_MANDAT", _
                                                            "DOD_CODE = " & drMandat("MANDAT.DOD_CODE").ToString & " AND DEST_REPERE = '" & drMandat("DEST_REPERE").ToString.Replace("'", "''") & "'", _
                                                            "", _
                                                            Nothing))

                        If Not IsEmpty(strIDMandatRepere, True) Then
                            If strIDMandatRepere <> strIDMandatDataRow Then Return String.Empty
                        End If
                    End If
                End If
            End If
        Catch
        End Try

        Dim strDateExecution As String = String.Empty

        ' The row's columns decide the case. Rows that have DATE_EXECUTION (the batch view) return
        ' that date in the current culture's short format, or an empty string when it is null.
        If drMandat.Table.Columns.Contains("DATE_EXECUTION") Then
            ' Map par lot
            If drMandat("DATE_EXECUTION") IsNot DBNull.Value Then
                Dim dtDateExecution As Date = CDate(drMandat("DATE_EXECUTION"))
                strDateExecution = dtDateExecution.ToShortDateString
            End If
        Else
            ' Map par destinataire
            'récupère la date du prochain prélèvement, si destinataire en automatique
            If Not IsDBNull(drMandat("DEST_AUTO")) AndAlso _
                drMandat("DEST_AUTO").ToString = "True" Then

                ' The base date is DEST_TOP_DATE, or DEST_PREMIER_AVP when that is null, and
                ' DEST_PERIODICITE months are added only when DEST_TOP_DATE exists. For example, a
                ' top date of 15/03 with periodicity 1 gives 15/04. With no top date and a first
                ' debit on 01/05, the result stays 01/05.
                Dim dtDateProchaienEcheance As Date = CDate(If(drMandat("DEST_TOP_DATE") Is DBNull.Value, drMandat("DEST_PREMIER_AVP"), drMandat("DEST_TOP_DATE")))
                Dim dtProchainPrelevement = dtDateProchaienEcheance.AddMonths(CInt(If(drMandat("DEST_TOP_DATE") Is DBNull.Value, 0, drMandat("DEST_PERIODICITE"))))

                ' A sentence is produced only when there is no end date, or when the computed date
                ' falls strictly before DEST_FIN_AVP. A date equal to the end date gives an empty
                ' result.
                If IsDBNull(drMandat("DEST_FIN_AVP")) OrElse _
                    dtProchainPrelevement < TransformeCDateTime(drMandat("DEST_FIN_AVP")) Then

                    ' The date is always formatted as dd/MM/yyyy whatever the culture, and the
                    ' amount uses two decimals followed by the currency code.
                    strDateExecution = "Le prochain pr\u233\'8el\u232\'8fvement aura lieu le " & Format(dtProchainPrelevement, "dd/MM/yyyy") & " pour un montant de " & _
                     FormaterMontant(CStr(drMandat("DEST_MONTANT")), 2) & " " & TransformeCStr(drMandat("DEST_DEVISE"), , True) & "."
                End If
            End If
        End If

        Return strDateExecution
    End Function
#End Region

    ''' <summary>
    ''' The path of a letter's template (LettreMigration.rtf, LettreNotification.rtf) in the data
    ''' folder; a data folder without its own first gets the plain one shipped beside the program
    ''' (Donnees), which the user then personalises there.
    ''' </summary>
    Public Function CheminLettre(ByVal strNomFichier As String) As String
        ' The data-folder path is built by plain concatenation with a backslash, while the
        ' template path uses Path.Combine.
        Dim strChemin As String = gstrCheminDonnees & "\" & strNomFichier
        Dim strModele As String = Path.Combine(My.Application.Info.DirectoryPath, "Donnees", strNomFichier)
        ' An existing file in the data folder is never overwritten, so the user's changes are
        ' kept. If neither file exists, the path is still returned even though no file is there.
        If Not File.Exists(strChemin) AndAlso File.Exists(strModele) Then File.Copy(strModele, strChemin)
        Return strChemin
    End Function

    ''' <summary>
    ''' Opens the merge-letter editor modally on the migration letter in the data folder, which
    ''' CheminLettre first copies from the template if needed. Using disposes the form once it is
    ''' closed.
    ''' </summary>
    Public Sub ModificationLettreMigration()

        Dim myFileName As String = CheminLettre("LettreMigration.rtf")

        Using myFrmLettreDeFusion As New FormLettreDeFusion(myFileName, False, Nothing, True)
            myFrmLettreDeFusion.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' Permet la modification de la lettre de notification
    ''' </summary>
    Public Sub ModificationLettreNotification()

        ' Same flow as the migration letter, but for the notification template.
        Dim myFileName As String = CheminLettre("LettreNotification.rtf")

        Using myFrmLettreDeFusion As New FormLettreDeFusion(myFileName, False, Nothing, True)
            myFrmLettreDeFusion.ShowDialog()
        End Using

    End Sub
    ''' <summary>
    ''' Supprime les repères destinataire périmés
    ''' </summary>
    Public Sub MaintenancePrelevementSepa(ByVal lstRapport As StringBuilder, ByVal blnIsB2B As Boolean)
        ' Adds time-stamped lines to lstRapport describing the cleanup.
        lstRapport.AppendLine(Now.ToString & " - Maintenance des bases du Module de Prélèvement SEPA " & If(blnIsB2B, "B2B", ""))

        ' Takes a snapshot of the distinct markers before deleting anything, so markers that
        ' disappear can be detected afterwards.
        Dim rsReperes = RecupererDonneesBase("SELECT DISTINCT DEST_REPERE FROM REPERE_DESTINATAIRE", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True)

        ' Deletes marker rows whose DOD_CODE no longer exists in DOMICILIATION_DESTINATAIRE. The
        ' returned count drives the report line.
        Dim nbSuppr = ExecuterRequete("DELETE FROM REPERE_DESTINATAIRE " & _
                                      "WHERE DOD_CODE NOT IN " & _
                                      "(SELECT DOD_CODE FROM DOMICILIATION_DESTINATAIRE)", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, , True)

        If nbSuppr > 0 Then
            lstRapport.AppendLine(Now.ToString & " - Suppression de " & nbSuppr & " donnée" & Pluriel(nbSuppr) & " périmée" & Pluriel(nbSuppr))
        Else
            lstRapport.AppendLine(Now.ToString & " - Aucune suppression de données")
        End If

        ' Reads the markers again after the delete, into a view sorted on DEST_REPERE. The sort is
        ' required because DataView.Find searches on the sort key.
        Dim dvReperes As New DataView(RecupererDonneesBase("SELECT DISTINCT DEST_REPERE FROM REPERE_DESTINATAIRE", If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True), _
                                      "", _
                                      "DEST_REPERE", _
                                      DataViewRowState.CurrentRows)

        Dim lstInsert As New List(Of String)

        For Each drRepere As DataRow In rsReperes.Rows
            ' Find returns -1 when the key is absent. For example, if markers A and B existed
            ' before and every B row was deleted, only B gets a placeholder row, so the marker
            ' value itself is not lost.
            If dvReperes.Find(drRepere("DEST_REPERE")) = -1 Then
                lstInsert.Add("INSERT INTO REPERE_DESTINATAIRE ( ID_DEST, DOD_CODE, DEST_REPERE, DEST_MONTANT, DEST_DEVISE, DEST_RI ) VALUES ( " & -100 & ", " & -100 & ", '" & TransformeCStr(drRepere("DEST_REPERE"), , True) & "', '" & 0 & "', 'EUR', NULL );")
            End If
        Next

        ' All placeholder inserts go through one ExecuterTransaction call.
        ExecuterTransaction(lstInsert, If(blnIsB2B, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD))

    End Sub

    ''' <summary>
    ''' prise en compte du filtre après modification
    ''' </summary>
    Public Sub UpdateFiltreSDDGestionDesMandats(Optional ByVal blnRefreshStatusBarPP As Boolean = True)
        ' Rebuilds the grid's filter string from the search controls. Each active criterion is
        ' joined with AND, and quotes in user input are doubled.
        If gvFrame2SDDGestionDesMandats Is Nothing Then Exit Sub

        ' The filter starts as Nothing. In VB, &= on Nothing behaves like appending to an empty
        ' string, and IsNot Nothing tells whether an AND separator is needed. If no criterion
        ' applies, Nothing is assigned, which clears the filter.
        Dim strFilter As String = Nothing

        ' The current filter is saved so it can be restored if the new string is rejected.
        Dim strSave As String = CType(gvFrame2SDDGestionDesMandats, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterString

        ' The value "TOUS" in either lookup means no restriction on that field.
        If Not IsNothing(Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue) AndAlso _
           TransformeCStr(Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue, , True) <> "TOUS" Then

            strFilter &= "MANDAT_ICS='" & Recherche.lueselectionEuroPrelGestionDesMandatsPourLICS.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If CType(Recherche.lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper <> "TOUS" Then

            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "DEST_REPERE='" & Recherche.lueselectionEuroPrelGestionDesMandatsPourLeGroupe.EditValue.ToString.Replace("'", "''") & "'"
        End If

        ' Min and max bounds are compared as strings, so codes sort lexically: for example,
        ' DEST_CODE '10' falls before '9'.
        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsReferenceMandatMin.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "MANDAT_REF >= '" & Recherche.teselectionEuroPrelGestionDesMandatsReferenceMandatMin.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsReferenceMandatMax.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "MANDAT_REF <= '" & Recherche.teselectionEuroPrelGestionDesMandatsReferenceMandatMax.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsCodeDestMin.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "DEST_CODE >= '" & Recherche.teselectionEuroPrelGestionDesMandatsCodeDestMin.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsCodeDestMax.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "DEST_CODE <= '" & Recherche.teselectionEuroPrelGestionDesMandatsCodeDestMax.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsNomDestMin.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "DEST_RS >= '" & Recherche.teselectionEuroPrelGestionDesMandatsNomDestMin.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If Not IsEmpty(Recherche.teselectionEuroPrelGestionDesMandatsNomDestMax.EditValue, True) Then
            If strFilter IsNot Nothing Then strFilter &= " AND "

            strFilter &= "DEST_RS <= '" & Recherche.teselectionEuroPrelGestionDesMandatsNomDestMax.EditValue.ToString.Replace("'", "''") & "'"
        End If

        Dim blnMAJFiltre As Boolean = False
        Try
            ' Assigning a malformed criteria string can throw. In that case the previous filter is
            ' put back and blnMAJFiltre stays False, which skips the detail, toolbar and
            ' status-bar updates.
            CType(gvFrame2SDDGestionDesMandats, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterString = strFilter
            blnMAJFiltre = True
        Catch ex As Exception
            CType(gvFrame2SDDGestionDesMandats, DevExpress.XtraGrid.Views.Base.ColumnView).ActiveFilterString = strSave
        End Try

        If blnMAJFiltre Then

            'mettre à jour la fiche détail du dernier mandat créé
            Details.DetailMAJDetail()

            'et ajuste les toolbar
            If gvFrame2SDDGestionDesMandats.RowCount > 0 Then
                ' Toolbar buttons are adjusted only when at least one mandate remains visible
                ' after filtering.
                DataGridGestionBoutonsToolbar()
            End If

            'écriture d'une barre de status
            If blnRefreshStatusBarPP Then
                ' The status bar shows red text when the filter leaves no rows, and otherwise the
                ' number of visible mandates in black.
                If gvFrame2SDDGestionDesMandats.RowCount = 0 Then
                    StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red)
                Else
                    StatusBarChangerTexte(gvFrame2SDDGestionDesMandats.RowCount & " " & Traduire("mandat(s) disponible(s)."), Brushes.Black)
                End If
            End If
        End If
    End Sub

End Module
#End If
