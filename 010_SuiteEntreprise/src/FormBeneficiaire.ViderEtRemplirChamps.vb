#Region "Imports"
Imports TurboDLL
Imports TurboDLL.AccesModules
#End Region

Partial Public Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions / Sous-routines"

    ''' <summary>
    ''' Se mettre sur la colonne voulue du data grid Repere
    ''' </summary>
    ''' <param name="strNomColonne"></param>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewGroupe.Focus()
        ' The column is set before ShowEditor so the editor opens on that column.
        If strNomColonne <> "" Then GridViewGroupe.FocusedColumn = GridViewGroupe.Columns.Item(strNomColonne)
        GridViewGroupe.ShowEditor()
    End Sub

    ''' <summary>
    ''' Produit une chaine sans espace contenant les 4 champs pour le rib
    ''' </summary>
    ''' <param name="blnCompte">Détermine si on veut récupérer les champs accompagnateurs du RIB : libellé du compte, etc ... Dans le cas ou cette methode est apellée pour tester si c'est "sauvegardable", inutile</param>
    ''' <remarks></remarks>
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)

        Dim strRib As String
        strRib = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' With blnCompte True only slots 8 and 9 are overwritten, so donnees must already hold 10
        ' items from an earlier call with False.
        If blnCompte Then
            donnees(8) = cbosCompte.Text
            donnees(9) = strRib
        Else
            ' The slot order is relied on: 0 code, 1 raison sociale, 2-3 address, 4 postcode, 5
            ' city, 6 phone, 7 mail, 8 account label, 9 RIB.
            donnees = {CStr(cbosCodeBenef.Text), txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, _
                       txtnumCodePostal.Text, txtVille.Text, txtnumTelephone.Text, txtMail.Text, _
                       cbosCompte.Text, strRib}
        End If

    End Sub

    ''' <summary>
    ''' Applique la façon dont la form doit s'afficher suivant le mode désiré (détaillé/défaut)
    ''' </summary>
    ''' <param name="intMode">Constante: DEFAUT / DETAILLE </param>
    Private Sub Afficher(ByVal intMode As Integer)

        ' Resizing runs only on a mode change. The screen-height check below runs on every call.
        If intEtatAffichage <> intMode Then
            intEtatAffichage = intMode

            'Obtenir le coefficient de variation de la form
            Dim dblCoef As Double
            ' Scales the stored form height by how much gbxBenef grew. For example, 300 / 250 =
            ' 1.2 and 600 * 1.2 = 720 in detailed mode, minus gbxGroupes.Height in default mode.
            dblCoef = gbxBenef.Size.Height / intHauteurGbxReference

            Select Case intMode
                Case Is = DETAILLE
                    'Redimensionner la form
                    Me.Height = CInt(intHauteurFormLocale * dblCoef)
                    'Visibilité des boutons
                    btnMontrerDetail.Visible = False
                    btnMontrerDetail.TabStop = False
                    btnMasquerDetail.Visible = True
                    btnMasquerDetail.TabStop = True
                    'Visibilité des panels
                    gbxGroupes.Visible = True

                Case Is = DEFAUT
                    'Redimensionner la form
                    Me.Height = CInt((intHauteurFormLocale * dblCoef) - gbxGroupes.Height)
                    'Visibilité des boutons
                    btnMontrerDetail.Visible = True
                    btnMontrerDetail.TabStop = True
                    btnMasquerDetail.Visible = False
                    btnMasquerDetail.TabStop = False
                    'Visibilité des panels
                    gbxGroupes.Visible = False

            End Select
        End If

        ' A form as tall as the working area or taller is handed to GeneralAfficherForm. Otherwise
        ' AutoScroll is turned off and the width reduced by 20 pixels, once per switch.
        If Screen.PrimaryScreen.WorkingArea.Height <= Me.Height Then
            GeneralAfficherForm(Me)
        Else
            If Me.AutoScroll = True Then
                Me.AutoScroll = False
                Me.Width = Me.Width - 20
            End If
        End If

    End Sub

    ''' <summary>
    ''' Test si les informations sur les groupes ont été modifiés. Basé sur les objets multiples
    ''' de la form. SI une valeur est trouvée différente, cela implique qu'il y a bien eu une modif
    ''' de cette donnée. Pas besoin de continuer
    ''' </summary>
    ''' <returns>TRUE = modifications existantes  /   FALSE = Aucune modif</returns>
    ''' <remarks></remarks>
    Private Function TestModificationChampsGroupes() As Boolean

        Dim ligne As DataRow
        Dim lc As Integer = 0
        Dim base As Integer = 0
        Dim strValeurCellule As String = ""
        Dim strValeurChamp As String = ""

        ' A different row count already means a change, and it keeps Rows(lc) below within range
        ' of both tables.
        If objTableGroupesCompteSelectionne.Rows.Count <> DataTableGroupe.Rows.Count Then
            Return True
        End If

        ' Rows are compared by position with the loaded table, so both must keep the query order
        ' (ORDER BY BENEF_REPERE). Only columns 0 to 3 are compared (repère, montant, libellé,
        ' ref). Periodicity, dates and BENEF_AUTO never count as a change.
        For Each ligne In DataTableGroupe.Rows

            'Tester les 4 possibilitées
            For base = 0 To 3
                'Préparation
                If objTableGroupesCompteSelectionne.Rows(lc).Item(base) Is System.DBNull.Value Then
                    ' A DBNull and an empty string compare as equal.
                    strValeurCellule = ""
                Else
                    If base = 1 Then
                        ' The amount goes through CDbl before CStr, so "10" and 10.00 both give
                        ' "10" and compare equal.
                        strValeurCellule = CStr(CDbl(objTableGroupesCompteSelectionne.Rows(lc).Item(base))) 'Montant
                    Else
                        strValeurCellule = CStr(objTableGroupesCompteSelectionne.Rows(lc).Item(base))
                    End If
                End If
                If DataTableGroupe.Rows(lc).Item(base) Is System.DBNull.Value Then
                    strValeurChamp = ""
                Else
                    If base = 1 Then
                        strValeurChamp = CStr(CDbl(DataTableGroupe.Rows(lc).Item(base))) 'Montant
                    Else
                        strValeurChamp = CStr(DataTableGroupe.Rows(lc).Item(base))
                    End If
                End If

                'Test
                If strValeurCellule <> strValeurChamp Then
                    Return True
                End If

            Next

            'Changer de ligne
            lc = lc + 1

        Next

        Return False

    End Function

    ''' <summary>
    ''' Test les possibilités possibles pour qu'une ligne soit valide ou pas. Déclenche alors les alertes et déplacement automatique au bon endroit
    ''' </summary>
    ''' <param name="LignePP">La ligne à tester</param>
    ''' <returns>0 = ligne OK   /   code d'erreur sinon</returns>
    ''' <remarks></remarks>
    Private Function TestSaisieGroupes(ByVal LignePP As DataRow) As Integer

        Dim intRowHandleGVPP As Integer = 0

        'Test du repère qui est obligatoire
        If LignePP("BENEF_REPERE").ToString = "" Then
            'Afficher et focuser
            Afficher(DETAILLE)
            FocuserLaGrille()
            ' The DataTable index is converted into a grid row handle.
            intRowHandleGVPP = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(LignePP))
            Me.SelectionnerLigneOuCellule(intRowHandleGVPP, "BENEF_REPERE")

            'Pas la peine de continuer
            Return 5314

        Else

            'Retourner un 0 pour continuer
            Return 0

        End If

    End Function

    ''' <summary>
    ''' Checks run in screen order and stop at the first failure. That control gets the focus and
    ''' the code is returned. 0 means every check passed.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        Dim strMail As String

        'Pour chacun des champs, si pas rempli, erreur
        If cbosCodeBenef.Text = "" Then
            'Erreur
            cbosCodeBenef.Focus()
            Return 5301
        End If
        If txtRaisonSociale.Text = "" Then
            'Erreur
            txtRaisonSociale.Focus()
            Return 5303
        End If

        'Controles pour le compte qui est categorisé à part (voir procédure Me.SaisieOK )
        Dim intPasDeRIB As Integer
        Dim strRibTotal As String
        strRibTotal = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
        ' intIdBenef = -1 means a new beneficiary, which always goes through the full account
        ' checks.
        If intIdBenef <> -1 _
        AndAlso cbosCompte.Text = "" _
        AndAlso strRibTotal = "" _
        Then
            intPasDeRIB = 1
        Else
            intPasDeRIB = 0
        End If
        ' For an existing beneficiary whose account combo and four RIB fields are all empty, the
        ' account checks are skipped when the loaded table's first row has a DOB_CODE. The early
        ' Return 0 also skips the e-mail check below.
        If intPasDeRIB = 1 _
        AndAlso Not (objTableBeneficiaire Is Nothing) _
        AndAlso (objTableBeneficiaire.Rows.Count <> 0 _
        And Not (objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is System.DBNull.Value)) _
        Then
            'Pas grave
            Return 0
        Else
            If cbosCompte.Text = "" Then
                cbosCompte.Focus()
                Return 5304
            End If
            ' A label of 70 characters or more is cut to its first 69. For example, 75 characters
            ' become 69.
            If cbosCompte.Text.Length >= 70 Then cbosCompte.Text = cbosCompte.Text.Substring(0, 69)


            'Vérifier que le RIB est composé de 23 caractères et qu'il passe le test
            If strRibTotal.Length <> 23 Then
                txtnumRib1.Focus()
                Return 5305
            Else
                Dim strCle As String

                strCle = GeneralControlerRib(strRibTotal)
                ' Any result other than "97" from GeneralControlerRib is rejected with 5601.
                If strCle <> "97" Then
                    txtnumRib1.Focus()
                    Return 5601
                End If

            End If
        End If

        'Vérifications finales de validité uniquement
        strMail = txtMail.Text
        If GeneralControlerEMail(strMail) = False Then
            txtMail.Focus()
            Return 5612
        End If

        Return 0

    End Function

    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)

        'Les 3 options
        If blnViderCombo Then
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            ' -1 marks the form as a new beneficiary for validation and for the repère query.
            intIdBenef = -1
            ' The flag is cleared before SelectedIndex changes so the selection handler ignores
            ' the reset.
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If

        'Les autres options qui sont par défault
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtnumCodePostal.Text = ""
        ' The postcode baseline follows the cleared field.
        strCodePostalInitial = txtnumCodePostal.Text
        txtVille.Text = ""
        cboVilles.DataSource = Nothing
        cboVilles.Visible = False
        txtnumTelephone.Text = ""
        txtMail.Text = ""

        'Vider le panel compte
        ViderChampsCompte()

        'Vider le combo des comptes du bénef
        blnActiverEventCboSelectChanged = False
        ' Clearing the DataSource would otherwise raise the selection handler.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        btnSupprimerBenef.Enabled = False

        lbcCompte.Text = Traduire("Comptes bancaires associés") & " "

        Me.Text = Traduire("Nouveau bénéficiaire")

    End Sub

    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)

        ' Reset before PreremplirDataGridGroupe, which queries with this id.
        intIdCompte = -1

        'Les trois option
        If blnViderCombo Then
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

        'L'option qui vide les autres champs
        txtnumRib1.Text = ""
        txtnumRib2.Text = ""
        txtRib3.Text = ""
        txtnumRib4.Text = ""

        'Vider le panel groupe
        PreremplirDataGridGroupe()

        btnSupprimerCompte.Enabled = False

        'Attention à ça !!
        blnMajRIB = True

    End Sub

    ''' <summary>
    ''' Principale sous-routine de chargement de données à partir de l'id du bénéficiaire passé en paramètre
    ''' Access direct à la form car le code est simple, et ne demande pas une autre architecture
    ''' </summary>
    ''' <param name="idBeneficiaire">l'id du bénéficiaire</param>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer

        ' Returns 0 when the beneficiary cannot be loaded or no longer exists, 1 when a first
        ' account was loaded, and 2 when the account panel was emptied.
        Dim intValeurRetourPP As Integer = 0

        'Récupération de toutes les données
        If VirementsRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire, False, "") Then

            If objTableBeneficiaire.Rows.Count = 0 Then

                'Cela veut dire que la donnée n'existe plus dans les tables
                'on s empresse de la vider par mesure préventive
                AlerteAfficherMessage(8104, "", "", "")
                ' A beneficiary missing from the tables is dropped: the user's elements are
                ' released and the form goes back to new-beneficiary mode.
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                Return 0

            Else

                intIdBenef = idBeneficiaire
                Me.Text = Traduire("Modification d'un bénéficiaire")

                With objTableBeneficiaire.Rows(0)

                    'BENEF_RS
                    If .Item("BENEF_RS") IsNot System.DBNull.Value Then _
                    txtRaisonSociale.Text = CType(.Item("BENEF_RS"), String)
                    'BENEF_AD1
                    If .Item("BENEF_AD1") IsNot System.DBNull.Value Then _
                    txtAdresse1.Text = CType(.Item("BENEF_AD1"), String)
                    'BENEF_AD2
                    If .Item("BENEF_AD2") IsNot System.DBNull.Value Then _
                    txtAdresse2.Text = CType(.Item("BENEF_AD2"), String)
                    'BENEF_CP
                    If .Item("BENEF_CP") IsNot System.DBNull.Value Then _
                    txtnumCodePostal.Text = CType(.Item("BENEF_CP"), String)
                    'Remplir la liste des villes à cet endroit
                    GeneralRecupererVille(txtnumCodePostal.Text, cboVilles, txtVille)
                    'BENEF_VILLE (il faut la re-remplir maintenant)
                    If .Item("BENEF_VILLE") IsNot System.DBNull.Value Then
                        If cboVilles.Visible = True Then cboVilles.Text = CType(.Item("BENEF_VILLE"), String)
                        txtVille.Text = CType(.Item("BENEF_VILLE"), String)
                    End If
                    'BENEF_TEL
                    If .Item("BENEF_TEL") IsNot System.DBNull.Value Then _
                    txtnumTelephone.Text = CType(.Item("BENEF_TEL"), String)
                    'BENEF_MAIL
                    If .Item("BENEF_MAIL") IsNot System.DBNull.Value Then _
                    txtMail.Text = CType(.Item("BENEF_MAIL"), String)

                    'Enrichir la variable strCodePostalInitial
                    strCodePostalInitial = txtnumCodePostal.Text

                    'Remplir le combo box des comptes
                    VirementsRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged, False)


                    'Sélectionner le premier compte pour remplir les champs du compte
                    If objTableBeneficiaire.Rows.Count = 2 _
                    And Not (objTableBeneficiaire.Rows(0).Item("DOB_CODE") Is System.DBNull.Value) _
                    Then
                        ' The handler is muted while index 0 is set. RemplirChampsCompte is called
                        ' directly so the fields are filled exactly once.
                        blnActiverEventCboSelectChanged = False
                        cbosCompte.SelectedIndex = 0
                        RemplirChampsCompte(0)
                        blnActiverEventCboSelectChanged = True
                        intValeurRetourPP = 1
                    Else
                        'Aucun compte, vider le panel compte
                        ViderChampsCompte()
                        intValeurRetourPP = 2

                    End If

                    'Le bouton supprimer du Panel Bénef n'est visible que quand il y a id bénéf
                    If intIdBenef <> -1 Then
                        btnSupprimerBenef.Enabled = True
                    Else
                        btnSupprimerBenef.Enabled = False
                    End If

                    'LbcCompte avec le compteur
                    If cbosCompte.Items.Count - 1 = 1 Then
                        lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
                    Else
                        If cbosCompte.Items.Count - 1 > 1 Then
                            lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" _
                            & CStr(cbosCompte.Items.Count - 1) & " " _
                            & Traduire("comptes") & ")"
                        Else
                            lbcCompte.Text = Traduire("Comptes bancaires associés")
                        End If
                    End If
                End With
            End If
        End If

        Return intValeurRetourPP

    End Function

    ''' <summary>
    ''' intIndex is used directly as a row of objTableBeneficiaire, so the caller must pass a valid
    ''' index.
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)

        Dim row As DataRow
        row = objTableBeneficiaire.Rows(intIndex)

        If row Is Nothing Then row = objTableBeneficiaire.Rows(intIndex)

        Try

            ' A DBNull or non-numeric DOB_CODE ends here with alert 8104, and none of the account
            ' fields are touched.
            intIdCompte = CInt(row.Item("DOB_CODE"))

        Catch ex As Exception
            'Une petite erreur pas joyeux
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        'Remplir les champs de la partie "Compte"

        'DOB_CB
        If row.Item("DOB_CB") IsNot System.DBNull.Value Then _
        txtnumRib1.Text = CType(row.Item("DOB_CB"), String)
        'DOB_CG
        If row.Item("DOB_CG") IsNot System.DBNull.Value Then _
        txtnumRib2.Text = CType(row.Item("DOB_CG"), String)
        'DOB_COMPTE
        If row.Item("DOB_COMPTE") IsNot System.DBNull.Value Then _
        txtRib3.Text = CType(row.Item("DOB_COMPTE"), String)
        'DOB_CLERIB
        If row.Item("DOB_CLERIB") IsNot System.DBNull.Value Then _
        txtnumRib4.Text = CType(row.Item("DOB_CLERIB"), String)

        'Recharger le datagrid pour les repères avec le ou les repères concernés
        PreremplirDataGridGroupe()

        'Activer bouton Assocer
        btnAssocier.Enabled = True
        btnSupprimerCompte.Enabled = True

        'Attention à ça !!
        blnMajRIB = True

    End Sub

    Private Sub AfficherPanelGroupeVide()

        'Seule cette méthode ou la sous-routine VirementsRemplirDataGridGroupe doivent appeler
        ' le lblGroupeVideDataGridGroupe.Text cette instruction

        Me.lblGroupeVideDataGridGroupe.Location = New Point(0, 27)
        ' The label covers the grid width, 27 pixels from its top, centred.
        lblGroupeVideDataGridGroupe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblGroupeVideDataGridGroupe.Size = New Size(GridControlGroupe.Width, 20)
        Me.lblGroupeVideDataGridGroupe.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblGroupeVideDataGridGroupe.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblGroupeVideDataGridGroupe.Show()
        ' With no row there is nothing to dissociate.
        btnDissocier.Enabled = False

    End Sub

    ''' <summary>
    ''' Préremplir le data grid Groupe avec les lignes suivant les indications rentrées.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PreremplirDataGridGroupe()

        'VIDER le datatable
        DataTableGroupe.BeginLoadData()
        ' The grid is emptied first, so an early exit below leaves it empty rather than showing
        ' the previous account.
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()

        'On remplit le tableau temporaire avec toutes les données possibles
        Dim strRequete As String

        strRequete = " SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE, " & _
        " REPERE_BENEFICIAIRE.BENEF_MONTANT AS BENEF_MONTANT, " & _
        " REPERE_BENEFICIAIRE.BENEF_LIBELLE AS BENEF_LIBELLE, " & _
        " REPERE_BENEFICIAIRE.BENEF_REF AS BENEF_REF, " & _
        " REPERE_BENEFICIAIRE.BENEF_PERIODICITE AS BENEF_PERIODICITE, " & _
        " REPERE_BENEFICIAIRE.BENEF_PREMIER_VIR AS BENEF_PREMIER_VIR, " & _
        " REPERE_BENEFICIAIRE.BENEF_NB_VIR AS BENEF_NB_VIR, " & _
        " REPERE_BENEFICIAIRE.BENEF_FIN_VIR AS BENEF_FIN_VIR, " & _
        " REPERE_BENEFICIAIRE.BENEF_TOP_DATE AS BENEF_TOP_DATE, " & _
        " REPERE_BENEFICIAIRE.BENEF_AUTO AS BENEF_AUTO " & _
        " FROM REPERE_BENEFICIAIRE " & _
        " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & _
        " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE ; "

        objTableGroupesCompteSelectionne = Nothing
        objTableGroupesCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' Exiting here or on zero rows shows the empty label and disables btnDissocier.
        If objTableGroupesCompteSelectionne Is Nothing Then
            AfficherPanelGroupeVide()
            Exit Sub
        End If

        'S'il n'y a aucune ligne qui correspond à cette requete, rien à faire
        If objTableGroupesCompteSelectionne.Rows.Count = 0 Then
            AfficherPanelGroupeVide()
            Exit Sub
        End If

        'On copie toutes les données dans DataTableGroupe
        DataTableGroupe.BeginLoadData()

        Dim ligneTemp As DataRow
        Dim ligneDataTableGroupe As DataRow
        For Each ligneTemp In objTableGroupesCompteSelectionne.Rows

            ligneDataTableGroupe = DataTableGroupe.NewRow
            'BENEF_REPERE
            ligneDataTableGroupe.Item("BENEF_REPERE") = ligneTemp.Item("BENEF_REPERE")
            'BENEF_MONTANT
            ligneDataTableGroupe.Item("BENEF_MONTANT") = ligneTemp.Item("BENEF_MONTANT")
            'BENEF_LIBELLE
            ligneDataTableGroupe.Item("BENEF_LIBELLE") = ligneTemp.Item("BENEF_LIBELLE")
            'BENEF_REF
            ligneDataTableGroupe.Item("BENEF_REF") = ligneTemp.Item("BENEF_REF")
            'BENEF_AUTO
            If DirectCast(ligneTemp.Item("BENEF_AUTO"), Boolean) = True Then
                'Remplir normalement
                'BENEF_PERIODICITE
                ligneDataTableGroupe.Item("BENEF_PERIODICITE") = ligneTemp.Item("BENEF_PERIODICITE")
                'BENEF_PREMIER_VIR
                ligneDataTableGroupe.Item("BENEF_PREMIER_VIR") = CDate(ligneTemp.Item("BENEF_PREMIER_VIR"))
                'BENEF_NB_VIR
                ligneDataTableGroupe.Item("BENEF_NB_VIR") = ligneTemp.Item("BENEF_NB_VIR")
                'BENEF_FIN_VIR
                If ligneTemp.Item("BENEF_FIN_VIR") Is System.DBNull.Value _
                Then ligneDataTableGroupe.Item("BENEF_FIN_VIR") = System.DBNull.Value _
                Else ligneDataTableGroupe.Item("BENEF_FIN_VIR") = CDate(ligneTemp.Item("BENEF_FIN_VIR"))
                'BENEF_TOP_DATE
                If ligneTemp.Item("BENEF_TOP_DATE") Is System.DBNull.Value _
                Then ligneDataTableGroupe.Item("BENEF_TOP_DATE") = System.DBNull.Value _
                Else ligneDataTableGroupe.Item("BENEF_TOP_DATE") = CDate(ligneTemp.Item("BENEF_TOP_DATE"))
                'BENEF_AUTO
                ligneDataTableGroupe.Item("BENEF_AUTO") = True

                'Fin
            Else
                'Remplir le minimum
                'BENEF_PERIODICITE
                ligneDataTableGroupe.Item("BENEF_PERIODICITE") = "0"
                'BENEF_PREMIER_VIR
                ligneDataTableGroupe.Item("BENEF_PREMIER_VIR") = Date.Today
                'BENEF_NB_VIR
                ligneDataTableGroupe.Item("BENEF_NB_VIR") = "0"
                'BENEF_FIN_VIR
                ligneDataTableGroupe.Item("BENEF_FIN_VIR") = System.DBNull.Value
                'BENEF_TOP_DATE
                ligneDataTableGroupe.Item("BENEF_TOP_DATE") = System.DBNull.Value
                'BENEF_AUTO
                ligneDataTableGroupe.Item("BENEF_AUTO") = False

            End If
            DataTableGroupe.Rows.Add(ligneDataTableGroupe)
        Next

        DataTableGroupe.EndLoadData()

        'Sélectionner la première ligne de la GridView
        SelectionnerLigneOuCellule(0)

    End Sub

    Private Sub AjouterLigneAuGroupe()

        Dim ligneNouvelle As DataRow
        Dim lc As Integer = 0
        Dim intRowHandleGVPP As Integer


        'Ajouter une ligne à le data grid
        ligneNouvelle = DataTableGroupe.NewRow

        'On remplit avec des données vides sauf le top BENEF_AUTO qui sera False
        ligneNouvelle.Item("BENEF_REPERE") = ""
        ligneNouvelle.Item("BENEF_MONTANT") = "0"
        ligneNouvelle.Item("BENEF_LIBELLE") = ""
        ligneNouvelle.Item("BENEF_REF") = ""
        ligneNouvelle.Item("BENEF_PERIODICITE") = "0"
        ligneNouvelle.Item("BENEF_PREMIER_VIR") = Date.Today
        ligneNouvelle.Item("BENEF_NB_VIR") = "0"
        ligneNouvelle.Item("BENEF_FIN_VIR") = System.DBNull.Value
        ligneNouvelle.Item("BENEF_TOP_DATE") = System.DBNull.Value
        ligneNouvelle.Item("BENEF_AUTO") = False

        ' The row is added before the query is built, so its empty repère is also excluded from
        ' the list.
        DataTableGroupe.Rows.Add(ligneNouvelle)

        'Charger le combo des choix possibles de repère
        Dim strRequete As String
        lc = 0
        ' No beneficiary filter: the list offers repères used anywhere in REPERE_BENEFICIAIRE,
        ' minus those already in this grid.
        strRequete = " SELECT DISTINCT( REPERE_BENEFICIAIRE.BENEF_REPERE ) AS BENEF_REPERE " & _
        " FROM REPERE_BENEFICIAIRE "

        ' Comparing with Nothing compares with 0. After the Add above there is always at least one
        ' row.
        If DataTableGroupe.Rows.Count <> Nothing Then
            For lc = 0 To DataTableGroupe.Rows.Count - 1
                If lc = 0 Then
                    ' Single quotes are doubled so a repère containing ' stays inside the SQL
                    ' literal.
                    strRequete &= " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & DataTableGroupe.Rows(lc).Item(0).ToString.Replace("'", "''") & "'"
                Else
                    strRequete &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & DataTableGroupe.Rows(lc).Item(0).ToString.Replace("'", "''") & "'"
                End If

            Next
        End If

        'La fin de requete
        strRequete &= " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        'Récupérer
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)

        'Remplir la liste
        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count > 0 Then
            'On la remplit
            With RepositoryItemComboBoxRepere
                .BeginUpdate()
                .Items.Clear()
                Dim obj As Object
                Dim ligne As DataRow
                For Each obj In objTableTemp.Rows
                    ligne = CType(obj, DataRow)
                    .Items.AddRange(New String() {ligne.Item("BENEF_REPERE").ToString})
                Next

                .EndUpdate()
            End With
        Else
            'On la réinitialise
            With RepositoryItemComboBoxRepere
                .BeginUpdate()
                .Items.Clear()
                .EndUpdate()
            End With
        End If

        'On sélectionne la nouvelle ligne
        intRowHandleGVPP = GridViewGroupe.GetRowHandle(DataTableGroupe.Rows.IndexOf(ligneNouvelle))
        Me.SelectionnerLigneOuCellule(intRowHandleGVPP, "BENEF_REPERE")

    End Sub

    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, _
                                    Optional ByVal strNomColumnPP As String = "")

        'Il ne devrait pas se produire l'erreur qui doit avertir du remplissage avant de sélectionner une ligne
        If DataTableGroupe.Rows.Count = Nothing Then
            AfficherPanelGroupeVide()
            Exit Sub

        Else
            lblGroupeVideDataGridGroupe.Hide()

            'On avertit qui faut qu'il y ait une sélection possible pour supprimer
            btnDissocier.Enabled = True

            'Si on sélectionne ainsi, forcément il n y qu'un seul groupe
            GridViewGroupe.FocusedRowHandle = intRowHandleGVPP

            ' The cell is selected only when a column is named. FocuserLaGrille then opens the
            ' editor on it.
            If strNomColumnPP <> "" Then
                'Se placer ET sur la cellule indiquée ET Entrer automatiqueement en mode EDIT
                GridViewGroupe.SelectCell(intRowHandleGVPP, GridViewGroupe.Columns.Item(strNomColumnPP))
            End If

            FocuserLaGrille(strNomColumnPP)
        End If


    End Sub

#End Region

End Class
