' Clears, fills and checks the fields of a form that attaches a destinataire and one of its bank
' accounts to the group held in strGroupe. RemplirChampsDest loads the destinataire. It then
' either fills the account through RemplirChampsCompte or clears it through ViderChampsCompte.
' Both paths call RecupererReperesCompteSelectionne, whose table objTableGroupesCompteSelectionne
' feeds PreremplirDataGridGroupe (the single editable row of DataTableGroupe) and
' PreremplirDataGridAutresGroupes, which then picks the layout through Afficher.
' PreremplirDataGridGroupe also copies DataTableGroupe into DataTableCopieGroupe, the baseline
' that TestModificationChampsGroupes compares against. intIdDest and intIdCompte at -1 mean no
' destinataire or account is loaded, and code-driven combo changes are wrapped in
' blnActiverEventCboSelectChanged = False/True.
Imports TurboDLL.General
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports ControlUtil

Partial Public Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the ten-slot donnees array in a fixed order: code, raison sociale, two address lines,
    ''' postal code, city, phone, mail, account text, then the RIB. With blnCompte True, only slots
    ''' 8 and 9 are rewritten, so donnees must already hold at least ten entries from an earlier
    ''' full call.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional blnCompte As Boolean = False)

        Dim strRibTemp As String

        ' The RIB is kept as one string, the four text boxes joined with no separator, as
        ' TestValidationChamps also builds it.
        strRibTemp = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        If blnCompte Then
            donnees(8) = cbosCompte.Text
            donnees(9) = strRibTemp
        Else
            donnees = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, strRibTemp}
        End If

    End Sub

    ''' <summary>
    ''' Resizes the form for one of three layouts of the other-groups panel. Every base height is
    ''' scaled by how much gbxDest has grown against its reference height.
    ''' </summary>
    Private Sub Afficher(ByVal intAffichageGroupes As Integer)

        Dim dblRatio As Double

        ' "/" gives a Double, so the ratio keeps its fraction: with gbxDest at 450 and
        ' intHauteurGbxReference at 300 the ratio is 1.5, and a base form height of 600 becomes
        ' 900.
        dblRatio = gbxDest.Size.Height / intHauteurGbxReference

        Select Case intAffichageGroupes

            ' The expanded layout keeps the full scaled heights and offers the button to collapse
            ' the panel again.
            Case AUTRES_GROUPES_DETAILLE

                Me.Height = intHauteurFormLocale * dblRatio
                Me.PanelControl1.Height = intHauteurPanelControl1 * dblRatio
                Me.gbxCompte.Height = intHauteurGroupLocale * dblRatio

                btnMontrerDetail.Visible = True
                btnMontrerDetail.Text = Traduire("Masquer")

                pnlAutresGroupes.Visible = True

                lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"


            ' The collapsed layout removes the panel height plus a 20 margin from the form and
            ' PanelControl1, but only the panel height from gbxCompte. The count label is still
            ' refreshed so the button shows how many groups are hidden.
            Case AUTRES_GROUPES_REDUIT
                Me.Height = (intHauteurFormLocale * dblRatio) - (Me.pnlAutresGroupes.Height + 20)
                Me.PanelControl1.Height = (intHauteurPanelControl1 * dblRatio) - (Me.pnlAutresGroupes.Height + 20)
                Me.gbxCompte.Height = (intHauteurGroupLocale * dblRatio) - (Me.pnlAutresGroupes.Height)

                btnMontrerDetail.Visible = True
                btnMontrerDetail.Text = Traduire("Afficher")

                pnlAutresGroupes.Visible = False

                lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & Traduire("groupe(s) associé(s) au compte") & " :"

                Me.gbxCompte.Height = 364 - Me.pnlAutresGroupes.Height

            ' With no other group, only the panel height is removed and the toggle button is
            ' hidden, because there is nothing to expand.
            Case AUCUN_AUTRE_GROUPE
                Me.Height = (intHauteurFormLocale * dblRatio) - (Me.pnlAutresGroupes.Height)
                Me.PanelControl1.Height = (intHauteurPanelControl1 * dblRatio) - (Me.pnlAutresGroupes.Height)
                Me.gbxCompte.Height = (intHauteurGroupLocale * dblRatio) - (Me.pnlAutresGroupes.Height)

                btnMontrerDetail.Visible = False

                pnlAutresGroupes.Visible = False

                lblAutresGroupes.Text = Traduire("Aucun groupe associé au compte")

                Me.gbxCompte.Height = 364 - Me.pnlAutresGroupes.Height
        End Select

        GeneralAfficherForm(Me)

    End Sub

    ''' <summary>
    ''' Returns True as soon as any compared cell of the single row in DataTableGroupe differs from
    ''' the snapshot in DataTableCopieGroupe. Both sides are turned into strings, and DBNull counts
    ''' as "".
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean

        Dim strCopieGridGroupe, strGridGroupe As String
        Dim i As Integer = 0
        strCopieGridGroupe = ""
        strGridGroupe = ""

        ' A change to DEST_AUTO counts as a modification on its own, before any column is
        ' compared.
        If DataTableCopieGroupe.Rows(0)("DEST_AUTO").ToString <> DataTableGroupe.Rows(0)("DEST_AUTO").ToString Then
            Return True
        End If

        ' Columns 0 to 3 are always compared. Column 1 goes through CDbl first, so numerically
        ' equal values written differently, such as 10 and 10.00, both become "10" and are not
        ' seen as a change.
        For i = 0 To 3

            If DataTableCopieGroupe.Rows(0)(i) Is DBNull.Value Then
                strCopieGridGroupe = ""
            Else
                Select Case i
                    Case 1
                        strCopieGridGroupe = CStr(CDbl(DataTableCopieGroupe.Rows(0)(i)))
                    Case Else
                        strCopieGridGroupe = DataTableCopieGroupe.Rows(0)(i)
                End Select

            End If

            If DataTableGroupe.Rows(0)(i) Is DBNull.Value Then
                strGridGroupe = ""
            Else
                Select Case i
                    Case 1
                        strGridGroupe = CStr(CDbl(DataTableGroupe.Rows(0)(i)))
                    Case Else
                        strGridGroupe = DataTableGroupe.Rows(0)(i)
                End Select
            End If

            If Not strCopieGridGroupe = strGridGroupe Then
                Return True
            End If
        Next

        ' Columns 4 to 8 only matter when the current row's column 9 reads "True". When it does
        ' not, edits to those columns are not reported.
        If CStr(DataTableGroupe.Rows(0)(9)) = "True" Then
            For i = 4 To 8

                If DataTableCopieGroupe.Rows(0)(i) Is DBNull.Value Then
                    strCopieGridGroupe = ""
                Else
                    Select Case i
                        Case 6 'si le champ nb avp vaut 0, c'est qu'il y a reprise du champ et qu'il faut le vider
                            ' In the snapshot, a stored "0" is treated as empty, so a zero count
                            ' on one side and a blank on the other do not count as a change.
                            If CStr(DataTableCopieGroupe.Rows(0)(i)) = "0" Then
                                strCopieGridGroupe = ""
                            Else
                                strCopieGridGroupe = DataTableCopieGroupe.Rows(0)(i)
                            End If
                        Case Else
                            strCopieGridGroupe = DataTableCopieGroupe.Rows(0)(i)
                    End Select
                End If

                If DataTableGroupe.Rows(0)(i) Is DBNull.Value Then
                    strGridGroupe = ""
                Else
                    Select Case i
                        Case 1
                            strGridGroupe = CStr(CDbl(DataTableGroupe.Rows(0)(i)))
                        Case Else
                            strGridGroupe = DataTableGroupe.Rows(0)(i)
                    End Select
                End If

                If Not strCopieGridGroupe = strGridGroupe Then
                    Return True
                End If

            Next
        End If


        Return False

    End Function


    ''' <summary>
    ''' Checks run top to bottom and the first failure wins: the offending control gets focus and
    ''' its code is returned.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        'Renvoie un code d'erreur si un champ est mal saisi
        'Renvoie 0 si la saisie est correcte
        '----------------------------------------------

        If (intIdDest = -1) Then
            If cbosCodeDest.Text = "" Then
                cbosCodeDest.Focus()
                Return 5302
            End If
            If (txtRaisonSociale.Text = "") Then
                txtRaisonSociale.Focus()
                Return 5303
            End If
        End If

        If (cbosCompte.Text = "") Then
            cbosCompte.Focus()
            Return 5304
        End If

        Dim strRib, strRibVerif As String
        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        strRibVerif = ""


        ' The joined RIB must be exactly 23 characters long before GeneralControlerRib is called.
        ' The check then passes only when that helper returns "97".
        If strRib.Length <> 23 Then
            txtnumRib1.Focus()
            Return 5305
        Else
            strRibVerif = GeneralControlerRib(strRib)
            If strRibVerif <> "97" Then
                txtnumRib1.Focus()
                Return 5601
            End If
        End If

        If GeneralControlerEMail(txtMail.Text) = False Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Schedule fields are checked only when the group row is in automatic mode (DEST_AUTO).
    ''' Otherwise the result is always 0.
    ''' </summary>
    Private Function TestSaisieGroupes() As Integer

        If CBool(DataTableGroupe.Rows(0).Item("DEST_AUTO")) Then
            ' A periodicity of "0" or an empty one is rejected. Or evaluates both sides, which is
            ' harmless here since both only read ToString.
            If DataTableGroupe.Rows(0).Item("DEST_PERIODICITE").ToString = "0" Or DataTableGroupe.Rows(0).Item("DEST_PERIODICITE").ToString = "" Then
                txtnumPeriodicite.Focus()
                Return 5315
            End If

            ' A total of "0" is rejected only while the duration is set by total count
            ' (radDureeNbTotalPrel).
            If radDureeNbTotalPrel.Checked And DataTableGroupe.Rows(0).Item("DEST_NB_AVP").ToString = "0" Then
                txtnumNbPrel.Focus()
                Return 5316
            End If

            If Not DataTableGroupe.Rows(0).Item("DEST_FIN_AVP") Is DBNull.Value Then
                If Not DataTableGroupe.Rows(0).Item("DEST_FIN_AVP").ToString = "" Then
                    Dim dtmFin, dtmPremier As Date

                    dtmFin = CDate(DataTableGroupe.Rows(0).Item("DEST_FIN_AVP"))
                    dtmPremier = CDate(DataTableGroupe.Rows(0).Item("DEST_PREMIER_AVP"))
                    ' DateDiff by month compares calendar months only. An end date in the same
                    ' month as the first date, even on an earlier day, gives 0 and passes; only an
                    ' earlier month gives a negative value and code 8105.
                    If DateDiff(DateInterval.Month, dtmPremier, dtmFin) < 0 Then
                        dtpDernierPrel.Focus()
                        Return 8105
                    End If
                End If
            End If

        End If

        Return 0

    End Function

    ''' <summary>
    ''' Resets the form for a new entry. With blnViderCombo it also drops the current destinataire:
    ''' it calls ConnexionLiberrerElements for the user and sets intIdDest back to -1.
    ''' </summary>
    Private Sub ViderChamps(Optional blnViderCombo As Boolean = True)

        If blnViderCombo Then
            ConnexionLiberrerElements(gintIdUtilisateur)

            intIdDest = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeDest.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeDest.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtnumCodePostal.Text = ""
        ' The baseline postal code is reset together with the field, so the cleared value becomes
        ' the new reference.
        strCodePostalInitial = txtnumCodePostal.Text
        txtVille.Text = ""
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False
        txtnumTelephone.Text = ""
        txtMail.Text = ""

        ' This runs while intIdDest is already -1 (when the combo was cleared), so the reloaded
        ' group data and grids match "no destinataire".
        ViderChampsCompte()

        blnActiverEventCboSelectChanged = False
        ' The account list is emptied with the flag lowered, after ViderChampsCompte has cleared
        ' the selection.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        Me.lbcCompte.Text = Traduire("Comptes bancaires associés")

        Me.Text = Traduire("Ajout d'un destinataire au groupe")

    End Sub

    ''' <summary>
    ''' Clears the account part and rebuilds both grids for "no account". intIdCompte is set to -1
    ''' first, so RecupererReperesCompteSelectionne queries with that value.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional blnViderCombo As Boolean = True)


        intIdCompte = -1
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
        End If
        txtnumRib1.Text = ""
        txtnumRib2.Text = ""
        txtRib3.Text = ""
        txtnumRib4.Text = ""

        ' Order matters here. The repere query fills objTableGroupesCompteSelectionne, which both
        ' grid builders read, and PreremplirDataGridAutresGroupes then sets the layout through
        ' Afficher.
        RecupererReperesCompteSelectionne()
        PreremplirDataGridAutresGroupes()
        PreremplirDataGridGroupe()

        blnMajRIB = True

    End Sub

    ''' <summary>
    ''' Loads every REPERE_DESTINATAIRE row for the current intIdDest and intIdCompte. It returns
    ''' False only when RecupererDonneesBase gives Nothing.
    ''' </summary>
    Private Function RecupererReperesCompteSelectionne() As Boolean
        Dim strSql As String

        ' The SELECT order fixes the positions that PreremplirDataGridGroupe reads by index (0
        ' DEST_REPERE through 9 DEST_AUTO), so reordering these columns changes what is copied.
        ' The query is not filtered by group, so the current group's row is included too.
        strSql = "SELECT REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_MONTANT, REPERE_DESTINATAIRE.DEST_LIBELLE, " &
        "REPERE_DESTINATAIRE.DEST_REF,  REPERE_DESTINATAIRE.DEST_PERIODICITE, REPERE_DESTINATAIRE.DEST_PREMIER_AVP, " &
        "REPERE_DESTINATAIRE.DEST_NB_AVP, REPERE_DESTINATAIRE.DEST_FIN_AVP, REPERE_DESTINATAIRE.DEST_TOP_DATE, " &
        "REPERE_DESTINATAIRE.DEST_AUTO  FROM REPERE_DESTINATAIRE  WHERE REPERE_DESTINATAIRE.ID_DEST = " &
        intIdDest & " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = RecupererDonneesBase(strSql, ListeModule.ModulePrelevement.BDD)

        If objTableGroupesCompteSelectionne Is Nothing Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Loads a destinataire into the fields and picks its account. It returns 0 when nothing was
    ''' loaded or when idCompte was given, 1 when the first account was selected automatically, and
    ''' 2 when the account fields were cleared.
    ''' </summary>
    Private Function RemplirChampsDest(ByVal idDestinataire As Integer, Optional idCompte As Integer = -1) As Integer

        Dim intRetour As Integer = 0

        If PrelevementsRecupererDonneesDestinataire(idDestinataire, objTableDestinataire) = True Then

            ' An empty result shows message 8104, calls ConnexionLiberrerElements and leaves
            ' intIdDest at -1. The fields are left as they were.
            If objTableDestinataire.Rows.Count = 0 Then

                AlerteAfficherMessage(8104)
                ConnexionLiberrerElements(gintIdUtilisateur)


                intIdDest = -1
                Return 0
            End If

            intIdDest = idDestinataire

            Me.Text = Traduire("Ajout d'un destinataire au groupe")

            Dim objLigne As DataRow

            objLigne = objTableDestinataire.Rows.Item(0)

            cboVilles.DataSource = Nothing
            cboVilles.Visible = False

            ' Each field is written only when its column is not DBNull. A null column therefore
            ' leaves whatever the text box already held.
            If Not objLigne.Item("DEST_RS") Is DBNull.Value Then
                txtRaisonSociale.Text = objLigne.Item("DEST_RS")
            End If

            If Not objLigne.Item("DEST_AD1") Is DBNull.Value Then
                txtAdresse1.Text = objLigne.Item("DEST_AD1")
            End If

            If Not objLigne.Item("DEST_AD2") Is DBNull.Value Then
                txtAdresse2.Text = objLigne.Item("DEST_AD2")
            End If

            If Not objLigne.Item("DEST_CP") Is DBNull.Value Then
                txtnumCodePostal.Text = objLigne.Item("DEST_CP")
            End If

            If Not objLigne.Item("DEST_VILLE") Is DBNull.Value Then
                txtVille.Text = objLigne.Item("DEST_VILLE")
            End If

            If Not objLigne.Item("DEST_TEL") Is DBNull.Value Then
                txtnumTelephone.Text = objLigne.Item("DEST_TEL")
            End If

            If Not objLigne.Item("DEST_MAIL") Is DBNull.Value Then
                txtMail.Text = objLigne.Item("DEST_MAIL")
            End If

            strCodePostalInitial = txtnumCodePostal.Text

            PrelevementsRemplirComboCompte(objTableDestinataire, cbosCompte, blnActiverEventCboSelectChanged)

            If idCompte = -1 Then

                ' Without a requested account, the first account is filled automatically only when
                ' the table holds exactly two rows and row 0 has a DOD_CODE. Every other case
                ' clears the account part.
                If objTableDestinataire.Rows.Count = 2 And Not objTableDestinataire.Rows.Item(0).Item("DOD_CODE") Is DBNull.Value Then

                    blnActiverEventCboSelectChanged = False
                    cbosCompte.SelectedIndex = 0
                    RemplirChampsCompte(0)
                    blnActiverEventCboSelectChanged = True
                    intRetour = 1

                Else
                    ViderChampsCompte()
                    intRetour = 2
                End If

            Else
                blnActiverEventCboSelectChanged = False
                ' The combo's SelectedIndex is then used as a row index into objTableDestinataire,
                ' so the combo order must match the table's row order. No message is shown because
                ' this account was asked for explicitly.
                cbosCompte.SelectedValue = idCompte
                RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                blnActiverEventCboSelectChanged = True

            End If

            ' The label counts one item fewer than the combo holds: 2 items give "(1 compte)", and
            ' 4 items give "(3 comptes)".
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                Me.lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

        End If

        Return intRetour

    End Function

    ''' <summary>
    ''' Fills the account part from row intIndex of objTableDestinataire. It loads that account's
    ''' group rows and decides whether the account is already in strGroupe.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional intIndex As Integer = -1, Optional blnAfficherMessage As Boolean = True)

        Dim objLigne As DataRow = objTableDestinataire.Rows.Item(intIndex)

        Try
            ' A DOD_CODE that cannot be converted, such as DBNull, shows message 8104 and stops
            ' before the grids or RIB fields are touched.
            intIdCompte = CInt(objLigne.Item("DOD_CODE"))

        Catch ex As Exception
            AlerteAfficherMessage(8104, , , )
            Exit Sub
        End Try

        If RecupererReperesCompteSelectionne() Then

            Dim objRowsCompte() As DataRow
            Dim strQuery As String

            ' Single quotes in the group name are doubled so the DataTable.Select filter stays a
            ' valid string literal.
            strQuery = "DEST_REPERE='" & Replace(strGroupe, "'", "''") & "'"
            objRowsCompte = objTableGroupesCompteSelectionne.Select(strQuery)

            ' A match means this account already belongs to the group. The form switches to
            ' modification, shows 5803 unless blnAfficherMessage is False, and starts the grid
            ' from the stored row instead of the defaults.
            If objRowsCompte.Length <> 0 Then

                If blnAfficherMessage Then
                    AlerteAfficherMessage(5803)
                End If

                Me.Text = Traduire("Modification d'un destinataire du groupe")

                PreremplirDataGridGroupe(objRowsCompte(0))

            Else
                PreremplirDataGridGroupe()
            End If

            PreremplirDataGridAutresGroupes()
        End If

        If Not objLigne.Item("DOD_CB") Is DBNull.Value Then
            txtnumRib1.Text = objLigne.Item("DOD_CB")
        End If

        If Not objLigne.Item("DOD_CG") Is DBNull.Value Then
            txtnumRib2.Text = objLigne.Item("DOD_CG")
        End If

        If Not objLigne.Item("DOD_COMPTE") Is DBNull.Value Then
            txtRib3.Text = objLigne.Item("DOD_COMPTE")
        End If

        If Not objLigne.Item("DOD_CLERIB") Is DBNull.Value Then
            txtnumRib4.Text = objLigne.Item("DOD_CLERIB")
        End If

        blnMajRIB = True

    End Sub

    ''' <summary>
    ''' Rebuilds DataTableGroupe as a single row. The row comes from a stored group row read by
    ''' position (see the SELECT in RecupererReperesCompteSelectionne) or, when Ligne is Nothing,
    ''' from defaults for strGroupe.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe(Optional Ligne As DataRow = Nothing)

        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        Dim objTable As New DataTable
        Dim objLigneNouvelle As DataRow = DataTableGroupe.NewRow


        If Not Ligne Is Nothing Then


            objLigneNouvelle.Item("DEST_REPERE") = Ligne.Item(0)

            objLigneNouvelle.Item("DEST_MONTANT") = Ligne.Item(1)

            objLigneNouvelle.Item("DEST_LIBELLE") = Ligne.Item(2)

            objLigneNouvelle.Item("DEST_REF") = Ligne.Item(3)

            ' Schedule columns are copied only when the stored row is automatic (index 9). A
            ' manual row gets the default schedule, so switching it to automatic later starts from
            ' periodicity 1 and today's date.
            If CBool(Ligne.Item(9)) Then
                objLigneNouvelle.Item("DEST_PERIODICITE") = Ligne.Item(4)

                If Not IsDBNull(Ligne.Item(5)) Then
                    objLigneNouvelle.Item("DEST_PREMIER_AVP") = CDate(Ligne.Item(5))
                End If

                ' A stored count of 0 is shown as an empty cell. This is why
                ' TestModificationChampsGroupes treats "0" in the snapshot as "".
                If Ligne.Item(6) Is DBNull.Value OrElse CInt(Ligne.Item(6)).ToString() = "0" Then
                    objLigneNouvelle.Item("DEST_NB_AVP") = ""
                Else
                    objLigneNouvelle.Item("DEST_NB_AVP") = Ligne.Item(6)
                End If

                If Ligne.Item(7) Is DBNull.Value Then
                    objLigneNouvelle.Item("DEST_FIN_AVP") = DBNull.Value
                Else
                    If Not IsDBNull(Ligne.Item(7)) Then
                        objLigneNouvelle.Item("DEST_FIN_AVP") = CDate(Ligne.Item(7))
                    End If
                End If

                If Ligne.Item(8) Is DBNull.Value Then
                    objLigneNouvelle.Item("DEST_TOP_DATE") = DBNull.Value
                Else
                    objLigneNouvelle.Item("DEST_TOP_DATE") = Ligne.Item(8)
                End If
                objLigneNouvelle.Item("DEST_AUTO") = True
            Else

                objLigneNouvelle.Item("DEST_PERIODICITE") = "1"
                objLigneNouvelle.Item("DEST_PREMIER_AVP") = Date.Today
                objLigneNouvelle.Item("DEST_NB_AVP") = ""
                objLigneNouvelle.Item("DEST_FIN_AVP") = DBNull.Value
                objLigneNouvelle.Item("DEST_TOP_DATE") = DBNull.Value
                objLigneNouvelle.Item("DEST_AUTO") = False

            End If


        Else
            ' The new entry defaults to amount 0, periodicity 1, first date today, no count or end
            ' date, and manual mode.
            objLigneNouvelle.Item("DEST_REPERE") = strGroupe
            objLigneNouvelle.Item("DEST_MONTANT") = 0
            objLigneNouvelle.Item("DEST_LIBELLE") = ""
            objLigneNouvelle.Item("DEST_REF") = ""
            objLigneNouvelle.Item("DEST_PERIODICITE") = 1
            objLigneNouvelle.Item("DEST_PREMIER_AVP") = Date.Today
            objLigneNouvelle.Item("DEST_NB_AVP") = ""
            objLigneNouvelle.Item("DEST_FIN_AVP") = DBNull.Value
            objLigneNouvelle.Item("DEST_TOP_DATE") = DBNull.Value
            objLigneNouvelle.Item("DEST_AUTO") = False
        End If


        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Rows.Add(objLigneNouvelle)
        DataTableGroupe.EndLoadData()




        DataTableCopieGroupe.BeginLoadData()
        ' The snapshot is replaced by a full copy of the freshly built table. It is the baseline
        ' TestModificationChampsGroupes uses, so it must be taken after the row is added.
        DataTableCopieGroupe = DataTableGroupe.Copy
        DataTableCopieGroupe.EndLoadData()

        SelectionnerLigneOuCellule(0)

        MajCaractPrelAutoDansGroupbox()

    End Sub

    ''' <summary>
    ''' Does nothing while the grid view has no selected rows. Otherwise it focuses the given row
    ''' and, when a column name is passed, selects that cell.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(intRowHandleGVPP As Integer, Optional strNomColumnPP As String = "")

        If Not GridViewGroupe.SelectedRowsCount = 0 Then

            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP


            If strNomColumnPP <> "" Then

                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns.Item(strNomColumnPP))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the read-only list of every group row for the current account, keeping only the
    ''' repere, amount and auto flag. It then picks the layout.
    ''' </summary>
    Private Sub PreremplirDataGridAutresGroupes()


        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        Dim objTable As New DataTable
        Dim objLigne As DataRow
        Dim objLigneNouvelle As DataRow

        ' The table must not be Nothing here. The shown path reads it straight after
        ' RecupererReperesCompteSelectionne without checking its return value.
        If objTableGroupesCompteSelectionne.Rows.Count <> 0 Then

            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            For Each objLigne In objTableGroupesCompteSelectionne.Rows


                objLigneNouvelle = DataTableAutreGroupe.NewRow


                objLigneNouvelle.Item("AutreDEST_REPERE") = objLigne.Item("DEST_REPERE")

                objLigneNouvelle.Item("AutreDEST_MONTANT") = objLigne.Item("DEST_MONTANT")

                objLigneNouvelle.Item("AutreDEST_AUTO") = CBool(objLigne.Item("DEST_AUTO"))

                DataTableAutreGroupe.Rows.Add(objLigneNouvelle)


            Next

            DataTableAutreGroupe.EndLoadData()

        End If


        ' An empty list hides the panel and the toggle button. Otherwise the panel starts
        ' collapsed, and the toggle button can expand it.
        If DataTableAutreGroupe.Rows.Count = 0 Then
            Afficher(AUCUN_AUTRE_GROUPE)
        Else
            Afficher(AUTRES_GROUPES_REDUIT)
        End If

    End Sub

End Class
