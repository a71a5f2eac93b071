Imports TurboDLL.Devcom
Imports System.IO
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Text
Imports System.Math
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports TurboDLL
Imports System.Xml.Serialization
Imports TurboDLL.Internet
Imports System.Security.Cryptography
Imports EbicsNetClient
Imports EbicsSecurityClientNet
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports DevExpress.XtraReports.UI
Imports TurboDLL.AccesModules
Imports ClassImpression
Imports Newtonsoft.Json

Partial Module DebitDirect

    ''' <summary>
    ''' Génération des lettres de notification RTF pour les débiteurs.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GenerationLettreNotification(ByVal dtMandat As DataTable, ByVal lstDosCode As List(Of Integer), _
                    Optional ByVal dtTableInfoSociete As DataTable = Nothing, Optional ByVal blnIsB2B As Boolean = False)
        Dim strReq As String
        Dim blnBoucleJusquaCheminCorrect As Boolean
        Dim intIdxReq As Integer
        Dim strChaineDossierEmetteur As String = ""
        Dim strContenuRTFpreSub As String
        Dim strContenuRTFsub As String
        Dim strContenuNouveauRTF As String
        Dim strCheminRTFAEcrire As String
        intIdxReq = -1
        If lstDosCode IsNot Nothing Then
            For Each intDosCode As Integer In lstDosCode
                ' A comma goes in only before the next issuer and never twice in a row, so skipped
                ' or repeated rows leave at most one trailing comma, which the block after the
                ' loop removes.
                If strChaineDossierEmetteur.Length > 0 AndAlso Not strChaineDossierEmetteur.EndsWith(",") Then
                    strChaineDossierEmetteur &= ","
                End If
                Dim drDos As DataRowView = RecupererDonneesDataRowMemoire(New Object() {intDosCode, If(blnIsB2B = True, "B2B", "SDD")}, New String() {"DOS_CODE", "APPL_CODE"}, _
                ListeBDDMemoire.SE_SOC_NO_EMETTEUR)
                If drDos IsNot Nothing Then
                    ''' On vérifie que le dosier émetteur n'est pas déjà inclus dans le where
                    If Not strChaineDossierEmetteur.Contains("'" & TransformeCStr(drDos.Item("DOS_EMETTEUR"), , True) & "'") Then
                        strChaineDossierEmetteur &= "'" & TransformeCStr(drDos.Item("DOS_EMETTEUR"), , True) & "'"
                    End If
                End If
            Next
            ' The result has the form 'A','B' and is used as the IN list of the company query.
            If strChaineDossierEmetteur.EndsWith(",") Then
                strChaineDossierEmetteur = strChaineDossierEmetteur.Substring(0, strChaineDossierEmetteur.Length - 1)
            End If
            ' This check runs only when a list is passed; with a Nothing list the issuer string
            ' stays empty.
            If strChaineDossierEmetteur.Trim.Length = 0 Then
                ' Pas de dossier sélectionné.
                AlerteAfficherMessage(1133)
                Exit Sub
            End If
        End If
        ''' Récupération des paramètres de la société sélectionnée.
        If dtTableInfoSociete Is Nothing Then
            ' Joins each company to its accounts and issuer numbers, keeping only the application
            ' code (B2B or SDD) and the issuers collected above.
            strReq = "SELECT * FROM SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE " & _
                " SOCIETE.SOC_CODE=DOMICILIATION_SOCIETE.SOC_CODE AND " & _
                " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " & _
                " NO_EMETTEUR.APPL_CODE='" & If(blnIsB2B = True, "B2B", "SDD") & "' AND DOS_EMETTEUR in (" & strChaineDossierEmetteur & ")"
            ' The company name filter is not applied under the outbox node; quotes in the name are
            ' doubled for the SQL literal.
            If gstrNoeudSelectionne <> ModuleTransmission.TRANS_BOITE_DENVOI Then
                strReq &= If(IsEmpty(gstrSocieteSelectionne, True), "", " AND SOCIETE.SOC_NOM = '" & If(gstrSocieteSelectionne, "").Replace("'", "''") & "'") & ";"
            End If
            dtTableInfoSociete = RecupererDonneesBase(strReq, ModuleSociete.BDD)
        End If
        ''' Récupération du contenu du fichier RTF à parser.
        Dim strContenuRTF As String = ""
        ''' On lit le contenu du fichier
        Using srReadRTF As StreamReader = New StreamReader(CheminLettre("LettreNotification.rtf"), System.Text.Encoding.Default)
            strContenuRTF = srReadRTF.ReadToEnd()
            srReadRTF.Close()
        End Using
        ''' Construction du fichier RTF résultant
        ''' On initialise le chemin de sauvegarde provisoire du RTF.
        strCheminRTFAEcrire = My.Application.Info.DirectoryPath & "\LettreRTF.rtf"
        ' If the file cannot be opened (for example, Word holds it), the Catch asks for another
        ' path and the loop tries again.
        blnBoucleJusquaCheminCorrect = False
        ''' Tant qu'on a pas de chemin valide où écrire le fichier résultat (le dossier peut être vérrouillé par Word par exemple), on boucle.
        Do Until blnBoucleJusquaCheminCorrect
            Try
                ' The False argument overwrites any existing file; UTF8Encoding() with no
                ' arguments writes no byte order mark.
                Using srWriteRTF As StreamWriter = New StreamWriter(strCheminRTFAEcrire, False, New Text.UTF8Encoding())
                    ' The header is everything before the first section group. Without "{\sectd\",
                    ' the header is empty and the whole template becomes the letter body.
                    blnBoucleJusquaCheminCorrect = True
                    ''' On récupère l'entête.
                    strContenuRTFpreSub = If(strContenuRTF.Contains("{\sectd\"), _
                        strContenuRTF.Substring(0, strContenuRTF.IndexOf("{\sectd\")), "")
                    ''' On enlève le }\par} final.
                    strContenuRTFsub = If(strContenuRTF.Contains("{\sectd\"), strContenuRTF.Substring(strContenuRTF.IndexOf("{\sectd")), strContenuRTF)
                    ' Drops the template's last character, the closing brace of the document. It
                    ' is written back once, after the last letter. An empty body stays empty.
                    strContenuRTFsub = strContenuRTFsub.Substring(0, If(strContenuRTFsub.Length > 0, _
                                strContenuRTFsub.Length - 1, strContenuRTFsub.Length))
                    '' On remplace les handicaps de trad
                    strContenuRTFsub = strContenuRTFsub.Replace("\u176°", "\bo")
                    strContenuRTFsub = strContenuRTFsub.Replace("\u8217’", "\rquote")
                    '' On remplace les handicaps de langage
                    strContenuRTFsub = strContenuRTFsub.Replace("é", "\'8e")
                    strContenuRTFsub = strContenuRTFsub.Replace("è", "\'8f")
                    ''' L'entete est réinjectée dans le nouveau RTF
                    srWriteRTF.Write(strContenuRTFpreSub)
                    ' The conversions above touch only the template. Values substituted below are
                    ' inserted as they come, so accented letters from the data are not converted.
                    strContenuNouveauRTF = ""
                    Dim drInfoSociete As DataRow
                    Dim aColSociete() As DataRow
                    For Each drMandat As DataRow In dtMandat.Rows
                        ' Each letter is written only when the next one starts, with every "\par}"
                        ' turned into "\par\page}" so a page break separates letters. The last
                        ' letter is written after the loop, without a break.
                        If strContenuNouveauRTF <> "" Then
                            srWriteRTF.Write(strContenuNouveauRTF.Replace("\par}", "\par\page}"))
                        End If
                        ' The company is matched on issuer number = the mandate's MANDAT_ICS, and
                        ' the first match wins. With no match, every company field below becomes
                        ' an empty string.
                        aColSociete = SelectionTable(dtTableInfoSociete, "DOS_EMETTEUR = '" & _
                            TransformeCStr(drMandat.Item("MANDAT_ICS"), , True) & "'", "")
                        drInfoSociete = If(aColSociete.Length > 0, aColSociete(0), Nothing)
                        ' The table is rebuilt for each mandate, so no value carries over from one
                        ' letter to the next.
                        Dim htValeur As New Hashtable
                        ''' On remplace les mots clés entre << >> par les valeures appropriés.
                        Dim liMotsCleDB As List(Of String) = New List(Of String)(New String() {"NOM OU RAISON SOCIALE", _
                        "ADRESSE 1", "ADRESSE 2", "CP VILLE", "DESTINATAIRE", _
                        "SIRET", "ICS", "REFERENCE MANDAT", "IBAN", "ADRESSE 1 DESTINATAIRE", _
                        "ADRESSE 2 DESTINATAIRE", "PROCHAIN PRELEVEMENT", "DATE PRELEVEMENT", "REFERENCE_DESTINATAIRE", _
                        "MAIL DESTINATAIRE", "DATE CREATION MANDAT", "MONTANT", "DATE DU JOUR", "REFERENCE", "LIBELLE"})
                        For Each strMotCle As String In liMotsCleDB
                            ' Hashtable.Add throws on a repeated key; this test keeps a repeated
                            ' keyword in the list harmless.
                            If Not (htValeur.Contains(strMotCle)) Then
                                Select Case strMotCle
                                    Case "NOM OU RAISON SOCIALE"
                                        htValeur.Add(strMotCle, If(drInfoSociete Is Nothing, "", _
                                            TransformeCStr(drInfoSociete.Item("SOC_NOM"), , True)))
                                    Case "ADRESSE 1"
                                        htValeur.Add(strMotCle, If(drInfoSociete Is Nothing, "", _
                                            TransformeCStr(drInfoSociete.Item("SOC_AD1"), , True)))
                                    Case "ADRESSE 2"
                                        htValeur.Add(strMotCle, If(drInfoSociete Is Nothing, "", _
                                            TransformeCStr(drInfoSociete.Item("SOC_AD2"), , True)))
                                    Case "CP VILLE"
                                        Dim strCPVille As String = String.Empty
                                        If drInfoSociete IsNot Nothing Then
                                            If Not IsEmpty(drInfoSociete.Item("SOC_CP"), True) Then
                                                ' Postcode and city are joined by a comma with no
                                                ' space, e.g. "75001,Paris". Without a postcode,
                                                ' only the city is used.
                                                strCPVille = TransformeCStr(drInfoSociete.Item("SOC_CP").ToString & "," & _
                                                    TransformeCStr(drInfoSociete.Item("SOC_VILLE"), , True), , True)
                                            Else
                                                strCPVille = TransformeCStr(drInfoSociete.Item("SOC_VILLE"), , True)
                                            End If
                                            htValeur.Add(strMotCle, strCPVille)
                                        Else
                                            htValeur.Add(strMotCle, "")
                                        End If
                                    Case "DESTINATAIRE"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("DEST_RS"), , True))
                                    Case "SIRET"
                                        htValeur.Add(strMotCle, If(drInfoSociete Is Nothing, "", _
                                            TransformeCStr(drInfoSociete.Item("SOC_SIRET"), , True)))
                                    Case "ICS"
                                        htValeur.Add(strMotCle, If(drInfoSociete Is Nothing, "", _
                                            TransformeCStr(drInfoSociete.Item("DOS_EMETTEUR"), , True)))
                                    Case "REFERENCE MANDAT"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("MANDAT_REF"), , True))
                                    Case "IBAN"
                                        htValeur.Add(strMotCle, GeneralFormaterIbanBban(TransformeCStr(drMandat.Item("DOD_IBAN"), , True), 1))
                                    Case "ADRESSE 1 DESTINATAIRE"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("DEST_AD1"), , True))
                                    Case "ADRESSE 2 DESTINATAIRE"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("DEST_AD2"), , True))
                                    Case "PROCHAIN PRELEVEMENT"
                                        htValeur.Add(strMotCle, setDateProchainPrelevement(drMandat, blnIsB2B))
                                    Case "DATE PRELEVEMENT"
                                        htValeur.Add(strMotCle, TransformeCDateTime(drMandat.Item("DATE_EXECUTION")).ToShortDateString)
                                    Case "REFERENCE_DESTINATAIRE"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("DEST_REF"), , True))
                                    Case "MAIL DESTINATAIRE"
                                        htValeur.Add(strMotCle, TransformeCStr(drMandat.Item("DEST_MAIL"), , True))
                                    Case "DATE CREATION MANDAT"
                                        htValeur.Add(strMotCle, TransformeCDateTime(drMandat.Item("DATE_CREATION")).ToShortDateString)
                                    Case "MONTANT"
                                        ' Non-breaking spaces from the amount formatting are
                                        ' replaced by plain spaces before " EUR" is appended.
                                        Dim strMontantFormate As String = FormaterMontant(drMandat.Item("MONTANT"), 2).Replace(Chr(160), " ")
                                        htValeur.Add(strMotCle, strMontantFormate & " EUR")
                                    Case "REFERENCE"
                                        ' REFERENCE and LIBELLE are stored as raw objects;
                                        ' TransformeCStr converts them at substitution time.
                                        htValeur.Add(strMotCle, drMandat.Item("REFERENCE"))
                                    Case "DATE DU JOUR"
                                        htValeur.Add(strMotCle, Now.ToShortDateString)
                                    Case "LIBELLE"
                                        htValeur.Add(strMotCle, drMandat.Item("LIBELLE"))
                                End Select
                            End If
                        Next
                        ''' On remodèle le RTF sans les variables remplacées par des clés.
                        strContenuNouveauRTF = strContenuRTFsub
                        ' Placeholders must appear exactly as "<< KEY >>", with one space on each
                        ' side. Every occurrence is replaced. Any other marker is left in the
                        ' letter as typed.
                        For Each strKey As Object In htValeur.Keys
                            If strContenuNouveauRTF.Contains("<< " & strKey.ToString & " >>") Then
                                strContenuNouveauRTF = strContenuNouveauRTF.Replace("<< " & strKey.ToString & " >>", _
                                            TransformeCStr(htValeur(strKey), , True))
                            End If
                        Next
                    Next
                    ' Closes the document with the brace removed from the template. With no
                    ' mandates, the file holds only the header and this brace.
                    srWriteRTF.Write(strContenuNouveauRTF & "}")
                    ' On peut quitter la boucle Do
                End Using
            Catch ex As Exception
                blnBoucleJusquaCheminCorrect = False
                ' Afficher boîte de dialogue pour savevoir le chemin où sauvegarder le RTF résultant.
                With New SaveFileDialog
                    .Filter = "Fichiers RTF|*.RTF"
                    .InitialDirectory = Application.StartupPath
                    ' Slashes in the short date are replaced because they are not allowed in file
                    ' names.
                    .FileName = "LettreNotification " & DateTime.Now.ToShortDateString.Replace("/", "-") & ".RTF"
                    .Title = "Veuillez indiquer le chemin de sauvegarde du courrier de notification"
                    .OverwritePrompt = True
                    If .ShowDialog() = DialogResult.OK Then
                        strCheminRTFAEcrire = .FileName
                    Else
                        Exit Sub
                    End If
                End With
            End Try
        Loop
        ' Opens the result with whatever program the shell associates with .rtf.
        Process.Start(strCheminRTFAEcrire)
    End Sub

    ''' <summary>
    ''' Procédure de changement des codes motif et des références client de tous les ordres présentés dans la grid des groupes SEPA. 
    ''' </summary>
    ''' <param name="strMotif">Premières valeurs du motif.</param>
    ''' <param name="strReference">Nouvelle valeur de la référence.</param>
    ''' <remarks></remarks>
    Public Sub SDDChangerMotifReferenceGroupes(Optional ByVal strMotif As String = "", Optional ByVal strReference As String = "")
        ' Par défaut on crée une vue vide pour éviter le NullPointerException.
        Dim dView As New DataView
        Dim dgfDataGrid As DevExpress.XtraGrid.GridControl
        ''' On récupère la vue associée à la grid source.
        Dim dgvSourceGrid As GridView = DatagridRecupererView()
        ''' Si il y a une ligne dans la grid.
        If dgvSourceGrid.RowCount > 0 Then
            ' On récupère la vue source, la grid source, l'index de la ligne sélectionnée et la source de la grid.
            dgfDataGrid = dgvSourceGrid.GridControl
            ' The grid's DataSource must be a DataView; any other type fails this assignment.
            dView = dgfDataGrid.DataSource
            ' Keeps the data-source index of the first selected row so the same record can be
            ' selected again after the edits.
            Dim intRow As Integer = dgvSourceGrid.GetDataSourceRowIndex(dgvSourceGrid.GetSelectedRows()(0))

            ' BeginLoadData suspends notifications, index maintenance and constraints during the
            ' bulk edit; EndLoadData restores them.
            dView.Table.BeginLoadData()
            ' Walks every row of the underlying table, including rows hidden by the view's filter.
            For Each dr As DataRow In dView.Table.Rows
                ' An empty argument leaves that column unchanged.
                If strMotif <> "" Then
                    ''' On modifie le code motif.
                    dr.Item("DD_RI") = strMotif
                End If
                If strReference <> "" Then
                    ''' On modifie la référence fournisseur.
                    If gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_GROUPES OrElse _
                        gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES Then
                        ' The reference is only changed under the SDD or B2B group nodes; the
                        ' reason code is changed under any node.
                        dr.Item("DD_REF_ID") = strReference
                    End If
                End If
            Next
            dView.Table.EndLoadData()
            ' on resélectionne la ligne sélectionnée auparavant.
            dgvSourceGrid.SelectRow(dgvSourceGrid.GetRowHandle(intRow))
            dgfDataGrid.Refresh()
        End If
    End Sub

    ''' <summary> 
    ''' Déclenche l'envoi du mail à la société pour prévenir du prélèvement 5 jours avant exécution 
    ''' du paiement dans le module SEPA DD 
    ''' </summary> 
    ''' <param name="blnIsB2B">SDD B2B? <c>True</c>: SDD B2B; <c>False</c>: SDD</param> 
    ''' <remarks></remarks> 
    Public Sub SDDArriveExecution(ByVal blnIsB2B As Boolean)

        Dim strRequete As String
        Dim dt As DataTable

        ' Counts orders with no REDD_NUM whose execution is at most gintDelaiRappel days away.
        ' With a delay of 5, an order due in 3 days counts, and so does an overdue one, since
        ' DateDiff turns negative.
        strRequete = " SELECT COUNT(DEBIT_DIRECT.DD_NUM) AS NOMBRE FROM DEBIT_DIRECT WHERE " & _
                    "REDD_NUM IS NULL AND DateDiff('d', Date(), DEBIT_DIRECT.DD_EXECUTION) <= " & gintDelaiRappel

        If gblnRestreindreSociete Then
            ' gstrListeSocietes is inserted as is and must already be a comma-separated list of
            ' codes.
            strRequete &= " AND DEBIT_DIRECT.SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        dt = New DataTable
        dt = RecupererDonneesBase(strRequete, If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))

        If dt Is Nothing Then
            Exit Sub
        End If

        If dt.Rows.Count = 0 Then
            Exit Sub
        End If


        ' DirectCast does not convert, so the provider must return the count as a boxed Integer.
        If DirectCast(dt.Rows(0).Item("NOMBRE"), Integer) > 0 Then

            Dim Ans As MsgBoxResult = AlerteAfficherMessage(If(blnIsB2B = True, 61080, 6108), gintDelaiRappel.ToString)

            If Ans = MsgBoxResult.Yes Then

                gfrmMainForm.Refresh()

                If TesterPresenceImprimante() Then
                    ImpressionApercu(True, "SDDAExecution")
                Else
                    'si pas d'imprimantes, on alerte
                    AlerteAfficherMessage(8110)
                End If
            End If

        End If

    End Sub

    ''' <summary> 
    ''' Migration des paramètres de date et de conversion externe devant être utilisés en SEPA pour l'identification de la référence 
    ''' </summary> 
    ''' <param name="blnIsB2B">SDD B2B? <c>True</c>: SDD B2B; <c>False</c>: SDD</param> 
    ''' <remarks></remarks> 
    Public Sub SDDMigrerParametresConversionExterne(ByVal blnIsB2B As Boolean)
        Try
            ' On vérifie que le paramètre correspondant à la conversion externe ne soit pas déjà dans la base.
            If Not IsNothing(RecupererDonneesBase("SELECT NOM_PARAM FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONVERSION_EXTERNE'", If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))) Then
                ' Any returned table, even one with no rows, ends the migration here. It continues
                ' only when this query yields Nothing.
                Exit Sub
            End If
            Dim blnSucces As Boolean = True ' Succès de l'ex&&cution de la redéfinition du paramètre de conversion externe (utile pour savoir si le delete final est lancé).
            ' Succès de l'ex&&cution de la redéfinition du paramètre de conversion externe.
            Dim dt As DataTable
            Dim dr As DataRow
            Dim strExpr As String = String.Empty
            Dim strReq As String = "SELECT EXPRESSION FROM GENERATION_REF_MANDAT"
            ' On récupère dans la base custom la valeur de l'expression utilisée pour générer la référence en conversion externe.
            dt = RecupererDonneesBase(strReq, BaseDeDonnees.ListeBDD.CUSTOM)
            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                Dim dtTemp As DataTable
                strExpr = dr.Item("EXPRESSION").ToString
                ' The parameter is inserted only when this probe yields Nothing.
                strReq = "SELECT CONVERSION_EXTERNE FROM PARAM_DIVERS"
                ' On sélectionne le paramètre de conversion externe dans la base SDD pour tester son existence.
                dtTemp = RecupererDonneesBase(strReq, If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()), False)
                ' S'il n'existe pas, on ajoute le paramètre de conversion.
                If IsNothing(dtTemp) Then
                    ' On ajoute le paramètre de conversion externe.
                    strReq = "INSERT INTO PARAM_DIVERS(NOM_PARAM, VALEUR_PARAM) VALUES ("
                    strReq &= "'CONVERSION_EXTERNE',"
                    ' Quotes in the expression are doubled for the SQL literal.
                    strReq &= "'" & strExpr.Replace("'", "''") & "')"
                    ' On vérifie l'exécution de l'ajout du paramètre de conversion externe.
                    If ExecuterRequete(strReq, If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD())) = 0 Then
                        blnSucces = False
                        AddErreurSev2ToLog("Erreur lors de l'insertion du paramètre de conversion externe dans la base SDD")
                        ' Leaving before the delete keeps the expression in the custom base, so
                        ' the migration can run again. The delete below also runs when the custom
                        ' table had no row or the parameter already existed.
                        Exit Sub
                    End If
                End If
            End If
            ' On delete l'expression dans toutes les bases clients si l'opération s'est correctement déroulée.
            If blnSucces Then
                ' On supprime la ligne correspondante dans les bases custom.
                strReq = "DELETE FROM GENERATION_REF_MANDAT"
                ' On vérifie l'exécution de la suppression de l'expression des bases clientes.
                If ExecuterRequete(strReq, BaseDeDonnees.ListeBDD.CUSTOM) = 0 Then
                    AddErreurSev2ToLog("Erreur lors de l'insertion du paramètre de date de conversion externe dans la base SDD")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Errors are only logged; the caller carries on.
            AddErreurSev2ToLog("Erreur lors de la migration des paramètres de conversion externe : " & ex.Message & ex.StackTrace)
        End Try
    End Sub

    ''' <summary> 
    ''' Envoi d'un mail d’alerte avant la date d’échéance des ordres réccurrents. 
    ''' </summary> 
    ''' <param name="blnIsB2B">SDD B2B? <c>True</c>: SDD B2B; <c>False</c>: SDD</param> 
    ''' <remarks></remarks> 
    Public Sub SDDAutoArriveEcheance(ByVal blnIsB2B As Boolean)

        Dim strRequete As String
        Dim dt As DataTable


        ' Last debit date. With DEST_NB_AVP = 0, it is the first debit plus whole periods up to
        ' the shifted end date. For a first debit on 1 Jan, a 3-month period and an end on 30 Sep:
        ' DateDiff gives 8 months, Fix(8/3) = 2, so 6 months are added, giving 1 Jul. Otherwise it
        ' is the first debit plus DEST_PERIODICITE × (count − 1) months, so 12 monthly debits from
        ' 1 Jan end on 1 Dec. Rows with neither a count nor an end date are excluded in the WHERE
        ' clause.
        strRequete = "SELECT '' AS SOC_NOM, SOCIETE_DESTINATAIRE.SOC_CODE, REPERE_DESTINATAIRE.ID_DEST, " & _
                    "DESTINATAIRE.DEST_RS, REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                    "REPERE_DESTINATAIRE.DEST_TOP_DATE, " & _
                    "iif(DEST_NB_AVP = 0 ," & _
                    "DateAdd('m', DEST_PERIODICITE * Fix(DateDiff('m', DEST_PREMIER_AVP, DateAdd('d',  " & _
                                        "Day(DEST_PREMIER_AVP) - 1, DEST_FIN_AVP)) /DEST_PERIODICITE), DEST_PREMIER_AVP)," & _
                    "DateAdd('m',  DEST_PERIODICITE * (DEST_NB_AVP -1), DEST_PREMIER_AVP)) AS DATE_DERNIER_PREL," & _
                     " DateDiff('d', Date(), DATE_DERNIER_PREL) AS NB_JOURS_AVANT_ECHEANCE" & _
                    " FROM (REPERE_DESTINATAIRE) LEFT JOIN (DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST) " & _
                    "ON REPERE_DESTINATAIRE.ID_DEST= DESTINATAIRE.ID_DEST " & _
                    " WHERE REPERE_DESTINATAIRE.ID_DEST <> -100 and not(DEST_NB_AVP = 0 and DEST_FIN_AVP is NULL) "

        If gblnRestreindreSociete Then
            strRequete &= " AND SOC_CODE IN (" & gstrListeSocietes & ") "
        End If

        strRequete &= " ORDER BY SOCIETE_DESTINATAIRE.SOC_CODE, DESTINATAIRE.DEST_RS ;"

        dt = New DataTable
        dt = RecupererDonneesBase(strRequete, If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))

        If dt Is Nothing Then
            Exit Sub
        End If

        If dt.Rows.Count > 0 Then
            ' Strict less-than: with a delay of 30, up to 29 days remain, and past dates (negative
            ' values) also qualify.
            Dim strFiltreDT As String = "NB_JOURS_AVANT_ECHEANCE < " & gintDelaiRappelPrelAuto
            Dim strTri As String = "NB_JOURS_AVANT_ECHEANCE"
            Dim rows() As DataRow = dt.Select(strFiltreDT, strTri, DataViewRowState.CurrentRows)
            ' Clone copies only the schema. Imported rows keep the ascending days order from
            ' Select.
            Dim NewDt As DataTable = dt.Clone
            For Each rowTest As DataRow In rows
                ' Rows without DEST_TOP_DATE are skipped; AndAlso keeps CDate away from DBNull.
                ' Only rows whose DEST_TOP_DATE is before the last debit date are kept.
                If rowTest.Item("DEST_TOP_DATE") IsNot DBNull.Value _
                AndAlso CDate(rowTest.Item("DEST_TOP_DATE")) < CDate(rowTest.Item("DATE_DERNIER_PREL")) Then
                    NewDt.ImportRow(rowTest)
                End If
            Next

            If NewDt IsNot Nothing AndAlso NewDt.Rows.Count > 0 Then
                Dim AlerteAffiche As MsgBoxResult = AlerteAfficherMessage(If(blnIsB2B = True, 61090, 6109), gintDelaiRappelPrelAuto)
                If AlerteAffiche = MsgBoxResult.Yes Then
                    gfrmMainForm.Refresh()
                    If TesterPresenceImprimante() Then
                        ImpressionApercu(True, "SDDAutoEcheance", NewDt)
                    Else
                        'si pas d'imprimantes, on alerte
                        AlerteAfficherMessage(8110)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Permet de gérer les cas de doublon IBAN
    ''' </summary>
    ''' <param name="txtIban"></param>
    ''' <param name="intIdCompte"></param>
    ''' <returns>Vrai ou Faux</returns>
    ''' <remarks></remarks>
    Public Function SDDEnregistrerSiDoublonIban(ByVal txtIban As String, ByVal intIdCompte As Integer, ByVal blnIsB2B As Boolean) As Boolean
        Dim dtDoublonIban As DataTable
        Dim strReq As String

        ' The IBAN is compared as an exact string, so it must be stored in the same format to
        ' match. The account itself is excluded by DOD_CODE so that re-saving it does not count as
        ' a duplicate.
        strReq = "SELECT [DESTINATAIRE].[DEST_CODE] " & _
        " FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
        " WHERE [DESTINATAIRE].[ID_DEST] = [DOMICILIATION_DESTINATAIRE].[ID_DEST] " & _
        " AND [DOMICILIATION_DESTINATAIRE].[DOD_IBAN] = '" & If(txtIban, "").Replace("'", "''") & "' AND DOMICILIATION_DESTINATAIRE.DOD_CODE <> " & intIdCompte & _
        " ORDER BY [DESTINATAIRE].[DEST_CODE];"
        dtDoublonIban = New DataTable
        dtDoublonIban = RecupererDonneesBase(strReq, If(blnIsB2B = True, ModuleSEPADebitDirectB2B.BDD(), ModuleSEPADebitDirect.BDD()))
        ' A failed query returns False, the same as the user declining.
        If dtDoublonIban Is Nothing Then
            Return False
        End If

        If dtDoublonIban.Rows.Count > 0 Then
            ' Only the first matching DEST_CODE, the lowest in sort order, is shown even when
            ' several share the IBAN.
            Dim alrrep As MsgBoxResult = AlerteAfficherMessage(6534, dtDoublonIban.Rows(0).Item(0))
            If alrrep = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' True means saving may go ahead: either no duplicate exists or the user accepted it.
        Return True
    End Function

End Module
