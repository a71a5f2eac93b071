' Loads one company bank account and fills the detail panel's labels and check boxes from it. The
' account is picked by gintIdElementSelectionne and read with a left join that gives one database
' row per linked application code. Those rows are folded into a single row of a local DataTable,
' with an "X" flag column for each recognised code. The routine then reads that row's first record
' into the controls. It must run after gintIdElementSelectionne is set, and it leaves the controls
' unchanged when no account matches.
Imports TurboDLL.General
Imports TurboDLL.Structures
Imports TurboDLL.Constantes
Imports TurboDLL.Alertes
Imports TurboDLL.Journal
Imports TurboDLL.Editions
Imports TurboDLL.Connexions
Imports TurboDLL.Documents
Imports TurboDLL.Table
Imports TurboDLL.DesignerBilan
Imports TurboDLL.Comptabilite
Imports TurboDLL.Zoom
Imports TurboDLL.AccesModules
Imports TurboDLL.BanquesDeFrance
Imports TurboDLL.BaseDeDonnees

Imports System.Runtime.InteropServices

Imports Microsoft.Office.Interop

Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Imports System.Windows.Forms

Partial Module Details

#Region "Déclaration des variables globales"

#End Region

#Region "Element Metier"

    ''' <summary>
    ''' Builds the merged account row first, then pushes its values into the Frame3 company
    ''' bank-account controls.
    ''' </summary>
    Public Sub MAJDetailSOC_COMPTE_BANCAIRE()


        Dim drsComptesBancaires As DataTable
        Dim drLgnComptesBancaires As DataRow
        Dim lgnCompteBancaire As DataRow
        Dim clnRibBanque As DataColumn
        Dim ligne As Integer


        drsComptesBancaires = New DataTable
        ' The order of the first eleven selected columns matters: the column-building loop copies
        ' names 0 to 10 by position, so inserting a column before DOS_DEVISE would shift every
        ' name. APPL_CODE and DOS_EMETTEUR come from NO_EMETTEUR and are null when the account has
        ' no linked application.
        Dim rqt As String = _
            "SELECT DOMICILIATION_SOCIETE.DOS_CODE, " & _
            "DOMICILIATION_SOCIETE.DOS_INTITULE As DOS_INTITULE, " & _
            "(DOMICILIATION_SOCIETE.DOS_CB + ' ' + DOMICILIATION_SOCIETE.DOS_CG + ' ' + DOMICILIATION_SOCIETE.DOS_COMPTE + ' ' + DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " & _
            "DOMICILIATION_SOCIETE.DOS_AGENCE, " & _
            "DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
            "DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
            "DOMICILIATION_SOCIETE.DOS_NUMFAX, " & _
            "DOMICILIATION_SOCIETE.DOS_NOMFIC, " & _
            "DOMICILIATION_SOCIETE.DOS_ACC, " & _
            "DOMICILIATION_SOCIETE.DOS_IBAN, " & _
            "DOMICILIATION_SOCIETE.DOS_DEVISE, " & _
            "NO_EMETTEUR.APPL_CODE, " & _
            "NO_EMETTEUR.DOS_EMETTEUR " & _
            " FROM DOMICILIATION_SOCIETE " & _
            "LEFT JOIN NO_EMETTEUR ON DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE " & _
            "WHERE DOMICILIATION_SOCIETE.DOS_CODE =" & gintIdElementSelectionne & " " & _
            "ORDER BY DOMICILIATION_SOCIETE.DOS_INTITULE;"


        ' Reads the query against the company module's database into a DataTable.
        drsComptesBancaires = RecupererDonneesBase(rqt, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' An empty result returns before any control is touched, so the panel keeps whatever the
        ' previous selection showed.
        If drsComptesBancaires.Rows.Count = 0 Then
            Return
        End If


        ' The value -1 marks that no account has been started yet, so the first row always opens a
        ' new output row; this relies on DOS_CODE never being -1.
        Dim ligneCourante As Integer = -1
        lgnCompteBancaire = Nothing

        Dim tdt As New DataTable
        clnRibBanque = Nothing
        drLgnComptesBancaires = Nothing
        lgnCompteBancaire = Nothing

        ligneCourante = -1

        ' Builds 21 string columns: indices 0 to 10 reuse the query's column names, and 11 to 20
        ' are the per-application flags plus ICS. APPL_CODE and DOS_EMETTEUR get no column of
        ' their own.
        For ligne = 0 To 20
            clnRibBanque = New DataColumn
            clnRibBanque.DataType = Type.GetType("System.String")
            Select Case ligne
                Case 0 To 10
                    clnRibBanque.ColumnName = drsComptesBancaires.Columns(ligne).ColumnName
                Case 11
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_VIR"
                Case 12
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_PRE"
                Case 13
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_LCR"
                Case 14
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_REL"
                Case 15
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_VIREUR"
                Case 16
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_VIRINT"
                Case 17
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_RFT"
                Case 18
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_SCT"
                Case 19
                    clnRibBanque.ColumnName = "APPL_RATTACHEE_SDD"
                Case 20
                    clnRibBanque.ColumnName = "ICS"
            End Select
            tdt.Columns.Add(clnRibBanque)
        Next


        ' Each joined row either starts a new output row, when DOS_CODE changes, or adds one more
        ' application flag to the current one. For example, account 5 linked to GTVW and SDD
        ' returns two rows. These become one row with APPL_RATTACHEE_VIR and APPL_RATTACHEE_SDD
        ' set to "X", and ICS taken from the SDD row's DOS_EMETTEUR.
        For Each drLgnComptesBancaires In drsComptesBancaires.Rows
            ' DirectCast requires DOS_CODE to come back boxed as an Integer; another numeric type
            ' would throw here.
            If ligneCourante <> DirectCast(drLgnComptesBancaires.Item("DOS_CODE"), Integer) Then
                ' The row for the previous account is added only when a new code appears. The last
                ' one is added after the loop.
                If ligneCourante <> -1 Then
                    tdt.Rows.Add(lgnCompteBancaire)
                End If
                lgnCompteBancaire = tdt.NewRow()
                lgnCompteBancaire.Item("DOS_CODE") = drLgnComptesBancaires.Item("DOS_CODE")
                lgnCompteBancaire.Item("DOS_INTITULE") = drLgnComptesBancaires.Item("DOS_INTITULE")
                ' The displayed RIB is the IBAN when IsEmpty reports it as filled; otherwise it is
                ' the space-joined bank, branch, account and key from the query.
                lgnCompteBancaire.Item("RIB") = If(IsEmpty(drLgnComptesBancaires.Item("DOS_IBAN"), True) = False, drLgnComptesBancaires.Item("DOS_IBAN"), drLgnComptesBancaires.Item("RIB"))
                lgnCompteBancaire.Item("DOS_AGENCE") = drLgnComptesBancaires.Item("DOS_AGENCE")
                lgnCompteBancaire.Item("DOS_BANQUE") = drLgnComptesBancaires.Item("DOS_BANQUE")
                lgnCompteBancaire.Item("DOS_SIEGE") = drLgnComptesBancaires.Item("DOS_SIEGE")
                lgnCompteBancaire.Item("DOS_NUMFAX") = drLgnComptesBancaires.Item("DOS_NUMFAX")
                lgnCompteBancaire.Item("DOS_NOMFIC") = drLgnComptesBancaires.Item("DOS_NOMFIC")
                lgnCompteBancaire.Item("DOS_ACC") = drLgnComptesBancaires.Item("DOS_ACC")
                lgnCompteBancaire.Item("DOS_IBAN") = drLgnComptesBancaires.Item("DOS_IBAN")
                lgnCompteBancaire.Item("DOS_DEVISE") = drLgnComptesBancaires.Item("DOS_DEVISE")
            End If
            ' Updated on every row so that later rows with the same code fall through to
            ' flag-setting only.
            ligneCourante = CInt(drLgnComptesBancaires.Item("DOS_CODE"))
            ' A null APPL_CODE means the left join found no linked application, so no flag is set.
            ' Codes outside the listed cases are ignored as well.
            If Not drLgnComptesBancaires.Item("APPL_CODE") Is DBNull.Value Then
                Select Case DirectCast(drLgnComptesBancaires.Item("APPL_CODE"), String)
                    Case "GTVW"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_VIR") = "X"
                    Case "GTAW"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_PRE") = "X"
                    Case "TPFW"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_LCR") = "X"
                    Case "TRVW"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_REL") = "X"
                    Case "VIREUR"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_VIREUR") = "X"
                    Case "VIRINT"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_VIRINT") = "X"
                    Case "RFT"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_RFT") = "X"
                    Case "SCT"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_SCT") = "X"
                    ' Only the SDD link carries the emitter number into ICS. Other codes'
                    ' DOS_EMETTEUR values are dropped.
                    Case "SDD"
                        lgnCompteBancaire.Item("APPL_RATTACHEE_SDD") = "X"
                        lgnCompteBancaire.Item("ICS") = drLgnComptesBancaires.Item("DOS_EMETTEUR")
                End Select
            End If
        Next

        ' Adds the row still being built after the last group; because of the early return, at
        ' least one row always exists here.
        tdt.Rows.Add(lgnCompteBancaire)

        ' The query filters on a single DOS_CODE, so only row 0 is read. Each IIf turns a null
        ' field into an empty label instead of the text of DBNull.
        lblFrame3SocieteComptesBancairesIntituleDuCompte.Text = IIf(Not (tdt.Rows(0).Item("DOS_INTITULE") Is DBNull.Value), tdt.Rows(0).Item("DOS_INTITULE"), "").ToString()
        lblFrame3SocieteComptesBancairesRIBIBAN.Text = IIf(Not (tdt.Rows(0).Item("RIB") Is DBNull.Value), tdt.Rows(0).Item("RIB"), "").ToString()
        lblFrame3SocieteComptesBancairesBanqueAgence.Text = IIf(Not (tdt.Rows(0).Item("DOS_AGENCE") Is DBNull.Value), tdt.Rows(0).Item("DOS_AGENCE"), "").ToString()
        lblFrame3SocieteComptesBancairesDevise.Text = IIf(Not (tdt.Rows(0).Item("DOS_DEVISE") Is DBNull.Value), tdt.Rows(0).Item("DOS_DEVISE"), "").ToString()
        lblFrame3SocieteComptesBancairesBanque.Text = IIf(Not (tdt.Rows(0).Item("DOS_BANQUE") Is DBNull.Value), tdt.Rows(0).Item("DOS_BANQUE"), "").ToString()
        lblFrame3SocieteComptesBancairesSiegeSocial.Text = IIf(Not (tdt.Rows(0).Item("DOS_SIEGE") Is DBNull.Value), tdt.Rows(0).Item("DOS_SIEGE"), "").ToString()
        lblFrame3SocieteComptesBancairesNumFax.Text = IIf(Not (tdt.Rows(0).Item("DOS_NUMFAX") Is DBNull.Value), tdt.Rows(0).Item("DOS_NUMFAX"), "").ToString()


        ' Flag columns hold either null or "X", so a non-null value checks the box and null clears
        ' it. The inner "X" test never sees any other value from this routine.
        If Not tdt.Rows(0).Item("APPL_RATTACHEE_VIR") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_VIR"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLVirement.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLVirement.Checked = False
        End If

        If Not tdt.Rows(0).Item("APPL_RATTACHEE_PRE") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_PRE"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLPrelevement.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLPrelevement.Checked = False
        End If

        ' The portfolio (LCR) link also controls whether the ActeDeSession item is shown: it is
        ' visible when linked and hidden otherwise.
        If Not tdt.Rows(0).Item("APPL_RATTACHEE_LCR") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_LCR"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLPortefeuille.Checked = True
                lciFrame3SocieteComptesBancairesActeDeSession.ContentVisible = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLPortefeuille.Checked = False
            lciFrame3SocieteComptesBancairesActeDeSession.ContentVisible = False
        End If

        ' DOS_ACC is compared to "TRUE" regardless of case. A null value leaves the ActeDeSession
        ' check box in its previous state rather than clearing it.
        If Not tdt.Rows(0).Item("DOS_ACC") Is DBNull.Value Then
            If UCase(DirectCast(tdt.Rows(0).Item("DOS_ACC"), String)) = "TRUE" Then
                ceFrame3SocieteComptesBancairesActeDeSession.Checked = True
            Else
                ceFrame3SocieteComptesBancairesActeDeSession.Checked = False
            End If
        End If

        If Not tdt.Rows(0).Item("APPL_RATTACHEE_REL") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_REL"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLReleve.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLReleve.Checked = False
        End If


        If Not tdt.Rows(0).Item("APPL_RATTACHEE_VIREUR") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_VIREUR"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLVirEuro.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLVirEuro.Checked = False
        End If


        If Not tdt.Rows(0).Item("APPL_RATTACHEE_VIRINT") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_VIRINT"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLVirInt.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLVirInt.Checked = False
        End If


        If Not tdt.Rows(0).Item("APPL_RATTACHEE_RFT") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_RFT"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLMT101.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLMT101.Checked = False
        End If

        If Not tdt.Rows(0).Item("APPL_RATTACHEE_SCT") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_SCT"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLEuroVir.Checked = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLEuroVir.Checked = False
        End If

        ' The SDD link decides whether the ICS caption is shown and whether the label is filled.
        ' When the link is absent, both are cleared.
        If Not tdt.Rows(0).Item("APPL_RATTACHEE_SDD") Is DBNull.Value Then
            If DirectCast(tdt.Rows(0).Item("APPL_RATTACHEE_SDD"), String) = "X" Then
                ceFrame3SocieteComptesBancairesAPPLEuroPrel.Checked = True
                ' Reads ICS from lgnCompteBancaire, which is the same row as tdt.Rows(0) because
                ' only one account is ever returned.
                lblFrame3SocieteComptesBancairesICS.Text = IIf(Not (lgnCompteBancaire.Item("ICS") Is DBNull.Value), lgnCompteBancaire.Item("ICS"), "").ToString()
                lciFrame3SocieteComptesBancairesICS.TextVisible = True
            End If
        Else
            ceFrame3SocieteComptesBancairesAPPLEuroPrel.Checked = False
            lblFrame3SocieteComptesBancairesICS.Text = ""
            lciFrame3SocieteComptesBancairesICS.TextVisible = False
        End If

        ' The file name is filled last, with a null value shown as an empty label like the other
        ' text fields.
        lblFrame3SocieteComptesBancairesNomFichier.Text = IIf(Not (tdt.Rows(0).Item("DOS_NOMFIC") Is DBNull.Value), tdt.Rows(0).Item("DOS_NOMFIC"), "").ToString()


    End Sub

#End Region



End Module
