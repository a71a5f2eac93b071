' Reads a semicolon-separated text file whose first line names the columns and loads every later
' line into a DataTable. Each row is then checked and written in three steps: a SOCIETE row if no
' company with that name exists, a DOMICILIATION_SOCIETE account if that company has no account
' with that label, and NO_EMETTEUR rows linking applications to the account. The key of each
' insert is read back at once, so the company code feeds the account insert and the account code
' feeds the application links. Each row yields one EntreeRapport, marked incorrect with the error
' text when any check or insert throws, and the loop then moves to the next row. When all rows are
' done, three counters become recap entries and General.ecrireRapport writes the report for the
' waiting form, with getCleanAppName turning application codes into readable labels for the
' messages.
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports TurboDLL

Public Module ImportSocietesEtComptesEmetteurs


    ''' <summary>
    ''' Returns "OK" once the report is written, a "missing column" message before any row is
    ''' processed, or an exception message with its stack trace. Errors on individual rows never
    ''' change the return value; they appear only in the report.
    ''' </summary>
    Public Function Importe_Soc(ByRef frm As FormAttenteUtilisateur, ByVal strNomFichier As String) As String

        Try

            Dim listeObjetsImportes As New List(Of EntreeRapport)
            Dim listeRecap As New List(Of clsRecapRapport)
            Dim PremiereLigne As Boolean = True
            Dim hstIndiceChamps As New Hashtable
            ' Columns are added by name only, so every column is a String column, and every cell
            ' holds either the text from the file or DBNull.
            Dim dt As New DataTable
            Dim intNbComptes As Integer
            Dim intNbSocietes As Integer
            Dim intNbApplications As Integer

            'Récupération des données
            Using MonStream As New IO.StreamReader(strNomFichier)
                ' The loop body runs before EndOfStream is tested, so the first line read is
                ' always taken as the header.
                Do
                    Dim Texte As String = MonStream.ReadLine

                    ' Fields are split on every semicolon with no quote handling, so a value that
                    ' contains a semicolon shifts all later fields one column to the right.
                    Dim T() As String = Texte.Split(";")

                    If PremiereLigne Then
                        PremiereLigne = False
                        'Création des colonnes du datatable
                        For i As Integer = 0 To T.Length - 1
                            ' Header names are upper-cased before use. A repeated header name
                            ' makes Columns.Add throw, which the outer Catch turns into the
                            ' returned error message.
                            dt.Columns.Add(General.TransformeCStr(T(i)).ToUpper)
                        Next
                    Else
                        Dim drW As DataRow = dt.NewRow
                        'Récupération des valeurs des cellules
                        For i As Integer = 0 To T.Length - 1
                            ' A data line with more fields than the header makes drW(i) throw,
                            ' which ends the whole import through the outer Catch. A line with
                            ' fewer fields leaves the remaining columns DBNull.
                            drW(i) = General.TransformeCStr(T(i))
                        Next
                        dt.Rows.Add(drW)
                    End If

                Loop Until MonStream.EndOfStream
            End Using

            'Vérification des colonnes manquantes
            For Each strColName As String In "SOC_NOM;DOS_INTITULE;DOS_IBAN;DOS_ICS_B2C;SCT_ACTIVE".Split(";")
                If Not dt.Columns.Contains(strColName) Then
                    Return "Colonne '" & strColName & "' manquante"
                End If
            Next

            ' intNbSocietes counts companies, intNbComptes accounts and intNbApplications application links, each only after a
            ' successful insert.
            intNbComptes = 0
            intNbSocietes = 0
            intNbApplications = 0

            'Boucle de traitement
            For Each dr As DataRow In dt.Rows

                ' The entry is created outside the Try so that the Finally can add it to the
                ' report whether the row succeeds or fails.
                Dim objEntreeRapportRead As New EntreeRapport

                Try

                    'Ajout des champs "communs" au rapport
                    objEntreeRapportRead.IBAN = CStr(dr("DOS_IBAN"))
                    ' When the file gives no BIC, the report shows one derived from the IBAN. This
                    ' happens before any check, so even a rejected row shows a BIC.
                    objEntreeRapportRead.BIC = CStr(If(General.IsEmpty(dr("DOS_BIC"), True),
                                                General.TransformeCStr(TurboDLL.General.GetBicFromIban(CStr(dr("DOS_IBAN")))),
                                                dr("DOS_BIC")))

                    objEntreeRapportRead.raisonSociale = String.Concat(dr("SOC_NOM"), " - ", dr("DOS_INTITULE"))
                    ' The entry starts as correct; only the row Catch sets isCorrect to False.
                    objEntreeRapportRead.isCorrect = True
                    objEntreeRapportRead.nomFichier = strNomFichier
                    objEntreeRapportRead.commentaire = "Traitement correct"

                    'Controle IBAN
                    ' - Nom société
                    If General.IsEmpty(dr("SOC_NOM"), True) Then Throw New Exception("Nom de la société absent")

                    ' - IBAN présent ?
                    If General.IsEmpty(dr("DOS_IBAN"), True) Then Throw New Exception("IBAN manquant")

                    ' - IBAN valide ?
                    If General.GeneralControlerIban(CStr(dr("DOS_IBAN"))) <> "97" Then Throw New Exception("IBAN incorrect")

                    ' - ICS valides ?

                    If Not General.IsEmpty(dr("DOS_ICS_B2C"), True) Then

                        Dim strIcsB2C As String = CStr(dr("DOS_ICS_B2C"))

                        ' Characters 5 to 7 are dropped before the IBAN check. For example,
                        ' "AB12XYZ345" gives Left "AB12" and Mid from 8 "345", so "AB12345" is
                        ' checked.
                        If General.GeneralControlerIban(Left(strIcsB2C, 4) & Mid(strIcsB2C, 8)) <> "97" Then Throw New Exception("ICS B2C incorrect")

                    End If

                    If Not General.IsEmpty(dr("DOS_ICS_B2B"), True) Then

                        Dim strIcsB2B As String = CStr(dr("DOS_ICS_B2B"))

                        If General.GeneralControlerIban(Left(strIcsB2B, 4) & Mid(strIcsB2B, 8)) <> "97" Then Throw New Exception("ICS B2B incorrect")

                    End If

                    ' - BIC présent ?
                    If General.IsEmpty(dr("DOS_BIC"), True) Then
                        ' The derived BIC is written back into the row, so the label lookup,
                        ' GeneralControlerBicIban and the account insert below all use it.
                        dr("DOS_BIC") = General.TransformeCStr(TurboDLL.General.GetBicFromIban(CStr(dr("DOS_IBAN"))))
                        If General.IsEmpty(dr("DOS_BIC"), True) Then Throw New Exception("BIC introuvable dans le référentiel")
                    End If

                    ' - intitulé compte présent ?
                    If General.IsEmpty(dr("DOS_INTITULE"), True) Then

                        ' A missing label is replaced by "COMPTE " plus the agency name found from
                        ' the BIC. The label is part of the key used to match accounts and is also
                        ' part of DOS_NOMFIC, so it must be set before either is used.
                        Dim strAgence As String = TurboDLL.General.GetAgenceFromCodeBic(CStr(dr("DOS_BIC")))

                        If Not General.IsEmpty(strAgence, True) Then
                            dr("DOS_INTITULE") = "COMPTE " & strAgence
                        Else
                            Throw New Exception("Intitulé du compte manquant")
                        End If

                    End If

                    'Controle compte é, code SOCIETE, code DOMICILIATION_SOCIETE
                    Dim strCB As String = String.Empty
                    Dim strCG As String = String.Empty
                    Dim strRib As String = String.Empty

                    General.GeneralControlerBicIban(dr("DOS_BIC"), dr("DOS_IBAN"), strCB, strCG, strRib)

                    ' The company is matched on its exact cleaned name and the lookup yields its
                    ' code or an empty value. When several rows share a name, the first row
                    ' inserts the company and later rows only report that it already exists.
                    Dim strCodeSociete As String = General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), _
                                                                                                                      "SOCIETE", _
                                                                                                                      "SOC_CODE", _
                                                                                                                      "SOC_NOM = '" & TurboDLL.General.CleanSqlArgument(dr("SOC_NOM")) & "'"))

                    'Ajout de la société
                    If General.IsEmpty(strCodeSociete, True) Then

                        Dim requeteInsertSoc As New CLSRequeteInsert("SOCIETE")

                        With requeteInsertSoc

                            ' Only the name is always sent; each address or SIRET field is added
                            ' only when its cell is non-empty, so an empty cell leaves that column
                            ' out of the INSERT.
                            .Add("SOC_NOM", TurboDLL.General.CleanSqlArgument(dr("SOC_NOM")), 35, True)
                            If Not General.IsEmpty(dr("SOC_AD1"), True) Then .Add("SOC_AD1", TurboDLL.General.CleanSqlArgument(dr("SOC_AD1")), 32, True)
                            If Not General.IsEmpty(dr("SOC_AD2"), True) Then .Add("SOC_AD2", TurboDLL.General.CleanSqlArgument(dr("SOC_AD2")), 32, True)
                            If Not General.IsEmpty(dr("SOC_CP"), True) Then .Add("SOC_CP", TurboDLL.General.CleanSqlArgument(dr("SOC_CP")), 5, True)
                            If Not General.IsEmpty(dr("SOC_VILLE"), True) Then .Add("SOC_VILLE", TurboDLL.General.CleanSqlArgument(dr("SOC_VILLE")), 27, True)
                            If Not General.IsEmpty(dr("SOC_SIRET"), True) Then .Add("SOC_SIRET", TurboDLL.General.CleanSqlArgument(dr("SOC_SIRET")), 14, True)

                        End With

                        Dim strChampKey As String = String.Empty
                        ' AddRequeteTransaction returns False on failure, and whatever text it
                        ' leaves in strChampKey is appended to the error message.
                        If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteInsertSoc.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, strChampKey) Then

                            Throw New Exception("Erreur lors de l'ajout de la société : " & strChampKey)

                        Else

                            ' The new company code is read straight after the insert, before any
                            ' other insert on this database, so the last inserted id belongs to
                            ' this company.
                            strCodeSociete = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

                            intNbSocietes += 1

                            objEntreeRapportRead.ajouterMessage("Ajout de la société '" & TurboDLL.General.CleanSqlArgument(dr("SOC_NOM")) & "'")

                        End If

                    Else

                        objEntreeRapportRead.ajouterMessage("La société '" & TurboDLL.General.CleanSqlArgument(dr("SOC_NOM")) & "' existe déjà")

                    End If

                    Dim strDOS_CODE As String = String.Empty

                    ' The account step is skipped when no company code was found or read back.
                    If Not General.IsEmpty(strCodeSociete, True) Then

                        'Ajout du compte émetteur
                        strDOS_CODE = General.TransformeCStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), _
                                                                                                         "DOMICILIATION_SOCIETE", _
                                                                                                         "DOS_CODE", _
                                                                                                         String.Format("SOC_CODE = {0} AND DOS_INTITULE='{1}'", _
                                                                                                                       strCodeSociete, _
                                                                                                                       TurboDLL.General.CleanSqlArgument(dr("DOS_INTITULE")))))

                        If General.IsEmpty(strDOS_CODE, True) Then

                            Dim strDOS_CB As String = General.TransformeCStr(dr("DOS_IBAN"))
                            ' The four slices are contiguous: offsets 4, 9, 14 and 25 with lengths
                            ' 5, 5, 11 and 2, since 4+5=9, 9+5=14, 14+11=25 and 25+2=27.
                            Dim DOS_CB As String = TurboDLL.General.CutString(strDOS_CB, 4, 5)
                            Dim DOS_CG As String = TurboDLL.General.CutString(strDOS_CB, 9, 5)
                            Dim DOS_COMPTE As String = TurboDLL.General.CutString(strDOS_CB, 14, 11)
                            Dim DOS_CLERIB As String = TurboDLL.General.CutString(strDOS_CB, 25, 2)
                            Dim DOS_SIEGE As String = TurboDLL.General.CutString(General.TransformeCStr(dr("DOS_SIEGE")), 40)

                            Dim requeteInsertDos As New CLSRequeteInsert("DOMICILIATION_SOCIETE")

                            With requeteInsertDos

                                .Add("DOS_INTITULE", TurboDLL.General.CleanSqlArgument(dr("DOS_INTITULE")), 70, True)
                                .Add("DOS_IBAN", TurboDLL.General.CleanSqlArgument(dr("DOS_IBAN")), 34, True)
                                .Add("DOS_CB", DOS_CB, 5, True)
                                .Add("DOS_CG", DOS_CG, 5, True)
                                .Add("DOS_COMPTE", DOS_COMPTE, 11, True)
                                .Add("DOS_CLERIB", DOS_CLERIB, 2, True)
                                .Add("DOS_TYPE", "1", 0, True)
                                .Add("DOS_BIC", TurboDLL.General.CleanSqlArgument(dr("DOS_BIC")), 11, True)
                                ' An empty currency defaults to EUR and an empty decimal count
                                ' defaults to 2.
                                .Add("DOS_DEVISE", If(General.IsEmpty(dr("DOS_DEVISE"), True), "EUR", TurboDLL.General.CleanSqlArgument(dr("DOS_DEVISE"))), 3, True)
                                .addInteger("DOS_NBDECIMALE", If(General.IsEmpty(dr("DOS_NB_DECIMALE"), True), 2, dr("DOS_NB_DECIMALE")))

                                ' The bank name comes from the agency found by BIC, or failing
                                ' that from the IBAN. If both are empty, DOS_BANQUE and DOS_AGENCE
                                ' get placeholders: with BIC "ABCDFRPP", DOS_BANQUE becomes
                                ' "BANQUE ABCDFRPP".
                                Dim strBanque As String = TurboDLL.General.GetAgenceFromCodeBic(CStr(dr("DOS_BIC")))

                                If General.IsEmpty(strBanque, True) Then
                                    strBanque = General.ImportGeneralGetNomBankFromIban(General.TransformeCStr(dr("DOS_IBAN")))
                                End If

                                If General.IsEmpty(strBanque, True) Then
                                    .Add("DOS_BANQUE", "BANQUE " & TurboDLL.General.CleanSqlArgument(dr("DOS_BIC")), 40, True)
                                    .Add("DOS_AGENCE", "AGENCE " & TurboDLL.General.CleanSqlArgument(dr("DOS_BIC")), 24, True)
                                Else
                                    .Add("DOS_BANQUE", strBanque, 40, True)
                                    .Add("DOS_AGENCE", strBanque, 24, True)
                                End If

                                ' DOS_SIEGE uses the value from the file when present. Otherwise
                                ' it uses the bank name, or "SIEGE " plus the BIC when no bank
                                ' name was found.
                                If General.IsEmpty(DOS_SIEGE, True) Then
                                    If General.IsEmpty(strBanque, True) Then .Add("DOS_SIEGE", "SIEGE " & TurboDLL.General.CleanSqlArgument(dr("DOS_BIC")), 24, True) Else .Add("DOS_SIEGE", strBanque, 24, True)
                                Else
                                    .Add("DOS_SIEGE", TurboDLL.General.CleanSqlArgument(DOS_SIEGE), 0, True)
                                End If

                                .addInteger("DOS_SOLDE_INI", If(General.IsEmpty(dr("DOS_SOLDE_INI"), True), 0, General.TransformeCInt(dr("DOS_SOLDE_INI"))))
                                ' The file name is built from the company and label, upper-cased,
                                ' with spaces replaced by underscores. For example, "Acme sa" and
                                ' "compte paie" give "ACME_SA_COMPTE_PAIE".
                                .Add("DOS_NOMFIC", String.Format("{0}_{1}", TurboDLL.General.CleanSqlArgument(dr("SOC_NOM")), TurboDLL.General.CleanSqlArgument(dr("DOS_INTITULE"))).ToUpper.Replace(" ", "_"), 45, True)
                                .addInteger("SOC_CODE", strCodeSociete)

                            End With

                            Dim strChampKey As String = String.Empty
                            If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteInsertDos.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, strChampKey) Then

                                Throw New Exception("Erreur lors de l'ajout du compte émetteur : " & strChampKey)

                            Else

                                ' The account code is read back the same way as the company code
                                ' and keys the NO_EMETTEUR rows below.
                                strDOS_CODE = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD())

                                intNbComptes += 1

                                objEntreeRapportRead.ajouterMessage("Ajout du compte émetteur '" & TurboDLL.General.CleanSqlArgument(dr("DOS_INTITULE")) & "'")

                            End If

                        Else

                            objEntreeRapportRead.ajouterMessage("Le compte émetteur '" & TurboDLL.General.CleanSqlArgument(dr("DOS_INTITULE")) & "' existe déjà")

                        End If

                        'Ajout des comptes émetteurs
                        If Not General.IsEmpty(strDOS_CODE, True) Then

                            ' The codes collected here decide which NO_EMETTEUR rows are written.
                            ' An ICS value travels after a "|" so that one string carries both the
                            ' code and the value.
                            Dim listeApplications As New List(Of String)

                            With listeApplications
                                ' TRVW is always linked. SCT, VIRINT and TPFW are linked when
                                ' their flag is "oui" in any case or converts to True. SDD and B2B
                                ' are linked when an ICS is present.
                                .Add("TRVW")
                                If General.TransformeCStr(dr("SCT_ACTIVE"), , True).ToLower = "oui" OrElse TurboDLL.General.TransformeCBool(dr("SCT_ACTIVE")) Then .Add("SCT")
                                If Not General.IsEmpty(dr("DOS_ICS_B2C"), True) Then .Add("SDD|" & dr("DOS_ICS_B2C"))
                                If Not General.IsEmpty(dr("DOS_ICS_B2B"), True) Then .Add("B2B|" & dr("DOS_ICS_B2B"))
                                If General.TransformeCStr(dr("VIRINT_ACTIVE"), , True).ToLower = "oui" OrElse TurboDLL.General.TransformeCBool(dr("VIRINT_ACTIVE")) Then .Add("VIRINT")
                                If General.TransformeCStr(dr("PORTEFEUILLE_ACTIVE"), , True).ToLower = "oui" OrElse TurboDLL.General.TransformeCBool(dr("PORTEFEUILLE_ACTIVE")) Then .Add("TPFW")
                            End With

                            For Each listeApplicationsAInsert As String In listeApplications

                                ' Splitting gives one element for plain codes and two for SDD or
                                ' B2B; the second element is stored as DOS_EMETTEUR.
                                Dim strChampsApplication() As String = listeApplicationsAInsert.Split("|")

                                Dim requeteInsertNoEmetteur As New CLSRequeteInsert("NO_EMETTEUR")

                                With requeteInsertNoEmetteur
                                    .Add("DOS_CODE", strDOS_CODE)
                                    .Add("APPL_CODE", strChampsApplication(0))
                                    If strChampsApplication.Length > 1 Then .Add("DOS_EMETTEUR", TurboDLL.General.CleanSqlArgument(strChampsApplication(1)), 35, True)
                                End With

                                ' Existing links are matched only on account code and application
                                ' code. Re-importing the same file adds no duplicate links, and a
                                ' changed ICS on an existing link is neither compared nor updated.
                                If Not General.IsEmpty(CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), _
                                                                                                          "NO_EMETTEUR", _
                                                                                                          "DOS_CODE", _
                                                                                                          String.Format("DOS_CODE = {0} AND APPL_CODE = '{1}'", strDOS_CODE, strChampsApplication(0)))), True) Then

                                    objEntreeRapportRead.ajouterMessage("Application " & getCleanAppName(strChampsApplication(0)) & " déjà rattachée au compte émetteur")

                                Else

                                    Dim strChampKey As String = String.Empty
                                    If Not TurboDLL.BaseDeDonnees.AddRequeteTransaction(requeteInsertNoEmetteur.ToRequeteString, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, strChampKey) Then

                                        ' Throwing here marks the line incorrect, but the company
                                        ' and account inserted earlier for it stay in the
                                        ' database, and intNbSocietes and intNbComptes keep their increments.
                                        Throw New Exception("Erreur lors de l'ajout de l'application " & getCleanAppName(strChampsApplication(0)) & " au compte émetteur '" & dr("DOS_INTITULE") & "' : " & strChampKey)

                                    Else

                                        objEntreeRapportRead.ajouterMessage("Activation de " & getCleanAppName(strChampsApplication(0)) & " pour ce compte")

                                        ' The application counter rises only after a successful
                                        ' insert, so links that already existed are not counted.
                                        intNbApplications += 1

                                    End If


                                End If

                            Next

                        End If

                    End If

                Catch ex As Exception

                    ' Messages already added for this row stay in the entry before the error text,
                    ' so the report shows how far the row got.
                    objEntreeRapportRead.ajouterMessage("Erreur lors de l'importation : " & ex.Message)
                    objEntreeRapportRead.isCorrect = False

                Finally

                    listeObjetsImportes.Add(objEntreeRapportRead)

                End Try

            Next

            ' The counts cover only new inserts; companies, accounts and links that already
            ' existed are not included.
            Dim objCreationSociete As New clsRecapRapport("Nombre de sociétés insérées", CStr(intNbSocietes))
            Dim objCreationCompteEmetteur As New clsRecapRapport("Nombre de comptes émetteurs insérés", CStr(intNbComptes))
            Dim objCreationNoEmetteur As New clsRecapRapport("Nombre d'applications rattachées aux comptes", CStr(intNbApplications))

            listeRecap.Add(objCreationSociete)
            listeRecap.Add(objCreationCompteEmetteur)
            listeRecap.Add(objCreationNoEmetteur)

            ' The report is written only after every row has been handled; the missing-column
            ' return above skips it entirely.
            General.ecrireRapport(frm, listeObjetsImportes, listeRecap)

        Catch ex As Exception

            ' This Catch covers reading the file, building the table and writing the report, but
            ' not errors on single rows, which are caught inside the loop.
            Return ex.Message & ControlChars.NewLine & ex.StackTrace

        End Try

        Return "OK"

    End Function

    ''' <summary>
    ''' Maps an application code to a French label, ignoring case. An empty code gives "Prestation
    ''' non renseignée" and an unknown code is shown in brackets. Importe_Soc only produces TRVW,
    ''' SCT, SDD, B2B, VIRINT and TPFW, so the GTVW and GTAW labels are never reached from this
    ''' module.
    ''' </summary>
    Private Function getCleanAppName(ByVal strRawAppName As String) As String

        If General.IsEmpty(strRawAppName, True) Then
            Return "Prestation non renseignée"
        End If

        Select Case General.TransformeCStr(strRawAppName).ToUpper
            Case "GTVW"
                Return "Virement domestique"
            Case "GTAW"
                Return "Prélèvement domestique"
            Case "TPFW"
                Return "Portefeuille (LCR)"
            Case "TRVW"
                Return "Relevé"
            Case "VIRINT"
                Return "Virement international"
            Case "SCT"
                Return "Virement SEPA"
            Case "SDD"
                Return "Prélèvement SEPA B2C"
            Case "B2B"
                Return "Prélèvement SEPA B2B"
            Case Else
                Return "Prestation inconnue (" & strRawAppName & ")"
        End Select

    End Function

End Module
