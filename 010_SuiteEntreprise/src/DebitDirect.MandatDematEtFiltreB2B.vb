' Filters the direct-debit mandate grid from the search panel, and stores, reads back and deletes
' scanned mandate files kept in a set of numbered MANDATS database files. AjoutMandatDemat picks
' or creates the target file, inserts the Base64 content through ExecuterRequeteAvecLogSEv2, saves
' the last used drive letter and folder through backupCheminDernierMandatDematAjoute, and returns
' an "id-index" key. RecupererMandatDemat and SuppressionMandatDemat split that same key to reach
' the same row in the same file. getCheminDernierMandatDematAjoute reads the saved letter and
' folder back from PARAM_DIVERS of the SEPA or B2B module database. clsSDDDateEtEtat groups a due
' date, a sequence state and a category purpose, and compares them by value.
Imports ADODB
Imports TurboDLL.Mapping
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Module DebitDirect

#Region " VARIABLES GLOBALES "

    ''' <summary>
    ''' Because it implements IEquatable, List(Of T).Contains and IndexOf use the value comparison
    ''' in Equals, so two instances with the same day, state and category purpose count as one
    ''' entry.
    ''' </summary>
    Friend Class clsSDDDateEtEtat
        Implements IEquatable(Of clsSDDDateEtEtat)

        ''' <summary>
        ''' New Date() is Date.MinValue, so an instance whose due date was never set still compares
        ''' equal to any other unset instance.
        ''' </summary>
        Private dtDateEcheance As Date = New Date()
        Private strEtatDuMandat As String = ""
        ''' <summary>
        ''' Read only as a fallback by EtatDuMandatSequenceType1Code, when EtatDuMandat holds none
        ''' of the four known codes.
        ''' </summary>
        Private intEtatDuMandatSequenceType1Code As SDD.SequenceType1Code
        ''' <summary>
        ''' Public field that also takes part in Equals, so changing it after the item has been
        ''' added to a list changes which entries match it.
        ''' </summary>
        Public strCategoryPurpose As String = ""

        Public Property DateEcheance() As Date
            Get
                Return dtDateEcheance
            End Get
            Set(ByVal Value As Date)
                dtDateEcheance = Value
            End Set
        End Property

        Public Property EtatDuMandat() As String 'provient de la BDD: MANDATS TypeSequence jointes avec la table Des SEQ_TYPES
            Get
                Return strEtatDuMandat
            End Get
            Set(ByVal Value As String)
                strEtatDuMandat = Value
            End Set
        End Property

        Public Property EtatDuMandatSequenceType1Code() As SDD.SequenceType1Code 'provient de la BDD: ACTIONS SeqType qui doit etre en Codes
            Get
                ' The string state takes precedence over the stored enum value. With EtatDuMandat
                ' = "RCUR", the getter returns RCUR even if the setter stored FRST. The match is
                ' case-sensitive, so "rcur" falls through to the stored value.
                Select Case EtatDuMandat
                    Case "FRST"
                        Return SDD.SequenceType1Code.FRST
                    Case "OOFF"
                        Return SDD.SequenceType1Code.OOFF
                    Case "RCUR"
                        Return SDD.SequenceType1Code.RCUR
                    Case "FNAL"
                        Return SDD.SequenceType1Code.FNAL
                    Case Else
                        Return intEtatDuMandatSequenceType1Code
                End Select
            End Get
            Set(ByVal Value As SDD.SequenceType1Code)
                intEtatDuMandatSequenceType1Code = Value
            End Set
        End Property

        Public Overloads Function Equals(ByVal other As clsSDDDateEtEtat) As Boolean Implements IEquatable(Of clsSDDDateEtEtat).Equals

            ' ToShortDateString drops the time part, so 10:00 and 18:00 on the same day are equal.
            ' And does not short-circuit, so all three tests always run. Passing Nothing raises a
            ' NullReferenceException on other.DateEcheance.
            If dtDateEcheance.ToShortDateString() = other.DateEcheance.ToShortDateString() And EtatDuMandat = other.EtatDuMandat And strCategoryPurpose = other.strCategoryPurpose Then Return True
            Return False

        End Function
    End Class

#End Region
#Region "Filtre SDD/B2B Gestion des mandats"

    ''' <summary>
    ''' Builds one grid filter expression from the search controls, joining the conditions with AND,
    ''' and applies it. Only when the grid accepts it does the method refresh the detail, the
    ''' toolbar and, unless blnRefreshStatusBarPP is False, the status bar count.
    ''' </summary>
    Friend Sub UpdateFiltreSDD_B2BGestionDesMandats(Optional blnRefreshStatusBarPP As Boolean = True)

        ' The grid view may not exist yet, for example before the screen is built, so nothing is
        ' filtered then.
        If DataGrid1.gvFrame2SDD_B2BGestionDesMandats Is Nothing Then Exit Sub

        Dim intNbEcrituresDispo As Integer ' Permet d'afficher le nbre d'écritures dispo (Xxxx écriture(s) disponible(s))
        Dim blnFiltreActif As Boolean
        Dim strStringFiltre As String = Nothing
        Dim strStringFiltreEnCours As String = Nothing
        ' Kept so that the Catch block can put back the last filter the grid accepted.
        strStringFiltreEnCours = DataGrid1.gvFrame2SDD_B2BGestionDesMandats.ActiveFilterString

        'Récuperer dans chacun des filtres correspondant aux bases concernées la chaîne de caractère à filtrer, les concaténer
        'xxx sera remplacé par le nom du champ dont on filtre les valeurs via la clause WHERE
        'In is used to test if a column is equal to several values SELECT field from table WHERE column IN (value1, value2,...valuen)
        'Like Expected arguments for LIKE operator : “%criteria1%” or “_criteria1” 

        'TESTER CHAQUE FILTRE ET AJOUTER AU FILTRE FINAL... "AND CHAMPS_CONCERNE IN (XXX"NOM FIN FICHIER")"
        If Not Recherche.lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.EditValue Is Nothing AndAlso TurboDLL.General.TransformeCStr(Recherche.lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.EditValue, False, True) <> "TOUS" Then

            ' First possible clause: strStringFiltre is still Nothing here, and VB concatenation
            ' treats Nothing as an empty string. Selecting "TOUS" means no restriction on this
            ' field.
            strStringFiltre += "MANDAT_ICS='" + Recherche.lueselectionEuroPrel_B2BGestionDesMandatsPourLICS.EditValue.ToString + "'"

        End If
        ' The group choice is uppercased before the comparison, so "tous" also means no
        ' restriction.
        If DirectCast(Recherche.lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue, String).ToUpper <> "TOUS" Then
            ' The separator is added only once a clause exists. With ICS "X" and a minimum
            ' reference "A", the result is "MANDAT_ICS='X' AND MANDAT_REF >= 'A'".
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "
            strStringFiltre += "DEST_REPERE='" + Recherche.lueselectionEuroPrel_B2BGestionDesMandatsPourLeGroupe.EditValue.ToString + "'"
        End If

        ' Each min/max pair gives an inclusive range, and either bound may be left empty for an
        ' open range. Single quotes are doubled so that a value such as O'Brien stays inside its
        ' literal.
        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "MANDAT_REF >= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMin.EditValue.ToString.Replace("'", "''") + "'"
        End If
        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "MANDAT_REF <= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsReferenceMandatMax.EditValue.ToString.Replace("'", "''") + "'"
        End If

        ' The recipient code range follows the same inclusive min/max pattern.
        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "DEST_CODE >= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsCodeDestMin.EditValue.ToString.Replace("'", "''") + "'"
        End If
        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "DEST_CODE <= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsCodeDestMax.EditValue.ToString.Replace("'", "''") + "'"
        End If

        ' The DEST_RS range follows the same pattern. Only the bounds that are filled in add a
        ' condition.
        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "DEST_RS >= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsNomDestMin.EditValue.ToString.Replace("'", "''") + "'"
        End If

        If Not TurboDLL.General.IsEmpty(Recherche.teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.EditValue, True) Then
            If Not strStringFiltre Is Nothing Then strStringFiltre += " AND "

            strStringFiltre += "DEST_RS <= '" + Recherche.teselectionEuroPrel_B2BGestionDesMandatsNomDestMax.EditValue.ToString.Replace("'", "''") + "'"
        End If

        blnFiltreActif = False

        Try

            ' When no criterion is set, strStringFiltre is still Nothing, and assigning it clears
            ' the grid filter so that every row shows. An expression the grid rejects throws and
            ' goes to the Catch block.
            DataGrid1.gvFrame2SDD_B2BGestionDesMandats.ActiveFilterString = strStringFiltre
            ' Reached only when the assignment did not throw. This flag gates every refresh below.
            blnFiltreActif = True

        Catch ex As Exception

            '-les grilles ne sont pas liées aux données, le filtre n'est pas vraiment actif, il est dans la 
            'grille, la grille opère son filtre, mais n'est pas liée au controle de données

            'memoriser le filtre anterieur
            'puis placer le nouveau filtre, en cas d'erreur (probable on le reconnait ) 
            'redonner le filtre existant
            DataGrid1.gvFrame2SDD_B2BGestionDesMandats.ActiveFilterString = strStringFiltreEnCours

        End Try

        If blnFiltreActif Then

            ' Refreshes the detail panel, since the focused row may have changed or disappeared
            ' after filtering.
            Details.DetailMAJDetail()

            'Action sur les champs du detail
            If DataGrid1.gvFrame2SDD_B2BGestionDesMandats.RowCount > 0 Then
                ' Toolbar buttons are re-evaluated only when at least one row is left after
                ' filtering.
                DataGrid1.DataGridGestionBoutonsToolbar()
            End If

            If blnRefreshStatusBarPP Then
                ' RowCount is read after the filter is applied. For example, 3 remaining rows
                ' display "3 mandat(s) disponible(s)." in black, and 0 rows display the translated
                ' red message.
                intNbEcrituresDispo = DataGrid1.gvFrame2SDD_B2BGestionDesMandats.RowCount

                If intNbEcrituresDispo = 0 Then

                    StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), _
                                 Brushes.Red, Nothing, False, False)

                Else

                    StatusBar.StatusBarChangerTexte(CStr(intNbEcrituresDispo) & " " & TurboDLL.General.Traduire("mandat(s) disponible(s).") _
                             , Brushes.Black, Nothing, False, False)

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns "id-index", for example "42-3" for row 42 in database file 3, or "-1" if the insert
    ''' fails or any exception occurs. The optional letter and folder are saved only after a
    ''' successful insert.
    ''' </summary>
    Friend Function AjoutMandatDemat(ByVal strB64File As String, ByVal strFileName As String, ByVal strHashRapide As String, blnIsB2b As Boolean, _
                                     Optional strLettreCheminMandat As String = "", Optional strDossierCheminMandat As String = "") As String
        Try

            ' A value of -1 after the loop means no existing file was chosen, so a new one is
            ' created below.
            Dim intIndiceBaseDematActivee As Integer = -1
            Dim strFichierBase As String
            Dim fl As FileInfo
            Dim longfl As Long

            ' Directory.GetFiles does not guarantee any order, so the first qualifying file met in
            ' the enumeration is the one that gets used.
            For Each foundFile As String In System.IO.Directory.GetFiles(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "SE_MANDATS*.accdb")
                strFichierBase = foundFile
                fl = New FileInfo(strFichierBase)
                longfl = fl.Length

                ' Only files under 500,000,000 bytes can receive new mandates. Larger files are
                ' passed over.
                If fl.Length < 500000000 Then
                    Dim nomFichier As String = System.IO.Path.GetFileNameWithoutExtension(strFichierBase)
                    ' A numbered file such as SE_MANDATS_03 gives the suffix 3, and it is chosen
                    ' at once only when the suffix is greater than 1.
                    If nomFichier.StartsWith("SE_MANDATS_") Then
                        Dim strIndice As String = nomFichier.Substring(nomFichier.LastIndexOf("_") + 1)

                        If Integer.TryParse(strIndice, intIndiceBaseDematActivee) Then
                            If intIndiceBaseDematActivee > 1 Then
                                Exit For
                            End If
                            'Sinon c'est la vieille base de demat limitée en taille
                        End If
                    Else
                        ' A name that matches the pattern but lacks the "SE_MANDATS_" prefix, such
                        ' as SE_MANDATS.accdb, is treated as base 1 and taken at once.
                        intIndiceBaseDematActivee = 1
                        Exit For
                    End If

                End If
            Next

            ' =====================================================================
            ' on ajoute le mandat désmatérialisé dans la bdd 
            ' =====================================================================
            If intIndiceBaseDematActivee = -1 Then
                ' Copies the empty template from the application folder into the data folder under
                ' the next number. For example, with 2 existing files the new file gets number 3,
                ' and index 3 is used for the insert.
                Dim NombreBasesDematerialisees As Integer = Directory.GetFiles(TurboDLL.BaseDeDonnees.gstrCheminDonnees, "SE_MANDATS*.accdb").Length
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\DONNEES\BASES\SE_MANDATS.accdb", _
                TurboDLL.BaseDeDonnees.gstrCheminDonnees & "\SE_MANDATS_" & TurboDLL.General.ComblerString(CStr(NombreBasesDematerialisees + 1), True, "0", 2) & ".accdb")
                intIndiceBaseDematActivee = NombreBasesDematerialisees + 1
            End If

            ' The {2} slot has no quotes in the template, so the date text produced by
            ' FormaterDate is inserted as is. The other three values are quoted strings.
            Dim strRequeteSqlTemp As String = "INSERT INTO MANDATS" & _
             " (MANDAT_DEMATERIALISE, NOM_FICHIER, DATE_AJOUT, HASH_RAPIDE) " & _
            "VALUES ('{0}','{1}',{2},'{3}')"

            ' If(x, String.Empty) turns Nothing into an empty string before Replace is called, so
            ' a missing content or hash does not throw here.
            strRequeteSqlTemp = String.Format(strRequeteSqlTemp, _
            If(strB64File, String.Empty).Replace("'", "''"), _
            TurboDLL.General.CleanSqlArgument(strFileName, True), _
            TurboDLL.General.FormaterDate(Now, True), _
            If(strHashRapide, String.Empty).Replace("'", "''"))

            ' The insert goes to the chosen file index. A negative count means failure, and then
            ' "-1" is returned without saving the path.
            Dim intNbElemAjoutes As Integer = ExecuterRequeteAvecLogSEv2(strRequeteSqlTemp, TurboDLL.BaseDeDonnees.ListeBDD.MANDATS, True, Nothing, True, intIndiceBaseDematActivee)
            If intNbElemAjoutes < 0 Then
                Return CStr(-1)
            End If

            ' Runs only after a successful insert, and returns without writing anything when the
            ' letter or the folder is empty.
            backupCheminDernierMandatDematAjoute(strLettreCheminMandat, strDossierCheminMandat, blnIsB2b)

            ' The id read back is taken from the same file that received the insert. Together with
            ' the index, it forms the key that RecupererMandatDemat and SuppressionMandatDemat
            ' parse.
            Return CStr(TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.BaseDeDonnees.ListeBDD.MANDATS, intIndiceBaseDematActivee, Nothing, Nothing)) & "-" & CStr(intIndiceBaseDematActivee)

        Catch ex As Exception
            ' Any exception, including a failed template copy, is logged and reported to the
            ' caller as "-1".
            TurboDLL.General.AddErreurSev2ToLog("Erreur générique : " & ex.Message & ex.StackTrace)
            Return CStr(-1)
        End Try

    End Function

    ''' <summary>
    ''' Runs a non-query on the connection for strBase and returns the affected row count, or -1 on
    ''' failure. The branch depends on the connection type, and the in-memory cache of that base is
    ''' purged only when rows were actually written.
    ''' </summary>
    Friend Function ExecuterRequeteAvecLogSEv2(ByVal RequeteSQL As String, ByVal strBase As String, _
                                               Optional ByVal blnAfficherMessage As Boolean = True, _
                                               Optional ByVal connexion As Object = Nothing, _
                                               Optional ByVal blnPurgeBddConcernee As Boolean = True, _
                                               Optional ByVal intIndiceBase As Integer = -1) As Integer

        Dim intNbEcritures As Integer = 0
        ' This connection is fetched with index -1 mainly to detect the provider. The OleDb branch
        ' fetches it again with intIndiceBase to reach a numbered file, while the SQL Server
        ' branch uses objConn directly, so it ignores intIndiceBase.
        Dim objConn As Object = TurboDLL.BaseDeDonnees.RecupererObjConnBases(strBase, True, -1)

        If objConn.GetType Is GetType(OleDbConnection) Then

            Dim oleDbConnectionComm As OleDbConnection

            If connexion Is Nothing Then
                oleDbConnectionComm = CType(TurboDLL.BaseDeDonnees.RecupererObjConnBases(strBase, True, intIndiceBase), OleDbConnection)
            Else
                oleDbConnectionComm = CType(connexion, OleDbConnection)
            End If

            Try
                Dim cmd As New OleDbCommand(RequeteSQL, oleDbConnectionComm)
                ' The command is enlisted in the transaction returned for this base, so the write
                ' commits or rolls back together with it.
                cmd.Transaction = CType(TurboDLL.BaseDeDonnees.RecupererTransaction(strBase), OleDbTransaction)
                intNbEcritures = cmd.ExecuteNonQuery

            Catch ex As Exception

                ' No alert is shown for the bases listed here, but the error is still logged and
                ' -1 is still returned below.
                If strBase <> TurboDLL.BaseDeDonnees.ListeBDD.COFACERATING AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEINT AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEAG AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPCPVille AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBICSEPA AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.LOG AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.TSS AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.CONNEXION Then
                    If blnAfficherMessage Then
                        Alerte1.AlerteAfficherMessage(8108, TurboDLL.General.CutString(RequeteSQL, 40) & If(RequeteSQL.Length > 40, " ...", "") & vbCrLf & " (" & ex.Message & ")", strBase, "")
                    End If
                End If
                ' Queries longer than 50 characters are logged as their first 30 and last 20
                ' characters around " ... ", so a large Base64 insert does not flood the log.
                Dim strRequetePourLog As String = If(RequeteSQL.Length > 50, _
                                                     TurboDLL.General.CutString(RequeteSQL, 30) & " ... " & _
                                                     TurboDLL.General.CutString(RequeteSQL, RequeteSQL.Length - 20, 20), _
                                                     RequeteSQL)
                TurboDLL.General.AddErreurSev2ToLog(strRequetePourLog & vbCrLf & " (" & ex.Message & ")")

                ' The value -1 separates a failure from a statement that ran but changed 0 rows.
                intNbEcritures = -1

                TurboDLL.BaseDeDonnees.ConnectioNeedToBeChecked(strBase, True)

            End Try

        ElseIf objConn.GetType Is GetType(SqlConnection) Then
            Dim OleSqlOrSybaseConnectionComm As SqlConnection

            If connexion Is Nothing Then
                OleSqlOrSybaseConnectionComm = CType(objConn, SqlConnection)
            Else
                OleSqlOrSybaseConnectionComm = CType(connexion, SqlConnection)
            End If

            Try
                ' Only this branch opens a closed connection. The OleDb branch uses the connection
                ' in whatever state it is returned.
                If OleSqlOrSybaseConnectionComm.State <> ConnectionState.Open Then OleSqlOrSybaseConnectionComm.Open()
                TurboDLL.SQLHelper.SQLServerUpdateRequete(RequeteSQL)
                Dim cmd As New SqlCommand(RequeteSQL, OleSqlOrSybaseConnectionComm)
                cmd.Transaction = CType(TurboDLL.BaseDeDonnees.RecupererTransaction(strBase), SqlTransaction)
                intNbEcritures = cmd.ExecuteNonQuery

            Catch ex As Exception

                If strBase <> TurboDLL.BaseDeDonnees.ListeBDD.COFACERATING AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEINT AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEAG AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPCPVille AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.BPBICSEPA AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.LOG AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.TSS AndAlso _
                        strBase <> TurboDLL.BaseDeDonnees.ListeBDD.CONNEXION Then
                    If blnAfficherMessage Then
                        Alerte1.AlerteAfficherMessage(8108, TurboDLL.General.CutString(RequeteSQL, 40) & If(RequeteSQL.Length > 40, " ...", "") & vbCrLf & " (" & ex.Message & ")", strBase, "")
                    End If
                End If

                Dim strRequetePourLog As String = If(RequeteSQL.Length > 50, _
                                                     TurboDLL.General.CutString(RequeteSQL, 30) & " ... " & _
                                                     TurboDLL.General.CutString(RequeteSQL, RequeteSQL.Length - 20, 20), _
                                                     RequeteSQL)
                TurboDLL.General.AddErreurSev2ToLog(strRequetePourLog & vbCrLf & " (" & ex.Message & ")")

                intNbEcritures = -1

                TurboDLL.BaseDeDonnees.ConnectioNeedToBeChecked(strBase, True)
            End Try
        End If

        ' The cache is kept when 0 rows or -1 come back, since nothing changed in the base.
        If intNbEcritures > 0 Then

            If blnPurgeBddConcernee Then TurboDLL.BaseDeDonnees.PurgeBddMemoire(strBase)
        End If

        Return intNbEcritures

    End Function

    ''' <summary>
    ''' Saves the last used drive letter and folder as two PARAM_DIVERS rows in the SEPA or B2B
    ''' module database. Both values are required, so nothing is stored when either one is empty.
    ''' </summary>
    Friend Sub backupCheminDernierMandatDematAjoute(ByVal strLettre As String, ByVal strDossier As String, ByVal blnIsB2B As Boolean)
        If strLettre = String.Empty OrElse strDossier = String.Empty Then
            Exit Sub
        End If

        'On écrase l'ancienne saisie
        Dim strRequetedeEffacement As String = "DELETE FROM PARAM_DIVERS WHERE NOM_PARAM = 'MANDAT_DEMAT_LETTRE' OR NOM_PARAM = 'MANDAT_DEMAT_DOSSIER'"

        ' Deleting both names first means repeated calls replace the pair instead of adding more
        ' rows. Errors are not shown to the user, because the third argument is False.
        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequetedeEffacement, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), False, Nothing, True, -1, Nothing)

        Dim strRequeteSqlInsertLettre As String
        Dim strRequeteSqlInsertDossier As String

        Dim strRequeteSqlTemp As String = "INSERT INTO PARAM_DIVERS(NOM_PARAM, VALEUR_PARAM) VALUES('{0}', '{1}');"

        strRequeteSqlInsertLettre = String.Format(strRequeteSqlTemp, "MANDAT_DEMAT_LETTRE", strLettre.Replace("'", "''"))
        strRequeteSqlInsertDossier = String.Format(strRequeteSqlTemp, "MANDAT_DEMAT_DOSSIER", strDossier.Replace("'", "''"))

        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSqlInsertLettre, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), False, Nothing, True, -1, Nothing)
        TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteSqlInsertDossier, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), False, Nothing, True, -1, Nothing)
    End Sub
    ''' <summary>
    ''' Fills the ByRef letter and folder from PARAM_DIVERS. A parameter is left as the caller
    ''' passed it when its row is missing or the read fails. Each read has its own Try, so a failed
    ''' letter read does not stop the folder read, and only the first row is used.
    ''' </summary>
    Friend Sub getCheminDernierMandatDematAjoute(ByRef strLettre As String, ByRef strDossier As String, ByVal blnIsB2B As Boolean)

        Try
            Dim strRequeteSqlLettre As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'MANDAT_DEMAT_LETTRE'"

            Dim lstValeurBaseDemat As DataTable = _
                TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSqlLettre, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), False, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(lstValeurBaseDemat) AndAlso lstValeurBaseDemat.Rows.Count > 0 Then
                strLettre = (CType(lstValeurBaseDemat.Rows(0), DataRow).Item("VALEUR_PARAM")).ToString
            End If

        Catch ex As Exception

        End Try

        Try
            Dim strRequeteSqlDossier As String = "SELECT VALEUR_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'MANDAT_DEMAT_DOSSIER'"

            Dim lstValeurBaseDemat As DataTable = _
                TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSqlDossier, If(blnIsB2B, TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), False, Nothing, -1, Nothing, Nothing)

            If Not IsNothing(lstValeurBaseDemat) AndAlso lstValeurBaseDemat.Rows.Count > 0 Then
                strDossier = (CType(lstValeurBaseDemat.Rows(0), DataRow).Item("VALEUR_PARAM")).ToString
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Splits the key at the first dash: "42-3" reads ID 42 from file 3, and "42" without a dash
    ''' reads from file 1. An empty key or "-1" returns Nothing, and a non-numeric part makes CInt
    ''' throw, which is not caught here.
    ''' </summary>
    Friend Function RecupererMandatDemat(ByVal strIdMandatDemat As String) As DataRow
        If TurboDLL.General.IsEmpty(strIdMandatDemat, True) OrElse strIdMandatDemat = "-1" Then Return Nothing
        'id normal du mandat
        Dim intIdMandat As Integer = CInt(If(strIdMandatDemat.Contains("-"), strIdMandatDemat.Substring(0, strIdMandatDemat.IndexOf("-")), strIdMandatDemat))

        'numero de base où sera stocké le pdf demat
        Dim intIndiceBase As Integer = If(strIdMandatDemat.Contains("-"), CInt(strIdMandatDemat.Substring(strIdMandatDemat.IndexOf("-") + 1)), 1)
        ' intIdMandat is an Integer, so only digits reach the query text.
        Dim strRequeteFiltreDemande As String = "SELECT * FROM MANDATS WHERE ID = " & CStr(intIdMandat)
        Dim drTemp As DataRow = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow(strRequeteFiltreDemande, TurboDLL.BaseDeDonnees.ListeBDD.MANDATS, Nothing, True, intIndiceBase, Nothing, Nothing)

        Return drTemp
    End Function
    ''' <summary>
    ''' Parses the key the same way as RecupererMandatDemat, returns False for an empty key or "-1",
    ''' and returns True only when at least one row was deleted from the indexed file.
    ''' </summary>
    Friend Function SuppressionMandatDemat(ByVal strIdMandatDemat As String) As Boolean
        If TurboDLL.General.IsEmpty(strIdMandatDemat, True) OrElse strIdMandatDemat = "-1" Then Return False
        'id normal du mandat
        Dim intIdMandat As Integer = CInt(If(strIdMandatDemat.Contains("-"), strIdMandatDemat.Substring(0, strIdMandatDemat.IndexOf("-")), strIdMandatDemat))

        'numero de base où sera stocké le pdf demat
        Dim intIndiceBase As Integer = If(strIdMandatDemat.Contains("-"), CInt(strIdMandatDemat.Substring(strIdMandatDemat.IndexOf("-") + 1)), 1)
        Dim strRequeteFiltreDemande As String = "DELETE FROM MANDATS WHERE ID = " & CStr(intIdMandat)
        ' A failed or zero-row delete gives False. The row is removed only from the file named by
        ' the key's index.
        Return TurboDLL.BaseDeDonnees.ExecuterRequete(strRequeteFiltreDemande, TurboDLL.BaseDeDonnees.ListeBDD.MANDATS, True, Nothing, True, intIndiceBase, Nothing) >= 1
    End Function

#End Region

End Module
