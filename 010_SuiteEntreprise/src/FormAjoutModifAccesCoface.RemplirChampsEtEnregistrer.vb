' Backs a form that links a company to a Coface account and stores its risk thresholds.
' RemplirComboLogin and RemplirChampsSociete load the accounts and the company row into the
' controls. RemplirDonneesEncoursActuel fills the field dblEncoursActuel, which
' TestValidationChamps then checks against the thresholds, so it must run before validation.
' Enregistrer chooses between inserting, updating or reusing an account based on intIdCoface and
' the strMdp and strNumContrat snapshots. Every query writes into the shared table fields
' objTableTemp, objTableCoface and objTableSoc, and each result is read right after the call that
' filled it.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormAjoutModifAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

    ' rmk : intIdCoface = -1 quand on n'a pas ou on n'a plus de compte coface (le combo est vide ou a Nouveau.....)

#Region "Tests de validité"

    ''' <summary>
    ''' Returns False at the first empty required field (login, password, contract number). With
    ''' risk management on, it then compares the current outstanding amounts in dblEncoursActuel
    ''' with the thresholds on the trackbars and amount boxes.
    ''' </summary>
    Private Function TestValidationChamps() As Boolean
        If cbosLogin.Text = "" Then
            ' The flag is held False while the login combo takes focus and the alert is shown,
            ' then set back to True.
            blnActiverEventCboSelectChanged = False
            cbosLogin.Focus()
            AlerteAfficherMessage(5541, "", "", "")
            blnActiverEventCboSelectChanged = True
            Return False
        End If

        If txtMDPCoface.Text = "" Then
            txtMDPCoface.Focus()
            AlerteAfficherMessage(55411, "", "", "")
            Return False
        End If

        If txtNumContrat.Text = "" Then
            txtNumContrat.Focus()
            AlerteAfficherMessage(55412, "", "", "")
            Return False
        End If

        ' -- Si la gestion des risques n'est pas activé, on s'arrete là
        If chkActiverGestionRisque.Checked = False Then
            Return True
        End If

        ' Test des montants

        Dim dblPr1EncoursActuel As Double = dblEncoursActuel(0)
        Dim dblPr2EncoursActuel As Double = dblEncoursActuel(1)
        Dim dblPr3EncoursActuel As Double = dblEncoursActuel(2)
        Dim dblPrTOTEncoursActuel As Double = dblEncoursActuel(3)
        Dim dblIndPondereEncoursActuel As Double = dblEncoursActuel(4)

        ' A zero total means there are no outstanding amounts to check, and returning here also
        ' avoids dividing by zero in the ratios below.
        If dblPrTOTEncoursActuel = 0 Then
            Return True
        End If

        Dim strMsgErreur As String = ""

        ' Example: risk 1 at 200 out of a 1000 total gives 20 %, which fails if TrackBar1 is set
        ' to 15.
        If dblPr1EncoursActuel / dblPrTOTEncoursActuel * 100 > TrackBar1.Value Then
            strMsgErreur = Traduire("Le pourcentage pour le risque 1 de l'encours actuel est supérieur à la valeur saisie")
        End If

        If dblPr2EncoursActuel / dblPrTOTEncoursActuel * 100 > TrackBar2.Value Then
            strMsgErreur = Traduire("Le pourcentage pour le risque 2 de l'encours actuel est supérieur à la valeur saisie")
        End If

        If dblPr3EncoursActuel / dblPrTOTEncoursActuel * 100 > TrackBar3.Value Then
            strMsgErreur = Traduire("Le pourcentage pour le risque 3 de l'encours actuel est supérieur à la valeur saisie")
        End If

        ' The strong-risk share is the sum of the three risk amounts over the total, checked
        ' against TrackBar4.
        If (dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) / dblPrTOTEncoursActuel * 100 > TrackBar4.Value Then
            strMsgErreur = Traduire("Le pourcentage pour le risque fort de l'encours actuel est supérieur à la valeur saisie")
        End If

        ' Amount limits apply only when their checkbox is ticked. CDbl raises an exception if
        ' getMontant returns text that cannot be converted.
        If CheckBox1.Checked = True Then
            If dblPr1EncoursActuel > CDbl(TextboxMontant1.getMontant()) Then
                strMsgErreur = Traduire("Le montant pour le risque 1 de l'encours actuel est supérieur à la valeur saisie")
            End If
        End If

        If CheckBox2.Checked = True Then
            If dblPr2EncoursActuel > CDbl(TextboxMontant2.getMontant()) Then
                strMsgErreur = Traduire("Le montant pour le risque 2 de l'encours actuel est supérieur à la valeur saisie")
            End If
        End If

        If CheckBox3.Checked = True Then
            If dblPr3EncoursActuel > CDbl(TextboxMontant3.getMontant()) Then
                strMsgErreur = Traduire("Le montant pour le risque 3 de l'encours actuel est supérieur à la valeur saisie")
            End If
        End If

        If CheckBox4.Checked = True Then
            If (dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) > CDbl(TextboxMontant4.getMontant()) Then
                strMsgErreur = Traduire("Le montant pour le risque fort de l'encours actuel est supérieur à la valeur saisie")
            End If
        End If

        ' This check goes the other way: a weighted index below the threshold fails. Example: an
        ' index sum of 5500 over a 1000 total gives 5.5, times 100 is 550, which fails against a
        ' TrackBar5 value of 600. CInt rounds the product before the comparison.
        If gintIndicePondereCoface = 1 Then
            If CInt(dblIndPondereEncoursActuel / dblPrTOTEncoursActuel * 100) < TrackBar5.Value Then
                strMsgErreur = Traduire("L'indice pondéré de l'encours actuel est inférieure au seuil paramétré")
            End If
        End If

        ' Each failing check overwrites strMsgErreur, so only the last failure's text appears in
        ' the single alert.
        If strMsgErreur <> "" Then
            AlerteAfficherMessage(8134, strMsgErreur, "", "")
            Return False
        End If
        Return True
    End Function


#End Region

#Region "Remplissage"

    ''' <summary>
    ''' Sets intIdCoface to -1, which Enregistrer treats as a login entered or picked by name. It
    ''' also clears the password and contract fields and the strMdp snapshot, and disables delete.
    ''' Pass False to keep the current combo selection.
    ''' </summary>
    Private Sub ViderChampsCoface(Optional ByVal blnViderCombo As Boolean = True)
        intIdCoface = -1

        If blnViderCombo = True Then
            ' The flag stays False while the index is reset, and is then set to True whatever it
            ' was before the call.
            blnActiverEventCboSelectChanged = False
            cbosLogin.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosLogin.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
        End If
        txtMDPCoface.Text = ""
        strMdp = ""
        txtNumContrat.Text = ""
        btnSupprimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads one account into the fields, either from a row passed in or from objTableCoface at
    ''' intIndex. With neither argument, Rows(-1) raises an exception here, before the Try.
    ''' </summary>
    Private Sub RemplirChampsCoface(Optional ByVal intIndex As Integer = -1, Optional ByVal objRowCoface As DataRow = Nothing)
        If objRowCoface Is Nothing Then
            objRowCoface = objTableCoface.Rows(intIndex)
        End If
        Try
            ' If ID_COFACE can't be read, an alert is shown and the method exits, leaving the
            ' fields and intIdCoface as they were.
            intIdCoface = CInt(objRowCoface("ID_COFACE"))
        Catch ex As Exception
            ' NE DEVRAIT PAS ALLER LÀ
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        ' The password is stored encrypted and shown decrypted. When it is null only strMdp is
        ' reset, and the text box keeps its previous content.
        If objRowCoface("ELLI_MDP") IsNot DBNull.Value Then
            txtMDPCoface.Text = DeCrypter(CStr(objRowCoface("ELLI_MDP")))
            strMdp = txtMDPCoface.Text
        Else
            strMdp = ""
        End If

        If objRowCoface("ELLI_NumContrat") IsNot DBNull.Value Then
            txtNumContrat.Text = CStr(objRowCoface("ELLI_NumContrat"))
            ' strMdp and strNumContrat keep the values as loaded, so Enregistrer can detect edits
            ' before asking to update the account.
            strNumContrat = txtNumContrat.Text
        Else
            txtNumContrat.Text = Nothing
            strNumContrat = ""
        End If

        btnSupprimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns False only when the company query fails or finds no row. Otherwise it shows the
    ''' company name, selects its default account and loads the risk settings.
    ''' </summary>
    Private Function RemplirChampsSociete() As Boolean
        Dim objRow As DataRow
        ' Recuperation du login coface de la societe
        If RecupererDonneesSociete() = False Then
            Return False
        End If

        ' Row 0 exists here because RecupererDonneesSociete returns False on an empty result.
        objRow = objTableSoc.Rows(0)

        ' Affichage de la société
        If objRow.Item("SOC_NOM") IsNot DBNull.Value Then
            txtSociete.Text = CStr(objRow.Item("SOC_NOM"))
        End If

        ' Sélection du login par défaut de la société
        If objRow.Item("ID_COFACE") IsNot DBNull.Value Then
            intIdCoface = CInt(objRow.Item("ID_COFACE"))
            ' The database stores 0 for no account, while the form uses -1.
            If intIdCoface <> 0 Then ' si la societe a un compte coface par defaut
                ' rmk : par défaut dans la bdd intIdCoface = 0 quand on a pas ou plus de compte coface
                Try
                    ' If the stored id is not in the combo, SelectedValue leaves SelectedIndex at
                    ' -1. RemplirChampsCoface(-1) then raises an exception, and the Catch resets
                    ' the combo and intIdCoface to -1.
                    cbosLogin.SelectedValue = intIdCoface
                    RemplirChampsCoface(cbosLogin.SelectedIndex)
                Catch ex As Exception ' erreur : le compte coface de la societé n'existe pas
                    cbosLogin.SelectedIndex = -1
                    intIdCoface = -1 ' dans le remplirChampsCoface intIdCoface est mis a jour à partir du combo
                End Try
            Else ' on met à vide
                cbosLogin.SelectedIndex = -1
            End If
        Else
            cbosLogin.SelectedIndex = -1
        End If

        ' Delete is allowed only while a known account id is selected.
        If intIdCoface <> -1 Then
            btnSupprimer.Enabled = True
        Else
            btnSupprimer.Enabled = False
        End If

        ' Remplissage de la partie risque
        ' initialisation des montant facultatifs
        TextboxMontant1.init()
        TextboxMontant2.init()
        TextboxMontant3.init()
        TextboxMontant4.init()
        ' When RIS_ACTIVE is null, for instance when the left join found no RISQUE row, every risk
        ' control keeps its current value apart from the amount boxes reset just above.
        If objRow.Item("RIS_ACTIVE") IsNot DBNull.Value Then
            chkActiverGestionRisque.Checked = CBool(objRow.Item("RIS_ACTIVE"))
            If objRow.Item("RIS_POURC_1") IsNot DBNull.Value Then
                TrackBar1.Value = CInt(objRow.Item("RIS_POURC_1"))
            End If
            If objRow.Item("RIS_POURC_2") IsNot DBNull.Value Then
                TrackBar2.Value = CInt(objRow.Item("RIS_POURC_2"))
            End If
            If objRow.Item("RIS_POURC_3") IsNot DBNull.Value Then
                TrackBar3.Value = CInt(objRow.Item("RIS_POURC_3"))
            End If
            If objRow.Item("RIS_POURC_FORT") IsNot DBNull.Value Then
                TrackBar4.Value = CInt(objRow.Item("RIS_POURC_FORT"))
            End If

            If objRow.Item("RIS_SAISIE_MONTANT_1") IsNot DBNull.Value Then
                ' Only a True value changes a checkbox here. A stored False leaves the box as it
                ' was.
                If DirectCast(objRow.Item("RIS_SAISIE_MONTANT_1"), Boolean) = True Then
                    CheckBox1.Checked = CBool(objRow.Item("RIS_SAISIE_MONTANT_1"))
                End If
            End If
            If objRow.Item("RIS_SAISIE_MONTANT_2") IsNot DBNull.Value Then
                If DirectCast(objRow.Item("RIS_SAISIE_MONTANT_2"), Boolean) = True Then
                    CheckBox2.Checked = CBool(objRow.Item("RIS_SAISIE_MONTANT_2"))
                End If
            End If
            If objRow.Item("RIS_SAISIE_MONTANT_3") IsNot DBNull.Value Then
                If DirectCast(objRow.Item("RIS_SAISIE_MONTANT_3"), Boolean) = True Then
                    CheckBox3.Checked = CBool(objRow.Item("RIS_SAISIE_MONTANT_3"))
                End If
            End If
            If objRow.Item("RIS_SAISIE_MONTANT_FORT") IsNot DBNull.Value Then
                If DirectCast(objRow.Item("RIS_SAISIE_MONTANT_FORT"), Boolean) = True Then
                    CheckBox4.Checked = CBool(objRow.Item("RIS_SAISIE_MONTANT_FORT"))
                End If
            End If

            If objRow.Item("RIS_MONTANT_1") IsNot DBNull.Value Then
                ' Each amount is formatted with its own box's integer length and decimal count.
                TextboxMontant1.setMontantFormate(CStr(objRow.Item("RIS_MONTANT_1")), TextboxMontant1.longueurPartieEntiereDuMontant, TextboxMontant1.NbDecimales)
            End If
            If objRow.Item("RIS_MONTANT_2") IsNot DBNull.Value Then
                TextboxMontant2.setMontantFormate(CStr(objRow.Item("RIS_MONTANT_2")), TextboxMontant2.longueurPartieEntiereDuMontant, TextboxMontant2.NbDecimales)
            End If
            If objRow.Item("RIS_MONTANT_3") IsNot DBNull.Value Then
                TextboxMontant3.setMontantFormate(CStr(objRow.Item("RIS_MONTANT_3")), TextboxMontant3.longueurPartieEntiereDuMontant, TextboxMontant3.NbDecimales)
            End If
            If objRow.Item("RIS_MONTANT_FORT") IsNot DBNull.Value Then
                TextboxMontant4.setMontantFormate(CStr(objRow.Item("RIS_MONTANT_FORT")), TextboxMontant4.longueurPartieEntiereDuMontant, TextboxMontant4.NbDecimales)
            End If

            ' The minimum weighted rating is loaded only when gintIndicePondereCoface is 1, the
            ' same condition used by the validation and the display.
            If gintIndicePondereCoface = 1 Then
                If objRow.Item("RIS_COTE_MINI") IsNot DBNull.Value Then
                    TrackBar5.Value = CInt(objRow.Item("RIS_COTE_MINI"))
                End If
            End If

            If objRow.Item("RIS_FILTRER_NON_SCORE") IsNot DBNull.Value Then
                ' As with the amount checkboxes, chkNonScore is only ever set to True here.
                If DirectCast(objRow.Item("RIS_FILTRER_NON_SCORE"), Boolean) = True Then
                    chkNonScore.Checked = True
                End If
            End If


        End If

        Return True
    End Function


    ''' <summary>
    ''' Computes the current outstanding amounts per risk level and shows them as amounts and
    ''' percentages. The result is kept in dblEncoursActuel for TestValidationChamps.
    ''' </summary>
    Private Sub RemplirDonneesEncoursActuel()
        ' These defaults remain when the total is zero or negative.
        Label22.Text = "0 EUR"
        Label23.Text = "0 EUR"
        Label24.Text = "0 EUR"
        Label25.Text = "0 EUR"
        Label26.Text = "-"
        Label28.Text = "0 %"
        Label29.Text = "0 %"
        Label30.Text = "0 %"
        Label31.Text = "0 %"

        ' Recupère les effets
        Dim strRequete As String = "SELECT EFFET.ID_CLIENT, Sum(EFFET.EFF_MONTANT) AS MONTANT_TOTAL, " & _
            "FIRST(EFFET.EFF_SIREN) As EFF_SIREN, " & _
            "'' as CLI_RATING " & _
            "FROM EFFET " & _
            "WHERE ((REE_NUM is Null or REE_NUM = 0) or (REE_NUM is NOT NULL AND (Effet.EFF_ECHEANCE>" & FormaterDate(Today, False) & " OR Effet.EFF_ECHEANCE IS NULL))) " & _
            "AND SOC_CODE=" & intIdSociete & _
            " GROUP BY EFFET.ID_CLIENT ORDER BY Sum(EFFET.EFF_MONTANT) DESC;"

        ' récupération des effets
        objTableTemp = Nothing
        ' Sums the bill amounts per client for the company, counting bills where REE_NUM is null
        ' or 0, and bills with REE_NUM set that are due after today or have no due date. The
        ' largest totals come first. CLI_RATING is returned as an empty column.
        objTableTemp = RecupererDonneesBase(strRequete, ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

        Dim dblPr1EncoursActuel, dblPr2EncoursActuel, dblPr3EncoursActuel, dblPrTOTEncoursActuel As Double

        ' The array holds the three risk amounts at indexes 0 to 2, the total at 3, and at 4 a
        ' value that gives the weighted index once divided by the total.
        dblEncoursActuel = PortefeuilleCalculerRisque(objTableSoc, objTableTemp, 0, "")

        dblPr1EncoursActuel = dblEncoursActuel(0)
        dblPr2EncoursActuel = dblEncoursActuel(1)
        dblPr3EncoursActuel = dblEncoursActuel(2)
        dblPrTOTEncoursActuel = dblEncoursActuel(3)

        Dim dblIndPondereEncoursActuelV As Double = 0
        If dblPrTOTEncoursActuel <> 0 Then
            ' Example: 5500 at index 4 over a 1000 total gives a weighted index of 5.5.
            dblIndPondereEncoursActuelV = dblEncoursActuel(4) / dblPrTOTEncoursActuel
        End If

        If dblPrTOTEncoursActuel > 0 Then
            Label22.Text = CDbl(FormaterMontant(CStr(dblPr1EncoursActuel), 2)) & " EUR"
            Label23.Text = CDbl(FormaterMontant(CStr(dblPr2EncoursActuel), 2)) & " EUR"
            Label24.Text = CDbl(FormaterMontant(CStr(dblPr3EncoursActuel), 2)) & " EUR"
            Label25.Text = CDbl(FormaterMontant(CStr(dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel), 2)) & " EUR"
            If gintIndicePondereCoface = 1 Then
                ' Passing the formatted text through CDbl drops trailing zeros in the output, so
                ' 5.50 is shown as 5.5.
                Label26.Text = CStr(CDbl(FormaterMontant(CStr(dblIndPondereEncoursActuelV), 2)))

                ' Determine la couleur
                Dim dblCote As Double = dblIndPondereEncoursActuelV * 100
                ' Bands use the rating times 100 and have integer edges. Example: a 5.5 average
                ' gives 550, the middle band. A value below 0 or above 1000 falls to black.
                If dblCote >= 0 AndAlso dblCote < 400 Then
                    Label26.ForeColor = ColorTranslator.FromHtml("#D61818")
                ElseIf dblCote >= 400 AndAlso dblCote < 700 Then
                    Label26.ForeColor = ColorTranslator.FromHtml("#94422A")
                ElseIf dblCote >= 700 AndAlso dblCote <= 1000 Then
                    Label26.ForeColor = ColorTranslator.FromHtml("#108C4D")
                Else
                    Label26.ForeColor = ColorTranslator.FromHtml("#000000")
                End If
            End If
            ' A share above 0.009 % is shown rounded to two decimals, a share between 0 and 0.009
            ' % is shown as "<0.01 %", and zero keeps "0 %". Example: 5 out of 100000 gives 0.005,
            ' which shows "<0.01 %".
            If dblPr1EncoursActuel / dblPrTOTEncoursActuel * 100 > 0.009 Then
                Label28.Text = CDbl(FormaterMontant(CStr(dblPr1EncoursActuel / dblPrTOTEncoursActuel * 100), 2)) & " %"
            ElseIf dblPr1EncoursActuel / dblPrTOTEncoursActuel * 100 > 0 And dblPr1EncoursActuel / dblPrTOTEncoursActuel * 100 <= 0.009 Then
                Label28.Text = "<" & FormaterMontant(CStr(0.01), 2) & " %"
            End If
            If dblPr2EncoursActuel / dblPrTOTEncoursActuel * 100 > 0.009 Then
                Label29.Text = CDbl(FormaterMontant(CStr(dblPr2EncoursActuel / dblPrTOTEncoursActuel * 100), 2)) & " %"
            ElseIf dblPr2EncoursActuel / dblPrTOTEncoursActuel * 100 > 0 And dblPr2EncoursActuel / dblPrTOTEncoursActuel * 100 <= 0.009 Then
                Label29.Text = "<" & FormaterMontant(CStr(0.01), 2) & " %"
            End If
            If dblPr3EncoursActuel / dblPrTOTEncoursActuel * 100 > 0.009 Then
                Label30.Text = CDbl(FormaterMontant(CStr(dblPr3EncoursActuel / dblPrTOTEncoursActuel * 100), 2)) & " %"
            ElseIf dblPr3EncoursActuel / dblPrTOTEncoursActuel * 100 > 0 And dblPr3EncoursActuel / dblPrTOTEncoursActuel * 100 <= 0.009 Then
                Label30.Text = "<" & FormaterMontant(CStr(0.01), 2) & " %"
            End If
            If (dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) / dblPrTOTEncoursActuel * 100 > 0.009 Then
                Label31.Text = CDbl(FormaterMontant(CStr((dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) / dblPrTOTEncoursActuel * 100), 2)) & " %"
            ElseIf (dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) / dblPrTOTEncoursActuel * 100 > 0 And (dblPr1EncoursActuel + dblPr2EncoursActuel + dblPr3EncoursActuel) / dblPrTOTEncoursActuel * 100 <= 0.009 Then
                Label31.Text = "<" & FormaterMontant(CStr(0.01), 2) & " %"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the account list into the combo. The event flag is restored to its value before the
    ''' call rather than forced to True.
    ''' </summary>
    Private Sub RemplirComboLogin()
        Dim blnEvent As Boolean
        blnEvent = blnActiverEventCboSelectChanged
        blnActiverEventCboSelectChanged = False
        ' The combo is detached before objTableCoface is replaced, then bound again with login as
        ' display and ID_COFACE as value.
        cbosLogin.DataSource = Nothing
        RecupererComptesCoface()
        cbosLogin.DataSource = objTableCoface
        cbosLogin.DisplayMember = "ELLI_LOGIN"
        cbosLogin.ValueMember = "ID_COFACE"
        blnActiverEventCboSelectChanged = blnEvent
    End Sub

#End Region

#Region "Tests"


    ''' <summary>
    ''' Returns True only when a row with intIdCoface still exists in COMPTE_COFACE. A failed query
    ''' also returns False.
    ''' </summary>
    Private Function VerifierPresenceCompte() As Boolean
        Dim strRequete As String = "SELECT ID_COFACE from COMPTE_COFACE  WHERE ID_COFACE = " & intIdCoface & ";"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If
        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If
        Return True
    End Function


#End Region

#Region "Récupération de données"


    ''' <summary>
    ''' Returns False only when the query fails. When accounts exist, a "Nouveau....." row with ID 0
    ''' is appended. An empty table gets no such row and returns True.
    ''' </summary>
    Private Function RecupererComptesCoface() As Boolean
        Dim strRequete As String = "SELECT * FROM COMPTE_COFACE ORDER BY COMPTE_COFACE.LOGIN;"
        objTableCoface = Nothing
        objTableCoface = RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableCoface Is Nothing Then
            Return False
        End If
        If objTableCoface.Rows.Count = 0 Then
            Return True
        End If
        Dim objRow As DataRow
        objRow = objTableCoface.NewRow()
        objRow("ID_COFACE") = "0"
        objRow("LOGIN") = "Nouveau....."
        objRow("ELLI_LOGIN") = "Nouveau....."
        objTableCoface.Rows.Add(objRow)
        Return True
    End Function

    ''' <summary>
    ''' Looks up accounts whose name matches the typed login, doubling single quotes for SQL. The
    ''' rows stay in objTableTemp for Enregistrer, and zero rows still return True.
    ''' </summary>
    Private Function RecupererLoginsIdentiques() As Boolean
        Dim strLogin As String = Replace(cbosLogin.Text, "'", "''")
        Dim strRequete As String = "SELECT ID_COFACE, ELLI_MDP from COMPTE_COFACE  WHERE ELLI_LOGIN = '" & strLogin & "';"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If
        Return True
    End Function

    ' Récupère SOCIETE.SOC_NOM, SOCIETE.ID_COFACE, SOCIETE.SOC_CODE,
    ' RIS_ACTIVE, RIS_POURC_1, RIS_POURC_2, RIS_POURC_3, RIS_POURC_FORT,RIS_SAISIE_MONTANT_1, RIS_SAISIE_MONTANT_2,RIS_SAISIE_MONTANT_3,RIS_SAISIE_MONTANT_FORT, RIS_MONTANT_1, RIS_MONTANT_2, RIS_MONTANT_3, RIS_MONTANT_FORT, RIS_COTE_MINI, RIS_FILTRER_NON_SCORE
    Private Function RecupererDonneesSociete() As Boolean
        ' The left join keeps the company row even without a RISQUE row, in which case every risk
        ' column is null.
        Dim strRequete As String = "SELECT " & _
            "SOCIETE.SOC_NOM, SOCIETE.ID_COFACE, SOCIETE.SOC_CODE, " & _
            "RISQUE.RIS_ACTIVE, RIS_POURC_1, RIS_POURC_2, RIS_POURC_3, RIS_POURC_FORT, " & _
            "RIS_SAISIE_MONTANT_1, RIS_SAISIE_MONTANT_2, RIS_SAISIE_MONTANT_3, RIS_SAISIE_MONTANT_FORT, " & _
            "RIS_MONTANT_1, RIS_MONTANT_2, RIS_MONTANT_3, RIS_MONTANT_FORT, " & _
            "RIS_COTE_MINI, " & _
            "RIS_FILTRER_NON_SCORE " & _
            "from SOCIETE LEFT JOIN RISQUE ON SOCIETE.SOC_CODE = RISQUE.SOC_CODE WHERE SOCIETE.SOC_CODE = " & intIdSociete & ";"
        ' le left join permet de continuer à utiliser la societé dont le soc_code est 1 a laquelle on lui associe les champs du risque
        objTableSoc = Nothing
        objTableSoc = RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableSoc Is Nothing Then
            Return False
        End If
        If objTableSoc.Rows.Count = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Finds the account just inserted by login, contract number and the fixed client-number
    ''' literal, then stores the first match in intIdCoface.
    ''' </summary>
    Private Function RecupererIdNouveauCompteCoface() As Boolean
        ' Ajout d'un nouveau compte coface
        Dim strRequete As String = "SELECT ID_COFACE from COMPTE_COFACE WHERE ELLI_LOGIN = '" & Replace(cbosLogin.Text, "'", "''") & "' AND  ELLI_NumContrat = '" & Replace(txtNumContrat.Text, "'", "''") & "' AND  ELLI_NumClient = 'DORVOTOR';"
        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdCoface = CInt(objTableTemp.Rows(0)("ID_COFACE"))
        Return True
    End Function

#End Region

#Region "Enregistrement"

    ''' <summary>
    ''' Every path that returns True ends with ModifierSociete. A failed insert or a No at the
    ''' update prompt returns False before the company is touched.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        ' deux cas : 
        '           1 : l'utilisateur a utilisé le combo, donc intIdCoface soit a -1, soit a l'idCoface du combo
        '           2 : l'utilisateur a laissé le compte de la societé, auquel cas l'accès est désactivé et il a pu modifier 
        '               le mdp et le num de contrat

        If intIdCoface = -1 Then ' cas de modif du username par combo=-1 ou par combo = Nouveau....
            If RecupererLoginsIdentiques() = False Then
                Return False
            End If
            ' No account has this login, so a new one is created and its id is read back into
            ' intIdCoface.
            If objTableTemp.Rows.Count = 0 Then ' pas de compte equivalent, --> creation d'un nouveau compte
                If AjouterCompteCoface() = False Then
                    AlerteAfficherMessage(8124, "", "", "")
                    Return False
                End If
            Else
                ' un compte existe avec le même login
                intIdCoface = CInt(objTableTemp.Rows(0)("ID_COFACE"))
                ' With an existing login, its id is reused. Only the password is compared in this
                ' branch: if it differs, the user confirms before the account is updated, and
                ' answering No returns to the form.
                If txtMDPCoface.Text <> DeCrypter(CStr(objTableTemp.Rows(0)("ELLI_MDP"))) Then
                    If AlerteAfficherMessage(6565, "", "", "") = MsgBoxResult.Yes Then
                        ' Modifier le numéro de compte coface
                        ModifierCompteCoface()
                    Else
                        ' Revenir à l'écran
                        Return False
                    End If
                End If
            End If
        Else ' l'utilisateur a utilisé le champs de la societé, verifier si username sans modif
            ' The id kept on the form no longer matches a row, so the typed values are inserted as
            ' a new account.
            If VerifierPresenceCompte() = False Then ' compte inexistant
                If AjouterCompteCoface() = False Then
                    AlerteAfficherMessage(8124, "", "", "")
                    Return False
                End If
            Else ' compte existant
                ' A change to either the password or the contract number compared with the loaded
                ' snapshot asks for confirmation before the update.
                If strMdp <> txtMDPCoface.Text OrElse strNumContrat <> txtNumContrat.Text Then
                    If AlerteAfficherMessage(6565, "", "", "") = MsgBoxResult.Yes Then
                        ' Modifier le numéro de compte coface
                        ModifierCompteCoface()
                    Else
                        ' Revenir à l'écran
                        Return False
                    End If
                End If
            End If

        End If

        ModifierSociete()
        Return True
    End Function

    ''' <summary>
    ''' Writes the login to both LOGIN and ELLI_LOGIN and the encrypted password to both MDP and
    ''' ELLI_MDP. A zero result from ExecuterRequete counts as failure. On success, the new id is
    ''' reloaded into intIdCoface.
    ''' </summary>
    Private Function AjouterCompteCoface() As Boolean
        Dim strRequete As String = "INSERT INTO COMPTE_COFACE ( LOGIN, MDP, ELLI_LOGIN, ELLI_MDP, ELLI_NumContrat, ELLI_NumClient ) VALUES ( '" & _
                                    Replace(cbosLogin.Text, "'", "''") & "', '" & Crypter(txtMDPCoface.Text) & "', '" & _
                                    Replace(cbosLogin.Text, "'", "''") & "', '" & _
                                    Crypter(txtMDPCoface.Text) & "', '" & _
                                    Replace(txtNumContrat.Text, "'", "''") & "', 'DORVOTOR' );"
        Dim intResultRequete As Integer = ExecuterRequete(strRequete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)
        If intResultRequete = 0 Then
            Return False
        End If

        If RecupererIdNouveauCompteCoface() = False Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
