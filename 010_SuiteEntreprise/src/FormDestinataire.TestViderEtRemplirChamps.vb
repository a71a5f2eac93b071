' Manages the recipient form: it validates and loads a recipient and one of its bank accounts,
' resizes the form between two layouts, and reloads the account's group rows into the grid's
' DataTableDest. RemplirChampsDest fills the recipient fields and the account combo, then either
' RemplirChampsCompte or ViderChampsCompte sets intIdCompte before PreremplirDataGridGroupe
' queries the groups for intIdDest and intIdCompte. PreremplirDataGridGroupe keeps the raw query
' result in objDataTableDesGroupesDuCompteSelectionne so that TestModificationChampsGroupes can
' later compare it, row by row, with the edited grid table. The flag
' blnActiverEventCboSelectChanged is switched off around programmatic combo changes so that their
' selection handlers do not reload data. Validation functions return 0 when the input passes, or
' the message code of the first check that fails after focusing the control concerned.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports ComponentFactory.Krypton.Navigator
Imports ControlUtil
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL

Partial Public Class FormDestinataire
    Inherits XtraForm

#Region "Fonctions"

#Region "Sauvegarde des données"
    ''' <summary>
    ''' Copies the current field values into donnees. With blnCompte only indices 8 and 9 (account
    ''' text and RIB) are overwritten, so the recipient values from the previous snapshot are kept;
    ''' otherwise a new array replaces donnees entirely.
    ''' </summary>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)
        Dim strRIB As String = ""

        ' The RIB is the four boxes joined in order; empty boxes add nothing, so four empty boxes
        ' give an empty string.
        strRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        'Destinataire
        If blnCompte Then
            donnees(8) = cbosCompte.Text
            donnees(9) = strRIB
        Else
            ' Dim destDonnees(9) gives ten elements, indices 0 to 9, the same layout that the
            ' blnCompte branch writes into at 8 and 9.
            Dim destDonnees(9) As String 'En principe en n'a pas besoin de le redimensionner car on ne fait que changer les valeurs des éléments du tableau, et pas leur nombre.
            destDonnees(0) = cbosCodeDest.Text
            destDonnees(1) = txtRaisonSociale.Text
            destDonnees(2) = txtAdresse1.Text
            destDonnees(3) = txtAdresse2.Text
            destDonnees(4) = txtnumCodePostal.Text
            destDonnees(5) = txtVille.Text
            destDonnees(6) = txtnumTelephone.Text
            destDonnees(7) = txtMail.Text
            destDonnees(8) = cbosCompte.Text
            destDonnees(9) = strRIB
            ' The reference is replaced rather than the old array being filled, so any earlier
            ' array obtained from donnees keeps its values.
            donnees = destDonnees
        End If
    End Sub
#End Region

#Region "Affichage du formulaire en mode classique ou réduit, ou remettre en mode classique"
    ''' <summary>
    ''' Switches between the DETAILLE and DEFAUT layouts only when the mode changes. Heights are
    ''' scaled by the ratio of the current gbxDest height to intHauteurGbxReference, e.g. a group
    ''' box of 150 against a reference of 100 gives 1.5, so a base form height of 400 becomes 600 in
    ''' DETAILLE.
    ''' </summary>
    Private Sub Afficher(ByVal intMode As Integer)
        If intEtatAffichage <> intMode Then
            intEtatAffichage = intMode

            ' Holds a ratio, so it is a Double despite its int prefix.
            Dim intDifHeight As Double
            intDifHeight = gbxDest.Size.Height / intHauteurGbxReference
            Select Case intMode
                Case DETAILLE
                    'Formulaire
                    Me.Height = CInt(intHauteurFormLocale * intDifHeight)
                    PanelControl1.Height = CInt(intHauteurPanelControl1 * intDifHeight)
                    btnMontrerDetail.Visible = False
                    btnMontrerDetail.TabStop = False
                    btnMasquerDetail.Visible = True
                    btnMasquerDetail.TabStop = True
                    gbxGroupes.Visible = True
                    PanelSeparComptesGroupes.Visible = True
                Case DEFAUT
                    ' DEFAUT subtracts the group box and separator heights as currently measured,
                    ' after scaling, e.g. 600 - 120 - 10 = 470.
                    Me.Height = CInt(intHauteurFormLocale * intDifHeight - gbxGroupes.Height - PanelSeparComptesGroupes.Height)
                    PanelControl1.Height = CInt(intHauteurPanelControl1 * intDifHeight - gbxGroupes.Height - PanelSeparComptesGroupes.Height)
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.TabStop = True
                    btnMasquerDetail.Visible = False
                    btnMasquerDetail.TabStop = False
                    gbxGroupes.Visible = False
                    PanelSeparComptesGroupes.Visible = False
            End Select
        End If

        ' Runs even when the mode was already current.
        GeneralAfficherForm(Me) 'Pour se rassurer que le formulaire sera visible
    End Sub
#End Region

#Region " Test de Modification des champs dans le data grid des groupes "
    ''' <summary>
    ''' Returns True at the first difference between the database copy and the grid table, False
    ''' when none is found. Rows are matched by position, which holds because
    ''' PreremplirDataGridGroupe adds grid rows in the order of the query. Indices follow the SELECT
    ''' column order: 0 DEST_REPERE, 1 DEST_MONTANT, 2 DEST_LIBELLE, 3 DEST_REF, 4 to 8 the schedule
    ''' columns, 9 DEST_AUTO.
    ''' </summary>
    Private Function TestModificationChampsGroupes() As Boolean

        Dim cpt As Integer
        cpt = 0
        Dim i As Integer
        i = 0
        Dim strTmp1 As String = ""
        Dim strTmp2 As String = ""

        ' A row added or removed in the grid counts as a change without comparing any values.
        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> DataTableDest.Rows.Count Then
            Return True
        End If

        For Each objLigneDevTab As DataRow In DataTableDest.Rows

            ' Switching a row between automatic and manual is detected through the text form of
            ' DEST_AUTO.
            If objDataTableDesGroupesDuCompteSelectionne.Rows(i)(9).ToString <> objLigneDevTab("DEST_AUTO").ToString Then
                Return True
            Else
                'Parcours des colonnes :
                For cpt = 0 To 3

                    '******Récupération du montant dans les deux datatables (car lors de sauvegarde automatique des modifications détectées)
                    If objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt) Is System.DBNull.Value Then
                        strTmp1 = ""
                    Else
                        Select Case cpt
                            Case 1 ' si c'est le montant
                                ' The amount is converted to Double and back to text on both sides
                                ' so that formatting differences do not count as changes.
                                strTmp1 = CDbl(objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt))
                            Case Else
                                strTmp1 = objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt)
                        End Select

                    End If

                    If DataTableDest.Rows(i)(cpt) Is System.DBNull.Value Then
                        strTmp2 = ""
                    Else
                        Select Case cpt
                            Case 1 ' si c'est le montant
                                ' The grid value may have been typed with a dot, so the dot is
                                ' replaced by the user's decimal separator before CDbl. For
                                ' example, "12.5" with a comma separator becomes "12,5", then
                                ' 12.5, and compares equal to a stored 12.5.
                                strTmp2 = CDbl(Replace(DataTableDest.Rows(i)(cpt), ".", gstrSymboleSepDecimales))
                            Case Else
                                strTmp2 = CStr(DataTableDest.Rows(i)(cpt))
                        End Select
                    End If

                    '****Fin récupération de montant

                    If strTmp1 <> strTmp2 Then
                        Return True
                    End If

                Next

                'si la ligne est à Prélevement automatique
                If CStr(objDataTableDesGroupesDuCompteSelectionne.Rows(i)(9)) = CStr(True) Then
                    For cpt = 4 To 8
                        If objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt) Is System.DBNull.Value Then
                            strTmp1 = ""
                        Else
                            Select Case cpt
                                Case 6
                                    ' A stored count of "0" is treated as empty, matching
                                    ' PreremplirDataGridGroupe, which writes "" for a null or zero
                                    ' DEST_NB_AVP.
                                    If CStr(objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt)) = "0" Then
                                        strTmp1 = ""
                                    Else
                                        strTmp1 = objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt)
                                    End If
                                Case Else
                                    strTmp1 = CStr(objDataTableDesGroupesDuCompteSelectionne.Rows(i)(cpt))
                            End Select
                        End If

                        If DataTableDest.Rows(i)(cpt) Is System.DBNull.Value Then
                            strTmp2 = ""
                        Else
                            Select Case cpt
                                Case 1 ' si c'est le montant
                                    strTmp2 = CDbl(DataTableDest.Rows(i)(cpt))
                                Case Else
                                    strTmp2 = CStr(DataTableDest.Rows(i)(cpt))
                            End Select
                        End If

                        If strTmp1 <> strTmp2 Then
                            Return True
                        End If

                    Next

                End If

                ' The position advances only after a row has matched completely, since every
                ' mismatch returns straight away.
                i = i + 1

            End If

        Next

        'Pas de modif détectée
        Return False


    End Function
#End Region

#Region " TestPrelevementAutoValide "
    ''' <summary>
    ''' Validates one grid row and returns 0 or the code of the first failed check. DEST_REPERE is
    ''' required for every row. Periodicity, count and end date are checked only for automatic rows,
    ''' in that order. A failure switches to DETAILLE so that the group part is visible.
    ''' </summary>
    Private Function TestSaisieGroupes(ByVal Ligne As DataRow) As Integer

        'VALIDATION DE LA SAISIE POUR LE PRELEVEMENT AUTO (ET SemiAuto)

        Dim intReturn As Integer = 0

        'Test sur valeur Périodicite

        '*****Test saisie de la référence propre à chaque ligne
        If Ligne("DEST_REPERE").ToString = "" Then
            'Afficher le formulaire en mode classique comme ça on verra le groupe !
            Afficher(DETAILLE)
            ' GetRowHandle maps the row's DataTable index to the grid's row handle, which can
            ' differ from the index when the view is sorted or filtered.
            Dim intRowHandle As Integer = GridViewDest.GetRowHandle(DataTableDest.Rows.IndexOf(Ligne))
            'Selectionner la ligne et positionner le focus sur la cellule "Référence Perso d'un prelevement"
            SelectionnerLigneOuCellule(intRowHandle, "")
            intReturn = 5314
            Return intReturn

        End If


        'Si c'est un prelev Auto, téster périodicité, Nb d'avis prelevés
        If DirectCast(Ligne("DEST_AUTO"), Boolean) Then
            ' ToString of a DBNull gives "", so a null periodicity fails the same way as zero.
            If Ligne("DEST_PERIODICITE").ToString = "0" OrElse Ligne("DEST_PERIODICITE").ToString = "" Then

                Afficher(DETAILLE)
                txtnumPeriodicite.Focus()
                intReturn = 5315

                Return intReturn

            ElseIf Ligne("DEST_NB_AVP").ToString = "0" Then

                Afficher(DETAILLE)
                txtnumNbPrel.Focus()
                intReturn = 5316

                Return intReturn

            ElseIf Not Ligne("DEST_FIN_AVP") Is System.DBNull.Value Then
                If Ligne("DEST_FIN_AVP").ToString <> "" Then
                    Dim DteFin As Date = CDate(Ligne("DEST_FIN_AVP"))
                    Dim DteDebut As Date = CDate(Ligne("DEST_PREMIER_AVP"))
                    ' DateDiff with DateInterval.Month counts calendar-month boundaries. An end
                    ' date earlier in the same month as the start gives 0 and passes; only an end
                    ' in an earlier month gives a negative value and fails.
                    If DateDiff(DateInterval.Month, DteDebut, DteFin) < 0 Then
                        Afficher(DETAILLE)
                        dtpDernierPrel.Focus()
                        intReturn = 8105
                        Return intReturn
                    End If
                End If

            End If
        End If
        Return intReturn


    End Function
#End Region

#Region " Test de validation des champs "

    ''' <summary>
    ''' Checks run in a fixed order (recipient code, company name, account, RIB length, RIB key,
    ''' e-mail) and the first failure focuses its control and returns its code; 0 means every check
    ''' passed.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        'Validation des champs par l'utilisateur avant insertion ou modif en base de données

        'Test saisie d'un destinataire
        If cbosCodeDest.Text = "" Then
            cbosCodeDest.Focus()
            Return 5302
        End If
        If txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        End If

        Dim strRIB As String = ""
        Dim strCleRIB As String

        strRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        'TEST DU RIB
        'Test si le RIB et le compte idoine ont été saisis pour l'ajout d'un destinataire
        Dim intbtest As Integer
        ' An existing recipient (intIdDest <> -1) left with no account text and no RIB is accepted
        ' at once when the loaded table's first row carries a DOD_CODE, so the account and mail
        ' checks below are skipped.
        If intIdDest <> -1 AndAlso cbosCompte.Text = "" AndAlso strRIB = "" Then
            intbtest = 1
        Else
            intbtest = 0
        End If
        If intbtest = 1 And Not objTableDestinataire Is Nothing Then
            If Not objTableDestinataire.Rows.Count = 0 And Not objTableDestinataire.Rows(0)("DOD_CODE") Is System.DBNull.Value Then
                Return 0
            End If
        End If

        If cbosCompte.Text = "" Then
            cbosCompte.Focus()
            Return 5304
        End If
        ' The four RIB boxes together must hold exactly 23 characters before the key is checked.
        If strRIB.Length <> 23 Then
            txtnumRib1.Focus()
            Return 5305
        End If
        strCleRIB = GeneralControlerRib(strRIB)
        If strCleRIB <> "97" Then
            txtnumRib1.Focus()
            Return 5601
        End If
        ' The e-mail is checked last, so a RIB error is reported before a mail error.
        If Not GeneralControlerEMail(txtMail.Text) Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function
#End Region

#Region " ViderChamps "
    ''' <summary>
    ''' Puts the form back into the new-recipient state. With blnViderCombo the user's elements are
    ''' released, intIdDest becomes -1 and the recipient combo is cleared; without it the combo and
    ''' intIdDest are kept and only the fields are emptied.
    ''' </summary>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        'Liberation des éléments de la BDD
        If blnViderCombo Then
            ConnexionLiberrerElements(gintIdUtilisateur, True)

            intIdDest = -1
            'Vide toutes les zones de texte du formulaire de destinataires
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
        ' Keeps strCodePostalInitial equal to the now-empty postal code, so the reset is not seen
        ' as a postal code edit.
        strCodePostalInitial = txtnumCodePostal.Text
        txtVille.Text = ""
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False
        txtnumTelephone.Text = ""
        txtMail.Text = ""

        ' Also resets intIdCompte to -1 and, through PreremplirDataGridGroupe, reloads the group
        ' grid for the reset ids.
        ViderChampsCompte(True)
        blnActiverEventCboSelectChanged = False
        ' The account list is detached with events off for the same reason as the recipient combo.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        btnSupprimerDest.Enabled = False
        lbcCompte.Text = Traduire("Comptes bancaires associés")

        Me.Text = Traduire("Nouveau destinataire")

    End Sub
#End Region

#Region " ViderChampsCompte "
    ''' <summary>
    ''' Resets the account part. intIdCompte is set to -1 first because PreremplirDataGridGroupe
    ''' builds its query from it. With blnViderCombo the combo is cleared and btnAssocier disabled;
    ''' without it the combo text is kept and btnAssocier is enabled.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)

        intIdCompte = -1

        If blnViderCombo Then
            'Vide toutes les zones de texte et le Combo pour avoir un combo ds l'état initial
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocier.Enabled = False
        Else
            btnAssocier.Enabled = True
        End If
        txtnumRib1.Text = ""
        txtnumRib2.Text = ""
        txtRib3.Text = ""
        txtnumRib4.Text = ""

        'appel de la fonction permettant de prégénérer un enreg dans le data grid des groupes
        PreremplirDataGridGroupe()
        btnSupprimerCompte.Enabled = False

        blnMajRIB = True

    End Sub
#End Region


#Region " RemplirChampsDest  "
    ''' <summary>
    ''' Loads a recipient and returns 0 when the load fails or finds no row, 1 when the first
    ''' account was displayed, and 2 when the account part was cleared instead.
    ''' </summary>
    Private Function RemplirChampsDest(ByVal idDestinataire As Integer) As Integer

        Dim retour As Integer

        If PrelevementsRecupererDonneesDestinataire(idDestinataire, objTableDestinataire, False, "") Then

            ' A missing recipient shows alert 8104, releases the user's elements and leaves
            ' intIdDest at -1.
            If objTableDestinataire.Rows.Count = 0 Then
                Alerte1.AlerteAfficherMessage(8104, "", "", "")
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDest = -1
                Return 0
            End If
            intIdDest = idDestinataire

            Dim row As DataRow

            Dim Codepostal As String

            Me.Text = Traduire("Modification d'un destinataire")

            'Remplir les champs avec les infos sur le destinataire en cours

            row = objTableDestinataire.Rows(0)

            'Récupération de tous les champs
            If Not row("DEST_RS") Is System.DBNull.Value Then txtRaisonSociale.Text = CStr(row("DEST_RS"))
            If Not row("DEST_AD1") Is System.DBNull.Value Then txtAdresse1.Text = CStr(row("DEST_AD1"))
            If Not row("DEST_AD2") Is System.DBNull.Value Then txtAdresse2.Text = CStr(row("DEST_AD2"))
            If Not row("DEST_CP") Is System.DBNull.Value Then txtnumCodePostal.Text = CStr(row("DEST_CP"))

            'Afficher 'ville' correspondante
            Codepostal = txtnumCodePostal.Text
            ' GeneralRecupererVille fills the city list for the postal code. The stored city is
            ' then written to cboVilles only when that list is shown, and always to txtVille.
            GeneralRecupererVille(Codepostal, cboVilles, txtVille)
            If Not row("DEST_VILLE") Is System.DBNull.Value Then
                If cboVilles.Visible Then
                    cboVilles.Text = row("DEST_VILLE")
                End If
                txtVille.Text = CStr(row("DEST_VILLE"))
            End If

            If Not row("DEST_TEL") Is System.DBNull.Value Then txtnumTelephone.Text = CStr(row("DEST_TEL"))
            If Not row("DEST_MAIL") Is System.DBNull.Value Then txtMail.Text = CStr(row("DEST_MAIL"))

            'Codepostal
            strCodePostalInitial = txtnumCodePostal.Text

            '******AJOUT du 25092009 pour garder une correspondance avec les tables dans l'utilisation qui est faite dans cette version
            ' TEST SUR LE NOMBRE DE COMPTES ASSOCIÉS AU DEST

            PrelevementsRemplirComboCompte(objTableDestinataire, cbosCompte, blnActiverEventCboSelectChanged, False)

            ' Only a table of exactly two rows whose first row has a DOD_CODE loads an account;
            ' any other row count, or a null DOD_CODE, takes the Else branch and clears the
            ' account part.
            If objTableDestinataire.Rows.Count = 2 And objTableDestinataire.Rows(0)("DOD_CODE") IsNot System.DBNull.Value Then
                '1er COMPTE AFFICHÉ PAR DÉFAUT => Test si il y a deux enregs c'est ce qui veut dire qu'il y a deux comptes associés
                'Combo des titulaires
                blnActiverEventCboSelectChanged = False
                'Remplir les champs avec le premier compte associé !!!

                cbosCompte.SelectedIndex = 0
                ' Called while events are off, so setting SelectedIndex to 0 just above does not
                ' fill the account a second time through the handler.
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True

                retour = 1
            Else 'Si "0 comptes associés" et "idDest<>-1"

                ViderChampsCompte(True)
                retour = 2
            End If

            If intIdDest <> -1 Then
                btnSupprimerDest.Enabled = True
            Else
                btnSupprimerDest.Enabled = False
            End If

            ' The combo holds one item more than the accounts, so Items.Count - 1 is the account
            ' count; for example, 3 items give the label "(2 comptes)".
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = String.Concat(Traduire("Comptes bancaires associés"), " (", cbosCompte.Items.Count - 1, " ", Traduire("comptes"), ")")
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

        End If

        Return retour

    End Function
#End Region

#Region " RemplirChampsCompte "
    ''' <summary>
    ''' Fills the RIB boxes from the row at intIndex of objTableDestinataire. If DOD_CODE cannot be
    ''' converted (for example a null), alert 8104 is shown and nothing else changes. Null RIB parts
    ''' leave the previous box text in place.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)

        Dim rowPartCompte2 As DataRow
        rowPartCompte2 = objTableDestinataire.Rows(intIndex)

        Try
            intIdCompte = CInt(rowPartCompte2("DOD_CODE"))
        Catch exc As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        If Not (rowPartCompte2("DOD_CB") Is System.DBNull.Value) Then txtnumRib1.Text = rowPartCompte2("DOD_CB")
        If Not rowPartCompte2("DOD_CG") Is System.DBNull.Value Then txtnumRib2.Text = rowPartCompte2("DOD_CG")
        If Not rowPartCompte2("DOD_COMPTE") Is System.DBNull.Value Then txtRib3.Text = rowPartCompte2("DOD_COMPTE")
        If Not rowPartCompte2("DOD_CLERIB") Is System.DBNull.Value Then txtnumRib4.Text = rowPartCompte2("DOD_CLERIB")

        ' Comes after intIdCompte is set, so the reloaded groups belong to this account.
        PreremplirDataGridGroupe()

        btnAssocier.Enabled = True
        btnSupprimerCompte.Enabled = True

        blnMajRIB = True

    End Sub
#End Region

#Region " AfficherPanelGroupeVide "
    ''' <summary>
    ''' Shows the empty-group message and resets the automatic-debit inputs to defaults: both dates
    ''' today, periodicity 1, count 0, permanent duration. The characteristics panels and
    ''' dissociation are disabled.
    ''' </summary>
    Private Sub AfficherPanelGroupeVide()


        ' Anchoring left and right makes the message stretch with the grid's width.
        lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblGroupeVideDataGridGroupe.Show()

        btnDissocier.Enabled = False

        pnlCaracteristiques1.Enabled = False
        pnlCaracteristiques2.Enabled = False

        dtpPremierPrel.DateTime = Today
        dtpDernierPrel.DateTime = Today

        txtDernierPrel.ResetText()

        txtnumPeriodicite.Text = "1"
        txtnumNbPrel.Text = "0"

        radDureePrelPermanents.Checked = True

        gbxCaracteristiques.Text = Traduire("Caractéristiques Prél. auto")

    End Sub
#End Region


#Region " PreremplirDataGridGroupe "
    ''' <summary>
    ''' Empties DataTableDest, queries REPERE_DESTINATAIRE for the current intIdDest and intIdCompte
    ''' ordered by DEST_REPERE, and copies each result row into the grid table. The raw result stays
    ''' in objDataTableDesGroupesDuCompteSelectionne as the reference for
    ''' TestModificationChampsGroupes, so its column order must match the indices used there.
    ''' </summary>
    Private Sub PreremplirDataGridGroupe()

        ' BeginLoadData and EndLoadData suspend notifications and index upkeep while the table is
        ' emptied.
        DataTableDest.BeginLoadData()
        DataTableDest.Clear()
        DataTableDest.EndLoadData()

        Dim strSQLSelectFromDest As String
        Dim dtbPrevisionelTemp As DataTable
        Dim objTour As DataRow

        strSQLSelectFromDest = " SELECT REPERE_DESTINATAIRE.DEST_REPERE AS DEST_REPERE, " & _
                                " REPERE_DESTINATAIRE.DEST_MONTANT AS DEST_MONTANT, " & _
                                " REPERE_DESTINATAIRE.DEST_LIBELLE AS DEST_LIBELLE, " & _
                                " REPERE_DESTINATAIRE.DEST_REF AS DEST_REF, " & _
                                " REPERE_DESTINATAIRE.DEST_PERIODICITE AS DEST_PERIODICITE, " & _
                                " REPERE_DESTINATAIRE.DEST_PREMIER_AVP AS DEST_PREMIER_AVP, " & _
                                " REPERE_DESTINATAIRE.DEST_NB_AVP AS DEST_NB_AVP, " & _
                                " REPERE_DESTINATAIRE.DEST_FIN_AVP AS DEST_FIN_AVP, " & _
                                " REPERE_DESTINATAIRE.DEST_TOP_DATE AS DEST_TOP_DATE, " & _
                                " REPERE_DESTINATAIRE.DEST_AUTO AS DEST_AUTO" & _
                                " FROM REPERE_DESTINATAIRE " & _
                                " WHERE REPERE_DESTINATAIRE.ID_DEST = " & intIdDest & " AND REPERE_DESTINATAIRE.DOD_CODE = " & intIdCompte & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

        ' The previous reference copy is dropped before the query, so a Nothing result leaves no
        ' stale groups to compare against.
        objDataTableDesGroupesDuCompteSelectionne = Nothing

        objDataTableDesGroupesDuCompteSelectionne = RecupererDonneesBase(strSQLSelectFromDest, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When the query returns Nothing, the method leaves before MajCaractPrelAutoDansDataTable
        ' and the grid stays empty.
        If objDataTableDesGroupesDuCompteSelectionne Is Nothing Then
            Exit Sub
        Else

            dtbPrevisionelTemp = New DataTable

            If objDataTableDesGroupesDuCompteSelectionne.Rows.Count > 0 Then
                objTour = Nothing
                dtbPrevisionelTemp.BeginLoadData()

                For Each ligneSoldeDispoPrevi As DataRow In objDataTableDesGroupesDuCompteSelectionne.Rows
                    objTour = DataTableDest.NewRow()

                    objTour("DEST_REPERE") = ligneSoldeDispoPrevi("DEST_REPERE")
                    objTour("DEST_MONTANT") = ligneSoldeDispoPrevi("DEST_MONTANT")
                    objTour("DEST_LIBELLE") = ligneSoldeDispoPrevi("DEST_LIBELLE")
                    objTour("DEST_REF") = ligneSoldeDispoPrevi("DEST_REF")

                    ' Automatic rows copy their schedule fields; manual rows get the defaults
                    ' below instead.
                    If DirectCast(ligneSoldeDispoPrevi("DEST_AUTO"), Boolean) Then
                        objTour("DEST_PERIODICITE") = ligneSoldeDispoPrevi("DEST_PERIODICITE")

                        If Not IsDBNull(ligneSoldeDispoPrevi("DEST_PREMIER_AVP")) Then
                            objTour("DEST_PREMIER_AVP") = DirectCast(ligneSoldeDispoPrevi("DEST_PREMIER_AVP"), Date)
                        End If
                        ' A null or zero count becomes "", which is why the change test treats a
                        ' stored "0" as empty.
                        If ligneSoldeDispoPrevi("DEST_NB_AVP") Is System.DBNull.Value OrElse CInt(ligneSoldeDispoPrevi("DEST_NB_AVP")).ToString = "0" Then
                            objTour("DEST_NB_AVP") = ""
                        Else
                            objTour("DEST_NB_AVP") = ligneSoldeDispoPrevi("DEST_NB_AVP")
                        End If


                        If ligneSoldeDispoPrevi("DEST_FIN_AVP") Is System.DBNull.Value Then
                            objTour("DEST_FIN_AVP") = System.DBNull.Value
                        Else
                            If Not IsDBNull(ligneSoldeDispoPrevi("DEST_FIN_AVP")) Then
                                objTour("DEST_FIN_AVP") = DirectCast(ligneSoldeDispoPrevi("DEST_FIN_AVP"), Date)
                            End If
                        End If

                        If ligneSoldeDispoPrevi("DEST_TOP_DATE") Is System.DBNull.Value Then
                            objTour("DEST_TOP_DATE") = System.DBNull.Value
                        Else
                            If Not IsDBNull(ligneSoldeDispoPrevi("DEST_TOP_DATE")) Then
                                objTour("DEST_TOP_DATE") = DirectCast(ligneSoldeDispoPrevi("DEST_TOP_DATE"), Date)
                            End If
                        End If
                        ' DEST_AUTO is written as a literal Boolean rather than copied, so the
                        ' grid always holds True or False here.
                        objTour("DEST_AUTO") = True

                    Else
                        ' Defaults for manual rows (periodicity 1, first debit today, no end
                        ' date); the change test does not compare these columns for manual rows.
                        objTour("DEST_PERIODICITE") = "1"
                        objTour("DEST_PREMIER_AVP") = Today
                        objTour("DEST_NB_AVP") = ""
                        objTour("DEST_FIN_AVP") = System.DBNull.Value
                        objTour("DEST_TOP_DATE") = System.DBNull.Value
                        objTour("DEST_AUTO") = False
                    End If
                    DataTableDest.Rows.Add(objTour)
                Next
                dtbPrevisionelTemp.EndLoadData()

                ' Selects the first row once loading is done, only when the query returned at
                ' least one group.
                SelectionnerLigneOuCellule(0, "")

            End If

        End If
        'Ajout le 200811091204
        MajCaractPrelAutoDansDataTable()

    End Sub
#End Region

#End Region

End Class
