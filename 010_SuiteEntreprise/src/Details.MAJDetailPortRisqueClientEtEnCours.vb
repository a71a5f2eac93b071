' Refreshes the third-frame detail panels of the portfolio screens from the row selected in a
' grid, for the client-risk view, the CC outstanding view and the CB outstanding view. Each
' routine first fetches the selected DataRow and then paints controls from its columns. The risk
' and CC routines share the same rating logic: a textual score picks a colour band and a label,
' and a trend symbol picks an arrow image. The CC routine also re-reads the Effet record chosen by
' General.gintIdElementSelectionne, and General.gintActiverCofaceRating decides both which columns
' that query returns and whether the rating panel is shown. The risk and CB routines call
' DetailRemplirRafraichirDatagrid and then fill their labels from the grid.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule

Partial Module Details

#Region "Mettre à jour"

    ''' <summary>
    ''' Paints the risk-client rating panel from the selected grid row: trend arrow, colour band,
    ''' score text with its date, the informative message, and the row count of the detail grid.
    ''' </summary>
    Public Sub MAJDetailPORT_RISQUE_CLIENT()
        '********************************************************************************
        'Objet    : Met à jour le detail du contact du portefeuille Risque Client
        '********************************************************************************
        Dim pRow As DataRow

        Dim strMessageInformatif As String = ""
        Dim strCLI_RATING As String = ""
        Dim strCLI_TENDANCE As String = ""

        pRow = DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2PortGestionRisqueClient)

        ' A null column leaves the empty default, which falls to the Case Else branches below,
        ' giving a hidden arrow and "Score absent".
        If pRow("CLI_RATING") IsNot DBNull.Value Then
            strCLI_RATING = pRow("CLI_RATING")
        End If
        If pRow("CLI_TENDANCE") IsNot DBNull.Value Then
            strCLI_TENDANCE = pRow("CLI_TENDANCE")
        End If

        'Icono tendence
        Select Case strCLI_TENDANCE
            ' Only the three exact symbols "+", "-" and "=" show an arrow; any other text,
            ' including the empty default, clears the image and hides the picture control.
            Case "+"
                peFrame3PortGestionRisqueClientTurboRatingTendance.Image = My.Resources.nav_up_right_green
                peFrame3PortGestionRisqueClientTurboRatingTendance.Visible = True
            Case "-"
                peFrame3PortGestionRisqueClientTurboRatingTendance.Image = My.Resources.nav_down_right_red
                peFrame3PortGestionRisqueClientTurboRatingTendance.Visible = True
            Case "="
                peFrame3PortGestionRisqueClientTurboRatingTendance.Image = My.Resources.nav_right_blue
                peFrame3PortGestionRisqueClientTurboRatingTendance.Visible = True
            Case Else
                peFrame3PortGestionRisqueClientTurboRatingTendance.Image = Nothing
                peFrame3PortGestionRisqueClientTurboRatingTendance.Visible = False
        End Select

        'Risque fort
        'Risque moyen
        'Risque faible
        'Score absent
        Select Case strCLI_RATING
            ' Matching is on exact text, not on numeric value: "7" lands in the green band, but
            ' "07", " 7" or "7.0" fall through to Score absent. The same hex colour goes to the
            ' score text, the risk label background and the group border, so the three always
            ' agree.
            Case "0", "1", "2", "3" 'Risque fort
                lbcFrame3PortGestionRisqueClientTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#D61818")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#D61818")
                kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#D61818")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.Text = "Risque fort"
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.ForeColor = Color.White
            Case "4", "5", "6" 'Risque moyen
                lbcFrame3PortGestionRisqueClientTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#94422A")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#94422A")
                kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#94422A")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.Text = "Risque moyen"
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.ForeColor = Color.White
            Case "7", "8", "9", "10" 'Risque faible
                lbcFrame3PortGestionRisqueClientTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#108C4D")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#108C4D")
                kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#108C4D")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.Text = "Risque faible"
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.ForeColor = Color.White
            Case Else 'Score absent
                'score absent
                lbcFrame3PortGestionRisqueClientTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#000000")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#000000")
                kgFrame3PortGestionRisqueClientTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#000000")
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.Text = "Score absent"
                lbcFrame3PortGestionRisqueClientTurboRatingRisque.ForeColor = Color.White
        End Select

        ' This runs after the colour step, so an empty rating has already been painted as Score
        ' absent. Replacing it with "N.C" makes the IsNumeric test below take the non-numeric
        ' branch and puts "N.C" in the score label. strMessageInformatif is still empty here, so
        ' the concatenation in the Else yields just the translated message.
        If strCLI_RATING = "" Then
            strCLI_RATING = "N.C"
            strMessageInformatif = Traduire("Le SIREN du client n'est pas valide ou non saisi.")
        Else
            strMessageInformatif = strMessageInformatif & Traduire("Les informations Ellisphere sont mises à jour quotidiennement.")
        End If

        ' Example: rating "5" is numeric, so the date label reads "Score au " plus the DATE_RATING
        ' text, or "Score au  : " when that column is null. A non-numeric rating such as "N.C"
        ' still shows the date if DATE_RATING parses as one, and otherwise shows "Score : N.C".
        If IsNumeric(strCLI_RATING) = True Then
            ' CStr uses the current culture's default conversion, so a date value may carry its
            ' time portion here, unlike the CC routine, which formats with dd/MM/yyyy.
            lcFrame3PortGestionRisqueClientTurboRatingDateScore.Text = "Score au " & If(pRow("DATE_RATING") IsNot DBNull.Value, CStr(pRow("DATE_RATING")), "") & " : "

            lbcFrame3PortGestionRisqueClientTurboRatingScore.Text = strCLI_RATING
        Else
            If IsDate(pRow("DATE_RATING")) = True Then
                lcFrame3PortGestionRisqueClientTurboRatingDateScore.Text = "Score au " & CStr(pRow("DATE_RATING")) & " : "
            Else
                lcFrame3PortGestionRisqueClientTurboRatingDateScore.Text = "Score : N.C"
            End If

            lbcFrame3PortGestionRisqueClientTurboRatingScore.Text = strCLI_RATING
        End If

        DetailRemplirRafraichirDatagrid()

        lblFrame3PortGestionRisqueClientNomBreEffet.Text = "N.C"

        ' The grid's DataSource must be a DataView, because TryCast gives Nothing otherwise and
        ' the .Table access then throws. The count is Table.Rows.Count, which counts every row of
        ' the underlying table and ignores any filter set on the view. It is read only after
        ' DetailRemplirRafraichirDatagrid has run.
        lblFrame3PortGestionRisqueClientNomBreEffet.Text = TryCast(gcFrame3PortGestionRisqueClient.DataSource, DataView).Table.Rows.Count

        sliFrame3PortGestionRisqueClientTurboRatingLesInformationsTurboRating.Text = strMessageInformatif

    End Sub
    ''' <summary>
    ''' Paints the CC outstanding detail: first the optional rating panel from the selected grid
    ''' row, then every Effet field from a fresh query on the selected effet number.
    ''' </summary>
    Public Sub MAJDetailPORT_EN_COURS_CC()
        '********************************************************************************
        'Objet    : Met à jour le detail du contact du portefeuille CC
        '********************************************************************************
        Dim pdtbResultat As New DataTable
        Dim pSql As String
        Dim pRowEffet As DataRow

        Dim strMessageInformatif As String = ""
        Dim strCLI_RATING As String = ""
        ' The default "Indisponible" matches none of the trend cases, so a null CLI_TENDANCE hides
        ' the arrow.
        Dim strCLI_TENDANCE As String = "Indisponible"
        Dim strCLI_DATE As String = ""

        pRowEffet = DataGridRecupererLigneSelectionnee(DataGrid1.gvFrame2PortEncoursCC)

        ' Both queries read the Effet record whose EFF_NUM equals
        ' General.gintIdElementSelectionne, and the second also returns CLI_RATING. The comparison
        ' block further down reads that column only under the same flag, because the first query
        ' does not include it. The & operator builds RIB from the four bank fields separated by
        ' single spaces.
        If General.gintActiverCofaceRating <> 1 Then
            pSql = "SELECT Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_AGENCE, Effet.EFF_CB & ' ' & Effet.EFF_CG & ' ' & Effet.EFF_COMPTE & ' ' & Effet.EFF_CLERIB AS RIB, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, Effet.EFF_TEL, Effet.EFF_MONTANT, Effet.EFF_MONNAIE, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_REFTIREUR, Effet.EFF_REFTIRE, Effet.EFF_CATEGORIE, Effet.EFF_CREATION, Effet.EFF_MAIL FROM Effet WHERE Effet.EFF_NUM=" & General.gintIdElementSelectionne & " ORDER BY Effet.CLI_CODE;"
        Else
            pSql = "SELECT Effet.CLI_CODE, Effet.EFF_RS, Effet.EFF_AGENCE, Effet.EFF_CB & ' ' & Effet.EFF_CG & ' ' & Effet.EFF_COMPTE & ' ' & Effet.EFF_CLERIB AS RIB, Effet.EFF_AD1, Effet.EFF_AD2, Effet.EFF_CP, Effet.EFF_VILLE, Effet.EFF_TEL, Effet.EFF_MONTANT, Effet.EFF_MONNAIE, Effet.EFF_ECHEANCE, Effet.EFF_ACCEPT, Effet.EFF_REFTIREUR, Effet.EFF_REFTIRE, Effet.EFF_CATEGORIE, Effet.CLI_RATING, Effet.EFF_CREATION, Effet.EFF_MAIL FROM Effet WHERE Effet.EFF_NUM=" & General.gintIdElementSelectionne & " ORDER BY Effet.CLI_CODE;"
        End If

        pdtbResultat = RecupererDonneesBase(pSql, ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' Rating, trend and rating date come from the selected grid row, not from pdtbResultat;
        ' the query's own CLI_RATING is used later only for a comparison.
        If General.gintActiverCofaceRating = 1 Then

            If pRowEffet("CLI_RATING") IsNot DBNull.Value Then
                strCLI_RATING = pRowEffet("CLI_RATING")
            End If
            If pRowEffet("CLI_TENDANCE") IsNot DBNull.Value Then
                strCLI_TENDANCE = pRowEffet("CLI_TENDANCE")
            End If

            'Icono tendence
            Select Case strCLI_TENDANCE
                Case "+"
                    peFrame3PortEncoursTurboRatingTendance.Image = My.Resources.nav_up_right_green
                    peFrame3PortEncoursTurboRatingTendance.Visible = True
                Case "-"
                    peFrame3PortEncoursTurboRatingTendance.Image = My.Resources.nav_down_right_red
                    peFrame3PortEncoursTurboRatingTendance.Visible = True
                Case "="
                    peFrame3PortEncoursTurboRatingTendance.Image = My.Resources.nav_right_blue
                    peFrame3PortEncoursTurboRatingTendance.Visible = True
                Case Else
                    peFrame3PortEncoursTurboRatingTendance.Image = Nothing
                    peFrame3PortEncoursTurboRatingTendance.Visible = False
            End Select

            'Risque fort
            'Risque moyen
            'Risque faible
            'Score absent
            Select Case strCLI_RATING
                ' These are the same exact-text bands as in the risk routine: "0" to "3" red, "4"
                ' to "6" brown, "7" to "10" green, and anything else black with Score absent.
                Case "0", "1", "2", "3" 'Risque fort
                    lbcFrame3PortEncoursTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#D61818")
                    lbcFrame3PortEncoursTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#D61818")
                    kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#D61818")
                    lbcFrame3PortEncoursTurboRatingRisque.Text = "Risque fort"
                    lbcFrame3PortEncoursTurboRatingRisque.ForeColor = Color.White
                Case "4", "5", "6" 'Risque moyen
                    lbcFrame3PortEncoursTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#94422A")
                    lbcFrame3PortEncoursTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#94422A")
                    kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#94422A")
                    lbcFrame3PortEncoursTurboRatingRisque.Text = "Risque moyen"
                    lbcFrame3PortEncoursTurboRatingRisque.ForeColor = Color.White
                Case "7", "8", "9", "10" 'Risque faible
                    lbcFrame3PortEncoursTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#108C4D")
                    lbcFrame3PortEncoursTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#108C4D")
                    kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#108C4D")
                    lbcFrame3PortEncoursTurboRatingRisque.Text = "Risque faible"
                    lbcFrame3PortEncoursTurboRatingRisque.ForeColor = Color.White
                Case Else 'Score absent
                    'score absent
                    lbcFrame3PortEncoursTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#000000")
                    lbcFrame3PortEncoursTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#000000")
                    kgFrame3PortEncoursTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#000000")
                    lbcFrame3PortEncoursTurboRatingRisque.Text = "Score absent"
                    lbcFrame3PortEncoursTurboRatingRisque.ForeColor = Color.White
            End Select

            If strCLI_RATING = "" Then
                strCLI_RATING = "N.C"
                strMessageInformatif = Traduire("Le SIREN du client n'est pas valide ou non saisi.")
            Else
                strMessageInformatif = strMessageInformatif & Traduire("Les informations Ellisphere sont mises à jour quotidiennement.")
            End If

            ' Unlike the risk routine, the date is formatted as dd/MM/yyyy, and the If operator
            ' short-circuits, so CDate never receives a null. The non-numeric fallback shows
            ' "Score : " with no N.C suffix.
            If IsNumeric(strCLI_RATING) = True Then
                lcFrame3PortEncoursTurboRatingDateScore.Text = "Score au " & If(pRowEffet("DATE_RATING") IsNot DBNull.Value, Format(CDate(pRowEffet("DATE_RATING")), "dd/MM/yyyy"), "") & " : "

                lbcFrame3PortEncoursTurboRatingScore.Text = strCLI_RATING
            Else
                If IsDate(pRowEffet("DATE_RATING")) = True Then
                    lcFrame3PortEncoursTurboRatingDateScore.Text = "Score au " & Format(CDate(pRowEffet("DATE_RATING")), "dd/MM/yyyy") & " : "
                Else
                    lcFrame3PortEncoursTurboRatingDateScore.Text = "Score : "
                End If

                lbcFrame3PortEncoursTurboRatingScore.Text = strCLI_RATING
            End If

            sliFrame3PortEncoursTurboRatingLesInformationsTurboRating.Text = strMessageInformatif

            ' The rating layout group is visible only when gintActiverCofaceRating is 1 and hidden
            ' for any other value.
            lcFrame3PortEncoursTurboRating.Visible = True
        Else
            lcFrame3PortEncoursTurboRating.Visible = False
        End If


        ' These two captions are cleared on every call, whether or not the query returned a table.
        lciFrame3PortEncoursComplement.Text = " "
        lciFrame3PortEncoursEquivalent.Text = " "

        ' When pdtbResultat is Nothing, none of the Effet fields below are touched, so they keep
        ' whatever text they already held.
        If Not pdtbResultat Is Nothing Then

            ' Every field is blanked first, so a value that is not reassigned below, such as an
            ' acceptance code outside 0 to 3, shows as empty rather than as the previous effet's
            ' value.
            lcFrame3PortEncoursMontant.Text = " "
            lcFrame3PortEncoursEcheance.Text = " "
            lcFrame3PortEncoursCreation.Text = " "
            lcFrame3PortEncoursAcceptation.Text = " "
            lcFrame3PortEncoursRefTireur.Text = " "
            lcFrame3PortEncoursRefTire.Text = " "
            lcFrame3PortEncoursCategorie.Text = " "

            lcFrame3PortEncoursCodeClient.Text = " "
            lcFrame3PortEncoursCompteBancaire.Text = " "
            lcFrame3PortEncoursRib.Text = " "
            lcFrame3PortEncoursAdresse.Text = " "
            lcFrame3PortEncoursComplement.Text = " "
            lcFrame3PortEncoursCPVille.Text = " "
            lcFrame3PortEncoursTelephone.Text = " "
            lcFrame3PortEncoursMail.Text = " "

            ' The Effet table's score is shown beside the grid's only when it is non-null,
            ' non-empty and different. Example: with an empty grid rating, strCLI_RATING is now
            ' "N.C", so an Effet rating of "5" differs and is displayed. A grid rating of "5" with
            ' an Effet rating of "5" keeps it hidden.
            If General.gintActiverCofaceRating = 1 Then
                lciFrame3PortEncoursLeScoreDuclient.ContentVisible = False
                lblFrame3PortEncoursLeScoreDuclient.Text = ""
                If pdtbResultat.Rows(0)("CLI_RATING") IsNot DBNull.Value Then
                    If CStr(pdtbResultat.Rows(0)("CLI_RATING")) <> "" Then
                        If strCLI_RATING <> CStr(pdtbResultat.Rows(0)("CLI_RATING")) Then
                            lciFrame3PortEncoursLeScoreDuclient.ContentVisible = True
                            lblFrame3PortEncoursLeScoreDuclient.Text = CStr(pdtbResultat.Rows(0)("CLI_RATING"))
                        End If
                    End If
                End If
            End If

            ' Every read from here on uses Rows(0), so the query must return at least one row, or
            ' these reads throw. IIf evaluates both of its arguments, and ToString turns the
            ' chosen value, or the empty string for a null, into the label text.
            lcFrame3PortEncoursCodeClient.Text = IIf(pdtbResultat.Rows(0)("CLI_CODE") IsNot DBNull.Value, pdtbResultat.Rows(0)("CLI_CODE"), "").ToString
            lciFrame3PortEncoursNom.Text = IIf(pdtbResultat.Rows(0)("EFF_RS") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_RS"), "").ToString
            lcFrame3PortEncoursCompteBancaire.Text = IIf(pdtbResultat.Rows(0)("EFF_AGENCE") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_AGENCE"), "").ToString
            lcFrame3PortEncoursRib.Text = IIf(pdtbResultat.Rows(0)("RIB") IsNot DBNull.Value, pdtbResultat.Rows(0)("RIB"), "").ToString
            lcFrame3PortEncoursAdresse.Text = IIf(pdtbResultat.Rows(0)("EFF_AD1") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_AD1"), "").ToString
            lcFrame3PortEncoursComplement.Text = IIf(pdtbResultat.Rows(0)("EFF_AD2") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_AD2"), "").ToString
            ' Postal code and city are joined by a space, so a record with neither column set
            ' shows a single space.
            lcFrame3PortEncoursCPVille.Text = IIf(pdtbResultat.Rows(0)("EFF_CP") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_CP"), "").ToString & " " & IIf(pdtbResultat.Rows(0)("EFF_VILLE") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_VILLE"), "").ToString
            lcFrame3PortEncoursTelephone.Text = IIf(pdtbResultat.Rows(0)("EFF_TEL") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_TEL"), "").ToString
            lcFrame3PortEncoursMail.Text = IIf(pdtbResultat.Rows(0)("EFF_MAIL") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_MAIL"), "").ToString
            ' FormaterMontant rounds the amount to two decimals, and " EUR" is appended even when
            ' the amount is null, leaving " EUR" alone.
            lcFrame3PortEncoursMontant.Text = (IIf(pdtbResultat.Rows(0)("EFF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(pdtbResultat.Rows(0)("EFF_MONTANT"), 2), "")).ToString & " EUR"
            ' The If operator short-circuits, so CDbl runs only on a non-null amount. The
            ' equivalent is the amount multiplied by General.ValeurEuro, formatted to two decimals
            ' and suffixed with FRF.
            If General.gblnAfficherEquivalent = True Then
                lciFrame3PortEncoursEquivalent.ContentVisible = True
                lblFrame3PortEncoursEquivalent.Text = "Equivalent à " & (If(pdtbResultat.Rows(0)("EFF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CDbl(pdtbResultat.Rows(0)("EFF_MONTANT")) * General.ValeurEuro, 2) & " FRF", "")).ToString
            Else
                lciFrame3PortEncoursEquivalent.ContentVisible = False
            End If
            ' A null due date shows the translated "Effet à vue". Otherwise Left keeps the first
            ' ten characters of the value's text, which drops a trailing time when that text
            ' begins with a ten-character date.
            If pdtbResultat.Rows(0)("EFF_ECHEANCE") Is DBNull.Value Then
                lciFrame3PortEncoursEcheance.Text = Traduire("Effet à vue")
            Else
                lciFrame3PortEncoursEcheance.Text = Left(pdtbResultat.Rows(0)("EFF_ECHEANCE"), 10)
            End If
            lcFrame3PortEncoursCreation.Text = If(pdtbResultat.Rows(0)("EFF_CREATION") IsNot DBNull.Value, Left(pdtbResultat.Rows(0)("EFF_CREATION"), 10), "").ToString
            ' Codes "0" to "3" map to translated labels; a null or any other code keeps the blank
            ' set above.
            If pdtbResultat.Rows(0)("EFF_ACCEPT") IsNot DBNull.Value Then
                Select Case CStr(pdtbResultat.Rows(0)("EFF_ACCEPT"))
                    Case "0"
                        lcFrame3PortEncoursAcceptation.Text = Traduire("Non accepté")
                    Case "1"
                        lcFrame3PortEncoursAcceptation.Text = Traduire("Accepté")
                    Case "2"
                        lcFrame3PortEncoursAcceptation.Text = Traduire("Billet à ordre")
                    Case "3"
                        lcFrame3PortEncoursAcceptation.Text = Traduire("En attente")
                End Select
            End If
            lcFrame3PortEncoursRefTireur.Text = IIf(pdtbResultat.Rows(0)("EFF_REFTIREUR") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_REFTIREUR"), "").ToString
            lcFrame3PortEncoursRefTire.Text = IIf(pdtbResultat.Rows(0)("EFF_REFTIRE") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_REFTIRE"), "").ToString
            lcFrame3PortEncoursCategorie.Text = IIf(pdtbResultat.Rows(0)("EFF_CATEGORIE") IsNot DBNull.Value, pdtbResultat.Rows(0)("EFF_CATEGORIE"), "").ToString
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the CB outstanding detail: it takes the selected row from the view returned by
    ''' DatagridRecupererView, refreshes the detail grid, then fills the label with that row's due
    ''' date.
    ''' </summary>
    Public Sub MAJDetailPORT_EN_COURS_CB()
        '********************************************************************************
        'Objet    : Met à jour le detail du contact du portefeuille CB
        '********************************************************************************
        Dim pDataRow As DataRow

        ' The row is fetched before DetailRemplirRafraichirDatagrid runs, so the date shown is the
        ' one for the row selected on entry.
        pDataRow = DataGridRecupererLigneSelectionnee(DatagridRecupererView)

        DetailRemplirRafraichirDatagrid()

        lblFrame3PortEncoursCBEffetTombesLe.Text = DatagridRecupererView.RowCount.ToString

        ' EFF_ECHEANCE is shown as day/month/year, or as empty text when the column is null.
        lblFrame3PortEncoursCBEffetTombesLe.Text = IIf(pDataRow("EFF_ECHEANCE") IsNot DBNull.Value, Format(pDataRow("EFF_ECHEANCE"), "dd/MM/yyyy"), "").ToString
    End Sub
#End Region

End Module
