' Builds and caches the companies and bank accounts the current profile may see, then uses their
' DOS_CODE values to load statements (RELEVE) and their entries (ECRITURE) into shared DataViews
' that later filters reuse to compute a statement's opening and closing balances.
' ChargerListeSocEtComptesAutorises must fill lstSocEtComptesAutorises first; the getListe helpers
' and chargerDataViewEcrituresEtReleves load it on demand when it is empty.
' CalculerSoldeDebutEtFinReleve only works once chargerDataViewEcrituresEtReleves has filled
' dvEcrituresEtReleves, and it leaves its RowFilter and Sort changed. The remaining helpers give
' IBAN lengths per country and look up a bank name from a RIB or an IBAN.
Imports TurboDLL
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Module General

    ''' <summary>
    ''' Reads every domiciliation row, then narrows it to the profile's allowed pairs when
    ''' RESTREINDRE_SOCIETES_COMPTES is set; the result replaces lstSocEtComptesAutorises.
    ''' </summary>
    Public Sub ChargerListeSocEtComptesAutorises(ByVal CheminBasesDeDonnees As String)

        If gProfil Is Nothing Then
            ' Loads the profile configuration when no profile is set yet; if it is still missing
            ' afterwards, nothing is loaded.
            Call analyseConfigXML("", False)
        End If

        If gProfil Is Nothing Then
            Exit Sub
        End If

        ' Both early exits happen before the Clear below, so the previously cached list is kept
        ' untouched.
        If IsEmpty(CheminBasesDeDonnees, True) Then
            Exit Sub
        End If

        Dim lstTemp As List(Of SocieteEtCompte)
        Dim lstDiffusion As List(Of SocieteEtCompte)

        lstSocEtComptesAutorises.Clear()

        lstTemp = New List(Of SocieteEtCompte)
        Using cnx_domciliation = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";data source=" & CheminBasesDeDonnees & "\SE_SOCW.accdb;persist security info=false")
            cnx_domciliation.Open()
            Dim dtResult = RecupererDonneesBase("SELECT DOS_CODE, SOC_CODE, DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE", cnx_domciliation)

            If dtResult IsNot Nothing AndAlso dtResult.Rows.Count > 0 Then
                For Each LeRow As DataRow In dtResult.Rows

                    Dim dosCode As String
                    Dim socCode As String
                    Dim dosIntitule As String
                    Dim dosRibIban As String

                    dosCode = TransformeCStr(LeRow("DOS_CODE"), False, True)
                    socCode = TransformeCStr(LeRow("SOC_CODE"), False, True)
                    dosIntitule = TransformeCStr(LeRow("DOS_INTITULE"), False, True)
                    ' The RIB is the plain concatenation of bank, branch, account and key codes,
                    ' used only as a fallback when DOS_IBAN is empty.
                    dosRibIban = TransformeCStr(LeRow("DOS_CB"), False, True) + TransformeCStr(LeRow("DOS_CG"), False, True) + TransformeCStr(LeRow("DOS_COMPTE"), False, True) + TransformeCStr(LeRow("DOS_CLERIB"), False, True)
                    Dim dosIban = TransformeCStr(LeRow("DOS_IBAN"), False, True)
                    Dim Compte = If(IsEmpty(dosIban, True), dosRibIban, dosIban)

                    Dim besoc = New SocieteEtCompte With {.SOC_CODE = socCode, .DOS_CODE = dosCode, .DosIntitule = dosIntitule, .DosRIBIBAN = Compte}
                    ' Duplicates are skipped according to SocieteEtCompte's own equality, so two
                    ' rows that compare equal keep only the first one read.
                    If Not lstTemp.Contains(besoc) Then
                        lstTemp.Add(besoc)
                    End If

                Next
            End If

            cnx_domciliation.Close()
        End Using

        lstDiffusion = New List(Of SocieteEtCompte)
        If Not gProfil.RESTREINDRE_SOCIETES_COMPTES Then
            ' Without restriction the whole domiciliation list is used as is, including the label
            ' and account of each entry.
            lstSocEtComptesAutorises = lstTemp
            Exit Sub
        End If

        ' Keeps profile pairs in profile order, only if they also exist in the database and were
        ' not already added. The added objects are the ones built here, so they carry only
        ' DOS_CODE and SOC_CODE, with no label or account.
        For i = 0 To gProfil.LISTE_SOCIETES_COMPTES.Count - 1

            Dim _dosCode As String = gProfil.LISTE_SOCIETES_COMPTES(i).DOS_CODE
            Dim _socCode As String = gProfil.LISTE_SOCIETES_COMPTES(i).SOC_CODE
            Dim laSoc = New SocieteEtCompte With {.DOS_CODE = _dosCode, .SOC_CODE = _socCode}

            If Not lstDiffusion.Contains(laSoc) Then
                If lstTemp.Contains(laSoc) Then
                    lstDiffusion.Add(laSoc)
                End If
            End If
        Next

        lstSocEtComptesAutorises = lstDiffusion
    End Sub

    Public Function getListeDosCodeAutorises(ByVal CheminBDD As String) As List(Of String)
        ' Loads lazily; if the load yields an empty list, every call tries to load it again.
        If lstSocEtComptesAutorises Is Nothing OrElse lstSocEtComptesAutorises.Count = 0 Then
            ChargerListeSocEtComptesAutorises(CheminBDD)
        End If

        ' Distinct DOS_CODE values in first-seen order, e.g. pairs (A,1),(B,1),(C,2) give [1,2].
        Dim res = New List(Of String)
        For i = 0 To lstSocEtComptesAutorises.Count - 1
            If Not res.Contains(lstSocEtComptesAutorises(i).DOS_CODE) Then
                res.Add(lstSocEtComptesAutorises(i).DOS_CODE)
            End If
        Next

        Return res
    End Function

    Public Function getListeSocCodeAutorises(ByVal CheminBDD As String) As List(Of String)
        If lstSocEtComptesAutorises Is Nothing OrElse lstSocEtComptesAutorises.Count = 0 Then
            ChargerListeSocEtComptesAutorises(CheminBDD)
        End If

        Dim res = New List(Of String)
        For i = 0 To lstSocEtComptesAutorises.Count - 1
            If Not res.Contains(lstSocEtComptesAutorises(i).SOC_CODE) Then
                res.Add(lstSocEtComptesAutorises(i).SOC_CODE)
            End If
        Next

        Return res
    End Function

    ''' <summary>
    ''' Builds the content of an SQL IN (...) list. The codes are joined without quotes, e.g.
    ''' ["12","34"] gives "12,34", so they are used as numeric literals.
    ''' </summary>
    Private Function getClauseInDosCodeAutorises(ByVal CheminBDD As String) As String
        Dim lst = getListeDosCodeAutorises(CheminBDD)
        ' With no allowed code, IN (NULL) matches no row, so the queries return nothing instead of
        ' failing on an empty IN ().
        If lst.Count = 0 Then Return "NULL"
        Return String.Join(",", lst.ToArray)
    End Function

    ''' <summary>
    ''' Fills the shared views used by the statement grid and by the balance computation. Unless
    ''' ForcerChargement is set, a non-empty dvEcrituresEtReleves is kept as is.
    ''' </summary>
    Public Sub chargerDataViewEcrituresEtReleves(ByVal CheminBDD As String, ByVal isRecalculSoldes As Boolean, Optional ByVal ForcerChargement As Boolean = False)

        If dvEcrituresEtReleves IsNot Nothing AndAlso Not ForcerChargement AndAlso dvEcrituresEtReleves.Count > 0 Then
            'Déjà chargés 
            Exit Sub
        End If

        If IsEmpty(CheminBDD, True) Then
            Exit Sub
        End If

        If lstSocEtComptesAutorises Is Nothing OrElse lstSocEtComptesAutorises.Count = 0 Then
            ChargerListeSocEtComptesAutorises(CheminBDD)
        End If

        ' The same four queries run on either backend; only the connection handling differs.
        If TurboDLL.SQLHelper.IsBaseSQL(TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD) Then

            'BASE SQL
            Dim req_rel = String.Empty
            ' During a balance recalculation only the entry views are needed, so dvRel keeps its
            ' previous content.
            If Not isRecalculSoldes Then
                ' On requete pour afficher dans la grid des relevés , sans le solde debut , ni solde fin (recherchés une après , parcourt fonction recherchée)
                req_rel = String.Format("SELECT * FROM RELEVE WHERE DOS_CODE IN ({0})", getClauseInDosCodeAutorises(CheminBDD))
                dvRel = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(req_rel,
                                                                                 TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                 False, Nothing, -1, Nothing, Nothing))
            End If

            ' ON recupere les ecritures reliée aux releves de ces societes
            Dim request = String.Format("SELECT * FROM RELEVE LEFT JOIN ECRITURE ON  RELEVE.REL_NUM = ECRITURE.REL_NUM WHERE RELEVE.DOS_CODE IN ({0})", getClauseInDosCodeAutorises(CheminBDD))
            ' The LEFT JOIN keeps statements that have no entry; each row repeats the statement
            ' columns next to the entry columns, which is what the balance filters below rely on.
            dvEcrituresEtReleves = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(request,
                                                                                            TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                            False, Nothing, -1, Nothing, Nothing))

            Dim requestEcrituresEtRels = request

            ' These suffixes work only because request ends with its WHERE clause, so they add
            ' conditions to it.
            Dim requestEcrituresComplementaires = requestEcrituresEtRels + " AND ECR_05 = True"
            Dim requestEcrituresCommentaire = requestEcrituresEtRels + " AND ECR_COMMENTAIRE = True"

            dvEcrituresComplementaires = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(requestEcrituresComplementaires,
                                                                                                  TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                                  False, Nothing, -1, Nothing, Nothing))
            dvEcrituresCommentaire = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(requestEcrituresCommentaire,
                                                                                              TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                              False, Nothing, -1, Nothing, Nothing))

            ' Sorting by ECR_NUM_04 lets callers use Find or FindRows on that column in these two
            ' views.
            dvEcrituresComplementaires.Sort = "ECR_NUM_04"
            dvEcrituresCommentaire.Sort = "ECR_NUM_04"
        Else

            'BASE ACCESS

            Dim connection As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass & ";data source=" & Path.Combine(CheminBDD, "SE_RELW.accdb") & ";persist security info=false"
            ' The connection string is built from CheminBDD, while the queries still name
            ' ModuleReleve.BDD and receive the connection as a parameter.
            Using openConnect As OleDbConnection = New OleDbConnection(connection)

                Dim req_rel = String.Empty
                If Not isRecalculSoldes Then
                    ' On requete pour afficher dans la grid des relevés , sans le solde debut , ni solde fin (recherchés une après , parcourt fonction recherchée)
                    req_rel = String.Format("SELECT * FROM RELEVE WHERE DOS_CODE IN ({0})", getClauseInDosCodeAutorises(CheminBDD))
                    ' Each block opens the connection just before its queries and closes it
                    ' afterwards, so it is never left open between the two blocks.
                    openConnect.Open()
                    dvRel = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(req_rel,
                                                                                     TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                     False, openConnect, -1, Nothing, Nothing))
                    openConnect.Close()
                End If

                ' ON recupere les ecritures reliée aux releves de ces societes
                Dim request = String.Format("SELECT * FROM RELEVE LEFT JOIN ECRITURE ON  RELEVE.REL_NUM = ECRITURE.REL_NUM WHERE RELEVE.DOS_CODE IN ({0})", getClauseInDosCodeAutorises(CheminBDD))

                openConnect.Open()

                dvEcrituresEtReleves = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(request,
                                                                                                TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                                False, openConnect, -1, Nothing, Nothing))

                Dim requestEcrituresEtRels = request

                Dim requestEcrituresComplementaires = requestEcrituresEtRels + " AND ECR_05 = True"
                Dim requestEcrituresCommentaire = requestEcrituresEtRels + " AND ECR_COMMENTAIRE = True"

                dvEcrituresComplementaires = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(requestEcrituresComplementaires,
                                                                                                      TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                                      False, openConnect, -1, Nothing, Nothing))
                dvEcrituresCommentaire = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase(requestEcrituresCommentaire,
                                                                                                  TurboDLL.AccesModules.ListeModule.ModuleReleve.BDD,
                                                                                                  False, openConnect, -1, Nothing, Nothing))
                dvEcrituresComplementaires.Sort = "ECR_NUM_04"
                dvEcrituresCommentaire.Sort = "ECR_NUM_04"

                openConnect.Close()
            End Using

        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Starts from the most recent statement that begins on or before the requested start date,
    ''' then adds entry amounts dated after that statement's start. Entries up to the start date go
    ''' into both balances; entries up to the end date go only into the closing balance and are
    ''' counted. If no statement is found, the ByRef balances keep the caller's values and the start
    ''' bound is Date's default value.
    ''' </summary>
    Public Sub CalculerSoldeDebutEtFinReleve(ByVal DosCode As String, ByVal DateDebutReleveAConstruire As Date, ByVal DateFinReleveAConstruire As Date,
                                             ByRef decSoldeDebut As Decimal, ByRef decSoldeFin As Decimal, ByRef intNbEcrituresTrouvees As Integer,
                                             ByVal inclurePrevisionnel As Boolean, ByVal typeDate As General.enumTypeDateExportReleveCFONB,
                                             Optional ByRef drvListeEcrituresTrouvees As Generic.List(Of DataRowView) = Nothing)

        ' First pass: keep this company's statements starting on or before the start date; sorting
        ' them descending puts the latest one at index 0.
        dvEcrituresEtReleves.RowFilter = "REL_DATE_DEBUT <= " & FormaterDate(DateDebutReleveAConstruire, False) & " AN" &
                                        "D RELEVE.DOS_CODE = " & DosCode

        dvEcrituresEtReleves.Sort = "REL_DATE_DEBUT DESC"

        ' Despite the comment above, it receives REL_DATE_DEBUT of the chosen statement, and
        ' entries are taken strictly after that date.
        Dim ddeDateFinTitreCourant As Date = Nothing ' Cette variable permet de garder en mémoire la date de Fin du dernier titre qui est <= début du relevé à créer

        If dvEcrituresEtReleves.Count > 0 Then
            ddeDateFinTitreCourant = TurboDLL.General.TransformeCDateTime(dvEcrituresEtReleves(0)("REL_DATE_DEBUT"))
            decSoldeDebut = TurboDLL.General.TransformeCDec(dvEcrituresEtReleves(0)("REL_SOLDE_DEBUT"), Decimal.Zero)
            ' Both balances start from the chosen statement's opening balance, e.g. 100 for a
            ' statement starting 01/03.
            decSoldeFin = decSoldeDebut
        End If

        Dim nomchampDate As String
        If typeDate = General.enumTypeDateExportReleveCFONB.DateOperation Then
            nomchampDate = "ECR_DATEOPE"
        Else
            nomchampDate = "ECR_DATEVAL"
        End If

        ' Complementary and comment entries are excluded, matching the separate views loaded for
        ' them.
        Dim strFilter As String = "ECR_05 = 0 AND ECR_COMMENTAIRE = 0 AND RELEVE.DOS_CODE = " & DosCode
        strFilter &= " AND "

        ' The upper bound is the end date plus one day; the loop below still counts only entries
        ' dated on or before DateFinReleveAConstruire.
        strFilter &= " " & nomchampDate & " > " & FormaterDate(ddeDateFinTitreCourant, False) & " AND " & nomchampDate & " <= " & FormaterDate(DateFinReleveAConstruire.AddDays(1), False)

        ' When inclurePrevisionnel is false only rows with ECR_PREV = 0 are kept; when true only
        ' rows with ECR_PREV = -1 are kept.
        If Not inclurePrevisionnel Then
            strFilter &= " AND ECR_PREV = 0 "
        Else
            strFilter &= " AND ECR_PREV = -1 "
        End If

        ' This replaces the first filter and stays on the shared view after the method returns, so
        ' later users of dvEcrituresEtReleves see it.
        dvEcrituresEtReleves.RowFilter = strFilter
        dvEcrituresEtReleves.Sort = nomchampDate & " ASC"

        intNbEcrituresTrouvees = 0
        For i = 0 To dvEcrituresEtReleves.Count - 1

            Dim dteDateEcriture = TurboDLL.General.TransformeCDateTime(dvEcrituresEtReleves(i)(nomchampDate))
            Dim str_numEcriture = TransformeCInt(dvEcrituresEtReleves(i)("ECR_NUM"), Decimal.Zero)
            Dim str_relNum = TransformeCInt(dvEcrituresEtReleves(i)("RELEVE.REL_NUM"), Decimal.Zero)

            ' on vérifie si la date de fin du relevé de cette écriture est <= date de fin de relevé à créer 
            If (TurboDLL.General.TransformeCDateTime(dvEcrituresEtReleves(i)("REL_DATE_FIN")) <= DateFinReleveAConstruire) Then

                'Si date écriture inférieur ou égale date debut du relevé à construire , alors je l'additionne au solde debut ET au solde fin
                If (dteDateEcriture <= DateDebutReleveAConstruire) Then
                    ' Example: building 15/03 to 31/03 from a statement starting 01/03 with 100,
                    ' an entry on 10/03 of +20 gives an opening of 120 and a closing of 120.
                    decSoldeDebut = decSoldeDebut + TurboDLL.General.TransformeCDec(dvEcrituresEtReleves(i)("ECR_MONTANT_TRANSMIS"), Decimal.Zero)
                    decSoldeFin = decSoldeFin + TurboDLL.General.TransformeCDec(dvEcrituresEtReleves(i)("ECR_MONTANT_TRANSMIS"), Decimal.Zero)

                    ' Si date de l'écriture est comprise entre date de début de relevé à construire et date de fin de relevé à construire , inclusivement , alors je l'additionne au solde fin
                ElseIf (dteDateEcriture >= DateDebutReleveAConstruire) AndAlso (dteDateEcriture <= DateFinReleveAConstruire) Then
                    ' Continuing the example, an entry on 20/03 of -50 gives a closing of 70 and a
                    ' count of 1; an entry dated exactly 15/03 was already handled by the first
                    ' branch.
                    decSoldeFin = decSoldeFin + TurboDLL.General.TransformeCDec(dvEcrituresEtReleves(i)("ECR_MONTANT_TRANSMIS"), Decimal.Zero)
                    If drvListeEcrituresTrouvees IsNot Nothing Then drvListeEcrituresTrouvees.Add(dvEcrituresEtReleves(i))
                    intNbEcrituresTrouvees = intNbEcrituresTrouvees + 1

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the total IBAN length for a two-letter country code, case-insensitive (e.g. "fr"
    ''' gives 27), or -1 for anything else.
    ''' </summary>
    Public Function getTailleIBANFromCodePays(ByVal strCodePays As String) As Integer
        ' Source : https://www.swift.com/standards/data-standards/iban

        If String.IsNullOrEmpty(strCodePays) OrElse strCodePays.Length <> 2 Then
            ' Null, empty or non two-character input is rejected before the lookup.
            Return -1
        End If

        Select Case strCodePays.ToUpper
            Case "AE" : Return 23
            Case "DE" : Return 22
            Case "AD" : Return 24
            Case "SA" : Return 24
            Case "AT" : Return 20
            Case "BE" : Return 16
            Case "BA" : Return 20
            Case "BR" : Return 29
            Case "BG" : Return 22
            Case "HR" : Return 21
            Case "CY" : Return 28
            Case "DK" : Return 18
            Case "ES" : Return 24
            Case "FR" : Return 27
            Case "EE" : Return 20
            Case "FO" : Return 18
            Case "FI" : Return 18
            Case "GI" : Return 23
            Case "GB" : Return 22
            Case "GR" : Return 27
            Case "GL" : Return 18
            Case "HU" : Return 28
            Case "IS" : Return 26
            Case "IE" : Return 22
            Case "IT" : Return 27
            Case "LV" : Return 21
            Case "LI" : Return 21
            Case "LT" : Return 20
            Case "LU" : Return 20
            Case "MK" : Return 19
            Case "MT" : Return 31
            Case "MC" : Return 27
            Case "NL" : Return 18
            Case "NO" : Return 15
            Case "PL" : Return 28
            Case "PT" : Return 25
            Case "CZ" : Return 24
            Case "RO" : Return 24
            Case "SM" : Return 27
            Case "RS" : Return 22
            Case "SK" : Return 24
            Case "SI" : Return 19
            Case "SE" : Return 24
            Case "CH" : Return 21
            Case "TR" : Return 26
            Case "TN" : Return 24
        End Select
        ' Country codes missing from the table also give -1, so callers cannot tell them apart
        ' from malformed input.
        Return -1
    End Function


    ''' <summary>
    ''' Returns the agency name found from the bank and branch codes cut from the start of the RIB,
    ''' or Nothing for a string shorter than 4 characters.
    ''' </summary>
    Public Function ImportGeneralGetNomBankFromRIB(ByVal strRIB As String) As String

        If strRIB.Length < 4 Then
            Return Nothing
        End If

        Dim banque = TurboDLL.General.CutString(strRIB, 5)
        Dim guichet = TurboDLL.General.CutString(strRIB, 5, 5)

        ' valCache is passed as a required argument; its value after the call is not used here.
        Dim valCache As String = Nothing
        Return TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(banque, guichet, valCache)
    End Function

    ''' <summary>
    ''' Finds the bank name for an IBAN through the SWIFT_BICPlusIBAN base: the country code gives
    ''' the size and position of the bank identifier, which is looked up encrypted in BANQUE. Any
    ''' exception, or a missing bank, gives Nothing.
    ''' </summary>
    Public Function ImportGeneralGetNomBankFromIban(ByVal strIban As String) As String

        Try
            If strIban.Length < 4 Then
                Return Nothing
            End If

            ' La taille et la position du code banque varient selon le pays
            Dim tailleCodeBanque = TransformeCInt(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN,
                                                                                      "TAILLE_CODE_BANQUE",
                                                                                      "TAILLE",
                                                                                      "CODE_PAYS = '" & strIban.Substring(0, 2).Replace("'", "''") & "'",
                                                                                      "",
                                                                                      Nothing), 10D)

            ' For French IBANs the bank code starts right after the country code and check digits,
            ' at index 4.
            Dim positionCodeBanque = 4
            If (Not String.IsNullOrEmpty(strIban)) AndAlso Not strIban.StartsWith("FR") Then
                positionCodeBanque = CInt(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN,
                                                                             "TAILLE_CODE_BANQUE",
                                                                             "BankIdentifierPosition",
                                                                             "CODE_PAYS = '" & strIban.Substring(0, 2).Replace("'", "''") & "'",
                                                                             "",
                                                                             Nothing))
                ' Example: a stored position of 5 becomes the zero-based index 4.
                positionCodeBanque -= 1 'Mais ! il faudra décrémenter car cette positon commence à 1 pour le premier char alors qu'en .net c'est zéro

            End If

            ' Guards Substring: e.g. a size of 5 at index 4 needs at least 9 characters.
            If (strIban.Length < (tailleCodeBanque + positionCodeBanque)) Then
                Return Nothing
            End If

            ' Bank identifiers are stored encrypted, so the extracted code is encrypted before the
            ' comparison and the name is decrypted after it.
            Dim rw = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE  UniqueIbanNationalId = '" & Main.Crypter(strIban.Substring(positionCodeBanque, tailleCodeBanque)).Replace("'", "''") & "'",
                                                           BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN,
                                                           Nothing, True, -1, Nothing, Nothing)

            If Not rw Is Nothing Then
                Return Main.DeCrypter(TransformeCStr(rw("InstitutionName"), False, True))
            End If
        Catch ex As Exception
            ' Failed conversions, missing rows or database errors all end here as "no bank found".
            Return Nothing
        End Try

        Return Nothing
    End Function

End Module
