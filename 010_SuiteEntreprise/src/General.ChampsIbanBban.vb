' Formats and lays out the bank account entry fields of a form from per-country rows of the
' COMPTEB_FORMAT table. GeneralFormaterIbanBban turns a raw account string into spaced groups. For
' type 2 it uses the four part lengths of the country's row in the cached objTableCOMPTEB_FORMAT;
' for any other type it uses fixed groups of 2, 2 and then 4. The control routines work on panels
' named pnlIban, pnlBbanInconnu and pnlBbanConnu plus an optional suffix, looked up among the
' direct children of a group. GeneralMontrerChampsIbanBban and GeneralFormaterChampsIbanBban clear
' those panels first, then choose which panel or boxes are shown and set their lengths and allowed
' characters. GeneralControlBban checks the enabled boxes against the same country row, so it
' relies on the layout the other routines produced.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports ControlUtil
Imports TurboDLL
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports Microsoft.Win32.TaskScheduler
Imports Microsoft.Win32
Imports System.Net.Mail


Partial Module General

#Region "Formatage de la saisie du Bban dans les Ibans"

    ''' <summary> Fonction permettant d'appliquer un formatage sur le Bban dans les Ibans.
    ''' </summary>
    ''' <param name="strTexteAFormater"> Texte à formater
    ''' <param name="intTypeIbanBban">   2 : Bban connu, autre valeur : formatage par groupes
    ''' <param name="strIsoPays">        Code ISO du pays
    ''' <returns>Le texte formaté.
    ''' <remarks></remarks>
    ''' <history> Créé le 10/09/2014 </history>
    Public Function GeneralFormaterIbanBban(ByVal strTexteAFormater As String, _
                                            Optional ByVal intTypeIbanBban As Integer = 0, _
                                            Optional ByVal strIsoPays As String = "") As String
        Dim strTexteFormate As String = ""
        Dim i As Integer = 1

        ' A Nothing country code becomes empty so the filter string can be built; an empty code
        ' matches no row, so type 2 then returns the text unchanged.
        If strIsoPays Is Nothing Then
            strIsoPays = ""
        End If

        If intTypeIbanBban = 0 Then
            strTexteFormate = strTexteAFormater
        End If

        If intTypeIbanBban = 2 Then
            ' Bban connu
            Dim TableBban As New DataTable
            ' Clone copies only the columns of the cached format table, so the working table
            ' receives at most the first row found for the country.
            TableBban = objTableCOMPTEB_FORMAT.Clone

            TableBban.Clear()
            ' Apostrophes in the country code are doubled so the code stays inside the quoted
            ' literal of the Select filter.
            Dim tabRows() As DataRow = objTableCOMPTEB_FORMAT.Select("CBF_PAYS='" & Replace(strIsoPays, "'", "''") & "'")
            If tabRows.Length > 0 Then
                TableBban.ImportRow(tabRows(0))
            End If

            ' Without a format row for the country the text is returned as entered, with no spaces
            ' added.
            If TableBban Is Nothing OrElse TableBban.Rows.Count = 0 Then
                strTexteFormate = strTexteAFormater
            Else
                ' Cuts the text into up to four parts whose lengths come from CBF_P1_L_MAX to
                ' CBF_P4_L_MAX. Example: maxima 5, 5, 11 and 2 with input 30006000011234567890189
                ' give 30006 00001 12345678901 89. A part with a maximum of 0 is skipped, and
                ' characters left after the fourth part are not added.
                For i = 1 To 4
                    Try
                        ' DirectCast to Integer fails on a DBNull or non-Integer value; the outer
                        ' Catch then skips that part silently and goes on to the next one.
                        If DirectCast(TableBban.Rows(0).Item("CBF_P" & i & "_L_MAX"), Integer) > 0 Then
                            Try
                                ' Substring throws when fewer characters remain than the part's
                                ' maximum.
                                strTexteFormate &= strTexteAFormater.Substring(0, CInt(TableBban.Rows(0).Item("CBF_P" & i & "_L_MAX")))
                            Catch ex As Exception
                                ' A short last part is appended whole and the trimmed result is
                                ' returned at once, so later parts are not tried.
                                strTexteFormate &= strTexteAFormater

                                strTexteFormate = strTexteFormate.Trim

                                Return strTexteFormate
                            End Try

                            ' Trim then one space separates this part from the next; the space
                            ' after the last part is removed by the final TrimEnd.
                            strTexteFormate = strTexteFormate.Trim & " "
                            strTexteAFormater = strTexteAFormater.Substring(CInt(TableBban.Rows(0).Item("CBF_P" & i & "_L_MAX")))
                            ' Stops once the text is used up, so no empty parts are appended.
                            If strTexteAFormater.Length = 0 Then
                                Exit For
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next i

            End If
        Else
            ' Bban inconnu

            If strTexteAFormater.Length >= 2 Then
                ' Fixed grouping for every type other than 2: two characters, two more followed by
                ' a space, then blocks of four. Example: FR7630006000011234567890189 becomes FR76
                ' 3000 6000 0112 3456 7890 189. Input shorter than two characters comes back as it
                ' is.
                strTexteFormate = strTexteAFormater.Substring(0, 2)
                strTexteAFormater = strTexteAFormater.Substring(2)
            Else
                strTexteFormate = strTexteAFormater
                strTexteAFormater = ""
            End If

            If strTexteAFormater.Length >= 2 Then
                ' The space follows only the second pair, so the first four characters stay
                ' together.
                strTexteFormate &= strTexteAFormater.Substring(0, 2) & " "
                strTexteAFormater = strTexteAFormater.Substring(2)
            Else
                strTexteFormate &= strTexteAFormater
                strTexteAFormater = ""
            End If

            ' Each full block of four gets a trailing space; the shorter remainder is appended
            ' after the loop without one.
            While strTexteAFormater.Length >= 4
                strTexteFormate &= strTexteAFormater.Substring(0, 4) & " "
                strTexteAFormater = strTexteAFormater.Substring(4)
            End While

            If strTexteAFormater.Length >= 1 Then
                strTexteFormate &= strTexteAFormater
            End If
        End If

        Return strTexteFormate.TrimEnd()
    End Function

    ''' <summary> Fonction permettant de vider les champs Iban, Bban connus et inconnus d'un groupe de contrôles.
    '''           On met le texte de chaque TextBox à la chaîne vide.
    ''' </summary>
    ''' <param name="group">      Groupe de contrôles
    ''' <param name="strSuffixe"> Suffixe éventuel des noms des TextBox désignant les cases de l'Iban ou du Bban
    ''' <remarks></remarks>
    ''' <history> Créé le 10/09/2014 </history>
    Public Sub GeneralViderChampsIbanBban(ByRef group As Control, Optional ByVal strSuffixe As String = "")
        Dim cont As Control
        Dim i As Integer = 1

        If group Is Nothing Then Exit Sub

        ' Only direct children of group are examined. A panel matches when its name is the base
        ' name plus strSuffixe, and ResetText is applied to every control inside it, whatever its
        ' type.
        For Each cont In group.Controls
            If cont.Name = "pnlIban" & strSuffixe _
                Or cont.Name = "pnlBbanInconnu" & strSuffixe _
                Or cont.Name = "pnlBbanConnu" & strSuffixe Then

                For Each ate As Control In cont.Controls
                    ate.ResetText()
                Next

            End If
        Next
    End Sub

    ''' <summary> Fonction permettant de vider les champs du panneau QXBAN d'un groupe de contrôles.
    '''           On met le texte de chaque TextBox à la chaîne vide.
    ''' </summary>
    ''' <param name="group">      Groupe de contrôles
    ''' <param name="strSuffixe"> Suffixe éventuel (non utilisé)
    ''' <remarks></remarks>
    ''' <history> Créé le 10/09/2014 </history>
    Public Sub GeneralViderChampsQXBAN(ByRef group As Control, Optional ByVal strSuffixe As String = "")
        Dim cont As Control
        Dim i As Integer = 1

        If group Is Nothing Then Exit Sub

        For Each cont In group.Controls
            If cont.Name = "pnlQXBAN" Then

                ' Every child of the panel is reset; nested containers reset their own text, but
                ' their children are not visited.
                For Each ate As Control In cont.Controls
                    ate.ResetText()
                Next

            End If
        Next

    End Sub

    ''' <summary> Fonction permettant d'afficher un groupe contrôles spécifiques à l'Iban ou au Bban.
    ''' </summary>
    ''' <param name="group">      Groupe de contrôles
    ''' <param name="intType">    1 : Iban, 2 : Bban connu, 0 : Bban inconnu
    ''' <param name="strSuffixe"> Suffixe éventuel des noms des TextBox désignant les cases de l'Iban ou du Bban
    ''' <remarks></remarks>
    ''' <history> Créé le 10/09/2014 </history>
    Public Sub GeneralMontrerChampsIbanBban(ByRef group As Control, _
                                            ByVal strIsoPays As String, _
                                            Optional ByVal intType As Integer = 1, _
                                            Optional ByVal strSuffixe As String = "")
        Dim cont As Control
        Dim strSQL As String
        Dim RsFormatListe As DataTable

        If group Is Nothing Then Exit Sub
        If strIsoPays Is Nothing Then strIsoPays = ""

        ' Clearing comes first, so each change of the displayed mode starts with empty boxes in
        ' all three panels.
        GeneralViderChampsIbanBban(group, strSuffixe)

        ' Types 1 and 0 choose the panel directly; any other value decides from the database
        ' whether a format exists for the country. In each case one panel is shown and enabled,
        ' and the other two are hidden and disabled; controls with other names are left alone.
        If intType = 1 Then

            For Each cont In group.Controls
                If cont.Name = "pnlIban" & strSuffixe Then

                    cont.Visible = True
                    cont.Enabled = True

                ElseIf cont.Name = "pnlBbanInconnu" & strSuffixe _
                    Or cont.Name = "pnlBbanConnu" & strSuffixe Then

                    cont.Visible = False
                    cont.Enabled = False

                End If
            Next

        ElseIf intType = 0 Then

            For Each cont In group.Controls
                If cont.Name = "pnlBbanInconnu" & strSuffixe Then

                    cont.Visible = True
                    cont.Enabled = True

                ElseIf cont.Name = "pnlIban" & strSuffixe _
                    Or cont.Name = "pnlBbanConnu" & strSuffixe Then

                    cont.Visible = False
                    cont.Enabled = False

                End If
            Next

        Else

            ' Reads the format row from the BPEURO database rather than from the cached
            ' objTableCOMPTEB_FORMAT; a country without a row falls back to the unknown-Bban
            ' panel.
            strSQL = "SELECT * FROM COMPTEB_FORMAT WHERE CBF_PAYS = '" & Replace(strIsoPays, "'", "''") & "';"
            RsFormatListe = New DataTable
            RsFormatListe = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            If RsFormatListe Is Nothing OrElse RsFormatListe.Rows.Count = 0 Then

                For Each cont In group.Controls
                    If cont.Name = "pnlBbanInconnu" & strSuffixe Then

                        cont.Visible = True
                        cont.Enabled = True

                    ElseIf cont.Name = "pnlIban" & strSuffixe _
                        Or cont.Name = "pnlBbanConnu" & strSuffixe Then

                        cont.Visible = False
                        cont.Enabled = False

                    End If
                Next

            Else
                For Each cont In group.Controls
                    If cont.Name = "pnlBbanConnu" & strSuffixe Then
                        cont.Visible = True
                        cont.Enabled = True

                    ElseIf cont.Name = "pnlIban" & strSuffixe _
                        Or cont.Name = "pnlBbanInconnu" & strSuffixe Then

                        cont.Visible = False
                        cont.Enabled = False

                    End If
                Next
            End If

        End If
    End Sub


    ''' <summary> Fonction permettant de vérifier que toutes les cases obligatoires d'un Bban connu ont bien été renseignées.
    ''' </summary>
    ''' <param name="group">      Groupe de contrôles
    ''' <param name="strIsoPays"> Code ISO du pays
    ''' <param name="strSuffixe"> Suffixe éventuel des noms des TextBox désignant les cases de l'Iban ou du Bban
    ''' <returns>  Vrai si le Bban est valide, faux si une case obligatoire n'est pas suffisamment renseignée.
    ''' <remarks></remarks>
    ''' <history> Créé le 12/09/2014 </history>
    Public Function GeneralControlBban(ByRef group As Control, _
                                       ByVal strIsoPays As String, _
                                       Optional ByVal strSuffixe As String = "") As Boolean
        Dim cont As Control
        Dim ateFete As Control
        Dim strSQL As String
        Dim RsFormatListe As DataTable
        Dim intInd1 As Integer = 1
        Dim Ok As Boolean = True

        ' The same COMPTEB_FORMAT query as in the display routines decides which panel is checked,
        ' so the check matches the panel GeneralMontrerChampsIbanBban showed for this country.
        strSQL = "SELECT * FROM COMPTEB_FORMAT WHERE CBF_PAYS = '" & Replace(strIsoPays, "'", "''") & "';"
        RsFormatListe = New DataTable
        RsFormatListe = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        If RsFormatListe Is Nothing OrElse RsFormatListe.Rows.Count = 0 Then

            ' Without a format row only the single unknown-Bban box is checked, and it fails when
            ' enabled and empty; its name is txtBban0, with no strSuffixe.
            For Each cont In group.Controls
                If cont.Name = "pnlBbanInconnu" & strSuffixe Then
                    Try
                        For Each ateFete In cont.Controls
                            If ateFete.Name = "txtBban0" AndAlso ateFete.Enabled Then
                                ' A control with that name that is not a TextboxUtil makes
                                ' DirectCast throw, and the Catch turns this into False.
                                Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                If objTextbox.Text.Length <= 0 Then
                                    Return False
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        Return False
                    End Try
                End If
            Next

            ' Also reached when the unknown panel is absent or its box is disabled.
            Return True
        End If

        For Each cont In group.Controls
            If cont.Name = "pnlBbanConnu" & strSuffixe Then

                ' Each part i compares the box txtBban plus suffix plus i with CBF_P{i}_L_MIN.
                ' Disabled boxes, which belong to parts hidden by GeneralFormaterChampsIbanBban,
                ' are not checked. Example: a minimum of 5 with 3000 entered returns False.
                For intInd1 = 1 To 4

                    Try
                        For Each ateFete In cont.Controls

                            If ateFete.Name = "txtBban" & strSuffixe & intInd1 Then
                                If ateFete.Enabled Then
                                    Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                    ' A DBNull or non-Integer minimum makes the cast throw, and
                                    ' the Catch returns False rather than skipping the part.
                                    If objTextbox.Text.Length < DirectCast(RsFormatListe.Rows(0).Item("CBF_P" & intInd1 & "_L_MIN"), Integer) Then
                                        Return False
                                    End If
                                End If
                            End If

                        Next

                    Catch ex As Exception
                        Return False
                    End Try

                Next

            End If
        Next

        ' Ok is never changed, so True is returned whenever no enabled box fell short, including
        ' when no pnlBbanConnu panel is found.
        Return Ok
    End Function

    ''' <summary> Fonction permettant d'appliquer un formatage sur l'Iban ou le Bban
    '''           d'un groupe de contrôles.
    ''' </summary>
    ''' <param name="group">      Groupe de contrôles
    ''' <param name="strIsoPays"> Code ISO du pays
    ''' <param name="strSuffixe"> Suffixe éventuel des noms des TextBox désignant les cases de l'Iban ou du Bban
    ''' <remarks></remarks>
    ''' <history> Créé le 10/09/2014 </history>
    Public Sub GeneralFormaterChampsIbanBban(ByRef group As Control, _
                                             Optional ByVal strIsoPays As String = "", _
                                             Optional ByVal strSuffixe As String = "")
        Dim cont As Control
        Dim ateFete As Control
        Dim strSQL As String
        Dim RsFormatListe As DataTable
        Dim i As Integer = 1

        If group Is Nothing Then Exit Sub
        If strIsoPays Is Nothing Then strIsoPays = ""

        ' Clears the three panels first, so every call also erases what was typed.
        GeneralViderChampsIbanBban(group, strSuffixe)

        strSQL = "SELECT * FROM COMPTEB_FORMAT WHERE CBF_PAYS = '" & Replace(strIsoPays, "'", "''") & "';"
        RsFormatListe = New DataTable
        RsFormatListe = BaseDeDonnees.RecupererDonneesBase(strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' With no format row, Iban boxes 3 to 10 accept digits and uppercase letters. Boxes 3 to 9
        ' take 4 characters and box 10 takes 2; boxes 1 and 2 keep their settings.
        If RsFormatListe Is Nothing OrElse RsFormatListe.Rows.Count = 0 Then

            For Each cont In group.Controls
                If cont.Name = "pnlIban" & strSuffixe Then
                    For i = 3 To 10
                        For Each ateFete In cont.Controls
                            If ateFete.Name = "txtIban" & strSuffixe & i Then
                                Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                objTextbox.Visible = True
                                objTextbox.Enabled = True
                                objTextbox.AutoriserCaractNum = True
                                objTextbox.AutoriserCaractAlphaMaj = True
                                If i < 10 Then
                                    objTextbox.Properties.MaxLength = 4
                                ElseIf i = 10 Then
                                    objTextbox.Properties.MaxLength = 2
                                End If
                            End If

                        Next
                    Next
                End If
            Next
        Else
            ' Total characters spread over the Iban boxes from the third onwards: the four part
            ' maxima plus CBF_IBAN, minus 4. A DBNull or non-Integer in any of these columns makes
            ' DirectCast throw, and no Catch here handles it.
            Dim largeurTotaleCompteBancaire As Integer = DirectCast(RsFormatListe.Rows(0).Item("CBF_P1_L_MAX"), Integer) + DirectCast(RsFormatListe.Rows(0).Item("CBF_P2_L_MAX"), Integer) + DirectCast(RsFormatListe.Rows(0).Item("CBF_P3_L_MAX"), Integer) + DirectCast(RsFormatListe.Rows(0).Item("CBF_P4_L_MAX"), Integer) + DirectCast(RsFormatListe.Rows(0).Item("CBF_IBAN"), Integer) - 4
            ' Index of the last Iban box: two for the first boxes, one per full block of four,
            ' plus one for a remainder. Example: a total of 23 gives Fix(5.75) + 2 = 7, then 8
            ' because 23 Mod 4 is 3.
            Dim dernierCompteuri As Integer = CInt(Fix(largeurTotaleCompteBancaire / 4) + 2)
            If largeurTotaleCompteBancaire Mod 4 > 0 Then dernierCompteuri += 1

            For Each cont In group.Controls
                If cont.Name = "pnlIban" & strSuffixe Then
                    'A partir de la 3ieme case, les contrôles ont tous une taille maximum de 4
                    For i = 3 To dernierCompteuri
                        For Each ateFete In cont.Controls
                            If ateFete.Name = "txtIban" & strSuffixe & i Then
                                Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                objTextbox.Visible = True
                                objTextbox.Enabled = True
                                objTextbox.AutoriserCaractNum = True
                                ' For the country code GR the Iban boxes accept digits only; every
                                ' other country also allows uppercase letters.
                                If RsFormatListe.Rows.Count > 0 AndAlso RsFormatListe.Rows(0).Item("CBF_PAYS").ToString() = "GR" Then
                                    objTextbox.AutoriserCaractAlphaMaj = False
                                Else
                                    objTextbox.AutoriserCaractAlphaMaj = True
                                End If
                                If i < dernierCompteuri Then
                                    objTextbox.Properties.MaxLength = 4
                                ElseIf i = dernierCompteuri Then
                                    ' The last box takes what the full boxes leave. With a total
                                    ' of 23 and last box 8, boxes 3 to 7 take 20 characters and
                                    ' box 8 takes 23 - 5 * 4 = 3. A total of 24 gives last box 8
                                    ' taking 4.
                                    objTextbox.Properties.MaxLength = largeurTotaleCompteBancaire - (dernierCompteuri - 3) * 4
                                End If
                            End If

                        Next
                    Next

                    'Cache non utilisées
                    For i = dernierCompteuri + 1 To 10
                        ' Boxes after the last used one, up to 10, are hidden and disabled so they
                        ' cannot be filled.
                        For Each ateFete In cont.Controls
                            If ateFete.Name = "txtIban" & strSuffixe & i Then
                                Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                objTextbox.Visible = False
                                objTextbox.Enabled = False
                                objTextbox.AutoriserCaractNum = True
                                If RsFormatListe.Rows.Count > 0 AndAlso RsFormatListe.Rows(0).Item("CBF_PAYS").ToString() = "GR" Then
                                    objTextbox.AutoriserCaractAlphaMaj = False
                                Else
                                    objTextbox.AutoriserCaractAlphaMaj = True
                                End If
                            End If

                        Next
                    Next
                ElseIf cont.Name = "pnlBbanConnu" & strSuffixe Then
                    Dim PositionGauche As Integer = 0
                    ' The two arrays form a lookup of box width in pixels by maximum length: the
                    ' position of MaxLength in listeLargeurMax gives the width at the same
                    ' position in listeLargeur. Example: MaxLength 5 is at index 4, which gives 64
                    ' pixels. A maximum outside 1 to 24 gives index -1, and GetValue then throws.
                    Dim listeLargeurMax As Integer() = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
                    Dim listeLargeur As Integer() = {20, 32, 40, 56, 64, 72, 88, 96, 112, 120, 128, 144, 152, 160, 176, 184, 200, 208, 216, 232, 240, 248, 264, 272}
                    Dim len2 As String
                    ' Boxes are laid out in part order 1 to 4, whatever the order of the controls
                    ' in the panel, so they run left to right by number.
                    For i = 1 To 4
                        For Each ateFete In cont.Controls
                            If ateFete.Name = "txtBban" & strSuffixe & i Then
                                Dim objTextbox = DirectCast(ateFete, TextboxUtil)
                                If DirectCast(RsFormatListe.Rows(0).Item("CBF_P" & i & "_L_MAX"), Integer) > 0 Then

                                    objTextbox.Visible = True
                                    objTextbox.Enabled = True

                                    ' The part type string sets the allowed input: an A permits
                                    ' uppercase letters and an N permits digits, and both may
                                    ' apply.
                                    len2 = CStr(RsFormatListe.Rows(0).Item("CBF_P" & i & "_T"))
                                    If len2.IndexOf("A") > -1 Then
                                        objTextbox.AutoriserCaractAlphaMaj = True
                                    Else
                                        objTextbox.AutoriserCaractAlphaMaj = False
                                    End If
                                    If len2.IndexOf("N") > -1 Then
                                        objTextbox.AutoriserCaractNum = True
                                    Else
                                        objTextbox.AutoriserCaractNum = False
                                    End If
                                    objTextbox.Properties.MaxLength = CInt(RsFormatListe.Rows(0).Item("CBF_P" & i & "_L_MAX"))
                                    objTextbox.Size = New Size(CInt(listeLargeur.GetValue(Array.IndexOf(listeLargeurMax, objTextbox.Properties.MaxLength))), objTextbox.Size.Height)
                                    ' Each shown box starts one pixel after the previous one, from
                                    ' X = 0; a 64-pixel box at 0 puts the next one at 65. Hidden
                                    ' parts do not move the position.
                                    objTextbox.Location = New Point(PositionGauche, objTextbox.Location.Y)
                                    PositionGauche = objTextbox.Location.X + objTextbox.Size.Width + 1

                                Else

                                    ' A part with a maximum of 0 is hidden and disabled, which
                                    ' also keeps GeneralControlBban from checking it.
                                    objTextbox.Visible = False
                                    objTextbox.Enabled = False

                                End If
                            End If
                        Next
                    Next
                End If
            Next

        End If
    End Sub

#End Region

End Module
