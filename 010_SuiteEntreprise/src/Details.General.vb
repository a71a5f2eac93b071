' Fills the lower detail panel for three portfolio views: the remittance history, a pending
' transfer and a payee. Each routine reads its key from shared module state: the selected row of
' gvFrame2PortHistorique, or gintIdElementSelectionne for the two transfer views. It then writes
' the values into labels and grids. The history routine also shows or hides the rating panel
' according to gintActiverCofaceRating. It then calls DetailRemplirRafraichirDatagrid before
' reading DataViewGrid. The payee routine runs one query per bank account found, rebuilding a grid
' table held in gfrmFormDonnees.DataSetGrilleFrame3 on each call.
Imports System.Data.OleDb
Imports TurboDLL.General
Imports TurboDLL.Internet
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Modules
Imports TurboDLL.Devise
Imports TurboDLL.Pays
Imports TurboDLL.Gestionnaire
Imports TurboDLL.Reference
Imports TurboDLL.Flux
Imports TurboDLL.Filleules
Imports TurboDLL.Commercial
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq.Helpers
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesFonctions.ListeFonction
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports Proxyv2
Imports DevExpress.Skins
Imports DevExpress.XtraCharts
Imports System.Drawing.Drawing2D
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit
Partial Module Details

#Region "Déclarations"

#Region "Objet de détail"

#End Region

#Region "Layout control"

#End Region

#Region "Portefeuille - Remise"

#End Region

#Region "Portefeuille - Historique"

#End Region

#Region "Portefeuille - Virement en attente"

#End Region

#Region "Portefeuille - Bénéficiaires"

#End Region

#End Region

#Region "MISE A JOUR DES DETAILS"

#Region "Particularités"

#Region "Portefeuille - Historique"

    ''' <summary>
    ''' Colours and labels the rating panel from the selected row's COTE_REMISE, refreshes the lower
    ''' grid, then shows the row's creation date and the grid's row count. The rating part runs only
    ''' when gintActiverCofaceRating is 1; otherwise the panel is hidden and the labels are left
    ''' untouched.
    ''' </summary>
    Sub MAJDetailPORT_HISTORIQUE()
        Dim rowDetail As System.Data.DataRow
        ' "-1" marks a missing score. It survives a DBNull COTE_REMISE, falls into the "Score
        ' absent" branch because it is below zero, and is later shown as "N.C".
        Dim CoteRemise As String = "-1"
        Dim AutreDonneeEflux As String = ""

        '---------------------------------------------------------------------------------------------
        'Detail en bas de page
        '---------------------------------------------------------------------------------------------
        rowDetail = DataGrid1.DataGridRecupererLigneSelectionnee(gvFrame2PortHistorique)
        If gintActiverCofaceRating = 1 Then

            If rowDetail("COTE_REMISE") IsNot System.DBNull.Value Then
                CoteRemise = rowDetail("COTE_REMISE")
            End If

            ' AndAlso keeps the numeric comparison from running on text that is not a number. The
            ' string is converted to Double for the >= test, so "4.5" passes and then falls in the
            ' <= 6 band.
            If IsNumeric(CoteRemise) AndAlso CoteRemise >= 0 Then
                ' Bands run from 0 to 3 (strong risk), above 3 to 6 (medium) and above 6 to 10
                ' (low). A score above 10 matches no Case, so the colours and risk text keep
                ' whatever the previous selection set.
                Select Case CDbl(CoteRemise)
                    Case Is <= 3
                        lbcFrame3PortHistoriqueTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#D61818")
                        lbcFrame3PortHistoriqueTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#D61818")
                        kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#D61818")
                        lbcFrame3PortHistoriqueTurboRatingRisque.Text = "Risque remise : fort"
                        lbcFrame3PortHistoriqueTurboRatingRisque.ForeColor = Color.White
                    Case Is <= 6
                        lbcFrame3PortHistoriqueTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#94422A")
                        lbcFrame3PortHistoriqueTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#94422A")
                        kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#94422A")
                        lbcFrame3PortHistoriqueTurboRatingRisque.Text = "Risque remise : moyen"
                        lbcFrame3PortHistoriqueTurboRatingRisque.ForeColor = Color.White
                    Case Is <= 10
                        lbcFrame3PortHistoriqueTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#108C4D")
                        lbcFrame3PortHistoriqueTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#108C4D")
                        kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#108C4D")
                        lbcFrame3PortHistoriqueTurboRatingRisque.Text = "Risque remise : faible"
                        lbcFrame3PortHistoriqueTurboRatingRisque.ForeColor = Color.White
                End Select
            Else
                ' Non-numeric or negative scores get a black score, a black risk badge and the
                ' "Score absent" text.
                lbcFrame3PortHistoriqueTurboRatingScore.ForeColor = ColorTranslator.FromHtml("#000000")
                lbcFrame3PortHistoriqueTurboRatingRisque.BackColor = ColorTranslator.FromHtml("#000000")
                kgFrame3PortHistoriqueTurboRatingScoreTendance.StateNormal.Border.Color1 = ColorTranslator.FromHtml("#000000")
                lbcFrame3PortHistoriqueTurboRatingRisque.Text = "Score absent"
                lbcFrame3PortHistoriqueTurboRatingRisque.ForeColor = Color.White
            End If

            ' Replaces the sentinel only after the colouring above, so the colour choice still
            ' sees "-1". Any other negative number stays numeric and is shown with " /10".
            If CoteRemise = "" OrElse CoteRemise = "-1" Then
                CoteRemise = "N.C"
            End If

            If IsNumeric(CoteRemise) Then
                ' The score is formatted to two decimals by FormaterMontant and turned back into a
                ' number with CDbl before " /10" is appended.
                lbcFrame3PortHistoriqueTurboRatingScore.Text = CDbl(FormaterMontant(CoteRemise, 2)) & " /10"
            Else
                lbcFrame3PortHistoriqueTurboRatingScore.Text = CoteRemise
            End If

            ' The whole rating layout is visible only while the rating flag is on.
            lcFrame3PortHistorique.Visible = True
        Else
            lcFrame3PortHistorique.Visible = False
        End If

        ' Must run before the count below, because that count reads DataViewGrid.Table after this
        ' refresh.
        DetailRemplirRafraichirDatagrid()

        ' Shows the creation date as dd/MM/yyyy, or an empty label when the column is DBNull.
        lblFrame3PortHistoriqueRemiseCreeeLe.Text = IIf(rowDetail("REE_CREATION") IsNot System.DBNull.Value, Format(rowDetail("REE_CREATION"), "dd/MM/yyyy"), "")

        ' Counts rows of the underlying table, not the view, so any row filter on DataViewGrid
        ' does not change this number.
        lblFrame3PortHistoriqueNombreEffet.Text = DataViewGrid.Table.Rows.Count.ToString
    End Sub

#End Region

#Region "Portefeuille - Virement en attente"

    ''' <summary>
    ''' Loads the transfer whose VIR_NUM equals gintIdElementSelectionne and copies its first row
    ''' into the labels; any further rows are ignored.
    ''' </summary>
    Sub MAJDetailVIR_VIREMENT_EN_ATTENTE()
        Dim dt As New DataTable
        Dim strSQL As String


        ' The SQL & operator joins the four bank fields with spaces into one RIB column. The ORDER
        ' BY decides which row is row 0 if several rows share the number.
        strSQL = "SELECT " _
                & "Virement.BENEF_CODE, " _
                & "Virement.VIR_RS, " _
                & "Virement.VIR_AGENCE, " _
                & "Virement.VIR_CB & ' ' & Virement.VIR_CG & ' ' & Virement.VIR_COMPTE & ' ' & Virement.VIR_CLERIB AS RIB, " _
                & "Virement.VIR_AD1, " _
                & "Virement.VIR_AD2, " _
                & "Virement.VIR_CP, " _
                & "Virement.VIR_VILLE, " _
                & "Virement.VIR_TEL, " _
                & "Virement.VIR_MONTANT, " _
                & "Virement.VIR_EXECUTION, " _
                & "Virement.VIR_LIBELLE, " _
                & "Virement.VIR_REF " _
                & "FROM VIREMENT " _
                & "WHERE Virement.VIR_NUM=" & gintIdElementSelectionne & " " _
                & "ORDER BY Virement.BENEF_CODE;"

        dt = RecupererDonneesBase(strSQL, ModuleVirement.BDD)

        ' The complement caption is set to a single space on every call, whatever the query
        ' returns.
        lciFrame3VirEnAttenteComplement.Text = " "

        ' A Nothing or empty result is skipped here, since every label below reads row 0.
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then

            lblFrame3VirEnAttenteCodeBenef.Text = IIf(dt.Rows(0)("BENEF_CODE") IsNot System.DBNull.Value, dt.Rows(0)("BENEF_CODE"), "").ToString
            lblFrame3VirEnAttenteNom.Text = IIf(dt.Rows(0)("VIR_RS") IsNot System.DBNull.Value, dt.Rows(0)("VIR_RS"), "").ToString
            lblFrame3VirEnAttenteCompteBancaire.Text = IIf(dt.Rows(0)("VIR_AGENCE") IsNot System.DBNull.Value, dt.Rows(0)("VIR_AGENCE"), "").ToString
            lblFrame3VirEnAttenteRIB.Text = IIf(dt.Rows(0)("RIB") IsNot System.DBNull.Value, dt.Rows(0)("RIB"), "").ToString
            lblFrame3VirEnAttenteAdresse.Text = IIf(dt.Rows(0)("VIR_AD1") IsNot System.DBNull.Value, dt.Rows(0)("VIR_AD1"), "").ToString
            lblFrame3VirEnAttenteComplement.Text = IIf(dt.Rows(0)("VIR_AD2") IsNot System.DBNull.Value, dt.Rows(0)("VIR_AD2"), "").ToString
            lblFrame3VirEnAttenteCpVille.Text = IIf(dt.Rows(0)("VIR_CP") IsNot System.DBNull.Value, dt.Rows(0)("VIR_CP"), "").ToString _
                                                & " " & IIf(dt.Rows(0)("VIR_VILLE") IsNot System.DBNull.Value, dt.Rows(0)("VIR_VILLE"), "").ToString
            lblFrame3VirEnAttenteTelephone.Text = IIf(dt.Rows(0)("VIR_TEL") IsNot System.DBNull.Value, dt.Rows(0)("VIR_TEL"), "").ToString
            ' The amount is suffixed with " EUR"; a DBNull amount leaves the label empty.
            lblFrame3VirEnAttenteMontant.Text = IIf(dt.Rows(0)("VIR_MONTANT") IsNot System.DBNull.Value, FormaterMontant(dt.Rows(0)("VIR_MONTANT")) & " EUR", "").ToString

            ' When the flag is off, the equivalent label is not touched and keeps its earlier
            ' text.
            If gblnAfficherEquivalent Then
                ' If, unlike IIf, evaluates only the chosen branch, so CDbl is never applied to
                ' DBNull. The amount is multiplied by ValeurEuro and labelled FRF.
                lblFrame3VirEnAttenteEquivalent.Text = If(dt.Rows(0)("VIR_MONTANT") IsNot System.DBNull.Value, FormaterMontant(CDbl(dt.Rows(0)("VIR_MONTANT")) * ValeurEuro) & " FRF", "").ToString
            End If
            ' A missing execution date reads "Non définie" rather than an empty label.
            If dt.Rows(0)("VIR_EXECUTION") Is System.DBNull.Value Then
                lblFrame3VirEnAttenteExecutionPrevisionnelle.Text = "Non définie"
            Else
                ' Left keeps the first 10 characters of the value's text, which is the date part
                ' of a date-time string in dd/MM/yyyy form.
                lblFrame3VirEnAttenteExecutionPrevisionnelle.Text = IIf(dt.Rows(0)("VIR_EXECUTION") IsNot System.DBNull.Value, Left(dt.Rows(0)("VIR_EXECUTION"), 10), "").ToString
            End If
            lblFrame3VirEnAttenteLibelle.Text = IIf(dt.Rows(0)("VIR_LIBELLE") IsNot System.DBNull.Value, dt.Rows(0)("VIR_LIBELLE"), "").ToString
            lblFrame3VirEnAttenteReference.Text = IIf(dt.Rows(0)("VIR_REF") IsNot System.DBNull.Value, dt.Rows(0)("VIR_REF"), "").ToString

        End If

    End Sub

#End Region

#Region "Portefeuille - Bénéficiaires"

    ''' <summary>
    ''' Loads the selected payee with all its bank accounts, fills the contact labels from the first
    ''' row, and rebuilds the accounts grid. Each grid row carries the account label, the RIB and a
    ''' multi-line text of the account's groups, fetched by a second query per account.
    ''' </summary>
    Sub MAJDetailVIR_BENEFICIAIRES()
        Dim dt As New DataTable
        Dim dtTemp As New DataTable
        Dim strSQL As String
        Dim ligne As Integer
        Dim ligneGroupe As Integer
        Dim dv As DataView
        Dim dr As DataRow

        ' The join is written in the WHERE clause, so a payee with no bank account returns no
        ' rows. In that case the grid is emptied and the contact labels are left empty.
        strSQL = "SELECT " _
                & "BENEFICIAIRE.BENEF_CODE, " _
                & "BENEFICIAIRE.BENEF_RS, " _
                & "BENEFICIAIRE.BENEF_TEL, " _
                & "BENEFICIAIRE.BENEF_AD1, " _
                & "BENEFICIAIRE.BENEF_AD2, " _
                & "BENEFICIAIRE.BENEF_CP, " _
                & "BENEFICIAIRE.BENEF_VILLE, " _
                & "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " _
                & "DOMICILIATION_BENEFICIAIRE.DOB_CB & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_CG & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_COMPTE & ' ' & DOMICILIATION_BENEFICIAIRE.DOB_CLERIB AS RIB, " _
                & "DOMICILIATION_BENEFICIAIRE.DOB_CODE, " _
                & "BENEFICIAIRE.BENEF_MAIL " _
                & "FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE " _
                & "WHERE DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF " _
                & "AND BENEFICIAIRE.ID_BENEF=" & gintIdElementSelectionne & " " _
                & "ORDER BY BENEFICIAIRE.BENEF_CODE;"

        dt = RecupererDonneesBase(strSQL, ModuleVirement.BDD)

        lciFrame3VirBeneficiairesComplement.Text = " "
        ' Clears the contact labels first, so a payee with no rows does not keep the previous
        ' payee's details.
        For Each lbl As Control In New Control() {lblFrame3VirBeneficiairesCodeBenef, lblFrame3VirBeneficiairesNom, lblFrame3VirBeneficiairesAdresse, lblFrame3VirBeneficiairesComplement, lblFrame3VirBeneficiairesCpVille, lblFrame3VirBeneficiairesTelephone, lblFrame3VirBeneficiairesEMail}
            lbl.Text = ""
        Next

        If dt IsNot Nothing Then
            ligne = 0
            ligneGroupe = 0

            ' The grid is bound to a view over a shared table that is cleared and refilled on each
            ' call, so rows from an earlier payee never accumulate. If dt is Nothing, this whole
            ' block is skipped and the grid keeps its old rows.
            dv = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3VIR_BENFICIAIRES"))

            gcFrame3VirBeneficiaires.DataSource = dv

            ' BeginLoadData suspends notifications and constraint checks while the rows are added;
            ' EndLoadData after the loop restores them.
            dv.Table.BeginLoadData()
            dv.Table.Clear()

            For Each rowOrigine As DataRow In dt.Rows

                ' Contact fields repeat on every joined row, so only the first row fills the
                ' labels, each value passed through ComblerString with its own width.
                If ligne = 0 Then

                    lblFrame3VirBeneficiairesCodeBenef.Text = IIf(rowOrigine("BENEF_CODE") IsNot System.DBNull.Value, ComblerString(rowOrigine("BENEF_CODE"), False, " ", 20), "").ToString
                    lblFrame3VirBeneficiairesNom.Text = IIf(rowOrigine("BENEF_RS") IsNot System.DBNull.Value, ComblerString(rowOrigine("BENEF_RS"), False, " ", 24), "").ToString
                    lblFrame3VirBeneficiairesAdresse.Text = ComblerString((IIf(rowOrigine("BENEF_AD1") IsNot System.DBNull.Value, rowOrigine("BENEF_AD1"), "")), False, " ", 32).ToString
                    lblFrame3VirBeneficiairesComplement.Text = ComblerString(IIf(rowOrigine("BENEF_AD2") IsNot System.DBNull.Value, rowOrigine("BENEF_AD2"), ""), False, " ", 32).ToString
                    lblFrame3VirBeneficiairesCpVille.Text = ComblerString(IIf(rowOrigine("BENEF_CP") IsNot System.DBNull.Value, rowOrigine("BENEF_CP"), ""), False, " ", 5).ToString & " " & ComblerString(IIf(rowOrigine("BENEF_VILLE") IsNot System.DBNull.Value, rowOrigine("BENEF_VILLE"), ""), False, " ", 27).ToString
                    lblFrame3VirBeneficiairesTelephone.Text = ComblerString(IIf(rowOrigine("BENEF_TEL") IsNot System.DBNull.Value, rowOrigine("BENEF_TEL"), ""), False, " ", 20).ToString
                    lblFrame3VirBeneficiairesEMail.Text = IIf(rowOrigine("BENEF_MAIL") IsNot System.DBNull.Value, rowOrigine("BENEF_MAIL"), "").ToString
                End If

                If ligne >= 0 Then

                    dr = dv.Table.NewRow()

                    ' ligne counts loop iterations from 0, so dt.Rows(ligne) is the same row as
                    ' rowOrigine.
                    dr("LIBELLE_COMPTE") = IIf(dt.Rows(ligne)("DOB_AGENCE") IsNot System.DBNull.Value, dt.Rows(ligne)("DOB_AGENCE"), "").ToString

                    dr("RIB") = IIf(dt.Rows(ligne)("RIB") IsNot System.DBNull.Value, dt.Rows(ligne)("RIB"), "").ToString

                    ' DirectCast needs DOB_CODE to hold exactly an Integer; a DBNull or another
                    ' numeric type throws InvalidCastException here.
                    strSQL = "SELECT " _
                            & "REPERE_BENEFICIAIRE.BENEF_REPERE, " _
                            & "REPERE_BENEFICIAIRE.BENEF_AUTO, " _
                            & "REPERE_BENEFICIAIRE.BENEF_MONTANT " _
                            & "FROM REPERE_BENEFICIAIRE " _
                            & "WHERE REPERE_BENEFICIAIRE.DOB_CODE=" & DirectCast(rowOrigine("DOB_CODE"), Integer) & " " _
                            & "ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

                    dtTemp = RecupererDonneesBase(strSQL, ModuleVirement.BDD)

                    If dtTemp IsNot Nothing Then
                        ' An account with no group row gets the translated "no group attached"
                        ' message instead of an empty cell.
                        If dtTemp.Rows.Count = 0 Then
                            dr("GROUPES") = Traduire("Aucun groupe rattaché à ce compte.")
                        Else
                            dr("GROUPES") = ""
                            ligneGroupe = 0
                            ' Builds one line per group: the marker from ComblerString with width
                            ' 10, a tab, "AUTO" or four spaces, a tab, then the amount with "
                            ' EUR". A null BENEF_AUTO counts as False, and both branches append
                            ' the same layout.
                            For Each row As DataRow In dtTemp.Rows

                                If ligneGroupe = 0 Then
                                    dr("GROUPES") = DirectCast(dr("GROUPES"), String) & ComblerString(IIf(row("BENEF_REPERE") IsNot System.DBNull.Value, row("BENEF_REPERE"), "").ToString, False, " ", 10) & _
                                        vbTab & IIf(IIf(row("BENEF_AUTO") IsNot System.DBNull.Value, row("BENEF_AUTO"), False), "AUTO", "    ").ToString & _
                                        vbTab & IIf(row("BENEF_MONTANT") IsNot System.DBNull.Value, FormaterMontant(row("BENEF_MONTANT")) & " EUR", "").ToString
                                Else
                                    dr("GROUPES") = DirectCast(dr("GROUPES"), String) & ComblerString((IIf(row("BENEF_REPERE") IsNot System.DBNull.Value, row("BENEF_REPERE"), "")), False, " ", 10) & _
                                        vbTab & IIf(IIf(row("BENEF_AUTO") IsNot System.DBNull.Value, row("BENEF_AUTO"), False), "AUTO", "    ").ToString & _
                                        vbTab & IIf(row("BENEF_MONTANT") IsNot System.DBNull.Value, FormaterMontant(row("BENEF_MONTANT")) & " EUR", "").ToString
                                End If

                                ' CrLf is added between lines but not after the last one. With two
                                ' groups the cell holds exactly two lines and no trailing break.
                                If ligneGroupe <> dtTemp.Rows.Count - 1 Then
                                    dr("GROUPES") = DirectCast(dr("GROUPES"), String) & vbCrLf
                                End If

                                ligneGroupe = ligneGroupe + 1

                            Next
                        End If
                    End If

                    ' The row is added even when the group query returns Nothing, in which case
                    ' GROUPES is never assigned.
                    dv.Table.Rows.Add(dr)
                End If

                ligne = ligne + 1

            Next
            dv.Table.EndLoadData()
        End If

    End Sub

#End Region


#End Region

#End Region


End Module
