' Fills two detail panels for an item selected in a portfolio grid: one shows a pending bill of
' exchange, the other shows a client and its bank accounts. Both routines build a query from the
' global gintIdElementSelectionne and run it against the portfolio module's database. Both also
' read the selected grid row for the rating columns, which the queries don't return. When the
' global rating switch equals 1, a rating score, risk colour or image, trend and date come from
' that grid row; otherwise the rating area is hidden or shrunk. Labels are filled from the first
' result row, with DBNull shown as empty text, and the client routine also rebuilds a shared
' bank-account table bound to a grid.
Partial Module Details
    ''' <summary>
    ''' Mise à jour du détail de l'effet en gestion de portefeuille
    ''' </summary>
    Public Sub MAJDetailPORT_PORTEFEUILLE()

        Dim prdDonnees As New DataTable
        Dim sqlSelect As String

        Dim drwLigne As DataRow
        Dim liRating As String
        Dim liReelRating As String
        Dim liTendance As String
        Dim lsiSIREN As String

        ' The grid row supplies CLI_RATING, CLI_TENDANCE and DATE_RATING, which the Effet query
        ' below doesn't select, so the rating display depends on this row and not on the database
        ' result.
        drwLigne = DataGridRecupererLigneSelectionnee(gvFrame2PortEnAttente)

        liRating = ""
        liReelRating = ""
        ' The default trend is a value that no Case below matches, so when CLI_TENDANCE is null
        ' the trend picture ends up hidden.
        liTendance = "Indisponible"
        lsiSIREN = ""

        Dim lsiPrevision As String
        Dim sqlWhere As String

        lsiPrevision = ""

        'selection des effets, facture ou reelements
        sqlSelect = "SELECT "
        sqlSelect += "Effet.CLI_CODE, "
        sqlSelect += "Effet.EFF_RS, "
        sqlSelect += "Effet.EFF_AGENCE, "
        'RIB pour compatibilité 24 caractères
        sqlSelect += "Effet.EFF_CB & ' ' & Effet.EFF_CG & ' ' & Effet.EFF_COMPTE & ' ' & Effet.EFF_CLERIB AS RIB, "
        ' The RIB column above is built in the query by joining EFF_CB, EFF_CG, EFF_COMPTE and
        ' EFF_CLERIB with single spaces, using & as the SQL string operator, and is read back
        ' under the alias RIB.
        sqlSelect += "Effet.EFF_AD1, "
        sqlSelect += "Effet.EFF_AD2, "
        sqlSelect += "Effet.EFF_CP, "
        sqlSelect += "Effet.EFF_VILLE, "
        sqlSelect += "Effet.EFF_TEL, "
        sqlSelect += "Effet.EFF_MONTANT, "
        sqlSelect += "Effet.EFF_MONNAIE, "
        sqlSelect += "Effet.EFF_ECHEANCE, "
        sqlSelect += "Effet.EFF_ACCEPT, "
        sqlSelect += "Effet.EFF_REFTIREUR, "
        sqlSelect += "Effet.EFF_REFTIRE, "
        sqlSelect += "Effet.EFF_CATEGORIE, "
        sqlSelect += "Effet.EFF_MAIL, "
        sqlSelect += "Effet.EFF_CREATION "
        sqlSelect += "FROM Effet "
        sqlWhere = ""


        'RECUPERER ID_ElementSelectionne
        sqlWhere += "WHERE Effet.EFF_NUM=" & gintIdElementSelectionne

        ' The filter is the numeric id of the selected element, concatenated into the text. Only
        ' the first returned row is displayed below, so any extra rows for the same EFF_NUM are
        ' ignored.
        sqlSelect += sqlWhere
        sqlSelect += " ORDER BY Effet.CLI_CODE;"

        ' The result is tested for Nothing and for zero rows before any label is filled, and in
        ' both cases the effect labels keep their previous text.
        prdDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(sqlSelect, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD())

        'pour le score rating Coface
        If gintActiverCofaceRating = 1 Then

            If drwLigne("CLI_RATING") IsNot DBNull.Value Then
                liRating = drwLigne("CLI_RATING")
            End If

            If drwLigne("CLI_TENDANCE") IsNot DBNull.Value Then
                liTendance = drwLigne("CLI_TENDANCE")
            End If

            'Affichage Qualitatif traduit
            Select Case liTendance
                Case "+"
                    peFrame3PortEnAttenteTurboRatingTendance.Image = My.Resources.Resources.nav_up_right_green
                    peFrame3PortEnAttenteTurboRatingTendance.Visible = True
                Case "-"
                    peFrame3PortEnAttenteTurboRatingTendance.Image = My.Resources.Resources.nav_down_right_red
                    peFrame3PortEnAttenteTurboRatingTendance.Visible = True
                Case "="
                    peFrame3PortEnAttenteTurboRatingTendance.Image = My.Resources.Resources.nav_right_blue
                    peFrame3PortEnAttenteTurboRatingTendance.Visible = True
                Case Else
                    peFrame3PortEnAttenteTurboRatingTendance.Image = Nothing
                    peFrame3PortEnAttenteTurboRatingTendance.Visible = False
            End Select

            'Couleur
            Select Case liRating

                'Risque Fort
                Case "0", "1", "2", "3" ' ROUGE
                    lbcFrame3PortEnAttenteTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#D61818")
                    lbcFrame3PortEnAttenteTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#D61818")
                    kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#D61818")

                    lbcFrame3PortEnAttenteTurboRatingRisque.Text = TurboDLL.General.Traduire("Risque fort")
                    lbcFrame3PortEnAttenteTurboRatingRisque.ForeColor = Color.White

                    'Risque Moyen
                Case "4", "5", "6" ' JAUNE
                    lbcFrame3PortEnAttenteTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#94422A")
                    lbcFrame3PortEnAttenteTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#94422A")
                    kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#94422A")

                    lbcFrame3PortEnAttenteTurboRatingRisque.Text = TurboDLL.General.Traduire("Risque moyen")
                    lbcFrame3PortEnAttenteTurboRatingRisque.ForeColor = Color.White


                    'Risque Faible
                Case "7", "8", "9", "10"
                    lbcFrame3PortEnAttenteTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#108C4D")
                    lbcFrame3PortEnAttenteTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#108C4D")
                    kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#108C4D")

                    lbcFrame3PortEnAttenteTurboRatingRisque.Text = TurboDLL.General.Traduire("Risque faible")
                    lbcFrame3PortEnAttenteTurboRatingRisque.ForeColor = Color.White

                ' Used for an empty rating and for any unlisted value. Black is applied
                ' everywhere, and the label reads as missing score.
                Case Else
                    lbcFrame3PortEnAttenteTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#000000")
                    lbcFrame3PortEnAttenteTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#000000")
                    kgFrame3PortEnAttenteTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#000000")

                    lbcFrame3PortEnAttenteTurboRatingRisque.Text = TurboDLL.General.Traduire("Score absent")
                    lbcFrame3PortEnAttenteTurboRatingRisque.ForeColor = Color.White

            End Select

            'Message infos
            If liRating = "" Then
                liRating = "N.C"
                sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Text = TurboDLL.General.Traduire("Le SIREN du client n'est pas valide ou non saisi.")
                sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(214, 24, 24)
            Else
                sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.Text = TurboDLL.General.Traduire("Les informations Ellisphere sont mises à jour quotidiennement.")
                sliFrame3PortEnAttenteTurboRatingLesInformationsTurboRating.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
            End If

            ' A numeric rating shows the formatted DATE_RATING without checking it. A non-numeric
            ' rating, such as N.C, shows the date only when DATE_RATING is a valid date and
            ' otherwise shows the bare score caption.
            If IsNumeric(liRating) Then
                lcFrame3PortEnAttenteTurboRatingDateScore.Text = TurboDLL.General.Traduire("Score au ") & Format(drwLigne("DATE_RATING"), "dd/MM/yyyy") & " :"
                lbcFrame3PortEnAttenteTurboRatingScore.Text = liRating
            Else
                If IsDate(drwLigne("DATE_RATING")) Then
                    lcFrame3PortEnAttenteTurboRatingDateScore.Text = TurboDLL.General.Traduire("Score au ") & Format(drwLigne("DATE_RATING"), "dd/MM/yyyy") & " :"
                Else
                    lcFrame3PortEnAttenteTurboRatingDateScore.Text = TurboDLL.General.Traduire("Score : ")
                End If

                lbcFrame3PortEnAttenteTurboRatingScore.Text = liRating
            End If

            ' The whole rating group is shown or hidden on each call, so switching the global
            ' setting takes effect at the next selection.
            lcFrame3PortEnAttenteTurboRating.Visible = True
        Else
            lcFrame3PortEnAttenteTurboRating.Visible = False
        End If

        ' The layout item's caption is set to a single space on every call, before and regardless
        ' of the data lookup.
        lciFrame3PortEnAttenteComplement.Text = " "

        If Not prdDonnees Is Nothing Then
            If prdDonnees.Rows.Count > 0 Then

                'champs simples
                lcFrame3PortEnAttenteCodeClient.Text = IIf(prdDonnees.Rows(0).Item("CLI_CODE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_CODE"), "").ToString
                ' Each field follows the same pattern: DBNull becomes an empty string, and any
                ' other value is converted with ToString.
                lcFrame3PortEnAttenteNom.Text = IIf(prdDonnees.Rows(0).Item("EFF_RS") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_RS"), "").ToString

                lcFrame3PortEnAttenteCompteBancaire.Text = IIf(prdDonnees.Rows(0).Item("EFF_AGENCE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_AGENCE"), "").ToString
                lcFrame3PortEnAttenteRib.Text = IIf(prdDonnees.Rows(0).Item("RIB") IsNot DBNull.Value, prdDonnees.Rows(0).Item("RIB"), "").ToString

                lcFrame3PortEnAttenteAdresse.Text = IIf(prdDonnees.Rows(0).Item("EFF_AD1") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_AD1"), "").ToString
                lcFrame3PortEnAttenteComplement.Text = IIf(prdDonnees.Rows(0).Item("EFF_AD2") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_AD2"), "").ToString
                ' Postal code and city are joined with one space, so a row with both null shows a
                ' single space.
                lcFrame3PortEnAttenteCPVille.Text = IIf(prdDonnees.Rows(0).Item("EFF_CP") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_CP"), "").ToString & _
                                                      " " & IIf(prdDonnees.Rows(0).Item("EFF_VILLE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_VILLE"), "").ToString
                lcFrame3PortEnAttenteTelephone.Text = IIf(prdDonnees.Rows(0).Item("EFF_TEL") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_TEL"), "").ToString
                lcFrame3PortEnAttenteMail.Text = IIf(prdDonnees.Rows(0).Item("EFF_MAIL") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_MAIL"), "").ToString

                lcFrame3PortEnAttenteMontant.Text = IIf(prdDonnees.Rows(0).Item("EFF_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(prdDonnees.Rows(0).Item("EFF_MONTANT")), 2), "").ToString
                ' E is displayed as EUR after a space. The DirectCast requires the column to hold
                ' a String.
                If prdDonnees.Rows(0).Item("EFF_MONNAIE") IsNot DBNull.Value AndAlso DirectCast(prdDonnees.Rows(0).Item("EFF_MONNAIE"), String) = "E" Then
                    lcFrame3PortEnAttenteMontant.Text = lcFrame3PortEnAttenteMontant.Text & " EUR"
                Else
                    ' Any other currency code is appended as is, directly after the formatted
                    ' amount, and a null code appends nothing.
                    lcFrame3PortEnAttenteMontant.Text = lcFrame3PortEnAttenteMontant.Text & IIf(prdDonnees.Rows(0).Item("EFF_MONNAIE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_MONNAIE"), "").ToString
                End If

                ' A null due date marks a sight bill. Otherwise only the first ten characters of
                ' the value's text form are kept, which drops a time part when the text starts
                ' with a ten-character date.
                If prdDonnees.Rows(0).Item("EFF_ECHEANCE") Is DBNull.Value Then
                    lcFrame3PortEnAttenteEcheance.Text = TurboDLL.General.Traduire("Effet à vue")
                Else
                    lcFrame3PortEnAttenteEcheance.Text = IIf(prdDonnees.Rows(0).Item("EFF_ECHEANCE") IsNot DBNull.Value, Left(prdDonnees.Rows(0).Item("EFF_ECHEANCE"), 10), "").ToString
                End If

                ' The creation date uses the same ten-character cut as the due date.
                lcFrame3PortEnAttenteCreation.Text = IIf(prdDonnees.Rows(0).Item("EFF_CREATION") IsNot DBNull.Value, Left(prdDonnees.Rows(0).Item("EFF_CREATION"), 10), "").ToString
                'libellé de l'état d'acceptation/Tiré par RC
                If prdDonnees.Rows(0).Item("EFF_ACCEPT") IsNot DBNull.Value Then
                    ' Codes 0 to 3 map to their labels. Any other code, or a null value, leaves
                    ' this label holding whatever the previous selection put there.
                    Select Case DirectCast(prdDonnees.Rows(0).Item("EFF_ACCEPT"), String)

                        Case "0"
                            lcFrame3PortEnAttenteAcceptation.Text = TurboDLL.General.Traduire("Non accepté")
                        Case "1"
                            lcFrame3PortEnAttenteAcceptation.Text = TurboDLL.General.Traduire("Accepté")
                        Case "2"
                            lcFrame3PortEnAttenteAcceptation.Text = TurboDLL.General.Traduire("Billet à ordre")
                        Case "3"
                            lcFrame3PortEnAttenteAcceptation.Text = TurboDLL.General.Traduire("En attente")

                    End Select

                End If
                lcFrame3PortEnAttenteRefTireur.Text = IIf(prdDonnees.Rows(0).Item("EFF_REFTIREUR") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_REFTIREUR"), "").ToString
                lcFrame3PortEnAttenteRefTire.Text = IIf(prdDonnees.Rows(0).Item("EFF_REFTIRE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_REFTIRE"), "").ToString
                lcFrame3PortEnAttenteCategorie.Text = IIf(prdDonnees.Rows(0).Item("EFF_CATEGORIE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("EFF_CATEGORIE"), "").ToString

            End If
        End If

    End Sub

    ''' <summary>
    ''' mise à jour du panel PORT_CLIENTS
    ''' </summary>
    Public Sub MAJDetailPORT_CLIENTS()

        'mise en place des informations
        Dim prdDonnees As New DataTable
        Dim pSelect As String


        ' Domiciliation_Client is joined to Client on ID_Client for the selected client. The
        ' result has one row per bank domiciliation, with the client columns repeated on each row,
        ' and a client with no domiciliation returns no rows.
        pSelect = "SELECT " & _
                        " Client.CLI_CODE, " & _
                        " Client.CLI_RS, " & _
                        " Client.CLI_SIREN, " & _
                        " Client.CLI_AD1, " & _
                        " Client.CLI_AD2, " & _
                        " Client.CLI_CP, " & _
                        " Client.CLI_VILLE, " & _
                        " Client.CLI_TEL, " & _
                        " Client.CLI_REFTIRE, " & _
                        " Domiciliation_Client.DOC_AGENCE, " & _
                        " Domiciliation_Client.DOC_CB & ' ' & Domiciliation_Client.DOC_CG & ' ' & Domiciliation_Client.DOC_COMPTE & ' ' & Domiciliation_Client.DOC_CLERIB AS RIB, " &
                        " Client.CLI_MAIL " & _
                        " FROM Domiciliation_Client, Client " & _
                        " WHERE Domiciliation_Client.ID_Client=Client.ID_Client " & _
                        " AND Client.ID_Client = " & gintIdElementSelectionne.ToString & _
                        " ORDER BY Client.CLI_CODE;" 'RIB pour compatibilité 30 caractères


        'initialisation de la grille
        prdDonnees = TurboDLL.BaseDeDonnees.RecupererDonneesBase(pSelect, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD())

        ' drwLigne is reused below: first as the grid row, then possibly as the rating data row
        ' for the chart, then again as the grid row.
        Dim drwLigne As DataRow

        ' With rating enabled, the image layout item's customisation is reset and the rating
        ' content is made visible again, which undoes the 1x1 shrink applied by the Else branch on
        ' an earlier call.
        If gintActiverCofaceRating = 1 Then
            lciFrame3PortClientsRisqueImage.OptionsCustomization.Reset()
            lciFrame3PortClientsRisqueImage.ContentVisible = True
            lciFrame3PortClientsInfoTurboRating.ContentVisible = True
            esiFrame3PortClients3.ContentVisible = True

            drwLigne = DataGridRecupererLigneSelectionnee(gvFrame2PortClients)

            Dim lsiSiren As String
            'rafraichissement du graph

            If Not drwLigne Is Nothing Then
                lsiSiren = TurboDLL.General.TransformeCStr(drwLigne("CLI_SIREN"))
                ' An empty SIREN clears the chart's data source so that no graph from a previous
                ' client remains.
                If lsiSiren = "" Then
                    ccgFrame3PortClientsChartControlGraphique.DataSource = Nothing
                Else
                    ' When the rating lookup for this SIREN returns a table, its first row feeds
                    ' remplirGraphique, whose result becomes the chart data. When it returns
                    ' Nothing, the chart keeps whatever data it had before.
                    If Not IsNothing(PortefeuilleRecupererDonneesCoface(lsiSiren)) Then
                        drwLigne = PortefeuilleRecupererDonneesCoface(lsiSiren).Rows(0)
                        ccgFrame3PortClientsChartControlGraphique.DataSource = remplirGraphique(drwLigne, ccgFrame3PortClientsChartControlGraphique)
                    End If
                End If
            Else
                ' With no selected grid row there is no SIREN, so the chart is emptied.
                ccgFrame3PortClientsChartControlGraphique.DataSource = Nothing
            End If

        Else
            ' With rating disabled, the image item is forced to 1x1 and its content hidden, the
            ' info item is also shrunk and hidden, and the chart data is cleared so that the
            ' layout collapses the rating area.
            Dim newMinSize As New System.Drawing.Size(1, 1)
            lciFrame3PortClientsRisqueImage.MinSize = newMinSize
            lciFrame3PortClientsRisqueImage.Size = newMinSize
            lciFrame3PortClientsRisqueImage.ContentVisible = False
            esiFrame3PortClients3.ContentVisible = False
            ccgFrame3PortClientsChartControlGraphique.DataSource = Nothing
            lciFrame3PortClientsInfoTurboRating.ContentVisible = False
            lciFrame3PortClientsInfoTurboRating.MinSize = New System.Drawing.Size(1, 1)
        End If


        ' The caption is blanked on every call, whatever the query returned.
        lciFrame3PortClientsComplement.Text = " "

        If Not prdDonnees Is Nothing Then
            Dim lstrAdresseCompl As String = Nothing
            Dim lstrEmail As String = Nothing
            Dim lstrTelephone As String = Nothing
            Dim drwLigne2 As DataRow
            Dim i As Integer = 0

            ' The grid row is read again because drwLigne may have been replaced by the rating
            ' data row above. The rating fields used in the loop must come from the grid row.
            drwLigne = DataGridRecupererLigneSelectionnee(gvFrame2PortClients)

            ' The shared bank-account table is emptied before refilling, so accounts from the
            ' previously selected client don't accumulate. With zero query rows, the grid ends up
            ' empty while the client labels keep their old text.
            gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS.BeginLoadData()
            gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS.Clear()
            gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS.EndLoadData()

            For Each drwLigne2 In prdDonnees.Rows
                'bloc à mettre une fois
                If i = 0 Then
                    lcFrame3PortClientsCodeClient.Text = IIf(prdDonnees.Rows(0).Item("CLI_CODE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_CODE"), "").ToString
                    lcFrame3PortClientsNom.Text = IIf(prdDonnees.Rows(0).Item("CLI_RS") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_RS"), "").ToString
                    lcFrame3PortClientsSIREN.Text = IIf(prdDonnees.Rows(0).Item("CLI_SIREN") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_SIREN"), "").ToString
                    lcFrame3PortClientsAdresse.Text = IIf(prdDonnees.Rows(0).Item("CLI_AD1") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_AD1"), "").ToString
                    lcFrame3PortClientsComplement.Text = IIf(prdDonnees.Rows(0).Item("CLI_AD2") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_AD2"), "").ToString
                    lcFrame3PortClientsCPVille.Text = IIf(prdDonnees.Rows(0).Item("CLI_CP") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_CP"), "").ToString &
                                                        " " & IIf(prdDonnees.Rows(0).Item("CLI_VILLE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_VILLE"), "").ToString
                    lcFrame3PortClientsTelephone.Text = IIf(prdDonnees.Rows(0).Item("CLI_TEL") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_TEL"), "").ToString
                    lcFrame3PortClientsRefTire.Text = IIf(prdDonnees.Rows(0).Item("CLI_REFTIRE") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_REFTIRE"), "").ToString
                    lcFrame3PortClientsEmail.Text = IIf(prdDonnees.Rows(0).Item("CLI_MAIL") IsNot DBNull.Value, prdDonnees.Rows(0).Item("CLI_MAIL"), "").ToString

                    ' gestion pour les informations de Coface, Turbo Rating
                    If gintActiverCofaceRating = 1 Then
                        Dim lstrDersVisite As String
                        Dim liTendance As String

                        ' Recuperer la tendance (si elle existe)
                        If drwLigne("CLI_TENDANCE") Is DBNull.Value Then
                            liTendance = ""
                        Else
                            liTendance = drwLigne("CLI_TENDANCE")
                        End If

                        ' Recuperer la date de l'odre
                        If drwLigne("DATE_RATING") Is DBNull.Value OrElse DirectCast(drwLigne("DATE_RATING"), Date) = Nothing Then
                            lstrDersVisite = ""
                        Else
                            lstrDersVisite = drwLigne("DATE_RATING")
                        End If

                        ' Affichage couleurs risques
                        Select Case drwLigne("CLI_RATING").ToString
                            Case "0", "1", "2", "3" ' ROUGE
                                pbFrame3PortClientsRisque.Image = My.Resources.Resources.risque_fort
                            Case "4", "5", "6" ' JAUNE
                                pbFrame3PortClientsRisque.Image = My.Resources.Resources.risque_moyen
                            Case "7", "8", "9", "10" ' VERT
                                pbFrame3PortClientsRisque.Image = My.Resources.Resources.risque_faible
                            Case Else
                                pbFrame3PortClientsRisque.Image = Nothing
                        End Select

                        ' The group caption gets the last rating date appended, or nothing when
                        ' the date was blanked above.
                        gcFrame3PortClientsInfoTurboRating.Text = TurboDLL.General.Traduire("Informations Ellisphere - ") & lstrDersVisite
                    End If
                End If

                'bloc du compte bancaire, à mettre à chaque fois

                If i >= 0 Then
                    Dim drw As DataRow = gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS.NewRow

                    ' Agency and RIB are copied as strings, with DBNull turned into empty text.
                    drw.Item("DOC_AGENCE") = IIf(prdDonnees.Rows(i).Item("DOC_AGENCE") IsNot DBNull.Value, prdDonnees.Rows(i).Item("DOC_AGENCE"), "").ToString
                    drw.Item("RIB") = IIf(prdDonnees.Rows(i).Item("RIB") IsNot DBNull.Value, prdDonnees.Rows(i).Item("RIB"), "").ToString

                    gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS.Rows.Add(drw)
                End If

                i += 1
            Next
            ' The accounts grid is bound again to the refilled shared table after the loop, so it
            ' shows exactly this client's accounts.
            gcFrame3PortClientsComptesBancaires.DataSource = gfrmFormDonnees.DataTableFrame3CompteBancairePORT_CLIENTS

        End If

    End Sub
End Module
