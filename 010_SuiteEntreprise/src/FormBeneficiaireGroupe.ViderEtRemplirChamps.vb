' Manages the beneficiary-to-group form: it snapshots the entered fields, validates them into
' message codes, clears them, loads a beneficiary and one of its bank accounts from the database,
' and inserts a new beneficiary linked to the selected company. The methods share form-level
' state: intIdBenef and intIdCompte (-1 meaning none), objTableBeneficiaire (one row per account,
' whose order matches the cbosCompte items), objTableGroupesCompteSelectionne (the account's
' groups), and DataTableGroupe with its snapshot objTableCopieGroupe. Combo changes made in code
' are wrapped by setting blnActiverEventCboSelectChanged to False and back to True. Order matters:
' RecupererReperesCompteSelectionne must refill objTableGroupesCompteSelectionne before either
' grid is rebuilt from it, and Afficher then resizes the form to match.
Imports System.Math
Imports ControlUtil
Imports DevExpress.XtraGrid.Views.Base
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes"
    ''' <summary>
    ''' Sauvegarde de l'état des champs renseignés
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)
        ' The four RIB text boxes are joined in order with no separator, so a value saved here can
        ' be compared directly with the concatenation checked in TestValidationChamps.
        Dim stringRib As String
        stringRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' With blnCompte only slots 8 and 9 (account and RIB) are overwritten, so donnees must
        ' already hold ten entries from an earlier full save.
        If blnCompte Then
            donnees(8) = cbosCompte.Text
            donnees(9) = stringRib
        Else
            ' An upper bound of 9 gives ten slots, 0 to 9, in the same order as the fields read
            ' below.
            Dim temp(9) As String
            temp(0) = cbosCodeBenef.Text
            temp(1) = txtRaisonSociale.Text
            temp(2) = txtAdresse1.Text
            temp(3) = txtAdresse2.Text
            temp(4) = txtnumCodePostal.Text
            temp(5) = txtVille.Text
            temp(6) = txtnumTelephone.Text
            temp(7) = txtMail.Text
            temp(8) = cbosCompte.Text
            temp(9) = stringRib

            ' The whole array reference is replaced, so any earlier snapshot held in donnees is
            ' discarded rather than merged.
            donnees = temp
        End If
    End Sub

    ''' <summary>
    ''' Permet d'afficher ou non les autres groupes qui sont relatifs à un compte
    ''' </summary>
    ''' <param name="intAffichageGroupes"></param>
    ''' <remarks></remarks>
    Private Sub Afficher(ByVal intAffichageGroupes As Integer)
        Dim facteurRedimensionnement As Double

        ' The scale factor tracks how far gbxBenef has grown from its reference height, e.g. 250 /
        ' 200 = 1.25, so a stored form height of 600 becomes 750.
        facteurRedimensionnement = gbxBenef.Size.Height / intHauteurGbxReference

        Select Case intAffichageGroupes

            Case AUTRES_GROUPES_DETAILLE
                ' The detailed layout uses the full scaled heights, leaving room for the visible
                ' other-groups panel.
                Me.Height = intHauteurFormLocale * facteurRedimensionnement
                gbxCompte.Height = intHauteurGbxGroupLocale * facteurRedimensionnement

                btnMontrerDetail.Visible = True
                btnMontrerDetail.Text = TurboDLL.General.Traduire("Masquer")
                pnlAutresGroupes.Visible = True

                lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"

            Case AUTRES_GROUPES_REDUIT
                ' The reduced layout subtracts the panel height from both scaled heights, because
                ' the panel is hidden but the group count label stays.
                Me.Height = (intHauteurFormLocale * facteurRedimensionnement) - pnlAutresGroupes.Height
                gbxCompte.Height = (intHauteurGbxGroupLocale * facteurRedimensionnement) - pnlAutresGroupes.Height

                btnMontrerDetail.Visible = True
                btnMontrerDetail.Text = TurboDLL.General.Traduire("Afficher")
                pnlAutresGroupes.Visible = False

                lblAutresGroupes.Text = objTableGroupesCompteSelectionne.Rows.Count & " " & TurboDLL.General.Traduire("groupe(s) associé(s) au compte") & " :"

            ' With no group, the toggle button is hidden as well, so the user cannot expand an
            ' empty panel.
            Case AUCUN_AUTRE_GROUPE
                Me.Height = (intHauteurFormLocale * facteurRedimensionnement) - pnlAutresGroupes.Height
                gbxCompte.Height = (intHauteurGbxGroupLocale * facteurRedimensionnement) - pnlAutresGroupes.Height

                btnMontrerDetail.Visible = False
                pnlAutresGroupes.Visible = False

                lblAutresGroupes.Text = TurboDLL.General.Traduire("Aucun groupe associé au compte")
        End Select

        ' When the resized form fits the primary screen's working area, auto-scroll is switched
        ' off and 20 pixels are taken off the width, but only if auto-scroll was on, so repeated
        ' calls do not keep shrinking the form. Otherwise the form is passed to
        ' GeneralAfficherForm.
        If Screen.PrimaryScreen.WorkingArea.Height > Me.Height Then
            If Me.AutoScroll = True Then
                Me.AutoScroll = False
                Me.Width = Me.Width - 20
            End If
        Else
            GeneralAfficherForm(Me)
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as the single edited group row differs from the snapshot taken in
    ''' PreremplirDataGridGroupe, and False otherwise. Both tables must hold a row at index 0.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean
        Dim i As Integer = 0
        Dim strValeur1 As String = ""
        Dim strValeur2 As String = ""

        ' La colonne beneficiaire automatique doit toujours etre testée
        If Not Object.Equals(objTableCopieGroupe.Rows(0)("BENEF_AUTO"), DataTableGroupe.Rows(0)("BENEF_AUTO")) Then Return True

        ' Only the first four columns, by position, are compared beyond BENEF_AUTO, and each value
        ' is turned into a string first.
        For i = 0 To 3
            ' valeur initiale

            If objTableCopieGroupe.Rows(0)(i) Is DBNull.Value Then
                ' DBNull is read as an empty string, so a null cell and an empty text count as
                ' equal.
                strValeur1 = ""
            Else
                Select Case i
                    Case 1
                        ' Column 1 goes through CDbl before becoming a string, so numeric forms of
                        ' the same amount match, e.g. a Decimal 10.50 and a Double 10.5 both give
                        ' "10.5".
                        strValeur1 = CDbl(objTableCopieGroupe.Rows(0)(i))
                    Case Else
                        strValeur1 = objTableCopieGroupe.Rows(0)(i)
                End Select
            End If

            ' valeur actuelle
            If DataTableGroupe.Rows(0)(i) Is DBNull.Value Then
                strValeur2 = ""
            Else
                Select Case i
                    Case 1
                        strValeur2 = CDbl(DataTableGroupe.Rows(0)(i))
                    Case Else
                        strValeur2 = DataTableGroupe.Rows(0)(i)
                End Select
            End If

            ' The first difference ends the loop, so later columns are not examined.
            If strValeur1 <> strValeur2 Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Teste la validité des champs renseignés
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestValidationChamps() As Integer


        ' The code and company name are only required when no existing beneficiary is loaded
        ' (intIdBenef = -1). For a loaded one, those fields are not checked.
        If intIdBenef = -1 Then
            If cbosCodeBenef.Text = "" Then
                cbosCodeBenef.Focus()
                ' Each failed check gives focus to the field concerned and returns its message
                ' code. Checks run in order, so only the first failure is reported, and 0 means
                ' every check passed.
                Return 5301
            End If

            If txtRaisonSociale.Text = "" Then
                txtRaisonSociale.Focus()
                Return 5303
            End If
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If

        Dim stringResultat As String
        Dim stringRIBConcat As String

        stringRIBConcat = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' The four RIB parts joined must be exactly 23 characters long before the key check is
        ' attempted. A shorter or longer value gets a different code from a failing key.
        If stringRIBConcat.Length <> 23 Then
            txtnumRib1.Focus()
            Return 5305
        Else
            stringResultat = TurboDLL.General.GeneralControlerRib(stringRIBConcat)
            ' GeneralControlerRib returns a string, and the RIB is accepted only when that string
            ' equals "97".
            If stringResultat <> "97" Then
                txtnumRib1.Focus()
                Return 5601
            End If
        End If

        ' Whether an empty mail passes depends on GeneralControlerEMail. This method applies no
        ' emptiness rule of its own to the mail.
        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Vide les champs du formulaire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' A full clear also releases the database elements held for the current user and forgets
        ' the beneficiary id, so the next save inserts instead of updating.
        If blnViderCombo Then
            TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)

            intIdBenef = -1

            ' The selection is reset with blnActiverEventCboSelectChanged lowered, and the flag is
            ' raised again afterwards. ResetText then clears any text typed in the combo that is
            ' not an item.
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True

            cbosCodeBenef.ResetText()
        End If

        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtnumCodePostal.Text = ""
        ' The stored initial postcode is kept in step with the now empty box, so both postcode
        ' values agree after the clear.
        strCodePostalInitial = txtnumCodePostal.Text
        txtVille.Text = ""
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False
        txtnumTelephone.Text = ""
        txtMail.Text = ""
        ' ViderChampsCompte also queries the database and rebuilds both grids and the layout, so a
        ' full clear is not purely local.
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        ' The account list is unbound only after ViderChampsCompte has reset its selection, again
        ' with the event flag lowered.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True


        lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
        Me.Text = TurboDLL.General.Traduire("Ajout d'un bénéficiaire au groupe")
    End Sub

    ''' <summary>
    ''' Vide les champs compte du formualaire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)
        ' The account id is reset first, because RecupererReperesCompteSelectionne below builds
        ' its query from intIdCompte.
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

        ' The order here is required: the other-groups grid reads
        ' objTableGroupesCompteSelectionne, which must be refreshed first. The group grid is then
        ' reset to a blank row for strGroupe.
        RecupererReperesCompteSelectionne()
        PreremplirDataGridAutresGroupes()
        PreremplirDataGridGroupe()

        blnMajRIB = True
    End Sub

    ''' <summary>
    ''' Permet de récupérer les repères du compte sélectionné
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RecupererReperesCompteSelectionne() As Boolean
        ' Loads every group entry, with its amount and transfer schedule, for the current pair of
        ' intIdBenef and intIdCompte, sorted by group name. Both ids are integers written straight
        ' into the SQL text.
        Dim stringRequete As String

        stringRequete = "SELECT REPERE_BENEFICIAIRE.BENEF_REPERE, " & _
                        "REPERE_BENEFICIAIRE.BENEF_MONTANT, " & _
                        "REPERE_BENEFICIAIRE.BENEF_LIBELLE, " & _
                        "REPERE_BENEFICIAIRE.BENEF_REF,  " & _
                        "REPERE_BENEFICIAIRE.BENEF_PERIODICITE, " & _
                        "REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR, " & _
                        "REPERE_BENEFICIAIRE.BENEF_NB_VIR, " & _
                        "REPERE_BENEFICIAIRE.BENEF_FIN_VIR, " & _
                        "REPERE_BENEFICIAIRE.BENEF_TOP_DATE, " & _
                        "REPERE_BENEFICIAIRE.BENEF_AUTO  " & _
                        "FROM REPERE_BENEFICIAIRE  " & _
                        "WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " AND " & _
                        "REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & _
                        " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        objTableGroupesCompteSelectionne = Nothing

        objTableGroupesCompteSelectionne = TurboDLL.BaseDeDonnees.RecupererDonneesBase _
        (stringRequete, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD)

        ' False only when the retrieval returns Nothing. An empty table still returns True.
        If objTableGroupesCompteSelectionne Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Remplie les champs et combo avec les informations relatives au bénéficiaire sélectionné
    ''' </summary>
    ''' <param name="idBeneficiaire"></param>
    ''' <param name="idCompte"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer, Optional ByVal idCompte As Integer = -1) As Integer

        ' Returns 0 when no data came back or an account id was given, 1 when a single account was
        ' selected automatically, and 2 when the account fields were cleared. Alongside the return
        ' value, it sets intIdBenef, the text fields, the account combo and the group grids.
        Dim intResultat As Integer = 0

        If VirementsRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire) Then

            If objTableBeneficiaire.Rows.Count = 0 Then
                '   - Affichage du Message d'Erreur (Message: Aucune donnée trouvé pour le bénéficiaire sélectionné)
                AlerteAfficherMessage(MessageCode.CodeMessage.RECHERCHE_AUCUN_RESULTAT)

                ' When the beneficiary has no row, the elements held for the user are released and
                ' the id goes back to -1, matching the state left by ViderChampsCompte.
                TurboDLL.BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur)

                intIdBenef = -1

                Return 0
            Else

                'On garde en cache l'id du bénéficiaire
                intIdBenef = idBeneficiaire

                ' The title is set back to add mode here. RemplirChampsCompte switches it to
                ' modify mode if the account already belongs to the current group.
                Me.Text = TurboDLL.General.Traduire("Ajout d'un bénéficiaire au groupe")

                Dim objLigneBenef As DataRow = objTableBeneficiaire.Rows(0)

                'Mise à jour des champs principaux
                If Not objLigneBenef("BENEF_RS") Is DBNull.Value Then
                    txtRaisonSociale.Text = objLigneBenef("BENEF_RS")
                End If

                cboVilles.DataSource = Nothing
                cboVilles.Visible = False

                If Not objLigneBenef("BENEF_AD1") Is DBNull.Value Then
                    txtAdresse1.Text = objLigneBenef("BENEF_AD1")
                End If

                If Not objLigneBenef("BENEF_AD2") Is DBNull.Value Then
                    txtAdresse2.Text = objLigneBenef("BENEF_AD2")
                End If

                If Not objLigneBenef("BENEF_CP") Is DBNull.Value Then
                    txtnumCodePostal.Text = objLigneBenef("BENEF_CP")
                End If

                If Not objLigneBenef("BENEF_VILLE") Is DBNull.Value Then
                    txtVille.Text = objLigneBenef("BENEF_VILLE")
                End If

                If Not objLigneBenef("BENEF_TEL") Is DBNull.Value Then
                    txtnumTelephone.Text = objLigneBenef("BENEF_TEL")
                End If

                If Not objLigneBenef("BENEF_MAIL") Is DBNull.Value Then
                    txtMail.Text = objLigneBenef("BENEF_MAIL")
                End If
                ' The initial postcode is recorded after loading, so it holds the database value,
                ' or the previous box content when the column is null.
                strCodePostalInitial = txtnumCodePostal.Text


                ' Fills cbosCompte from the same table. Later lines use a combo index as a row
                ' index into objTableBeneficiaire, which relies on the two sharing the same order.
                VirementsRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged)

                If idCompte = -1 Then
                    ' A table of two rows whose first row has a DOB_CODE counts as a single
                    ' account, which matches the label logic below, where one combo item is not
                    ' counted as an account. That account is then selected and loaded without
                    ' going through the combo event.
                    If objTableBeneficiaire.Rows.Count = 2 And Not objTableBeneficiaire.Rows(0)("DOB_CODE") Is DBNull.Value Then
                        blnActiverEventCboSelectChanged = False
                        cbosCompte.SelectedIndex = 0
                        RemplirChampsCompte(0)
                        blnActiverEventCboSelectChanged = True

                        intResultat = 1
                    Else
                        ViderChampsCompte()

                        intResultat = 2
                    End If
                Else
                    blnActiverEventCboSelectChanged = False
                    ' With an explicit account, the combo is positioned by value and its resulting
                    ' index picks the row. The information message is suppressed by passing False.
                    cbosCompte.SelectedValue = idCompte
                    RemplirChampsCompte(cbosCompte.SelectedIndex, False)
                    blnActiverEventCboSelectChanged = True
                End If

                ' Account count is the item count minus one, e.g. 3 items give "(2 comptes)", 2
                ' items the singular label, and 1 or 0 the plain title.
                If cbosCompte.Items.Count - 1 = 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés (1 compte)")
                ElseIf cbosCompte.Items.Count - 1 > 1 Then
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & TurboDLL.General.Traduire("comptes") & ")"
                Else
                    lbcCompte.Text = TurboDLL.General.Traduire("Comptes bancaires associés")
                End If
            End If
        End If

        Return intResultat
    End Function

    ''' <summary>
    ''' Permet de remplir les champs du compte en cours de sélection
    ''' </summary>
    ''' <param name="intIndex"></param>
    ''' <remarks></remarks>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, Optional ByVal blnAfficherMessage As Boolean = True)

        ' intIndex must be a valid row of objTableBeneficiaire. The default of -1 would not select
        ' a row.
        Dim objLigneBenef As DataRow = objTableBeneficiaire.Rows(intIndex)

        Try
            ' Converting a DBNull DOB_CODE to Integer throws, which is caught and shown as a
            ' no-result message, and the RIB fields are then left as they were.
            intIdCompte = objLigneBenef("DOB_CODE")
        Catch ex As Exception
            'Message d'erreur
            AlerteAfficherMessage(MessageCode.CodeMessage.RECHERCHE_AUCUN_RESULTAT)

            Exit Sub
        End Try

        If RecupererReperesCompteSelectionne() Then
            ' Apostrophes in strGroupe are doubled for the DataTable.Select filter, e.g. L'EST
            ' becomes 'L''EST'. A match means this account is already in the current group, so the
            ' form switches to modification mode and loads that row.
            Dim reqFiltre As String = "BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'"
            Dim rowsFind() As DataRow = objTableGroupesCompteSelectionne.Select(reqFiltre)
            If rowsFind.Length <> 0 Then
                If blnAfficherMessage Then
                    AlerteAfficherMessage(MessageCode.CodeMessage.INFORMATION_MODIFICATION_REPERE)
                End If

                Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire du groupe")
                PreremplirDataGridGroupe(rowsFind(0))
            Else
                ' When the account is not yet in the group, a blank row for strGroupe is prepared
                ' instead.
                PreremplirDataGridGroupe()
            End If

            PreremplirDataGridAutresGroupes()
        End If

        ' Each RIB part is written only when the column is not null. A null part keeps whatever
        ' the box held before.
        If Not objLigneBenef("DOB_CB") Is DBNull.Value Then
            txtnumRib1.Text = objLigneBenef("DOB_CB")
        End If

        If Not objLigneBenef("DOB_CG") Is DBNull.Value Then
            txtnumRib2.Text = objLigneBenef("DOB_CG")
        End If

        If Not objLigneBenef("DOB_COMPTE") Is DBNull.Value Then
            txtRib3.Text = objLigneBenef("DOB_COMPTE")
        End If

        If Not objLigneBenef("DOB_CLERIB") Is DBNull.Value Then
            txtnumRib4.Text = objLigneBenef("DOB_CLERIB")
        End If

        blnMajRIB = True
    End Sub

    ''' <summary>
    ''' Rebuilds DataTableGroupe as exactly one row, copied from Ligne or blank for strGroupe, and
    ''' snapshots it into objTableCopieGroupe as the baseline for TestModificationChampsGroupes.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe(Optional ByVal Ligne As DataRow = Nothing)
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        Dim tempTable As New DataTable()
        Dim newRow As DataRow = DataTableGroupe.NewRow()

        If Not Ligne Is Nothing Then
            newRow("BENEF_REPERE") = Ligne("BENEF_REPERE")
            newRow("BENEF_MONTANT") = Ligne("BENEF_MONTANT")
            newRow("BENEF_LIBELLE") = Ligne("BENEF_LIBELLE")
            newRow("BENEF_REF") = Ligne("BENEF_REF")

            ' Schedule fields are copied only for automatic entries, with dates converted through
            ' CDate and null end or top dates kept as DBNull.
            If CBool(Ligne("BENEF_AUTO")) Then
                newRow("BENEF_PERIODICITE") = Ligne("BENEF_PERIODICITE")
                newRow("BENEF_PREMIER_VIR") = CDate(Ligne("BENEF_PREMIER_VIR"))
                newRow("BENEF_NB_VIR") = Ligne("BENEF_NB_VIR")

                If Ligne("BENEF_FIN_VIR") Is DBNull.Value Then
                    newRow("BENEF_FIN_VIR") = DBNull.Value
                Else
                    newRow("BENEF_FIN_VIR") = CDate(Ligne("BENEF_FIN_VIR"))
                End If

                If Ligne("BENEF_TOP_DATE") Is DBNull.Value Then
                    newRow("BENEF_TOP_DATE") = DBNull.Value
                Else
                    newRow("BENEF_TOP_DATE") = CDate(Ligne("BENEF_TOP_DATE"))
                End If

                newRow("BENEF_AUTO") = True
            Else
                ' A non-automatic entry gets neutral schedule defaults (periodicity and count of
                ' zero, first transfer today), whatever the stored row held.
                newRow("BENEF_PERIODICITE") = "0"
                newRow("BENEF_PREMIER_VIR") = Date.Today
                newRow("BENEF_NB_VIR") = "0"
                newRow("BENEF_FIN_VIR") = DBNull.Value
                newRow("BENEF_TOP_DATE") = DBNull.Value
                newRow("BENEF_AUTO") = False
            End If
        Else
            newRow("BENEF_REPERE") = strGroupe
            newRow("BENEF_MONTANT") = 0
            newRow("BENEF_LIBELLE") = ""
            newRow("BENEF_REF") = ""
            newRow("BENEF_PERIODICITE") = 0
            newRow("BENEF_PREMIER_VIR") = Date.Today
            newRow("BENEF_NB_VIR") = "0"
            newRow("BENEF_FIN_VIR") = DBNull.Value
            newRow("BENEF_TOP_DATE") = DBNull.Value
            newRow("BENEF_AUTO") = False
        End If

        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Rows.Add(newRow)
        DataTableGroupe.EndLoadData()

        ' The copy is taken after the row is added, so the snapshot and the grid start identical
        ' and any later difference comes from user edits.
        objTableCopieGroupe = DataTableGroupe.Copy()

        SelectionnerLigneOuCellule(0)
    End Sub

    ''' <summary>
    ''' Moves the grid focus to the given row handle, and also selects a cell when a column name is
    ''' given. Nothing happens while the grid reports no selected rows.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, Optional ByVal strNomColumnPP As String = "")
        'On sélectionne la ligne ou la cellule 
        If GridViewGroupe.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        GridViewGroupe.FocusedRowHandle = intRowHandleGVPP
        If strNomColumnPP <> "" Then
            'on sélectionne la cellule s'il y a lieu
            GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns(strNomColumnPP))
        End If
    End Sub

    ''' <summary>
    ''' Copies repère, amount and automatic flag of every group of the selected account into the
    ''' Autre-prefixed columns, then picks the layout. No row is filtered out, so the group being
    ''' edited also appears when the account already belongs to it.
    ''' </summary>
    Private Sub PreremplirDataGridAutresGroupes()
        Dim objTemp As New DataTable()
        Dim newRow As DataRow

        If objTableGroupesCompteSelectionne.Rows.Count <> 0 Then
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            For Each objLigne As DataRow In objTableGroupesCompteSelectionne.Rows
                newRow = DataTableAutreGroupe.NewRow()

                newRow("AutreBENEF_REPERE") = objLigne("BENEF_REPERE")
                newRow("AutreBENEF_MONTANT") = objLigne("BENEF_MONTANT")
                newRow("AutreBENEF_AUTO") = objLigne("BENEF_AUTO")

                DataTableAutreGroupe.Rows.Add(newRow)
            Next

            DataTableAutreGroupe.EndLoadData()
        Else
            DataTableAutreGroupe.Clear()
        End If

        If DataTableAutreGroupe.Rows.Count = 0 Then
            ' With rows present the panel always starts collapsed (AUTRES_GROUPES_REDUIT). The
            ' detailed layout is not chosen here.
            Afficher(AUCUN_AUTRE_GROUPE)
        Else
            Afficher(AUTRES_GROUPES_REDUIT)
        End If
    End Sub

    ''' <summary>
    ''' Inserts the beneficiary, reads back its new id into intIdBenef, then creates the company
    ''' link. Returns False at the first step that fails.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        Dim stringRequete As String

        Dim stringMail = "NULL"
        ' An empty mail is stored as SQL NULL rather than an empty string. Other text fields are
        ' always quoted, with apostrophes doubled.
        If txtMail.Text <> "" Then stringMail = "'" & Replace(txtMail.Text, "'", "''") & "'"

        stringRequete = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, " & _
                        "BENEF_AD2, BENEF_CP, BENEF_VILLE, BENEF_TEL, BENEF_MAIL ) VALUES ( '" & _
                        Replace(cbosCodeBenef.Text, "'", "''") & "', '" & Replace(txtRaisonSociale.Text, "'", "''") & "', '" & Replace(txtAdresse1.Text, "'", "''") & "', '" & _
                        Replace(txtAdresse2.Text, "'", "''") & "', '" & Replace(txtnumCodePostal.Text, "'", "''") & "', '" & Replace(txtVille.Text, "'", "''") & "', '" & _
                        Replace(txtnumTelephone.Text, "'", "''") & "', " & stringMail & ");"

        ' Appel à la méthode d'exécution de requète
        If TurboDLL.BaseDeDonnees.ExecuterRequete(stringRequete, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD) = False Then
            Return False
        End If

        ' Récupération de l'id du bénéficiaire ajouté
        Dim reqObtentionBeneficiaireAjout As String = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "' ORDER BY ID_BENEF DESC;"

        objTableTemp = Nothing
        objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase _
             (reqObtentionBeneficiaireAjout, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD)

        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        ' Obtention de intIdBenef
        intIdBenef = objTableTemp.Rows(0)("ID_BENEF")

        ' La création d'une ligne dans la table de lien SOCIETE_BENEFICIAIRE est réalisée ici
        If Not AjouterSocieteBenef() Then Return False

        Return True
    End Function

    Private Function AjouterSocieteBenef() As Boolean
        Dim stringRequete As String

        stringRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( '"
        ' Both the company code and intIdBenef are written as quoted literals, so this must run
        ' after intIdBenef has been set by AjouterBeneficiaire.
        stringRequete &= gintSocieteSelectionne & "', '" & intIdBenef & "');"

        ' Appel à la méthode d'exécution de requète
        If TurboDLL.BaseDeDonnees.ExecuterRequete(stringRequete, TurboDLL.AccesModules.ListeModule.ModuleVirement.BDD) = False Then
            Return False
        End If

        Return True
    End Function
#End Region

End Class
