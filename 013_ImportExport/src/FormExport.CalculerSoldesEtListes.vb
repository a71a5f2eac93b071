' Keeps the export form's company and account selectors, its date ranges and its count and balance
' labels in step, and loads account and SEPA mandate data from Access databases in the folder
' typed on the form. The two statement date handlers keep the end date from falling before the
' start date, then ask for a recalculation. The calculation methods turn the selection into a list
' of account codes, where code 0 stands for the "Toutes Sociétés" or "Tous Comptes" row, and add
' up the per-account results of General.CalculerSoldeDebutEtFinReleve. getListeComptes and
' getListeDebiteursMandats fill the shared lists gListeComptes, gListeDosCode and
' gListeMandatDemats, and the mandate loader calls getListecontenusMandats once per base number to
' attach each stored document. The code-0 rows are inserted into the selector tables, or removed
' through removeRowTousComptesToutesSocietes, depending on the profile and the open tab.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Imports System.Collections.Generic
Imports System.Data.OleDb


Imports Microsoft.Office.Interop

Partial Public Class FormExport
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the statement start date changes; if the start is after the end, the end is moved
    ''' to the start, and both dates must be set and parse as dates before anything else happens.
    ''' </summary>
    Private Sub dateDebutReleve_EditValueChanged(sender As Object, e As EventArgs) Handles dateDebutReleve.EditValueChanged
        Try
            If IsNothing(dateDebutReleve.EditValue) OrElse IsNothing(dateFinReleve.EditValue) Then
                Exit Sub
            End If
            Dim tmpDateDeb As DateTime = New DateTime()
            Dim tmpDateFin As DateTime = New DateTime()
            ' EditValue is passed as an object and converted to a string for parsing; if either
            ' value does not parse, nothing is recalculated.
            If DateTime.TryParse(dateDebutReleve.EditValue, tmpDateDeb) = False OrElse DateTime.TryParse(dateFinReleve.EditValue, tmpDateFin) = False Then
                Exit Sub
            End If
            If tmpDateDeb.CompareTo(tmpDateFin) > 0 Then
                ' Setting dateFinReleve.EditValue raises that editor's EditValueChanged, so
                ' dateFinReleve_EditValueChanged also runs and also calls
                ' calculerSoldesDebutEtFin.
                dateFinReleve.EditValue = dateDebutReleve.EditValue
            End If

            Call calculerSoldesDebutEtFin()

        Catch ex As Exception
            ' Any failure is shown to the user with its message and stack trace, and the
            ' recalculation below is then skipped.
            MsgBox(ex.Message & ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the combined opening and closing statement balances and the entry count for the
    ''' selected company and account between dateDebutReleve and dateFinReleve, summed over every
    ''' account the selection stands for.
    ''' </summary>
    Private Sub calculerSoldesDebutEtFinReleves()
        Try
            ' Skipped while the form is still loading, when the selectors may not yet hold their
            ' final values.
            If isChargementForm = True Then
                Exit Sub
            End If
            lblSoldeReleveDebut.Text = ""
            lblSoldeReleveFin.Text = ""
            Dim tmpListeDossiers As New List(Of String)
            If String.IsNullOrEmpty(cboSocieteExport.EditValue) OrElse String.IsNullOrEmpty(cboCompteExport.EditValue) Then
                Exit Sub
            End If
            ' SOC_CODE 0 is the "Toutes Sociétés" row inserted by addRowTousComptesToutesSocietes,
            ' so every account code returned by getListeDosCodeAutorises for the database folder
            ' is used.
            If cboSocieteExport.EditValue = 0 Then
                tmpListeDossiers = getListeDosCodeAutorises(txtCheminBasesDeDonnees.Text)

            Else
                Dim tmpsocCode As String
                tmpsocCode = TransformeCStr(cboSocieteExport.EditValue, False, True)
                ' Account "0" is the "Tous Comptes" row: every DOS_CODE of the chosen company in
                ' lstSocEtComptesAutorises is taken once, so an account listed twice is not
                ' counted twice; otherwise only the chosen account is used.
                If TransformeCStr(cboCompteExport.EditValue, False, True) = "0" Then
                    For i As Integer = 0 To lstSocEtComptesAutorises.Count - 1

                        If lstSocEtComptesAutorises(i).SOC_CODE = tmpsocCode Then
                            If Not tmpListeDossiers.Contains(lstSocEtComptesAutorises(i).DOS_CODE) Then
                                tmpListeDossiers.Add(lstSocEtComptesAutorises(i).DOS_CODE)
                            End If

                        End If

                    Next
                Else
                    tmpListeDossiers.Add(TransformeCStr(cboCompteExport.EditValue, False, True))

                End If
            End If

            Dim tmpSoldeDebut As Decimal = New Decimal()
            Dim tmpSoldeFin As Decimal = New Decimal()
            Dim tmpNbEcritures As Integer = 0
            For Each strDossier As String In tmpListeDossiers
                Dim tmpSoldeDebutDossier As Decimal = New Decimal()
                Dim tmpSoldeFinDossier As Decimal = New Decimal()
                Dim tmpNbEcrituresDossier As Integer = 0

                ' Statements are computed on the operation date unless the value-date box is
                ' ticked.
                Dim tmpTypeDateReleveCfonb As General.enumTypeDateExportReleveCFONB = General.enumTypeDateExportReleveCFONB.DateOperation
                If chkRelevesCFONB_UtiliserDateValeur.Checked = True Then
                    tmpTypeDateReleveCfonb = General.enumTypeDateExportReleveCFONB.DateValeur

                End If

                ' After each call, the loop reads the three per-account variables passed after the
                ' dates and adds them to the totals. For example, accounts with opening balances
                ' 100.00 and -40.00 give 60.00.
                Call General.CalculerSoldeDebutEtFinReleve(strDossier, TransformeCDateTime(dateDebutReleve.EditValue), TransformeCDateTime(dateFinReleve.EditValue), tmpSoldeDebutDossier, tmpSoldeFinDossier, tmpNbEcrituresDossier, False, tmpTypeDateReleveCfonb, Nothing)

                tmpSoldeDebut = Decimal.Add(tmpSoldeDebut, tmpSoldeDebutDossier)
                tmpSoldeFin = Decimal.Add(tmpSoldeFin, tmpSoldeFinDossier)
                tmpNbEcritures = tmpNbEcritures + tmpNbEcrituresDossier
            Next

            ' With no entry at all, both count labels show the "none found" text with Pluriel
            ' applied to the number of accounts, and the balance labels stay empty.
            If tmpNbEcritures = 0 Then
                lblNbEcrituresTrouvees_Releve.Text = "Aucune écriture trouvée entre ces deux dates pour ce" & Pluriel(tmpListeDossiers.Count, False) & " compte" & Pluriel(tmpListeDossiers.Count, False)
                lblNbEcrituresTrouvees_Ecritures.Text = "Aucune écriture trouvée entre ces deux dates pour ce" & Pluriel(tmpListeDossiers.Count, False) & " compte" & Pluriel(tmpListeDossiers.Count, False)
                lblSoldeReleveFin.Text = ""
                lblSoldeReleveDebut.Text = ""
            Else
                lblNbEcrituresTrouvees_Releve.Text = tmpNbEcritures & " écriture" & Pluriel(tmpNbEcritures, False) & " trouvée" & Pluriel(tmpNbEcritures, False)
                lblNbEcrituresTrouvees_Ecritures.Text = tmpNbEcritures & " écriture" & Pluriel(tmpNbEcritures, False) & " trouvée" & Pluriel(tmpNbEcritures, False)
                ' Balances are printed through PrettyPrintMontant with a fixed " EUR" suffix, so
                ' 1234.5 shows as "1 234.50 EUR".
                lblSoldeReleveDebut.Text = PrettyPrintMontant(CDec(tmpSoldeDebut.ToString)) & " EUR"
                lblSoldeReleveFin.Text = PrettyPrintMontant(CDec(tmpSoldeFin.ToString)) & " EUR"


            End If
        Catch ex As Exception
            ' Any exception ends the method without a message, leaving the labels as they were
            ' when the failure occurred, which may be cleared.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Counts the entries for the same account selection between dtpDateEcrMin and dtpDateEcrMax.
    ''' Forecast entries are requested when rbEcrituresPrevisionnelles is checked, and the operation
    ''' date is always used.
    ''' </summary>
    Private Sub calculerSoldesDebutEtFinEcritures()
        Try
            If isChargementForm = True Then
                Exit Sub
            End If
            lblSoldeReleveDebut.Text = ""
            lblSoldeReleveFin.Text = ""
            Dim tmpListeDossiers As New List(Of String)
            If String.IsNullOrEmpty(cboSocieteExport.EditValue) OrElse String.IsNullOrEmpty(cboCompteExport.EditValue) Then
                Exit Sub
            End If
            If cboSocieteExport.EditValue = 0 Then
                tmpListeDossiers = getListeDosCodeAutorises(txtCheminBasesDeDonnees.Text)

            Else
                Dim tmpsocCode As String
                tmpsocCode = TransformeCStr(cboSocieteExport.EditValue, False, True)
                If TransformeCStr(cboCompteExport.EditValue, False, True) = "0" Then
                    For i As Integer = 0 To lstSocEtComptesAutorises.Count - 1

                        If lstSocEtComptesAutorises(i).SOC_CODE = tmpsocCode Then
                            If Not tmpListeDossiers.Contains(lstSocEtComptesAutorises(i).DOS_CODE) Then
                                tmpListeDossiers.Add(lstSocEtComptesAutorises(i).DOS_CODE)
                            End If

                        End If

                    Next
                Else
                    tmpListeDossiers.Add(TransformeCStr(cboCompteExport.EditValue, False, True))

                End If
            End If

            ' Only the entry count is kept here; the per-account balances returned by the call are
            ' not shown, and the statement balance labels were cleared above.
            Dim tmpNbEcritures As Integer = 0
            For Each strDossier As String In tmpListeDossiers
                Dim tmpSoldeDebutDossier As Decimal = New Decimal()
                Dim tmpSoldeFinDossier As Decimal = New Decimal()
                Dim tmpNbEcrituresDossier As Integer = 0

                Call General.CalculerSoldeDebutEtFinReleve(strDossier, TransformeCDateTime(dtpDateEcrMin.EditValue), TransformeCDateTime(dtpDateEcrMax.EditValue), tmpSoldeDebutDossier, tmpSoldeFinDossier, tmpNbEcrituresDossier, rbEcrituresPrevisionnelles.Checked, General.enumTypeDateExportReleveCFONB.DateOperation, Nothing)
                tmpNbEcritures = tmpNbEcritures + tmpNbEcrituresDossier
            Next

            If tmpNbEcritures = 0 Then
                lblNbEcrituresTrouvees_Ecritures.Text = "Aucune écriture trouvée entre ces deux dates pour ce" & Pluriel(tmpListeDossiers.Count, False) & " compte" & Pluriel(tmpListeDossiers.Count, False)
            Else
                lblNbEcrituresTrouvees_Ecritures.Text = tmpNbEcritures & " écriture" & Pluriel(tmpNbEcritures, False) & " trouvée" & Pluriel(tmpNbEcritures, False)
            End If
        Catch ex As Exception
            ' Failures are dropped silently, as in the statement version.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Formats with the invariant culture's "n" pattern: two decimals, a point as decimal mark and
    ''' a space between thousands groups, so -1234 gives "-1 234.00".
    ''' </summary>
    Public Function PrettyPrintMontant(ByVal decMontant As Decimal) As String

        ' NumberFormatInfo holds details for how Montants values are formatted
        ' Create new NumberFormatInfo based on InvariantInfo, but with NumberGroupSeparator changed to a space

        Dim myProvider As System.Globalization.NumberFormatInfo = CType(System.Globalization.CultureInfo.InvariantCulture.NumberFormat.Clone(), System.Globalization.NumberFormatInfo)
        myProvider.NumberGroupSeparator = " "
        Return decMontant.ToString("n", myProvider)
        ' String will be formatted like 12 999 999.90
    End Function

    ''' <summary>
    ''' Same date check as the start-date handler, but the recalculation call sits after the Try
    ''' block, so it still runs when the check throws.
    ''' </summary>
    Private Sub dateFinReleve_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dateFinReleve.EditValueChanged
        Try
            If IsNothing(dateDebutReleve.EditValue) OrElse IsNothing(dateFinReleve.EditValue) Then
                Exit Sub
            End If
            Dim tmpDateDeb As DateTime = New DateTime()
            Dim tmpDateFin As DateTime = New DateTime()
            If DateTime.TryParse(dateDebutReleve.EditValue, tmpDateDeb) = False OrElse DateTime.TryParse(dateFinReleve.EditValue, tmpDateFin) = False Then
                Exit Sub
            End If
            If tmpDateDeb.CompareTo(tmpDateFin) > 0 Then
                dateFinReleve.EditValue = dateDebutReleve.EditValue
            End If
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace)
        End Try

        Call calculerSoldesDebutEtFin()

    End Sub

    ''' <summary>
    ''' Rebuilds gListeComptes and gListeDosCode from SE_SOCw.ACCDB in the folder held by
    ''' gstrCheminDonneesExp; with company "0" no WHERE clause is added, so every domiciliation row
    ''' is read.
    ''' </summary>
    Private Sub getListeComptes()
        Dim connexion As OleDbConnection = Nothing
        gListeComptes = New List(Of String)
        gListeDosCode = New List(Of Integer)
        Dim strReq As String = "SELECT SOC_CODE, DOS_CODE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN FROM DOMICILIATION_SOCIETE "
        If (cboSocieteExport.EditValue <> "0") Then
            If (cboCompteExport.EditValue = "0") Then
                strReq = strReq & "WHERE SOC_CODE = " & cboSocieteExport.EditValue.ToString()
            Else
                strReq = strReq & "WHERE SOC_CODE = " & cboSocieteExport.EditValue.ToString() & " AND DOS_CODE = " & cboCompteExport.EditValue.ToString()
            End If
        End If

        Try
            connexion = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesExp & "\SE_SOCw.ACCDB;persist security info=false")
            connexion.Open()
            Dim dataTableCompte As DataTable = RecupererDonneesBase(strReq, connexion)


            For Each row As DataRow In dataTableCompte.Rows
                ' Each account string is DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB joined with no
                ' separator, and its DOS_CODE is added to gListeDosCode at the same index, so the
                ' two lists stay parallel.
                gListeComptes.Add(row("DOS_CB").ToString() & row("DOS_CG").ToString() & row("DOS_COMPTE").ToString() & row("DOS_CLERIB").ToString())
                gListeDosCode.Add(Integer.Parse(row("DOS_CODE")))
            Next
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace)
        Finally
            connexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads debtors from SE_SEPA_DD.ACCDB, then the mandates with a stored document reference,
    ''' links each mandate to its debtor by ID_DEST, and finally loads the document contents base by
    ''' base. The database folder is first copied from txtCheminBasesDeDonnees into
    ''' gstrCheminDonneesExp.
    ''' </summary>
    Private Function getListeDebiteursMandats() As List(Of MandatsDemats)

        General.wLog("Récupération de la liste des débiteurs")
        Dim connexion As OleDbConnection = Nothing
        gListeMandatDemats = New List(Of MandatsDemats)
        gstrCheminDonneesExp = txtCheminBasesDeDonnees.Text

        Dim ListeDestinataires As New List(Of Destinataire)


        Dim dtDestinataires As DataTable = Nothing

        Dim strReq As String = "SELECT * FROM DESTINATAIRE LEFT JOIN SOCIETE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = SOCIETE_DESTINATAIRE.ID_DEST "
        ' Whether one account or all accounts are chosen, debtors are filtered by company only.
        If (cboSocieteExport.EditValue <> "0") Then
            If (cboCompteExport.EditValue = "0") Then
                strReq = strReq & "WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & cboSocieteExport.EditValue.ToString()
            Else
                strReq = strReq & " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & cboSocieteExport.EditValue.ToString()
            End If
        End If

        Try
            connexion = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesExp & "\SE_SEPA_DD.ACCDB;persist security info=false")
            General.wLog("Ouverture de la connexion à la base située :" & gstrCheminDonneesExp)
            connexion.Open()

            dtDestinataires = General.RecupererDonneesBase(strReq, connexion)
            If Not dtDestinataires Is Nothing Then
                General.wLog(dtDestinataires.Rows.Count & "débiteurs trouvés")
                For Each row As DataRow In dtDestinataires.Rows

                    Dim dest As New Destinataire
                    dest.RaisonSociale = row("DEST_RS")
                    dest.Code = row("DEST_CODE")
                    ' The join returns ID_DEST from both tables, so the debtor id is read by its
                    ' table-qualified column name.
                    dest.Id = row("DESTINATAIRE.ID_DEST")
                    ListeDestinataires.Add(dest)
                Next
                General.wLog("Récupération de la liste des mandats")
                ' The query prefixes each MANDAT_REF with a space, and this text is what
                ' mandat.Rum receives.
                strReq = "SELECT DOMICILIATION_DESTINATAIRE.ID_DEST,' ' & MANDAT.MANDAT_REF AS MANDAT_REF,MANDAT.MANDAT_TYPE,MANDAT.MANDAT_DATE_SIGN,MANDAT.MANDAT_DEMAT,ID_MANDAT_DEMAT,MANDAT.MANDAT_FIRST,MANDAT_LAST_DATE_USE,MANDAT.MANDAT_TERMINE,MANDAT.ETAT_MANDAT,MANDAT.MIGRATION,MANDAT.MIGRATION_EFFECTUEE,MANDAT.MANDAT_ICS FROM MANDAT LEFT JOIN DOMICILIATION_DESTINATAIRE ON DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE"
                If (cboSocieteExport.EditValue <> "0") Then
                    If (cboCompteExport.EditValue = "0") Then
                        strReq = strReq & " WHERE MANDAT.SOC_CODE = " & cboSocieteExport.EditValue.ToString()
                    Else
                        strReq = strReq & " WHERE MANDAT.SOC_CODE = " & cboSocieteExport.EditValue.ToString()
                    End If
                End If
                Dim dtrdvMandats As DataTable = General.RecupererDonneesBase(strReq, connexion)
                If Not dtrdvMandats Is Nothing Then
                    General.wLog(dtrdvMandats.Rows.Count & " mandats trouvés")
                End If

                For Each rowMandat As DataRow In dtrdvMandats.Rows
                    Dim mandat As New MandatsDemats()
                    If Not rowMandat("ID_DEST") Is Nothing AndAlso rowMandat("ID_DEST") IsNot DBNull.Value Then
                        ' A mandate whose ID_DEST matches no loaded debtor keeps Destinataire as
                        ' Nothing, because Find returns Nothing when no element matches.
                        mandat.Destinataire = ListeDestinataires.Find(Function(dest) dest.Id = rowMandat("ID_DEST"))
                    End If
                    If Not rowMandat("MANDAT_DATE_SIGN") Is Nothing AndAlso rowMandat("MANDAT_DATE_SIGN").ToString <> "" AndAlso rowMandat("MANDAT_DATE_SIGN") IsNot DBNull.Value Then
                        mandat.DateSignature = CDate(rowMandat("MANDAT_DATE_SIGN"))
                    End If
                    mandat.Rum = rowMandat("MANDAT_REF")
                    ' ID_MANDAT_DEMAT must read "<id>-<base>": "152-3" gives idMandats 152 and
                    ' idBase 3, so the document is later read from SE_MANDATS_03.ACCDB. A value
                    ' without "-" is in base 1, as the main program reads it. Only
                    ' mandates that pass these checks enter gListeMandatDemats.
                    If Not rowMandat("ID_MANDAT_DEMAT") Is Nothing AndAlso rowMandat("ID_MANDAT_DEMAT").ToString <> "" AndAlso rowMandat("ID_MANDAT_DEMAT") IsNot DBNull.Value AndAlso rowMandat("ID_MANDAT_DEMAT") <> "#N/A" Then
                        Dim idtemp As String() = rowMandat("ID_MANDAT_DEMAT").ToString.Split("-")
                        ' A value such as "12-2-9" splits into three parts; only the first two are
                        ' used, giving idMandats "12" and idBase "2".
                        mandat.idBase = If(idtemp.Length > 1, idtemp(1), "1")
                        mandat.idMandats = idtemp(0)
                        gListeMandatDemats.Add(mandat)
                    End If

                Next
                ' Sorted by idBase so that the last entry supplies the upper bound of the base
                ' loop below.
                gListeMandatDemats.Sort(Function(x, y) x.idBase.CompareTo(y.idBase))
                If gListeMandatDemats.Count <> 0 Then
                    ' Each base number from 1 up to the idBase of the last sorted mandate is
                    ' opened once. A number with no mandates still opens its database, but no
                    ' query is run against it.
                    For i As Integer = 1 To gListeMandatDemats(gListeMandatDemats.Count - 1).idBase
                        getListecontenusMandats(i)
                    Next
                End If
                connexion.Close()

            End If
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace)
        Finally
            connexion.Close()
        End Try
        ' Returned even after an exception, so the caller may receive a partly filled list.
        Return gListeMandatDemats

    End Function

    ''' <summary>
    ''' Fills contenu and oldNomFichier for the mandates of one base, querying MANDATS by each
    ''' mandate's idMandats. It returns gListeMandatDemats on success and Nothing after an error,
    ''' and getListeDebiteursMandats ignores this return value.
    ''' </summary>
    Private Function getListecontenusMandats(ByVal idBase As Integer) As List(Of MandatsDemats)


        General.wLog("Récupération du contenu des mandats ")

        Dim listeMandats As List(Of MandatsDemats) = gListeMandatDemats.FindAll(Function(mandat) mandat.idBase = idBase)
        Dim connexion As OleDbConnection = Nothing
        gstrCheminDonneesExp = txtCheminBasesDeDonnees.Text

        Try


            If (idBase <> 1) Then
                ' Base 2 opens SE_MANDATS_02.ACCDB with the database password; base 1 opens
                ' SE_MANDATS.ACCDB, whose connection string has no password entry.
                connexion = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesExp & "\SE_MANDATS_0" & idBase & ".ACCDB;persist security info=false")
            Else
                connexion = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;data source=" & gstrCheminDonneesExp & "\SE_MANDATS.ACCDB;persist security info=false")
            End If
            connexion.Open()

            For Each mandatDemat As MandatsDemats In listeMandats
                Dim strReq As String = "SELECT * FROM MANDATS WHERE ID = " & mandatDemat.idMandats
                Dim dtMandats As DataTable = General.RecupererDonneesBase(strReq, connexion)
                If Not dtMandats Is Nothing Then
                    For Each row As DataRow In dtMandats.Rows

                        ' Null fields leave the previous contenu or file name untouched. If
                        ' several rows share the ID, the last row read wins.
                        If Not row("MANDAT_DEMATERIALISE") Is Nothing AndAlso row("MANDAT_DEMATERIALISE") IsNot DBNull.Value Then
                            mandatDemat.contenu = row("MANDAT_DEMATERIALISE")
                        End If
                        If Not row("NOM_FICHIER") Is Nothing AndAlso row("NOM_FICHIER") IsNot DBNull.Value Then
                            mandatDemat.oldNomFichier = row("NOM_FICHIER")
                        End If


                    Next
                End If
            Next
            connexion.Close()
            Return gListeMandatDemats
        Catch ex As Exception
            MsgBox(ex.Message & ex.StackTrace)
        Finally
            connexion.Close()
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Decides whether the code-0 rows appear: a profile restricted to certain companies and
    ''' accounts never gets them, and otherwise only the Releves, VirSEPA and Ecritures tabs do.
    ''' </summary>
    Private Sub gererRowTousComptesToutesSocietes()
        ''éliminer la ligne "Tous Comptes" et "Toutes sociétés"
        If Not IsNothing(gProfil) AndAlso gProfil.RESTREINDRE_SOCIETES_COMPTES = True Then
            removeRowTousComptesToutesSocietes()
            Exit Sub
        End If
        If Not XtraTabControl1.SelectedTabPageIndex = Onglets.Releves AndAlso Not XtraTabControl1.SelectedTabPageIndex = Onglets.VirSEPA AndAlso Not XtraTabControl1.SelectedTabPageIndex = Onglets.Ecritures Then
            removeRowTousComptesToutesSocietes()
            Exit Sub
        Else
            addRowTousComptesToutesSocietes()
        End If


    End Sub

    ''' <summary>
    ''' Inserts the code-0 rows at the top of both selector tables only when they are not already
    ''' there, so switching tabs repeatedly does not add duplicates.
    ''' </summary>
    Private Sub addRowTousComptesToutesSocietes()
        ''ajouter la ligne "Tous Comptes" et "Toutes sociétés"

        Dim tousComptes As Boolean = True
        Dim toutesSocietes As Boolean = True

        ' tousComptes becomes False as soon as DataTableSoc already holds a row with SOC_CODE 0.
        If DataTableSoc.Rows.Count > 0 Then
            For Each row As DataRow In DataTableSoc.Rows
                If row("SOC_CODE") = 0 Then
                    tousComptes = False
                    Exit For
                End If
            Next
        End If

        ' toutesSocietes becomes False as soon as DataTableDom already holds a row with DOS_CODE
        ' 0.
        If DataTableDom.Rows.Count > 0 Then
            For Each row As DataRow In DataTableDom.Rows
                If row("DOS_CODE") = 0 Then
                    toutesSocietes = False
                    Exit For
                End If
            Next
        End If

        If tousComptes Then

            ' A company table without columns has not been filled yet, so both selectors are
            ' filled first; otherwise NewRow could not set SOC_CODE and SOC_NOM.
            If DataTableSoc.Columns.Count = 0 Then
                Remplir_CboSociete()
                Remplir_CboCompte()
            End If

            Dim Imdrsoc As DataRow = DataTableSoc.NewRow()
            Imdrsoc("SOC_CODE") = 0
            Imdrsoc("SOC_NOM") = "Toutes Sociétés"
            ' Inserting at index 0 puts "Toutes Sociétés" first in the company list, ahead of the
            ' real companies.
            DataTableSoc.Rows.InsertAt(Imdrsoc, 0)
        End If


        If toutesSocietes Then

            Dim Ddrdos As DataRow = DataTableDom.NewRow()
            Ddrdos("DOS_CODE") = 0
            Ddrdos("DOS_INTITULE") = "Tous Comptes"
            DataTableDom.Rows.InsertAt(Ddrdos, 0)
        End If


    End Sub

End Class
