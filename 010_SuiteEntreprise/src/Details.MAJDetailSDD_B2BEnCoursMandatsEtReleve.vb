' Fills the detail pane for the record whose key is in gintIdElementSelectionne, for these views:
' SDD B2B banks, pending direct debits, remittance history, mandate management, files to integrate
' and bank statements. Most routines build a SQL query with that key concatenated in, read it
' against the module's database and copy the columns into labels, replacing DBNull with blanks.
' The history, integration-file and statement routines also call DetailRemplirRafraichirDatagrid
' to reload the detail grid. Callers must set gintIdElementSelectionne, and for statements the
' account combo, before calling.
#Region "Imports"
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports ADODB

Imports ClassImpression

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Workspace
Imports ComponentFactory.Krypton.Navigator
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports Newtonsoft.Json
Imports EbicsServices

#End Region

Partial Module Details

#Region "Détail de l'élément sélectionné"


#Region "SDD B2B"

#Region "SDD B2B - Tous"


#Region "Anciens Banques"
#End Region

#End Region

#Region "SDD B2B - En cours"

#Region "Anciens Destinataires"

#End Region

#Region "Anciens Prélèvements"

#End Region

#Region "Anciens Destinataires2"

#End Region

#End Region

#Region "SDD B2B - Historique"

#End Region

#Region "SDD B2B - Gestion des mandats"

#End Region

#End Region

#Region "Remise chèques à encaisser - Banques"
#End Region

#Region "ReleveExtraits"
#Region "Releve Extraits - Tous"

#End Region
#End Region

#Region "SDD B2B - B2B - tous"

    ''' <summary>
    ''' Shows the name, country code and BIC of the bank with the selected ID_BANQUE, reading only
    ''' the first returned row.
    ''' </summary>
    Sub MAJDetailSDD_B2B_BANQUE() ' BANQUE

        Dim dt As New DataTable

        Dim req As String = "SELECT * FROM BANQUE WHERE BANQUE.ID_BANQUE=" & gintIdElementSelectionne & ";"

        dt = RecupererDonneesBase(req, ListeModule.ModuleSEPADebitDirectB2B.BDD())

        If dt IsNot Nothing Then
            ' A DBNull column becomes Space(10), ten blanks, rather than an empty string, unlike
            ' the other views in this module.
            lblFrame3SDD_B2BBanquesNom.Text = IIf(dt.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, dt.Rows(0).Item("BQE_NOM"), Space(10)).ToString
            lblFrame3SDD_B2BBanquesCodePays.Text = IIf(dt.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, dt.Rows(0).Item("BQE_CODEPAYS"), Space(10)).ToString
            ' AndAlso ensures DirectCast to String runs only on a non-null value, and an empty BIC
            ' is shown as ten blanks too.
            lblFrame3SDD_B2BBanquesCodeBic.Text = IIf((dt.Rows(0).Item("BQE_BIC") IsNot DBNull.Value) AndAlso DirectCast(dt.Rows(0).Item("BQE_BIC"), String) <> "", dt.Rows(0).Item("BQE_BIC"), Space(10)).ToString

        End If

    End Sub

#End Region

#Region "SDD B2B - En cours"

    ''' <summary>
    ''' Shows the pending direct debit whose DD_NUM is the selected key; the rows are ordered by
    ''' DEST_CODE and only the first one is displayed.
    ''' </summary>
    Sub MAJDetailSDD_B2B_EN_COURS() 'DEBIT_DIRECT_B2B_EN_COURS

        'Destinataire

        Dim strSQL As String

        Dim dtDest As New DataTable
        Dim dt As New DataTable


        strSQL = "SELECT * FROM DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM=" & gintIdElementSelectionne & " ORDER BY DEBIT_DIRECT.DEST_CODE" & ";"

        dt = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD())


        ' Both captions are set to a single space before the data is read, so they stay blank
        ' whatever the query returns.
        lciFrame3SDD_B2BEncoursDetailDestAdresseDest2.Text = " "
        lciFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Text = " "

        If dt IsNot Nothing Then

            lblFrame3SDD_B2BEncoursDetailDestCodeDest.Text = IIf(dt.Rows(0).Item("DEST_CODE") IsNot DBNull.Value, dt.Rows(0).Item("DEST_CODE"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestNomDest.Text = IIf(dt.Rows(0).Item("DD_RS") IsNot DBNull.Value, dt.Rows(0).Item("DD_RS"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestCompteBancaire.Text = IIf(dt.Rows(0).Item("DD_AGENCE") IsNot DBNull.Value, dt.Rows(0).Item("DD_AGENCE"), "").ToString


            Dim strIBANFormate As String = Nothing
            ' The raw DD_IBAN value goes through GeneralFormaterIbanBban with mode 1 and country
            ' "FR", and the returned string is shown as is.
            strIBANFormate = GeneralFormaterIbanBban(dt.Rows(0).Item("DD_IBAN"), 1, "FR")

            lblFrame3SDD_B2BEncoursDetailDestIbanBban.Text = IIf(strIBANFormate IsNot DBNull.Value, strIBANFormate, "").ToString

            lblFrame3SDD_B2BEncoursDetailDestAdresseDest1.Text = IIf(dt.Rows(0).Item("DD_AD1") IsNot DBNull.Value, dt.Rows(0).Item("DD_AD1"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestAdresseDest2.Text = IIf(dt.Rows(0).Item("DD_AD2") IsNot DBNull.Value, dt.Rows(0).Item("DD_AD2"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestCodePaysBDF.Text = IIf(dt.Rows(0).Item("DD_DEST_CODEPAYS") IsNot DBNull.Value, dt.Rows(0).Item("DD_DEST_CODEPAYS"), "").ToString

            lblFrame3SDD_B2BEncoursDetailDestNomBanque.Text = IIf(dt.Rows(0).Item("DD_BQE_NOM") IsNot DBNull.Value, dt.Rows(0).Item("DD_BQE_NOM"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestBIC.Text = IIf(dt.Rows(0).Item("DD_BQE_BIC") IsNot DBNull.Value, dt.Rows(0).Item("DD_BQE_BIC"), "").ToString
            lblFrame3SDD_B2BEncoursDetailDestCodePays.Text = IIf(dt.Rows(0).Item("DD_BQE_CODEPAYS") IsNot DBNull.Value, dt.Rows(0).Item("DD_BQE_CODEPAYS"), "").ToString

            ' The amount is formatted with two decimals and suffixed with " EUR"; a null amount
            ' gives an empty label.
            lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BMontant.Text = IIf(dt.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value, FormaterMontant(dt.Rows(0).Item("DD_MONTANT"), 2) & " EUR", "").ToString


            ' Only when gblnAfficherEquivalent is set, the amount is multiplied by ValeurEuro and
            ' shown with " FRF"; for an amount of 100 the label shows the product 100 × ValeurEuro
            ' formatted to two decimals.
            If gblnAfficherEquivalent Then

                lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BEquivalent.Text = IIf(dt.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value, FormaterMontant(CDbl(dt.Rows(0).Item("DD_MONTANT")) * ValeurEuro, 2) & " FRF", "").ToString
            End If
            ' A null execution date shows the translated "Non définie"; otherwise the first ten
            ' characters of the value's string form are kept, which for a day/month/year date
            ' followed by a time drops the time part.
            If dt.Rows(0).Item("DD_EXECUTION") Is DBNull.Value Then
                lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Text = Traduire("Non définie")
            Else
                lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BExecutionPrev.Text = Microsoft.VisualBasic.Left(dt.Rows(0).Item("DD_EXECUTION"), 10)
            End If

            lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BReference.Text = IIf(dt.Rows(0).Item("DD_REF_ID") IsNot DBNull.Value, dt.Rows(0).Item("DD_REF_ID"), "").ToString
            lblFrame3SDD_B2BEncoursDetailEuroPrel_B2BGroupe.Text = IIf(dt.Rows(0).Item("DD_REPERE") IsNot DBNull.Value, dt.Rows(0).Item("DD_REPERE"), "").ToString
            meFrame3SDD_B2BEncoursDetailEuroPrel_B2BMotif.Text = IIf(dt.Rows(0).Item("DD_RI") IsNot DBNull.Value, dt.Rows(0).Item("DD_RI"), "").ToString


        End If


    End Sub

#End Region

#Region "SDD B2B - Historique"

    ''' <summary>
    ''' Works from the row selected in the main grid instead of querying by key; the detail grid is
    ''' refreshed first so the count below reflects the newly selected remittance.
    ''' </summary>
    Sub MAJDetailSDD_B2B_HISTORIQUE() 'DEBIT_DIRECT_B2B_HISTORIQUE

        'Destinataires

        Dim v As DevExpress.XtraGrid.Views.Grid.GridView
        Dim dr As DataRow


        v = DatagridRecupererView()
        dr = DataGridRecupererLigneSelectionnee(v)
        DetailRemplirRafraichirDatagrid()

        ' The creation date is formatted as dd/MM/yyyy, or left empty when null.
        lblFrame3SDD_B2BHistoriqueRemiseCreeeLe.Text = IIf(dr.Item("REDD_CREATION") IsNot DBNull.Value, Format(dr.Item("REDD_CREATION"), "dd/MM/yyyy"), "").ToString
        ' Counts the rows of the DataView's underlying table, so any row filter on the view does
        ' not reduce the number shown.
        lblFrame3SDD_B2BHistoriqueNombreEuroPrel_B2Bevement.Text = TryCast(DetailRecupererView.DataSource, DataView).Table.Rows.Count.ToString

    End Sub

#End Region

#Region "SDD B2B - Gestion des mandats"

    ''' <summary>
    ''' Shows the state of the mandate with the selected ID_MANDAT and binds its history grid.
    ''' </summary>
    Sub MAJDetailSDD_B2B_GESTION_DES_MANDATS() 'MANDAT

        Dim r As DataRow
        Dim strSQL As String

        strSQL = "SELECT * FROM MANDAT WHERE MANDAT.ID_MANDAT=" & gintIdElementSelectionne & ";"

        r = RecupererDonneesDataRow(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD())

        ' Only the second caption is reset; the two state labels are filled below.
        lciFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = " "

        If r IsNot Nothing Then

            ' The first state message is chosen by priority: a MANDAT_TERMINE of -1 (VB True)
            ' wins, then a one-off "OOFF" mandate that has a last-use date, then a missing
            ' signature date, otherwise the mandate is functional. For example a terminated
            ' mandate with no signature date shows only the invalidated message.
            If CInt(r.Item("MANDAT_TERMINE")) = -1 Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Text = Traduire("Ce mandat n'est plus utilisable car il a été invalidé par un utilisateur")
            ElseIf r("ETAT_MANDAT").ToString.ToUpper = "OOFF" AndAlso Not IsDBNull(r("MANDAT_LAST_DATE_USE")) Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Text = Traduire("Ce mandat n'est plus utilisable car c'est un mandat unique qui à déjà été attaché à un ordre.")
            ElseIf (r("MANDAT_DATE_SIGN") Is DBNull.Value) Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Text = Traduire("Ce mandat n'est pas encore utilisable car la date de signature n'a pas été saisie.")
            Else
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat1.Text = Traduire("Ce mandat est fonctionnel.")

            End If

            ' The second message combines MANDAT_TYPE with ETAT_MANDAT: a recurring mandate in
            ' FRST, RCUR or FNAL, or any "PONCTUEL" mandate. Any other combination leaves this
            ' label with the text it already had.
            If TransformeCStr(r("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso r("ETAT_MANDAT").ToString.ToUpper = "FRST" Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = Traduire("Ce mandat est récurrent et aucun ordre avec celui-ci n'a encore été transmis.")
            ElseIf TransformeCStr(r("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso r("ETAT_MANDAT").ToString.ToUpper = "RCUR" Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = Traduire("Ce mandat est récurrent, un ou plusieurs ordre(s) avec celui-ci ont été transmis.")
            ElseIf TransformeCStr(r("MANDAT_TYPE"), False, True).ToUpper = "RÉCURRENT" AndAlso r("ETAT_MANDAT").ToString.ToUpper = "FNAL" Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = Traduire("Ce mandat est récurrent, un utilisateur à demandé la fin du mandat un dernier ordre à été ou va être transmis.")
            ElseIf TransformeCStr(r("MANDAT_TYPE"), False, True).ToUpper = "PONCTUEL" Then
                lblFrame3SDD_B2BGestionDesMandatsEtatMandat2.Text = Traduire("Ce mandat est ponctuel.")
            End If

            ' A null or empty last-use date gives an empty label; any other value is formatted as
            ' dd/MM/yyyy.
            If IsDBNull(r("MANDAT_LAST_DATE_USE")) Then
                lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Text = ""
            ElseIf r("MANDAT_LAST_DATE_USE").ToString <> "" Then
                lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Text = Format(r("MANDAT_LAST_DATE_USE"), "dd/MM/yyyy")
            Else
                lblFrame3SDD_B2BGestionDesMandatsDerniereUtilisation.Text = ""
            End If
        End If

        ' This runs whether or not the mandate row was found. The nested IIF maps CONVERSION 0, 1
        ' and 2 to manual entry, file conversion and import, and any other value, for example 3,
        ' to 'Intégration'.
        Dim dt As DataTable = RecupererDonneesBase("SELECT DATE_ENTREE, PROFIL_SE, LIBELLE, IIF(CONVERSION = 0,'Saisie manuelle',IIF(CONVERSION = 1,'Conversion de fichier',IIF(CONVERSION = 2,'Importation','Intégration'))) AS CONVERSION FROM HISTO_MANDAT WHERE ID_MANDAT = " & gintIdElementSelectionne, ListeModule.ModuleSEPADebitDirectB2B.BDD())
        gcFrame3SDD_B2BGestionDesMandats.DataSource = dt

    End Sub

#End Region

#End Region

#Region "FICHIERS A INTEGRER - LISTE ECHEANCES - FICHIERS"
    ''' <summary>
    ''' Nothing is read here; only the detail grid is reloaded for the current selection.
    ''' </summary>
    Sub MAJDetailREL_FICHIERS_A_INTEGRER()
        DetailRemplirRafraichirDatagrid()
    End Sub

#End Region

#Region "Releve - tous"
    ''' <summary>
    ''' Shows the opening and closing balances of the selected statement, then reloads the detail
    ''' grid.
    ''' </summary>
    Sub MAJDetailREL_RELEVE()

        'Releve Standard
        Dim dt As New DataTable
        Dim nbDecimale As Integer
        Dim SQL As String
        ' The search criteria array may carry the number of decimals at index 12. A missing, null
        ' or non-numeric value keeps 2, so an array of 13 items whose last item is "3" gives 3
        ' decimals, and a shorter array gives 2.
        Dim Arg4 As Object() = Recherche.RechercheRecupererElementRecherche()
        nbDecimale = 2

        ' The statement is selected by both REL_NUM and the DOS_CODE taken from the account
        ' combo's SelectedValue, which must hold a Double for the DirectCast to succeed.
        SQL = "SELECT Releve.REL_DATE_DEBUT, Releve.REL_SOLDE_DEBUT, Releve.REL_DATE_FIN, Releve.REL_SOLDE_FIN, RELEVE.REL_DEVISE " & _
              "FROM Releve WHERE Releve.REL_NUM=" & gintIdElementSelectionne & " AND DOS_CODE = " & DirectCast(Recherche.cboselectionReleveExtraitsCompteBancaire.SelectedValue, Double) & ";"

        dt = RecupererDonneesBase(SQL, ListeModule.ModuleReleve.BDD)

        If Arg4.Length >= 13 Then
            If Arg4(12) Is DBNull.Value OrElse Arg4(12) Is Nothing OrElse IsNumeric(Arg4(12)) = False Then
                nbDecimale = 2
            Else
                nbDecimale = CInt(Arg4(12))
            End If
        Else
            nbDecimale = 2

        End If

        ' With no matching statement the balance labels keep their previous text, but the grid is
        ' still refreshed below.
        If dt.Rows.Count <> 0 Then

            'Ancien Solde
            lblFrame3ReleveExtraitsDateAncienSolde.Text = Traduire("Solde") & " "
            ' Only a strictly positive balance is called "créditeur"; zero or a negative balance
            ' is "débiteur", so a balance of 0 reads as débiteur.
            If dt.Rows(0).Item("REL_SOLDE_DEBUT") IsNot DBNull.Value Then lblFrame3ReleveExtraitsDateAncienSolde.Text &= IIf(DirectCast(dt.Rows(0).Item("REL_SOLDE_DEBUT"), Double) > 0, Traduire("créditeur"), Traduire("débiteur")).ToString
            lblFrame3ReleveExtraitsDateAncienSolde.Text &= " " & Traduire("au") & " "
            If dt.Rows(0).Item("REL_DATE_DEBUT") IsNot DBNull.Value Then lblFrame3ReleveExtraitsDateAncienSolde.Text &= Format(dt.Rows(0).Item("REL_DATE_DEBUT"), "dd/MM/yyyy")

            ' The amount uses the decimal count worked out above, and the currency code is
            ' appended after a space when present.
            If dt.Rows(0).Item("REL_SOLDE_DEBUT") IsNot DBNull.Value Then lblFrame3ReleveExtraitsMontantAncienSolde.Text = FormaterMontant(dt.Rows(0).Item("REL_SOLDE_DEBUT"), nbDecimale)
            If dt.Rows(0).Item("REL_DEVISE") IsNot DBNull.Value Then lblFrame3ReleveExtraitsMontantAncienSolde.Text &= " " & DirectCast(dt.Rows(0).Item("REL_DEVISE"), String)

            'Nouveau solde
            lblFrame3ReleveExtraitsDateNouveauSolde.Text = Traduire("Solde") & " "
            If dt.Rows(0).Item("REL_SOLDE_FIN") IsNot DBNull.Value Then lblFrame3ReleveExtraitsDateNouveauSolde.Text &= IIf(DirectCast(dt.Rows(0).Item("REL_SOLDE_FIN"), Double) > 0, Traduire("créditeur"), Traduire("débiteur")).ToString
            lblFrame3ReleveExtraitsDateNouveauSolde.Text &= " " & Traduire("au") & " "
            If dt.Rows(0).Item("REL_DATE_FIN") IsNot DBNull.Value Then lblFrame3ReleveExtraitsDateNouveauSolde.Text &= Format(dt.Rows(0).Item("REL_DATE_FIN"), "dd/MM/yyyy")

            If dt.Rows(0).Item("REL_SOLDE_FIN") IsNot DBNull.Value Then lblFrame3ReleveExtraitsMontantNouveauSolde.Text = FormaterMontant(dt.Rows(0).Item("REL_SOLDE_FIN"), nbDecimale)
            If dt.Rows(0).Item("REL_DEVISE") IsNot DBNull.Value Then
                lblFrame3ReleveExtraitsMontantNouveauSolde.Text &= " " & DirectCast(dt.Rows(0).Item("REL_DEVISE"), String)
                ' The currency is also kept in strDevisePourReleve for other code to use; when
                ' REL_DEVISE is null the variable keeps its earlier value.
                strDevisePourReleve = dt.Rows(0).Item("REL_DEVISE")
            End If
        End If

        ' The detail grid is reloaded whether or not the statement row was found.
        DetailRemplirRafraichirDatagrid()

    End Sub
#End Region

End Module
