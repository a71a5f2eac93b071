' Looks up banks by BIC code in the BANQUE table of the BPBQUEINT database and writes the result
' into form controls, checks a BIC typed into a textbox against the same table, and builds the
' query text that checks a BIC against LISTE_BIC_SEPA. The first two routines branch on a domain
' string (EUR, INT, FR, SCT, SDD) that decides which country codes, read from CODE_PAYS in BPEURO,
' narrow the search. Each BIC and country code is passed through TurboDLL.General.Crypter before
' it is compared with a column, and names, addresses and country codes read back go through
' DeCrypter, so those columns hold the Crypter form. GeneralRecupererBanqueInt reports back
' through ByRef flags and the last known bank label, so callers must keep those variables between
' calls.
Option Strict Off
Option Explicit On

Imports TurboDLL.GestionDesFichiersIni.GestionFichierIni
Imports TurboDLL
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Reflection
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports BIC
Partial Module General

    'Version majeure du produit

#Region "Banque"
    'Permet de récupérer le nom de la banque si besoin
    Public Sub GeneralRecupererBanqueInt(ByVal strDomaineApplication As String, ByVal strCodeBIC As String, ByVal objTableBanque As DataTable, ByRef strLibelleBanqueInitial As String, ByRef combo As ControlUtil.ComboAlphaNum, Optional ByRef txtBoxAd1 As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef txtBoxAd2 As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef txtBoxAd3 As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef comboPays As ControlUtil.ComboAlphaNum = Nothing, Optional ByRef blnMajBanque As Boolean = True, Optional ByVal intIdAncienneBanque As Integer = 0, Optional ByRef blnActiverEventCboSelectChanged As Boolean = True, Optional ByVal blnEffectuerControles As Boolean = True, Optional ByRef txt As ControlUtil.TextboxAlphaNum = Nothing, Optional ByRef txtSiege As ControlUtil.TextboxAlphaNum = Nothing)

        ' Filter and sort for objTableBanque.Select; they stay empty when the table has none of
        ' the known column layouts, and DataTable.Select with an empty filter returns every
        ' current row.
        Dim champFiltre As String = ""
        Dim champTri As String = ""

        ' The routine stops without touching anything only when txt is supplied and holds a
        ' non-empty label that differs from strLibelleBanqueInitial, and the combo is absent or
        ' also holds such a changed label; a label typed by the user is therefore not overwritten.
        If blnEffectuerControles Then
            If combo Is Nothing OrElse (combo.Text <> strLibelleBanqueInitial AndAlso combo.Text <> "") Then
                If Not txt Is Nothing Then
                    If txt Is Nothing OrElse (txt.Text <> strLibelleBanqueInitial AndAlso txt.Text <> "") Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        Dim tableauRow() As DataRow
        Dim i As Integer


        'Récupération du nom de la banque à partir du code BIC
        If strCodeBIC.Length = 8 OrElse strCodeBIC.Length = 11 Then
            ' Only 8- or 11-character codes are looked up; any other length skips straight to the
            ' label refresh at the end. The flag is cleared first so the caller can ignore its own
            ' combo SelectedChanged handling while the controls are filled, and it is set back to
            ' True on each path that fills or clears them.
            blnActiverEventCboSelectChanged = False

            Dim requete As String = ""

            ' EUR keeps only countries flagged FOR_UE or FOR_EEE, INT applies no country filter,
            ' FR keeps only FR, and SCT and SDD accept every code in CODE_PAYS.
            Select Case strDomaineApplication
                Case "EUR"
                    Dim dtPays As DataTable = New DataTable
                    Dim requetePays As String = "SELECT FOR_CODE FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true;"

                    dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requetePays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    ' With no country codes the search cannot be built, so the routine asks for an
                    ' update and returns at once, leaving the event flag False as set above.
                    If dtPays Is Nothing OrElse dtPays.Rows.Count = 0 Then
                        blnMajBanque = True
                        Exit Sub
                    End If
                    ' The IN list is built as the first code followed by ", 'code'" for each
                    ' further row; with three country rows a, b and c, the text ends IN ('a', 'b',
                    ' 'c') ORDER BY BQE_BIC;.
                    requete = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(strCodeBIC), "'", "''") & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(dtPays.Rows(0).Item("FOR_CODE")) & "'"

                    Dim j As Integer = 0
                    If dtPays.Rows.Count > 1 Then
                        For j = 1 To dtPays.Rows.Count - 1
                            requete = requete & ", '" & TurboDLL.General.Crypter(dtPays.Rows(j).Item("FOR_CODE")) & "'"
                        Next
                    End If
                    requete = requete & ") ORDER BY BQE_BIC;"

                Case "INT"
                    requete = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(strCodeBIC), "'", "''") & "' ORDER BY BQE_BIC;"

                Case "FR"
                    requete = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(strCodeBIC), "'", "''") & "' AND BQE_CODEPAYS = '" & TurboDLL.General.Crypter("FR") & "' ORDER BY BQE_BIC;"

                Case "SCT"
                    Dim dtPays As DataTable = New DataTable
                    Dim requetePays As String = "SELECT FOR_CODE FROM CODE_PAYS;"

                    dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requetePays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    If dtPays Is Nothing OrElse dtPays.Rows.Count = 0 Then
                        blnMajBanque = True
                        Exit Sub
                    End If
                    ' Same IN list construction as the EUR branch, but over the whole CODE_PAYS
                    ' table.
                    requete = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(strCodeBIC), "'", "''") & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(dtPays.Rows(0).Item("FOR_CODE")) & "'"

                    If dtPays.Rows.Count > 1 Then
                        For i = 1 To dtPays.Rows.Count - 1
                            requete = requete & ", '" & TurboDLL.General.Crypter(dtPays.Rows(i).Item("FOR_CODE")) & "'"
                        Next
                    End If
                    requete = requete & ") ORDER BY BQE_BIC;"

                Case "SDD"
                    Dim dtPays As DataTable = New DataTable
                    Dim requetePays As String = "SELECT FOR_CODE FROM CODE_PAYS;"

                    dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requetePays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
                    If dtPays Is Nothing OrElse dtPays.Rows.Count = 0 Then
                        blnMajBanque = True
                        Exit Sub
                    End If
                    ' Identical to the SCT branch: every country code is accepted.
                    requete = "SELECT * FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(strCodeBIC), "'", "''") & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(dtPays.Rows(0).Item("FOR_CODE")) & "'"

                    If dtPays.Rows.Count > 1 Then
                        For i = 1 To dtPays.Rows.Count - 1
                            requete = requete & ", '" & TurboDLL.General.Crypter(dtPays.Rows(i).Item("FOR_CODE")) & "'"
                        Next
                    End If
                    requete = requete & ") ORDER BY BQE_BIC;"
            End Select


            Dim datatable As DataTable = New DataTable
            datatable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEINT, True, Nothing, -1, Nothing, Nothing)
            ' A Nothing result marks the bank for update and falls through to the end, where the
            ' event flag is turned back on and the initial label is refreshed.
            If datatable Is Nothing Then
                blnMajBanque = True
            ElseIf datatable.Rows.Count = 0 OrElse IsDBNull(datatable.Rows(0).Item("BQE_NOM")) Then
                ' No matching bank, or a bank without a name: every supplied field is cleared and
                ' no update is requested.
                If Not combo Is Nothing Then combo.ResetText()
                If Not txt Is Nothing Then txt.ResetText()
                If Not txtBoxAd1 Is Nothing Then txtBoxAd1.ResetText()
                If Not txtBoxAd2 Is Nothing Then txtBoxAd2.ResetText()
                If Not txtBoxAd3 Is Nothing Then txtBoxAd3.ResetText()
                If Not txtSiege Is Nothing Then txtSiege.ResetText()
                If Not comboPays Is Nothing Then
                    blnActiverEventCboSelectChanged = True
                    comboPays.SelectedIndex = -1
                    comboPays.SelectedIndex = -1
                    comboPays.ResetText()
                End If
                blnMajBanque = False
            Else

                Dim j As Integer = 0
                ' Only the first row of the ORDER BY BQE_BIC result is used; the name is shown in
                ' its DeCrypter form.
                Dim strLibelleBanque As String = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_NOM"))

                If Not objTableBanque Is Nothing Then
                    If objTableBanque.Rows.Count <> 0 Then
                        ' Picks the filter from the column layout of objTableBanque: bank name
                        ' plus BIC, DOS_BANQUE plus DOS_BIC, or DOS_BANQUE alone. The name and BIC
                        ' are compared in plain form here, unlike the database query.
                        If objTableBanque.Columns.Contains("BQE_NOM") And objTableBanque.Columns.Contains("BQE_BIC") Then
                            champFiltre = "BQE_NOM = '" & Replace(strLibelleBanque, "'", "''") & "' AND BQE_BIC = '" & Replace(strCodeBIC, "'", "''") & "'"
                            champTri = "BQE_NOM ASC, BQE_BIC ASC"
                        ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And objTableBanque.Columns.Contains("DOS_BIC") Then
                            champFiltre = "DOS_BANQUE = '" & Replace(strLibelleBanque, "'", "''") & "' AND DOS_BIC = '" & Replace(strCodeBIC, "'", "''") & "'"
                            champTri = "DOS_BANQUE ASC, DOS_BIC ASC"
                        ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And Not objTableBanque.Columns.Contains("DOS_BIC") Then
                            champFiltre = "DOS_BANQUE = '" & Replace(strLibelleBanque, "'", "''") & "'"
                            champTri = "DOS_BANQUE ASC"
                        End If
                        ' CurrentRows leaves deleted rows out, so a bank removed from the caller's
                        ' table is not matched again.
                        tableauRow = objTableBanque.Select(champFiltre, champTri, DataViewRowState.CurrentRows)

                        ' The bank already exists in the caller's table with this name and BIC, so
                        ' it is selected rather than retyped. The combo is driven by ID_BANQUE
                        ' when present, else by name; a FormatException from assigning the name as
                        ' SelectedValue is ignored.
                        If tableauRow.Length <> 0 Then
                            blnActiverEventCboSelectChanged = True
                            If Not txtSiege Is Nothing Then txtSiege.ResetText()
                            If Not combo Is Nothing Then
                                If objTableBanque.Columns.Contains("ID_BANQUE") Then
                                    combo.SelectedValue = tableauRow(0).Item("ID_BANQUE")
                                ElseIf objTableBanque.Columns.Contains("BQE_NOM") Then
                                    Try
                                        combo.SelectedValue = tableauRow(0).Item("BQE_NOM")
                                    Catch ex As FormatException

                                    End Try
                                ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") Then
                                    combo.SelectedValue = tableauRow(0).Item("DOS_BANQUE")
                                End If
                            ElseIf Not txt Is Nothing Then
                                If objTableBanque.Columns.Contains("BQE_NOM") Then
                                    txt.Text = tableauRow(0).Item("BQE_NOM")
                                Else
                                    txt.Text = tableauRow(0).Item("DOS_BANQUE")
                                End If
                            End If

                            blnMajBanque = False
                            If Not txtBoxAd1 Is Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD1"))
                            If Not txtBoxAd2 Is Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD2"))
                            If Not txtBoxAd3 Is Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD3"))
                            ' The seat field joins the three address lines with single spaces, so
                            ' lines "1 rue A", "" and "Paris" give "1 rue A  Paris" with a double
                            ' space; comboPays is not changed on this path.
                            If Not txtSiege Is Nothing Then txtSiege.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD1")) & " " & TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD2")) & " " & TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD3"))


                            ' When both controls are supplied, txt wins because it is assigned
                            ' last.
                            If Not combo Is Nothing Then strLibelleBanqueInitial = combo.Text
                            If Not txt Is Nothing Then strLibelleBanqueInitial = txt.Text

                            Exit Sub
                        Else
                            ' No exact match: look for rows carrying the same name but a
                            ' non-matching BIC. With the DOS_BANQUE-only layout no new search runs
                            ' and tableauRow keeps the empty result from the first Select.
                            If objTableBanque.Columns.Contains("BQE_NOM") And objTableBanque.Columns.Contains("BQE_BIC") Then
                                champFiltre = "BQE_NOM = '" & Replace(strLibelleBanque, "'", "''") & "' AND BQE_BIC <> '" & Replace(strCodeBIC, "'", "''") & " '"
                                champTri = "BQE_NOM ASC, BQE_BIC ASC"
                                tableauRow = objTableBanque.Select(champFiltre, champTri, DataViewRowState.CurrentRows)
                            ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") And objTableBanque.Columns.Contains("DOS_BIC") Then
                                champFiltre = "DOS_BANQUE = '" & Replace(strLibelleBanque, "'", "''") & "' AND DOS_BIC <> '" & Replace(strCodeBIC, "'", "''") & "'"
                                champTri = "DOS_BANQUE ASC, DOS_BIC ASC"
                                tableauRow = objTableBanque.Select(champFiltre, champTri, DataViewRowState.CurrentRows)
                            End If

                            ' The name is already used for another BIC, so a numbered variant is
                            ' generated to keep labels distinct in the caller's table.
                            If tableauRow.Length <> 0 Then
                                Dim strSousLibelleBanque As String
                                strSousLibelleBanque = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_NOM"))

                                ' The base name is cut to VERSION_MAJ characters before the suffix
                                ' is added.
                                If strSousLibelleBanque.Length > VERSION_MAJ Then strSousLibelleBanque = strSousLibelleBanque.Substring(0, VERSION_MAJ)

                                'Boucle pour vérifier si le libelli de la banque existe déjà
                                Do
                                    ' j starts at 0, so the first candidate is "-01". Numbers
                                    ' below 10 are padded with a zero and later ones are not, e.g.
                                    ' NAME-01 through NAME-09, then NAME-10. The loop stops at the
                                    ' first label not present in objTableBanque.
                                    j += 1
                                    If j < 10 Then
                                        strLibelleBanque = strSousLibelleBanque & "-0" & j
                                    Else
                                        strLibelleBanque = strSousLibelleBanque & "-" & j
                                    End If
                                    ' Only the name column is tested here, so any row with the
                                    ' candidate name, whatever its BIC, forces the next number.
                                    If objTableBanque.Columns.Contains("BQE_NOM") Then
                                        champFiltre = "BQE_NOM = '" & Replace(strLibelleBanque, "'", "''") & "'"
                                        champTri = "BQE_NOM"
                                    ElseIf objTableBanque.Columns.Contains("DOS_BANQUE") Then
                                        champFiltre = "DOS_BANQUE = '" & Replace(strLibelleBanque, "'", "''") & "'"
                                        champTri = "DOS_BANQUE"
                                    End If
                                    tableauRow = objTableBanque.Select(champFiltre, champTri, DataViewRowState.CurrentRows)
                                Loop While tableauRow.Length <> 0

                                ' The generated label is written as text, not SelectedValue, since
                                ' it is not yet an entry of the combo's list; the country combo is
                                ' set to the bank's decrypted country code.
                                If Not combo Is Nothing Then combo.Text = strLibelleBanque
                                If Not txt Is Nothing Then txt.Text = strLibelleBanque
                                If Not txtBoxAd1 Is Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD1"))
                                If Not txtBoxAd2 Is Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD2"))
                                If Not txtBoxAd3 Is Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD3"))
                                If Not txtSiege Is Nothing Then txtSiege.ResetText()
                                blnActiverEventCboSelectChanged = True
                                If Not comboPays Is Nothing Then comboPays.SelectedValue = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_CODEPAYS"))
                                blnMajBanque = False
                                If Not combo Is Nothing Then strLibelleBanqueInitial = combo.Text
                                If Not txt Is Nothing Then strLibelleBanqueInitial = txt.Text
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                ' Reached when objTableBanque is Nothing or empty, or when no existing entry
                ' shares the name: the bank is shown exactly as stored in BANQUE.
                If Not combo Is Nothing Then combo.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_NOM"))
                If Not txt Is Nothing Then txt.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_NOM"))
                If Not txtBoxAd1 Is Nothing Then txtBoxAd1.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD1"))
                If Not txtBoxAd2 Is Nothing Then txtBoxAd2.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD2"))
                If Not txtBoxAd3 Is Nothing Then txtBoxAd3.Text = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_AD3"))
                If Not txtSiege Is Nothing Then txtSiege.ResetText()
                blnActiverEventCboSelectChanged = True
                If Not comboPays Is Nothing Then comboPays.SelectedValue = TurboDLL.General.DeCrypter(datatable.Rows(0).Item("BQE_CODEPAYS"))
                blnMajBanque = False
                If Not combo Is Nothing Then strLibelleBanqueInitial = combo.Text
                If Not txt Is Nothing Then strLibelleBanqueInitial = txt.Text
                Exit Sub
            End If
            ' Reached only after the Nothing-result and no-bank branches; every other path inside
            ' the length check has already exited.
            blnActiverEventCboSelectChanged = True

        End If

        ' Keeps strLibelleBanqueInitial in step with what the controls show, so the next call's
        ' check at the top compares against the current label.
        If Not combo Is Nothing Then strLibelleBanqueInitial = combo.Text
        If Not txt Is Nothing Then strLibelleBanqueInitial = txt.Text


    End Sub

    'Test le code saisie dans le textbox et affiche une eventuelle erreur
    'Retourne False si pas d'erreur, True si erreur
    Public Function GeneralTestCodeBic(ByVal strDomaineApplication As String, ByRef txtCodeBic As ControlUtil.TextboxAlphaNum, ByRef ErrorPro As System.Windows.Forms.ErrorProvider) As Boolean
        ' Exit Function without a value returns False, the "no error" result, so an empty box,
        ' missing country codes or a failed query all count as valid.
        Dim requete As String = ""
        If txtCodeBic.Text = "" Then
            ErrorPro.SetError(txtCodeBic, "")
            Exit Function
        End If

        ' Unlike the lookup routine, SDD has no case here, and SCT builds no query, so requete
        ' stays empty for SCT and for any other domain.
        Select Case strDomaineApplication
            Case "EUR"
                Dim dtPays As DataTable = New DataTable
                Dim requetePays As String = "SELECT FOR_CODE FROM CODE_PAYS WHERE FOR_UE = true or FOR_EEE = true;"

                dtPays = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requetePays, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                If dtPays Is Nothing OrElse dtPays.Rows.Count = 0 Then
                    ErrorPro.SetError(txtCodeBic, "")
                    Exit Function
                End If

                ' Counts banks with this BIC among EU/EEA countries, with the IN list built as in
                ' GeneralRecupererBanqueInt.
                requete = "SELECT count(BQE_NOM) FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(txtCodeBic.Text), "'", "''") & "' AND BQE_CODEPAYS IN ('" & TurboDLL.General.Crypter(dtPays.Rows(0).Item("FOR_CODE")) & "'"

                Dim j As Integer = 0
                If dtPays.Rows.Count > 1 Then
                    For j = 1 To dtPays.Rows.Count - 1
                        requete = requete & ", '" & TurboDLL.General.Crypter(dtPays.Rows(j).Item("FOR_CODE")) & "'"
                    Next
                End If
                requete = requete & ");"

            Case "INT"
                requete = "SELECT count(BQE_NOM) FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(txtCodeBic.Text), "'", "''") & "'"
                'Si on est sur international on vérifie le code BIC complet et si on est sur XXX
                If txtCodeBic.Text.ToString.ToLower.EndsWith("xxx") Then
                    ' A code ending in "xxx" (any case) also matches the value CutString returns
                    ' for length 8; for example AAAABBCCXXX is accepted when only AAAABBCC is
                    ' stored.
                    requete = requete & " OR BQE_BIC = '" & Replace(TurboDLL.General.Crypter(TurboDLL.General.CutString(txtCodeBic.Text.ToString, 8)), "'", "''") & "'"
                End If

            Case "FR"
                requete = "SELECT count(BQE_NOM) FROM BANQUE WHERE BQE_BIC = '" & Replace(TurboDLL.General.Crypter(txtCodeBic.Text), "'", "''") & "' AND BQE_CODEPAYS = '" & TurboDLL.General.Crypter("FR") & "';"

            Case "SCT"

        End Select

        Dim datatable As DataTable = New DataTable
        datatable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.BPBQUEINT, True, Nothing, -1, Nothing, Nothing)
        ' The result is read as a single count in the first column of the first row.
        If datatable Is Nothing Then
            ErrorPro.SetError(txtCodeBic, "")
        ElseIf CInt(datatable.Rows(0).Item(0)) = 0 Then
            Select Case strDomaineApplication
                Case "EUR"
                    ' EUR and INT report the message through TurboDLL.General.Traduire and return
                    ' True at once.
                    ErrorPro.SetError(txtCodeBic, TurboDLL.General.Traduire("Code BIC non référencé dans la liste des banques européennes"))
                    Return True
                Case "INT"
                    ErrorPro.SetError(txtCodeBic, TurboDLL.General.Traduire("Code BIC non référencé dans la liste des banques internationales"))
                    Return True
                Case "FR"
                    ' For FR a missing entry in BANQUE is not final: the code is looked up again
                    ' in the SWIFT_BICPlusIBAN database by UniqueBicCode and IBAN country FR, and
                    ' only a zero count there is reported as an error.
                    requete = "SELECT count(InstitutionName) FROM BANQUE WHERE UniqueBicCode = '" & Replace(TurboDLL.General.Crypter(txtCodeBic.Text), "'", "''") & "' AND IbanCountryCode = '" & TurboDLL.General.Crypter("FR") & "';"
                    datatable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True, Nothing, -1, Nothing, Nothing)
                    If datatable Is Nothing Then
                        ErrorPro.SetError(txtCodeBic, "")
                    ElseIf CInt(datatable.Rows(0).Item(0)) = 0 Then
                        ErrorPro.SetError(txtCodeBic, TurboDLL.General.Traduire("Code BIC non référencé dans la liste des banques françaises"))
                        Return True
                    Else
                        ErrorPro.SetError(txtCodeBic, "")
                    End If

                ' SCT sets no message and falls through to return False.
                Case "SCT"

            End Select
        Else
            'On conserve cette ligne pour ne laisser apparaitre dans cette ErrorProvider que les messages relatifs à cette fonction
            ErrorPro.SetError(txtCodeBic, "")
        End If

        ' Reached on every path that did not report an error, including the FR case found only in
        ' the second database.
        Return False
    End Function


    ''' <summary>
    ''' Builds but does not run a query that selects, from LISTE_BIC_SEPA, the SCT rows for a BIC
    ''' whose validity date is not in the future. It returns Nothing when the
    ''' GENERAL/EmpecherSaisieBicIncoherent setting is false, the code is blank, or its length is
    ''' neither 8 nor 11. The setting is read with "True" as the third argument.
    ''' </summary>
    Public Function RequeteIsBicSEPABLE(ByVal strStrCodeBic As String) As String

        'Exclusion du cas où le code BIC est vide
        If TurboDLL.General.TransformeCBool(GBPEuroIni.LireINI("GENERAL", "EmpecherSaisieBicIncoherent", "True")) Then
            ' A code that TransformeCStr turns into an empty string produces no query.
            If TurboDLL.General.TransformeCStr(strStrCodeBic, False, True) = "" Then
                Return Nothing
            End If

            Dim strRequete As String = Nothing
            ' An 8-character code must match CODE_BIC exactly. DATEDIFF('d', DATE_VALIDITE, NOW)
            ' >= 0 keeps rows whose DATE_VALIDITE is today or earlier.
            If strStrCodeBic.Length = 8 Then
                strRequete = "SELECT *  FROM LISTE_BIC_SEPA " & _
                             " WHERE CODE_BIC = '" & Replace(TurboDLL.General.Crypter(strStrCodeBic), "'", "''") & "'" & _
                             "   AND SCHEME ='" & TurboDLL.General.Crypter("SCT") & "'" & _
                             "   AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
            ElseIf strStrCodeBic.Length = 11 Then
                ' An 11-character code matches either itself or the value GeneralSubstring(code,
                ' 0, 8) returns, so a branch code is accepted when only its 8-character form is
                ' listed.
                strRequete = "SELECT * FROM LISTE_BIC_SEPA " & _
                             " WHERE (CODE_BIC = '" & Replace(TurboDLL.General.Crypter(strStrCodeBic), "'", "''") & "'" & _
                             "  OR CODE_BIC = '" & Replace(TurboDLL.General.Crypter(GeneralSubstring(strStrCodeBic, 0, 8)), "'", "''") & "')" & _
                             "  AND SCHEME ='" & TurboDLL.General.Crypter("SCT") & "'" & _
                             " AND DATEDIFF('d', DATE_VALIDITE, NOW) >=0 ;"
            Else
                Return Nothing
            End If
            Return strRequete
        End If

        Return Nothing
    End Function

#End Region

End Module
