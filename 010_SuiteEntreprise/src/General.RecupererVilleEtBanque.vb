Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors
Imports ControlUtil

Partial Module General

    Public Sub GeneralRecupererVille(ByVal strCodePostal As String, ByRef combo As DevExpress.XtraEditors.ComboBoxEdit)
        Dim strSql As String
        Dim objTableVille As DataTable
        Dim objLigneVille As DataRow
        Dim i As Integer

        strSql = "SELECT VILLE FROM TableCPVille WHERE Code_Postal = '" & Crypter(strCodePostal).Replace("'", "''") & "' ORDER BY VILLE;"
        objTableVille = New DataTable
        objTableVille = RecupererDonneesBase(strSql, ListeBDD.BPCPVille)

        ' The list is cleared before each lookup. With no rows, the list stays empty.
        combo.Properties.Items.Clear()

        i = 0
        For Each objLigneVille In objTableVille.Rows
            combo.Properties.Items.Add(DeCrypter(CStr(objLigneVille.Item("VILLE"))))
        Next

        combo.SelectedIndex = If(combo.Properties.Items.Count > 0, 0, -1)
    End Sub

    Public Sub GeneralRecuperVilleEtAfficherListe(ByVal strCodePostal As String, _
                                                  ByRef combo As ComboAlphaNum, _
                                                  ByRef txtbox As TextboxAlphaNum, _
                                                  ByRef strCodePostalInitial As String, _
                                                  ByRef form As Form)
        Dim blnModif As Boolean = False
        ' Récupère la ville du lieu à l'aide du code postal saisi
        If strCodePostal <> strCodePostalInitial OrElse txtbox.Text = "" Then
            ' The code is stored before the lookup, so a later call with the same code and a
            ' non-empty text box skips the query.
            strCodePostalInitial = strCodePostal
            Call GeneralRecupererVille(strCodePostal, combo, txtbox)
            blnModif = True
        End If

        If combo.Visible Then
            ' The list is dropped down only when it was just refreshed.
            If blnModif Then combo.DroppedDown = True

            ' Change le curseur de place pour le postionner sur la combo
            Dim myPoint = combo.PointToScreen(Point.Empty)
            ' This moves the mouse pointer itself, not the keyboard focus.
            Cursor.Position = myPoint
            form.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Récupère le libellé d'une agence à partir d'un code banque et d'un guichet
    ''' </summary>
    ''' <param name="txtCB">Code banque</param>
    ''' <param name="txtCG">Guichet</param>
    ''' <param name="objTablePersonne">Table d'animateurs ou de sociétés d'une mise en place ou d'un suivi client</param>
    ''' <param name="strChampAgence">Libellé du champ agence dans la table passée en paramètre</param>
    ''' <param name="strLibelleCompteInitial">Données de la combo d'agences</param>
    ''' <param name="combo">Combo de sélection de l'agence</param>
    ''' <param name="blnMajRIB">Modification du RIB</param>
    ''' <param name="blnActiverEventCboSelectChanged">Activer l'event SelectChanged de la combo</param>
    ''' <param name="btnAssocier">Bouton d'assovciation de l'animateur ou de la société</param>
    Public Sub GeneralRecupererBanqueAgence(ByVal txtCB As String, _
                                            ByVal txtCG As String, _
                                            ByVal objTablePersonne As DataTable, _
                                            ByVal strChampAgence As String, _
                                            ByRef strLibelleCompteInitial As String, _
                                            ByRef combo As ComboAlphaNum, _
                                            ByRef blnMajRIB As Boolean, _
                                            ByRef blnActiverEventCboSelectChanged As Boolean, _
                                            Optional ByRef btnAssocier As DevExpress.XtraEditors.SimpleButton = Nothing)
        Dim strSql As String
        Dim objTableBanqueAgence As DataTable

        ' The lookup runs only when the combo still shows the label it last set, or is empty. A
        ' label the user typed or changed is kept as it is.
        If combo.Text = strLibelleCompteInitial OrElse combo.Text = "" Then
            If txtCB.Length = 5 And txtCG.Length = 5 Then
                ' The combo's SelectedChanged handling is turned off while its text is rewritten
                ' below. It is turned back on only when both codes have 5 characters.
                blnActiverEventCboSelectChanged = False

                strSql = "SELECT LIBELLE2_AGENCE AS AGENCE FROM AGENCE WHERE Code_banque = '" & Crypter(txtCB).Replace("'", "''") _
                       & "' and Code_agence = '" & Crypter(txtCG).Replace("'", "''") & "';"
                objTableBanqueAgence = New DataTable
                objTableBanqueAgence = RecupererDonneesBase(strSql, ListeBDD.BPBQUEAG)

                ' Vérifie si on a une agence pour le RIB saisi qui existe sinon problème de connexion
                If objTableBanqueAgence Is Nothing Then
                    ' A Nothing table means the query did not return. The combo and the button
                    ' stay as they were, and blnMajRIB is True only in this case.
                    blnMajRIB = True
                Else
                    ' Vérifie si on a une agence pour le RIB saisi
                    If objTableBanqueAgence.Rows.Count = 0 OrElse objTableBanqueAgence.Rows(0)("AGENCE") Is DBNull.Value Then
                        ' ->Pas d'agence, set de la variable pour faire la mise à jour
                        blnMajRIB = False

                        ' ->Pas d'agence, on reset la combo
                        combo.ResetText()

                        ' With no agency found there is nothing to link, so the link button is
                        ' disabled.
                        If btnAssocier IsNot Nothing Then btnAssocier.Enabled = False

                    Else
                        ' ->Agence trouvée, set de la variable pour faire la mise à jour
                        blnMajRIB = False

                        ' ->Agence trouvée
                        '*******************************************************************************************************************************
                        ' Set de la combo
                        '*******************************************************************************************************************************
                        ' Nombre 
                        Dim intNombre As Integer = 0
                        ' If no row already has this label, it is used as is and is not shortened.
                        ' The 21-character cut applies only when a suffix is added.
                        Dim strLibelleCompte As String = DeCrypter(objTableBanqueAgence.Rows(0)("AGENCE"))

                        ' With no person table, or an empty one, the agency label is used with no
                        ' duplicate check.
                        If objTablePersonne IsNot Nothing AndAlso objTablePersonne.Rows.Count <> 0 Then
                            Dim objDataRow() As DataRow
                            Dim strFiltre As String
                            Dim strTri As String

                            strFiltre = strChampAgence & " = '" & strLibelleCompte.Replace("'", "''") & "'"
                            strTri = strChampAgence

                            ' Only CurrentRows are checked, so rows deleted from the table do not
                            ' block a label. strChampAgence goes into the filter unquoted and must
                            ' be a column name of objTablePersonne.
                            objDataRow = objTablePersonne.Select(strFiltre, strTri, DataViewRowState.CurrentRows)

                            If objDataRow.Length <> 0 Then
                                Dim strSelectAgence As String = DeCrypter(objTableBanqueAgence.Rows(0)("AGENCE"))

                                ' The base is cut to 21 characters so a suffix up to "-99" gives
                                ' at most 24 characters. From 100 on, the suffix has three digits
                                ' and the label grows to 25.
                                If strSelectAgence.Length > 21 Then
                                    strSelectAgence = strSelectAgence.Substring(0, 21)
                                End If

                                ' Finds the first free numbered label. With base "AGENCE CENTRE"
                                ' it tries "AGENCE CENTRE-01", then "-02" and so on, and stops at
                                ' the first label that no current row of objTablePersonne already
                                ' uses. The loop runs at least once, so a label that is already
                                ' taken never comes out without a suffix.
                                Do
                                    intNombre = intNombre + 1

                                    ' Numbers below 10 get a leading zero ("-01" to "-09"), so
                                    ' suffixes up to 99 keep the same width.
                                    If intNombre < 10 Then
                                        strLibelleCompte = strSelectAgence & "-" & "0" & intNombre
                                    Else
                                        strLibelleCompte = strSelectAgence & "-" & intNombre
                                    End If

                                    strFiltre = strChampAgence & " = '" & strLibelleCompte.Replace("'", "''") & "'"
                                    strTri = strChampAgence

                                    objDataRow = objTablePersonne.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                                Loop While objDataRow.Length <> 0
                            End If
                        End If

                        ' Set de la combo des agences
                        combo.Text = strLibelleCompte
                        If btnAssocier IsNot Nothing Then btnAssocier.Enabled = True
                    End If
                End If

                ' This is reached on every path once both codes have 5 characters.
                blnActiverEventCboSelectChanged = True
            End If

            ' Set de la variable d'affichage du libellé initial
            strLibelleCompteInitial = combo.Text
        End If
    End Sub

    ''' <summary>
    ''' Récupère le nom d'une banque à partir d'un code banque
    ''' </summary>
    ''' <param name="txtCB">Code banque saisi</param>
    ''' <param name="txtBox">Textbox d'affichage du nom de la banque</param>
    ''' <param name="objTableBanque">Table possédant le ou les banques avec ces informations</param>
    ''' <param name="strRib1Initial">Code banque initial</param>
    ''' <param name="blnGroupBy">Group By possible</param>
    ''' <returns>True/False</returns>
    Public Function GeneralRecupererBanqueFR(ByVal txtCB As String, _
                                             ByRef txtBox As DevExpress.XtraEditors.TextEdit, _
                                             ByRef objTableBanque As DataTable, _
                                             Optional ByRef strRib1Initial As String = "", _
                                             Optional ByVal blnGroupBy As Boolean = False) As Boolean
        Dim strSql As String

        ' Returns False without a query when the code has not changed and a name is already shown,
        ' or when the code is not 5 characters long. True means a lookup ran, even if it found
        ' nothing.
        If txtCB = strRib1Initial AndAlso txtBox.Text <> "" Then Return False

        ' Test si le code banque saisi comporte 5 caractères
        If txtCB.Length <> 5 Then Return False

        ' With blnGroupBy, only names are selected, so the same bank with several head offices,
        ' faxes or BICs gives one row.
        If blnGroupBy Then
            ' Here the code is compared as typed. The fallback on BANQUE compares it after
            ' Crypter.
            strSql = "SELECT DISTINCT DOS_BANQUE from DOMICILIATION_SOCIETE WHERE DOS_CB = '" & txtCB.Replace("'", "''") & "' and DOS_BANQUE <> '' and DOS_CODEPAYS = 'FR'" _
            & " and (DOS_DEVISE IS NULL OR DOS_DEVISE = 'EUR' OR DOS_DEVISE = '') ORDER BY DOS_BANQUE ;"
        Else
            strSql = "SELECT DISTINCT DOS_BANQUE, DOS_SIEGE, DOS_NUMFAX, DOS_BIC from DOMICILIATION_SOCIETE WHERE DOS_CB = '" & txtCB.Replace("'", "''") & "' and DOS_BANQUE <> '' and DOS_CODEPAYS = 'FR'" _
            & " and (DOS_DEVISE IS NULL OR DOS_DEVISE = 'EUR' OR DOS_DEVISE = '') ORDER BY DOS_BANQUE, DOS_BIC, DOS_SIEGE, DOS_NUMFAX ;"
        End If

        objTableBanque = Nothing
        objTableBanque = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)

        If Not objTableBanque Is Nothing AndAlso objTableBanque.Rows.Count > 0 Then
            ' With several matches the text box is left unchanged. The caller reads the rows from
            ' objTableBanque.
            If objTableBanque.Rows.Count = 1 Then
                ' Remonte les informations de banque correspondant au RIB saisi
                txtBox.Text = objTableBanque.Rows(0)("DOS_BANQUE")
            End If
        Else
            ' The reference base is queried only when the company table returned Nothing or no
            ' row.
            strSql = "SELECT NOM_BANQUE AS DOS_BANQUE FROM BANQUE WHERE Code_banque = '" & Crypter(txtCB).Replace("'", "''") & "' AND NOM_BANQUE IS NOT NULL ORDER BY NOM_BANQUE;"
            objTableBanque = Nothing
            objTableBanque = RecupererDonneesBase(strSql, ListeBDD.BPBQUEAG)

            If objTableBanque Is Nothing Then
                txtBox.ResetText()
            Else
                If objTableBanque.Rows.Count = 0 Then
                    txtBox.ResetText()
                Else
                    ' Remonte les informations de banque correspondant au RIB saisi
                    txtBox.Text = DeCrypter(CStr(objTableBanque.Rows(0)("DOS_BANQUE")))
                End If
            End If
        End If

        ' Set de la variable globale de code banque
        strRib1Initial = txtCB

        Return True
    End Function

    ''' <summary>
    ''' Récupère le nom d'une banque à partir d'un code banque
    ''' </summary>
    ''' <param name="txtCB">Code banque saisi</param>
    ''' <param name="txtBox">Textbox d'affichage du nom de la banque</param>
    ''' <param name="objTableBanque">Table possédant le ou les banques avec ces informations</param>
    ''' <param name="strRib1Initial">Code banque initial</param>
    ''' <param name="blnGroupBy">Group By possible</param>
    ''' <returns>True/False</returns>
    Public Function GeneralRecupererBanqueFR(ByVal txtCB As String, _
                                             ByRef txtBox As TextboxAlphaNum, _
                                             ByRef combo As ComboAlphaNum, _
                                             ByRef objTableBanque As DataTable, _
                                             Optional ByRef strRib1Initial As String = "", _
                                             Optional ByVal blnGroupBy As Boolean = False) As Boolean
        Dim strSql As String

        ' Same early exits as the TextEdit overload: False when nothing changed or the code is not
        ' 5 characters long.
        If txtCB = strRib1Initial AndAlso txtBox.Text <> "" Then Return False

        ' Test si le code banque saisi comporte 5 caractères
        If txtCB.Length <> 5 Then Return False

        If blnGroupBy Then
            strSql = "SELECT DISTINCT DOS_BANQUE from DOMICILIATION_SOCIETE WHERE DOS_CB = '" & txtCB.Replace("'", "''") & "' and DOS_BANQUE <> '' and DOS_CODEPAYS = 'FR'" _
            & " and (DOS_DEVISE IS NULL OR DOS_DEVISE = 'EUR' OR DOS_DEVISE = '') ORDER BY DOS_BANQUE ;"
        Else
            strSql = "SELECT DISTINCT DOS_BANQUE, DOS_SIEGE, DOS_NUMFAX, DOS_BIC from DOMICILIATION_SOCIETE WHERE DOS_CB = '" & txtCB.Replace("'", "''") & "' and DOS_BANQUE <> '' and DOS_CODEPAYS = 'FR'" _
            & " and (DOS_DEVISE IS NULL OR DOS_DEVISE = 'EUR' OR DOS_DEVISE = '') ORDER BY DOS_BANQUE, DOS_BIC, DOS_SIEGE, DOS_NUMFAX ;"
        End If

        objTableBanque = Nothing
        objTableBanque = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD)

        If Not objTableBanque Is Nothing AndAlso objTableBanque.Rows.Count > 0 Then
            If objTableBanque.Rows.Count = 1 Then
                ' Remonte les informations de banque correspondant au RIB saisi
                txtBox.Text = objTableBanque.Rows(0)("DOS_BANQUE")

                ' Masque la combo
                combo.Visible = False
            Else
                ' Name serves as both display and value. Index 0 is the first name in DOS_BANQUE
                ' order.
                combo.DataSource = objTableBanque
                combo.DisplayMember = "DOS_BANQUE"
                combo.ValueMember = "DOS_BANQUE"
                combo.Visible = True

                combo.SelectedIndex = 0
            End If
        Else
            strSql = "SELECT NOM_BANQUE AS DOS_BANQUE FROM BANQUE WHERE Code_banque = '" & Crypter(txtCB).Replace("'", "''") & "' AND NOM_BANQUE IS NOT NULL ORDER BY NOM_BANQUE;"
            objTableBanque = Nothing
            objTableBanque = RecupererDonneesBase(strSql, ListeBDD.BPBQUEAG)
            ' The combo is hidden whether or not the reference base returns a name.
            combo.Visible = False

            If objTableBanque Is Nothing Then
                txtBox.ResetText()
            Else
                If objTableBanque.Rows.Count = 0 Then
                    txtBox.ResetText()
                Else
                    ' Remonte les informations de banque correspondant au RIB saisi
                    txtBox.Text = DeCrypter(CStr(objTableBanque.Rows(0)("DOS_BANQUE")))
                End If
            End If
        End If

        ' Set de la variable globale de code banque
        strRib1Initial = txtCB

        Return True
    End Function

    ''' <summary>
    ''' Récupère le nom d'une agence à partir d'un code banque et d'un guichet
    ''' </summary>
    ''' <param name="txtCB">Code banque saisi</param>
    ''' <param name="txtCG">Guichet saisi</param>
    ''' <param name="txtBox">Textbox d'affichage du nom de l'agence</param>
    ''' <param name="strLibelleAgenceInitial">Valeur initiale du nom de l'agence</param>
    ''' <param name="intLongueurMax">Longueur maximum du nom de l'agence (20 maximum)</param>
    Public Sub GeneralRecupererAgence(ByVal txtCB As String, _
                                      ByVal txtCG As String, _
                                      ByRef txtBox As TextboxAlphaNum, _
                                      Optional ByRef strLibelleAgenceInitial As String = "", _
                                      Optional ByVal intLongueurMax As Integer = -1)
        Dim strSql As String
        Dim objTableBanqueAgence As DataTable

        ' Same guard as the branch lookup: the box is filled only if the user has not replaced the
        ' text it last received.
        If txtBox.Text = strLibelleAgenceInitial OrElse txtBox.Text = "" Then
            If txtCB.Length = 5 AndAlso txtCG.Length = 5 Then
                strSql = "SELECT LIBELLE2_AGENCE AS AGENCE FROM AGENCE WHERE Code_banque = '" & Crypter(txtCB).Replace("'", "''") _
                     & "' and Code_agence = '" & Crypter(txtCG).Replace("'", "''") & "';"
                objTableBanqueAgence = New DataTable
                objTableBanqueAgence = RecupererDonneesBase(strSql, ListeBDD.BPBQUEAG)

                If objTableBanqueAgence Is Nothing Then
                    txtBox.ResetText()
                Else
                    If objTableBanqueAgence.Rows.Count = 0 OrElse objTableBanqueAgence.Rows(0)("AGENCE") Is DBNull.Value Then
                        txtBox.ResetText()
                    Else
                        ' A limit of -1 (the default) means no cut, and 0 gives an empty name.
                        ' With a limit of 20, a 26-character name keeps its first 20 characters.
                        If intLongueurMax >= 0 AndAlso DeCrypter(CStr(objTableBanqueAgence.Rows(0)("AGENCE"))).Length > intLongueurMax Then
                            txtBox.Text = DeCrypter(CStr(objTableBanqueAgence.Rows(0)("AGENCE"))).Substring(0, intLongueurMax)
                        Else
                            ' Remonte les informations de banque correspondant au RIB saisi
                            txtBox.Text = DeCrypter(CStr(objTableBanqueAgence.Rows(0)("AGENCE")))
                        End If
                    End If
                    ' The initial label is updated only when the query returned a table, including
                    ' when it was reset to empty.
                    strLibelleAgenceInitial = txtBox.Text
                End If
            End If
        End If
    End Sub

End Module
