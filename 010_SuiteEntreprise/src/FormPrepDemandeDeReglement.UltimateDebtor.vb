' Manages the ultimate debtor block of the payment request preparation form. It looks up a debtor
' by company name in the ULTIMATE_DEBTOR table for the selected company and copies its address,
' country and identifier into the edit fields. It also clears and reloads those fields as the
' debtor combo changes, deletes a debtor, and shows or hides the whole group. Each handler acts
' only while gintUltimate is 1 and gbxUltimateDebtor is visible. SauvegarderDonnees keeps a
' six-value snapshot of the fields in donnees after each load or clear, and
' TestEnregistrerUltimateDebtor compares the current fields against it to decide what saving is
' needed, while blnActiverEventCboSelectChanged and blnActiverEventCboLeave are lowered around
' programmatic combo changes so the handlers do not react to the form's own updates.
Imports System.Data.SqlClient

Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator

Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Ultimate Debtor"

    '***************** Regions des procedures generiques sur l'ultimate Debtor.*****************

#Region "Fonctions"
    '''***************************************
    ''' Modifié le : 17/07/2014
    ''' Commentaire (17/07/2014) : Enlever en commentaire l'unité de recherche de l'ultimate debtor pour les tiers lorsque celle-ci n'est pas activée.
    '''***************************************
    Private Function RemplirChampsUltimateDebtor(ByVal strUltimateRaisonSociale As String) As Integer

        Dim strSQL As String
        Dim objResultTable As DataTable = Nothing
        Dim objRow As DataRow

        ' Returns 1 when a row matching the name was found and copied into the fields, and 0
        ' otherwise: feature off, group hidden, no real selection, empty name, or no matching row.
        RemplirChampsUltimateDebtor = 0

        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True Then

            ' The placeholder text of the combo counts as no selection. In VB, comparing a String
            ' to Nothing behaves like comparing it to an empty string, so the first two tests
            ' accept the same values.
            If cbosCodeUltimateDebtorBenef.Text <> Nothing _
               And cbosCodeUltimateDebtorBenef.Text <> "" _
               And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then

                If strUltimateRaisonSociale <> "" Then
                    ' The name is embedded as a SQL literal with each single quote doubled, and
                    ' rows are limited to the company in General.gintSocieteSelectionne; only the
                    ' first returned row is read below.
                    strSQL = " SELECT ULTIMATE_DEBTOR.ULTDEB_RS, " & _
                    " ULTIMATE_DEBTOR.ULTDEB_AD1, " & _
                    " ULTIMATE_DEBTOR.ULTDEB_AD2, " & _
                    " ULTIMATE_DEBTOR.ULTDEB_CODEPAYS, " & _
                    " ULTIMATE_DEBTOR.ULTDEB_IDENT, " & _
                    " ULTIMATE_DEBTOR.SOC_CODE " & _
                    " FROM ULTIMATE_DEBTOR " & _
                    " WHERE (ULTIMATE_DEBTOR.SOC_CODE = " & General.gintSocieteSelectionne & ") " & _
                    " AND ULTIMATE_DEBTOR.ULTDEB_RS = '" & Replace(strUltimateRaisonSociale, "'", "''") & "'" & _
                    " ORDER BY ULTIMATE_DEBTOR.ULTDEB_RS ; "

                    objResultTable = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)

                    ' An empty or missing result shows message 8104 and leaves every field
                    ' untouched.
                    If objResultTable Is Nothing OrElse (objResultTable IsNot Nothing AndAlso objResultTable.Rows.Count = 0) Then
                        Alerte1.AlerteAfficherMessage(8104, "", "", "")
                        Return 0
                    End If

                    objRow = objResultTable.Rows(0)

                    ' strUltimateRs records the name of the debtor loaded from the database. Other
                    ' methods treat an empty value as no stored debtor, for the delete button
                    ' state and in TestEnregistrerUltimateDebtor.
                    strUltimateRs = CStr(objRow("ULTDEB_RS"))
                    ' A null column leaves the matching field as it was, so callers clear the
                    ' fields before calling to avoid keeping values from a previously shown
                    ' debtor.
                    If objRow("ULTDEB_CODEPAYS") IsNot System.DBNull.Value Then
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.SelectedValue = objRow("ULTDEB_CODEPAYS")
                    End If
                    If objRow("ULTDEB_AD1") IsNot System.DBNull.Value Then
                        txtUltimateDebtorAdresse1.Text = CStr(objRow("ULTDEB_AD1"))
                    End If
                    If objRow("ULTDEB_AD2") IsNot System.DBNull.Value Then
                        txtUltimateDebtorAdresse2.Text = CStr(objRow("ULTDEB_AD2"))
                    End If
                    If objRow("ULTDEB_IDENT") IsNot System.DBNull.Value Then
                        txtUltimateDebtorIdentification.Text = CStr(objRow("ULTDEB_IDENT"))
                    End If
                    RemplirChampsUltimateDebtor = 1
                End If

                ' Reached whenever a real debtor name is selected, even when the name argument was
                ' empty or the lookup found nothing; callers adjust the button afterwards.
                btnSupprimerUltimateDebtorBenef.Enabled = True

            End If

        End If

    End Function

    '''***************************************
    ''' Modifié le : 18.09
    ''' Correction bug d'affichage
    Private Sub Afficher(Optional ByVal intAffichageGroupe As Integer = -1)
        ' The layout is recomputed only when a state other than -1 is passed and it differs from
        ' intEtatAffichageUltimate. A call with no argument therefore runs only the screen-fit
        ' step at the end.
        Dim blnAfficherGroupeUltimate As Boolean = False
        Dim dblResize As Double
        Dim siz As System.Drawing.Size

        If intAffichageGroupe <> -1 Then
            If intEtatAffichageUltimate <> intAffichageGroupe Then
                intEtatAffichageUltimate = intAffichageGroupe
                blnAfficherGroupeUltimate = True
            End If
        End If

        If blnAfficherGroupeUltimate = True Then
            siz = gbxCaracteristiques.Size
            ' Heights scale with the characteristics group. With gbxCaracteristiques 303 high,
            ' dblResize is 1 and the hidden-state height is 411 plus the attachment panel. At 606
            ' high the factor is 2 and the base becomes 822.
            dblResize = siz.Height / 303

            Select Case intEtatAffichageUltimate
                Case MASQUER_ULTIMATE

                    ' The attachment panel and its check box move up to just below where the
                    ' hidden ultimate group starts.
                    Me.Height = (411 * dblResize) + PanelControlPieceJointe.Height
                    PanelControlPieceJointe.Location = New System.Drawing.Point(PanelControlPieceJointe.Location.X, gbxUltimateDebtor.Location.Y + 15)
                    CheckEditAddPieceJointe.Location = PanelControlPieceJointe.Location
                    btnMontrerUltimate.Visible = True
                    btnMasquerUltimate.Visible = False
                    gbxUltimateDebtor.Visible = False
                    PanelSeparUltimate.Visible = False

                Case MONTRER_ULTIMATE
                    ' Showing adds the group and separator heights to the base, and the attachment
                    ' panel returns to a fixed position under the group.
                    Me.Height = (411 * dblResize) + gbxUltimateDebtor.Height + PanelSeparUltimate.Height + PanelControlPieceJointe.Height
                    btnMontrerUltimate.Visible = False
                    btnMasquerUltimate.Visible = True
                    gbxUltimateDebtor.Visible = True
                    PanelSeparUltimate.Visible = True
                    PanelControlPieceJointe.Location = New System.Drawing.Point(19, 499)

                    CheckEditAddPieceJointe.Location = PanelControlPieceJointe.Location
            End Select

        End If

        ' If the resized window fits the primary screen's working area, scrolling is switched off
        ' and the width reduced by 20. This happens only once, since AutoScroll is then False.
        ' Otherwise GeneralAfficherForm handles the oversized form.
        If (Screen.PrimaryScreen.WorkingArea.Height > Me.Height) Then
            If Me.AutoScroll = True Then
                Me.AutoScroll = False
                Me.Width = Me.Width - 20
            End If
        Else
            GeneralAfficherForm(Me)
        End If

    End Sub

    '''***************************************
    ''' Créé le : 17/07/2014
    ''' Commentaire : Débloquage de la combo si changement (Suppression ou Ajout) sinon pas de déblocage de la combo lorsque l'on modifie un DO dans la liste.
    '''***************************************
    Private Sub cbosCodeUltimateDebtorDEST_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorBenef.SelectedIndexChanged
        ' Ignored while blnActiverEventCboSelectChanged is False, which the code sets around its
        ' own SelectedIndex changes on both combos.
        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True _
            And blnActiverEventCboSelectChanged = True Then


            ' Lowering the Leave flag stops cbosCodeUltimateDebtorDEST_Leave from clearing the
            ' fields just loaded here when focus leaves the combo.
            blnActiverEventCboLeave = False

            ' With at least two entries in the combo, the fields are cleared and then reloaded
            ' from the database for the chosen name; with fewer, they are only cleared. Both paths
            ' end by refreshing the donnees snapshot.
            If cbosCodeUltimateDebtorBenef.Items.Count >= 2 Then

                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                ' The flag stays False while the country combo is set to no selection, then is
                ' raised again before ResetText clears its displayed text.
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateDebtorBenef.Enabled = False

                If cbosCodeUltimateDebtorBenef.Text <> Nothing _
                   And cbosCodeUltimateDebtorBenef.Text <> "" _
                   And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then

                    RemplirChampsUltimateDebtor(cbosCodeUltimateDebtorBenef.Text)
                    ' The delete button stays enabled only when a stored debtor was actually
                    ' loaded, overriding the value set inside RemplirChampsUltimateDebtor.
                    btnSupprimerUltimateDebtorBenef.Enabled = (strUltimateRs <> "")

                End If

                ' Sauvegarde.
                SauvegarderDonnees(False, False, True)

            Else

                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""

                ' Sauvegarde.
                SauvegarderDonnees(False, False, True)


                btnSupprimerUltimateDebtorBenef.Enabled = False
            End If

            ' Labels are reset, then marked as required when a real debtor is chosen and at least
            ' one of the two address lines or the country holds a value; the identifier is not
            ' part of this test. Example: a chosen name with both addresses empty and no country
            ' jumps to SortiDeForme, leaving plain labels.
            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorBenef.Text <> "" _
               And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" _
               And cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" Then
                    If txtUltimateDebtorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                            GoTo SortiDeForme
                        End If
                    End If
                End If
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateDebtorPays.Text = "Pays *"
                lblUltimateDebtorIdentification.Text = "Identifiant *"
            End If

SortiDeForme:

            ' A placeholder selection is turned back into no selection with the handler flag
            ' lowered, so setting SelectedIndex to -1 does not re-enter this handler.
            If cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                blnActiverEventCboSelectChanged = False
                cbosCodeUltimateDebtorBenef.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cbosCodeUltimateDebtorBenef.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cbosCodeUltimateDebtorBenef.ResetText()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears the ultimate debtor fields and refreshes the snapshot when focus leaves the combo,
    ''' but only while blnActiverEventCboLeave is True. The flag is lowered on the first run here
    ''' and also by the SelectedIndexChanged handler, so later exits leave the fields alone.
    ''' </summary>
    Private Sub cbosCodeUltimateDebtorDEST_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeUltimateDebtorBenef.Leave
        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True _
            And blnActiverEventCboLeave = True Then


            blnActiverEventCboLeave = False

            ' The placeholder text is wiped so it is not stored as a debtor name in the snapshot
            ' taken below.
            If cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                cbosCodeUltimateDebtorBenef.ResetText()
            End If
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            strUltimateRs = ""

            'sauvegarde
            SauvegarderDonnees(False, False, True)
            btnSupprimerUltimateDebtorBenef.Enabled = False
        End If

    End Sub

    '''***************************************
    ''' Créé le : 17/07/2014
    ''' Commentaire : Enlever en commentaire l'unité de recherche de l'ultimate debtor pour les tiers lorsque celle-ci n'est pas activée.
    '''***************************************
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False, Optional ByVal blnBanque As Boolean = False, Optional ByVal blnUltDeb As Boolean = False)

        Dim tmpDonnees() As String
        Dim tmp() As String

        ' Builds donnees as six strings: name, first address, second address, country code,
        ' identifier, and the selected company converted to text. When the feature is off or the
        ' group is hidden, every entry is an empty string.
        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True Then

            ' With blnUltDeb, the values are also written into the current donnees array before it
            ' is replaced by the fresh one below, so donnees must already hold at least six
            ' entries at that point.
            If blnUltDeb Then
                donnees(0) = cbosCodeUltimateDebtorBenef.Text
                donnees(1) = txtUltimateDebtorAdresse1.Text
                donnees(2) = txtUltimateDebtorAdresse2.Text
                donnees(3) = CStr(cboUltimateDebtorCodePays.SelectedValue)
                donnees(4) = txtUltimateDebtorIdentification.Text
                donnees(5) = gintSocieteSelectionne
            End If

            tmp = New String(5) {}
            tmp(0) = cbosCodeUltimateDebtorBenef.Text
            tmp(1) = txtUltimateDebtorAdresse1.Text
            tmp(2) = txtUltimateDebtorAdresse2.Text
            tmp(3) = CStr(cboUltimateDebtorCodePays.SelectedValue)
            tmp(4) = txtUltimateDebtorIdentification.Text
            tmp(5) = gintSocieteSelectionne

            tmpDonnees = tmp

            ' donnees now refers to the new array, which TestEnregistrerUltimateDebtor compares
            ' field by field with the form.
            donnees = tmpDonnees

        Else

            tmp = New String(5) {}
            tmp(0) = ""
            tmp(1) = ""
            tmp(2) = ""
            tmp(3) = ""
            tmp(4) = ""
            tmp(5) = ""

            tmpDonnees = tmp

            donnees = tmpDonnees

        End If

    End Sub

    ''' <summary>
    ''' Prepares the block for a new debtor by clearing the combo text, all fields and
    ''' strUltimateRs, and disabling delete. With strUltimateRs empty, TestEnregistrerUltimateDebtor
    ''' then treats any name typed afterwards as new, returning 2 or 3.
    ''' </summary>
    Private Sub btnNouveauUltimateDebtorDEST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveauUltimateDebtorBenef.Click
        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True Then

            cbosCodeUltimateDebtorBenef.ResetText()
            txtUltimateDebtorAdresse1.Text = ""
            txtUltimateDebtorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateDebtorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateDebtorCodePays.ResetText()
            txtUltimateDebtorIdentification.Text = ""
            cbosCodeUltimateDebtorBenef.ResetText()
            strUltimateRs = ""

            btnSupprimerUltimateDebtorBenef.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Deletes the loaded debtor through SCTSupprimerUltimateDebtor using strUltimateRs rather than
    ''' the combo text. Only a successful delete rebuilds the combo and fields.
    ''' </summary>
    Private Sub btnSupprimerUltimateDebtorDEST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupprimerUltimateDebtorBenef.Click

        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True _
            And cbosCodeUltimateDebtorBenef.Text <> Nothing _
            And cbosCodeUltimateDebtorBenef.Text <> "" _
            And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" Then

            If SCTSupprimerUltimateDebtor(strUltimateRs) Then
                ' The data source is detached before SCTRemplirComboUltimateDebtorBenef refills
                ' objTableUltimateDebtor and rebinds the combo.
                cbosCodeUltimateDebtorBenef.DataSource = Nothing

                Call SCTRemplirComboUltimateDebtorBenef(objTableUltimateDebtor, cbosCodeUltimateDebtorBenef, blnActiverEventCboSelectChanged, False, "")

                ' When the refilled table has exactly two rows and the name in row 0 is not null,
                ' row 1 is selected and loaded with the handler flag lowered. This keeps the
                ' selection change from clearing and reloading a second time. Otherwise the combo
                ' and every field are cleared.
                If objTableUltimateDebtor.Rows.Count = 2 _
                   AndAlso objTableUltimateDebtor.Rows(0)("ULTDEB_RS") IsNot System.DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorBenef.SelectedIndex = 1
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                    ' Row 1 is loaded only when its name is neither empty nor the placeholder. A
                    ' name with no database row makes RemplirChampsUltimateDebtor show message
                    ' 8104 and leaves the fields cleared.
                    If objTableUltimateDebtor.Rows(1)("ULTDEB_RS").ToString <> "" And objTableUltimateDebtor.Rows(1)("ULTDEB_RS").ToString <> "- Sélectionnez un Donneur d'ordre initial -" Then
                        RemplirChampsUltimateDebtor(objTableUltimateDebtor.Rows(1)("ULTDEB_RS"))
                    End If
                    blnActiverEventCboSelectChanged = True
                    btnSupprimerUltimateDebtorBenef.Enabled = True
                Else

                    cbosCodeUltimateDebtorBenef.ResetText()
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""

                End If

                'sauvegarde
                SauvegarderDonnees(False, False, True)

                ' The final button state follows whether a debtor is loaded after the refresh,
                ' overriding the True set in the two-row branch when nothing was found.
                btnSupprimerUltimateDebtorBenef.Enabled = (strUltimateRs <> "")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Recomputes the required markers whenever the first address changes, using the same rule as
    ''' the combo handler. With a chosen name and an otherwise empty block, typing one character
    ''' here marks all three labels with an asterisk.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse1.TextChanged
        If gintUltimate = 1 _
           And gbxUltimateDebtor.Visible = True Then

            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorBenef.Text <> "" _
               And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" _
               And cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" Then
                    If txtUltimateDebtorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                            GoTo SortiDeForme
                        End If
                    End If
                End If
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateDebtorPays.Text = "Pays *"
                lblUltimateDebtorIdentification.Text = "Identifiant *"
            End If
        End If

SortiDeForme:
    End Sub

    ''' <summary>
    ''' Applies the same label rule to the second address line. Emptying it while the first address
    ''' and the country are also empty removes the asterisks.
    ''' </summary>
    Private Sub txtUltimateDebtorAdresse2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorAdresse2.TextChanged
        If gintUltimate = 1 _
           And gbxUltimateDebtor.Visible = True Then

            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorBenef.Text <> "" _
               And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" _
               And cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" Then
                    If txtUltimateDebtorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                            GoTo SortiDeForme
                        End If
                    End If
                End If
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateDebtorPays.Text = "Pays *"
                lblUltimateDebtorIdentification.Text = "Identifiant *"
            End If
        End If

SortiDeForme:
    End Sub

    ''' <summary>
    ''' Applies the same label rule when the identifier changes. Because the identifier is not
    ''' tested, typing only an identifier leaves the labels unmarked.
    ''' </summary>
    Private Sub txtUltimateDebtorIdentification_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUltimateDebtorIdentification.TextChanged
        If gintUltimate = 1 _
           And gbxUltimateDebtor.Visible = True Then

            lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
            lblUltimateDebtorPays.Text = "Pays"
            lblUltimateDebtorIdentification.Text = "Identifiant"
            If cbosCodeUltimateDebtorBenef.Text <> "" _
               And cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" _
               And cbosCodeUltimateDebtorBenef.Text <> Nothing Then
                If txtUltimateDebtorAdresse1.Text = "" Then
                    If txtUltimateDebtorAdresse2.Text = "" Then
                        If Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) = "" Then
                            GoTo SortiDeForme
                        End If
                    End If
                End If
                lblUltimateDebtorRaisonSociale.Text = "Raison Sociale *"
                lblUltimateDebtorPays.Text = "Pays *"
                lblUltimateDebtorIdentification.Text = "Identifiant *"
            End If
        End If

SortiDeForme:
    End Sub

    '''***************************************
    ''' Créé le : 17/07/2014
    ''' Modifié le : 02/04/2015
    ''' Commentaire (02/04/2015) : Contrôle qui teste la pertinence de l'enregistrement du DO saisi.
    '''***************************************
    Private Function TestEnregistrerUltimateDebtor() As Integer

        ' Returns 0 when there is nothing to save: feature off, group hidden, no real selection,
        ' or a loaded debtor whose fields all match donnees. Returns 1 for a loaded debtor whose
        ' fields differ from the snapshot, 2 for a name not loaded that
        ' TrouverDoublonUltimateDebtor reports as a duplicate, and 3 for a new name with no
        ' duplicate.
        TestEnregistrerUltimateDebtor = 0

        If gintUltimate = 1 _
            And gbxUltimateDebtor.Visible = True Then

            If cbosCodeUltimateDebtorBenef.Text = Nothing _
               Or cbosCodeUltimateDebtorBenef.Text = "" _
               Or cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then

                Return 0

            Else

                If cbosCodeUltimateDebtorBenef.Text <> Nothing Then

                    If cbosCodeUltimateDebtorBenef.Text = "" Then
                    ElseIf cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then
                    Else
                        ' A non-empty strUltimateRs means the fields came from a stored debtor, so
                        ' the check looks for edits rather than for a new entry.
                        If strUltimateRs <> "" Then

                            Dim noms(0) As String
                            Dim valeurschamps() As String

                            noms(0) = Nothing
                            valeurschamps = noms
                            Dim tmp() As String

                            ' Current values are laid out in the same order SauvegarderDonnees
                            ' uses, so index i refers to the same field in both arrays.
                            tmp = New String(5) {}
                            tmp(0) = cbosCodeUltimateDebtorBenef.Text
                            tmp(1) = txtUltimateDebtorAdresse1.Text
                            tmp(2) = txtUltimateDebtorAdresse2.Text
                            tmp(3) = CStr(cboUltimateDebtorCodePays.SelectedValue)
                            tmp(4) = txtUltimateDebtorIdentification.Text
                            tmp(5) = gintSocieteSelectionne

                            noms = tmp
                            valeurschamps = noms

                            Dim i As Integer = 0

                            ' Example: after a load, donnees(1) holds the debtor's first address.
                            ' If the user edits that line, index 1 differs and 1 is returned. VB
                            ' string rules apply, so a Nothing country on one side equals an empty
                            ' string on the other.
                            For i = 0 To 5
                                If (donnees(i) <> valeurschamps(i)) Then
                                    Return 1
                                End If
                            Next i
                        Else
                            ' Without a loaded debtor, the typed name is checked for a duplicate
                            ' before it is treated as a new entry.
                            If TrouverDoublonUltimateDebtor(cbosCodeUltimateDebtorBenef.Text) Then
                                Return 2
                            End If
                            Return 3
                        End If
                    End If
                End If

            End If
            Return 0

        End If

    End Function
#End Region

#End Region


End Class
