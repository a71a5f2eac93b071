' Code for a form that edits one direct-debit recipient within a group. It loads the economic-code
' and country combos, reads the recipient's REPERE_DESTINATAIRE data to select its mandate and
' prefill the automatic-debit settings, lists the account's other groups, adds a temporary mandate
' row, and inserts or updates the recipient. Every recipient query goes to the B2B or the core
' database, chosen by blnIsB2b. The methods share form fields such as strRequeteSQL, DTResult,
' objTableTemp, intIdDest and strGroupe. sub_PreremplirChampsPrelevementAuto must run before
' sub_RemplirCombosPrelevementAuto, which reads the values it stores. fct_Ajouterdestinataire sets
' intIdDest before fct_AjouterSocieteBenef uses it.
Imports System.Runtime.InteropServices
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports SuiteEntreprise.Outils
Imports TurboDLL
Imports EbicsSecurityClientNet.SecurityLibrary
Imports System.Xml.XPath

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Builds two in-memory tables, each with a placeholder row first and then the query rows, and
    ''' binds them to cboEco and cboPaysBDF. The form field objTableTemp is replaced twice, so when
    ''' the method ends it holds the country table, not the code table.
    ''' </summary>
    Private Sub sub_RemplirCombosDeclarationBDF()
        Dim drNouvelleLigne As DataRow
        Dim drLigne As DataRow
        Dim dtListe As DataTable
        Dim strRequeteSQL As String

        ' objTableTemp is shared form state. Other methods here also overwrite it, so it cannot be
        ' relied on to keep this table.
        objTableTemp = New DataTable
        Dim sdccodeoperation As New DataColumn
        sdccodeoperation.DataType = System.Type.GetType("System.String")
        sdccodeoperation.ColumnName = "CODE"
        objTableTemp.Columns.Add(sdccodeoperation)

        Dim sdccodeoperationLibelle As New DataColumn
        sdccodeoperationLibelle.DataType = System.Type.GetType("System.String")
        sdccodeoperationLibelle.ColumnName = "LIBELLE2"
        objTableTemp.Columns.Add(sdccodeoperationLibelle)

        ' The placeholder has value "0", so code reading the combo's selected value gets "0" when
        ' the user has chosen nothing from the list.
        drNouvelleLigne = objTableTemp.NewRow()
        drNouvelleLigne(0) = "0"
        drNouvelleLigne(1) = "- Sélectionnez un code -"
        objTableTemp.Rows.Add(drNouvelleLigne)

        ' In this SQL dialect & joins strings, so code 101 with label "X" is shown as "101 - X".
        ' Rows arrive sorted by CODE and follow the placeholder.
        strRequeteSQL = "SELECT CODE, CODE & ' - ' & LIBELLE AS LIBELLE2 FROM CODE_ECONOMIQUE ORDER BY CODE;"
        dtListe = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        drNouvelleLigne = objTableTemp.NewRow()
        For Each drLigne In dtListe.Rows
            drNouvelleLigne = objTableTemp.NewRow
            drNouvelleLigne("CODE") = drLigne("CODE")
            drNouvelleLigne("LIBELLE2") = drLigne("LIBELLE2")
            objTableTemp.Rows.Add(drNouvelleLigne)
        Next

        If Not objTableTemp Is Nothing Then

            ' Setting DataSource to Nothing first drops the previous binding, so the new table
            ' fully replaces whatever the combo showed before.
            cboEco.DataSource = Nothing
            cboEco.DataSource = objTableTemp

            ' ToUpper leaves these already upper-case names unchanged. They must match the column
            ' names created above, or the binding shows nothing useful.
            cboEco.DisplayMember = "LIBELLE2".ToUpper
            cboEco.ValueMember = "CODE".ToUpper
        End If

        ''''''''''''''''''''''' PAYS BDF
        objTableTemp = New DataTable
        Dim sdcPAYssISOPAYS As New DataColumn
        sdcPAYssISOPAYS.DataType = System.Type.GetType("System.String")
        sdcPAYssISOPAYS.ColumnName = "DEV_ISO_PAYS"
        objTableTemp.Columns.Add(sdcPAYssISOPAYS)

        Dim sdcPAYsIntitulePays As New DataColumn
        sdcPAYsIntitulePays.DataType = System.Type.GetType("System.String")
        sdcPAYsIntitulePays.ColumnName = "DEV_INTITULE_PAYS"
        objTableTemp.Columns.Add(sdcPAYsIntitulePays)

        drNouvelleLigne = Nothing
        drNouvelleLigne = objTableTemp.NewRow()
        drNouvelleLigne(0) = "0"
        drNouvelleLigne(1) = "- Sélectionnez un pays -"
        objTableTemp.Rows.Add(drNouvelleLigne)

        ' The '**' row is excluded, and the list is sorted by country name, so the combo shows the
        ' placeholder and then the countries in alphabetical order.
        strRequeteSQL = "SELECT DEV_ISO_PAYS, DEV_INTITULE_PAYS FROM PAYS WHERE DEV_ISO_PAYS <> '**' ORDER BY DEV_INTITULE_PAYS;"
        dtListe = Nothing
        dtListe = RecupererDonneesBase(strRequeteSQL, ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)

        drNouvelleLigne = Nothing
        drNouvelleLigne = objTableTemp.NewRow()
        For Each drLigne In dtListe.Rows
            drNouvelleLigne = objTableTemp.NewRow
            drNouvelleLigne("DEV_ISO_PAYS") = drLigne("DEV_ISO_PAYS")
            drNouvelleLigne("DEV_INTITULE_PAYS") = drLigne("DEV_INTITULE_PAYS")
            objTableTemp.Rows.Add(drNouvelleLigne)
        Next

        If Not objTableTemp Is Nothing Then

            cboPaysBDF.DataSource = Nothing
            cboPaysBDF.DataSource = objTableTemp

            cboPaysBDF.DisplayMember = "DEV_INTITULE_PAYS".ToUpper
            cboPaysBDF.ValueMember = "DEV_ISO_PAYS".ToUpper
        End If

    End Sub

    ''' <summary>
    ''' Reads every REPERE_DESTINATAIRE row for this recipient and group. It keeps the first
    ''' ID_MANDAT that parses as an integer and appears in listeIdMandats, selects it in
    ''' LookUpEditMandat and ticks chkRefMandat. The optional argument defaults to 0, which means
    ''' there is no temporary mandate to select.
    ''' </summary>
    Private Sub sub_MAJLookUpEditMandat(Optional ByVal intIDMandatTemporaire As Integer = 0)
        'Cette procédure sert à déterminer le mandat actuel du destinataire et à le sélectionner dans le lookupedit

        Dim drLigne As DataRow
        Dim intIDMandat As Integer = -1
        Dim intIDMandatDlignetmp As Integer

        ' The group name has its quotes doubled so it fits inside the SQL literal. intIdDest is
        ' numeric and is inserted unquoted.
        strRequeteSQL = "SELECT ID_MANDAT FROM REPERE_DESTINATAIRE " & _
                        "WHERE ID_DEST = " & intIdDest & " " & _
                        "AND DEST_REPERE='" & Replace(strGroupe, "'", "''") & "';"

        DTResult = RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then

            For Each drLigne In DTResult.Rows

                If Not IsDBNull(drLigne("ID_MANDAT")) Then

                    intIDMandatDlignetmp = -1

                    If Integer.TryParse(drLigne("ID_MANDAT"), intIDMandatDlignetmp) Then

                        ' Mandates missing from listeIdMandats are skipped, so if no row
                        ' qualifies, intIDMandat stays at the sentinel -1.
                        If listeIdMandats.Contains(intIDMandatDlignetmp) Then

                            intIDMandat = intIDMandatDlignetmp

                            chkRefMandat.Checked = True

                            Exit For

                        End If

                    End If

                End If

            Next

        End If

        ' A negative argument is the temporary ID of a mandate row not yet saved (see
        ' sub_AjouterLigneAuMandat), and it takes priority over the stored mandate. Example: -2
        ' selects the grid row whose ID_MANDAT is -2. When the argument is 0 or positive and no
        ' stored match was found, the lookup keeps its current value.
        If intIDMandatTemporaire < 0 Then

            LookUpEditMandat.EditValue = intIDMandatTemporaire

            chkRefMandat.Checked = True

        ElseIf intIDMandat <> -1 Then

            LookUpEditMandat.EditValue = intIDMandat

        End If


    End Sub

    ''' <summary>
    ''' Copies the first REPERE_DESTINATAIRE row for this recipient, account (DOD_CODE) and group
    ''' into the automatic-debit fields. A null column leaves the field with the value it already
    ''' had, and no matching row leaves all of them unchanged.
    ''' </summary>
    Private Sub sub_PreremplirChampsPrelevementAuto()

        strRequeteSQL = "SELECT * FROM REPERE_DESTINATAIRE " & _
                        "WHERE ID_DEST = " & intIdDest & " " & _
                        "AND DOD_CODE = " & intIdCompte & " " & _
                        "AND DEST_REPERE = '" & Replace(strGroupe, "'", "''") & "'"

        DTResult = RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        If Not DTResult Is Nothing AndAlso DTResult.Rows.Count > 0 Then
            If Not IsDBNull(DTResult.Rows(0)("DEST_AUTO")) Then blnPrelevementAuto = DTResult.Rows(0)("DEST_AUTO")
            If Not IsDBNull(DTResult.Rows(0)("DEST_PREMIER_AVP")) Then DatePremierPrelevement = DTResult.Rows(0)("DEST_PREMIER_AVP")
            If Not IsDBNull(DTResult.Rows(0)("DEST_FIN_AVP")) Then DateDernierPrelevement = DTResult.Rows(0)("DEST_FIN_AVP")
            If Not IsDBNull(DTResult.Rows(0)("DEST_NB_AVP")) Then intNbPrelevements = DTResult.Rows(0)("DEST_NB_AVP")
            If Not IsDBNull(DTResult.Rows(0)("DEST_PERIODICITE")) Then intPeriodicite = DTResult.Rows(0)("DEST_PERIODICITE")
            If Not IsDBNull(DTResult.Rows(0)("DEST_TOP_DATE")) Then DateDernierPrelevementEffectue = DTResult.Rows(0)("DEST_TOP_DATE")

            ' A schedule counts as permanent only when there is no positive count and no end date.
            ' For example, DEST_NB_AVP 0 with DEST_FIN_AVP null gives permanent. This code only
            ' ever sets the flag to True.
            If intNbPrelevements <= 0 AndAlso IsDBNull(DTResult.Rows(0)("DEST_FIN_AVP")) Then blnPrelevementsPermanents = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the fields loaded by sub_PreremplirChampsPrelevementAuto into the controls. It does
    ''' nothing unless the recipient is in the repere table, and it hides the characteristics box
    ''' when automatic debit is off.
    ''' </summary>
    Private Sub sub_RemplirCombosPrelevementAuto()

        If Not Prop_DestinataireDansTableRepere Then
            Exit Sub
        End If

        If Not blnPrelevementAuto Then
            chkEuroprelAuto.CheckState = CheckState.Unchecked
            gbxCaracteristiques.Visible = False
            Exit Sub
        Else

            ' blnActiverEvenement is cleared around this programmatic change, so code that tests
            ' the flag can tell the change did not come from the user.
            blnActiverEvenement = False
            chkEuroprelAuto.CheckState = CheckState.Checked
            blnActiverEvenement = True

            gbxCaracteristiques.Visible = True

            ' #12:00:00 AM# is the default Date value, which marks a date that was never loaded.
            ' In that case today's date is shown instead.
            If DatePremierPrelevement <> #12:00:00 AM# Then
                dtpPremierPrel.EditValue = DatePremierPrelevement
            Else
                dtpPremierPrel.DateTime = Now()
            End If
            ' -1 marks an unset periodicity. The default of 1 is written back to intPeriodicite as
            ' well as to the control, so later reads of the field see 1.
            If intPeriodicite <> -1 Then
                txtnumPeriodicite.EditValue = intPeriodicite
            Else
                intPeriodicite = 1
                txtnumPeriodicite.EditValue = "1"
            End If

            ' The duration mode is chosen in this order: permanent flag, then a positive count,
            ' then an end date, then permanent as the fallback. For example, a count of 12
            ' together with an end date selects count mode, and the end-date picker stays
            ' disabled.
            If blnPrelevementsPermanents Then
                radDureePrelPermanents.CheckState = CheckState.Checked
                txtnumNbPrel.Enabled = False
                dtpDernierPrel.Enabled = False
            Else
                If intNbPrelevements > 0 Then
                    radDureeNbTotalPrel.CheckState = CheckState.Checked
                    txtnumNbPrel.EditValue = intNbPrelevements
                    txtnumNbPrel.Enabled = True
                    dtpDernierPrel.Enabled = False
                ElseIf DateDernierPrelevement <> #12:00:00 AM# Then
                    blnActiverEvenement = False
                    radDureeDernierPrel.CheckState = CheckState.Checked
                    blnActiverEvenement = True
                    txtnumNbPrel.Enabled = False
                    dtpDernierPrel.EditValue = DateDernierPrelevement
                Else
                    radDureePrelPermanents.CheckState = CheckState.Checked
                    txtnumNbPrel.Enabled = False
                    dtpDernierPrel.Enabled = False
                End If
            End If

            If DateDernierPrelevementEffectue <> #12:00:00 AM# Then
                ' The last debit actually made is shown as text in day/month/year form, with
                ' two-digit day and month.
                txtDernierPrel.EditValue = Format(CDate(DateDernierPrelevementEffectue), "dd/MM/yyyy")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid of the account's other groups. It copies each row of
    ''' objTableGroupesCompteSelectionne whose DEST_REPERE differs from strGroupe, and looks up the
    ''' mandate reference in a full read of MANDAT. It then shows the empty-group panel when the
    ''' grid has no rows and puts the count in the tab caption.
    ''' </summary>
    Private Sub sub_PreremplirDataGridAutresGroupes()

        Dim drLigne1 As DataRow
        Dim drNouvelleLigne As DataRow
        Dim drLigneMandat() As DataRow
        Dim dtListeMandat As DataTable = New DataTable


        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        GridControlAutreGroupe.DataSource = DataTableAutreGroupe

        strRequeteSQL = "SELECT * from MANDAT;"
        dtListeMandat = RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)


        ' Rows.Count is converted implicitly to Boolean here, so any non-zero count enters the
        ' block.
        If objTableGroupesCompteSelectionne.Rows.Count Then
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            For Each drLigne1 In objTableGroupesCompteSelectionne.Rows

                If Not drLigne1("DEST_REPERE").ToString = strGroupe Then

                    drNouvelleLigne = DataTableAutreGroupe.NewRow

                    drNouvelleLigne("AutreDEST_REPERE") = drLigne1("DEST_REPERE")
                    drNouvelleLigne("AutreDEST_MONTANT") = drLigne1("DEST_MONTANT")
                    drNouvelleLigne("AutreDEST_REF_ID") = drLigne1("DEST_REF_ID")
                    drNouvelleLigne("AutreDEST_AUTO") = drLigne1("DEST_AUTO")

                    ' When the mandate table is empty or ID_MANDAT is null, AutreMANDAT_REF is
                    ' left unset. When the ID simply has no matching mandate, it is set to an
                    ' empty string.
                    If Not IsNothing(dtListeMandat) AndAlso dtListeMandat.Rows.Count > 0 AndAlso Not IsDBNull(drLigne1("ID_MANDAT")) AndAlso Not IsNothing((drLigne1("ID_MANDAT"))) Then

                        ' The filter text becomes, for example, "ID_MANDAT=12". Only the first
                        ' matching mandate supplies the reference.
                        drLigneMandat = dtListeMandat.Select("ID_MANDAT=" & drLigne1("ID_MANDAT").ToString)

                        If drLigneMandat.Length > 0 Then
                            drNouvelleLigne("AutreMANDAT_REF") = drLigneMandat(0)("MANDAT_REF")
                        Else
                            drNouvelleLigne("AutreMANDAT_REF") = ""
                        End If

                    End If

                    DataTableAutreGroupe.Rows.Add(drNouvelleLigne)

                End If

            Next

            DataTableAutreGroupe.EndLoadData()

        End If

        ' The panel uses the grid view's row count, while the caption below counts the DataTable
        ' rows. A view filter could make the two numbers differ.
        If GridViewAutreGroupe.RowCount > 0 Then
            sub_AfficherPanelGroupeVide(False)
        Else
            sub_AfficherPanelGroupeVide(True)
        End If


        XtraTabPage2.Text = "Autres groupes associés au compte (" & DataTableAutreGroupe.Rows.Count & ")"

    End Sub

    ''' <summary>
    ''' Creates an unsaved mandate row for the recipient shown on the form. It rebuilds the IBAN
    ''' from the ten boxes, splits it into RIB parts, and generates a reference from the form data.
    ''' It then adds a row with a negative temporary ID, selects that row in the grid, and points
    ''' the mandate lookup at it.
    ''' </summary>
    Private Sub sub_AjouterLigneAuMandat()

        Dim monRib As CLSInformationsDestinataire
        Dim drNouvelleLigne As DataRow
        Dim intNouveauxMandat As Integer = 0
        Dim intNouvelleLigneMandat As Integer

        ' The first box is padded with spaces up to its MaxLength, so the following segments keep
        ' fixed positions. For example, with MaxLength 4, "FR7" becomes "FR7 " before txtIban2 is
        ' appended.
        Dim strIban As String = txtIban1.Text & Space(txtIban1.Properties.MaxLength - txtIban1.Text.Length) & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text
        Dim strCodeBanque As String = String.Empty
        Dim strCodeGuichet As String = String.Empty
        Dim strNumCompte As String = String.Empty
        Dim strCleRIB As String = String.Empty

        ' The four empty strings are handed to getRibFromIBAN to receive the bank code, branch
        ' code, account number and key taken from the IBAN.
        TurboDLL.General.getRibFromIBAN(strIban, strCodeBanque, strCodeGuichet, strNumCompte, strCleRIB)

        Dim strIntituleGroupe As String = String.Empty
        Dim strLibelleGroupe As String = String.Empty
        Dim strRefGroupe As String = String.Empty

        strIntituleGroupe = txtGroupe.Text
        strLibelleGroupe = txtMotif1.Text
        strRefGroupe = txtReferenceGroupe.Text

        Dim strRefMandat As String = String.Empty

        monRib = New CLSInformationsDestinataire
        With monRib
            .Adresse = txtAdresse1.Text
            .CleRib = strCleRIB
            .Code = cbosCodeDest.Text
            .CodeBanque = strCodeBanque
            .CodeGuichet = strCodeGuichet
            .CodePostal = txtAdresse2.Text
            .Complement = txtAdresse2.Text
            .Domiciliation = cbosCompte.Text
            .IntituleGroupe = txtGroupe.Text
            .LibelleGroupe = txtMotif1.Text
            .Mail = txtMail.Text
            .NumeroCompte = strNumCompte
            .RaisonSociale = txtRaisonSociale.Text
            .ReferenceGroupe = txtReferenceGroupe.Text
            .Telephone = String.Empty
            .Ville = txtAdresse2.Text
        End With

        'charger le premier mandat pour le mettre dans le DT
        strRefMandat = DebitDirect.SDDGenererReferenceMandat(blnIsB2b, True, monRib, False)

        drNouvelleLigne = DataTableMandat.NewRow

        ' Finds the smallest positive number not yet used in _intListeIdNouveauxMandats. For
        ' example, with {1, 2, 4} in the list, the result is 3. The number is then recorded, so
        ' later calls skip it.
        Do
            intNouveauxMandat = intNouveauxMandat + 1
        Loop Until Not _intListeIdNouveauxMandats.Contains(intNouveauxMandat)
        _intListeIdNouveauxMandats.Add(intNouveauxMandat)

        ' The number is stored negated, for example 3 becomes -3. sub_MAJLookUpEditMandat treats
        ' negative IDs as temporary mandates.
        drNouvelleLigne("ID_MANDAT") = -intNouveauxMandat

        drNouvelleLigne("MANDAT_REF") = strRefMandat
        drNouvelleLigne("MANDAT_TYPE") = "Récurrent"

        drNouvelleLigne("MANDAT_DATE_SIGN") = DBNull.Value

        drNouvelleLigne("EDITION_MANDAT") = 0

        ' An invalid reference only raises alert 5619. The row is still added afterwards.
        If TurboDLL.General.isIdentifiantInvalide(strRefMandat) Then

            Alerte1.AlerteAfficherMessage(5619, "", "", "")

        End If
        DataTableMandat.Rows.Add(drNouvelleLigne)

        ' Turns the row's index in the underlying table into a grid row handle. This requires the
        ' grid's DataSource to be a DataView over DataTableMandat.
        intNouvelleLigneMandat = GridViewMandat.GetRowHandle(TryCast(GridViewMandat.DataSource, DataView).Table.Rows.IndexOf(drNouvelleLigne))

        sub_SelectionnerLigneOuCelluleMandat(intNouvelleLigneMandat, "MANDAT_REF")

        sub_MAJLookUpEditMandat(-intNouveauxMandat)

    End Sub

#Region "Gestion de base"

    ''' <summary>
    ''' Inserts the recipient, using NULL for empty optional fields, and reads the new ID_DEST back
    ''' into intIdDest. It then links the recipient to the selected company. It returns False at the
    ''' first failing step, and rows already written are not undone.
    ''' </summary>
    Private Function fct_Ajouterdestinataire() As Boolean
        Dim strRequete As String
        Dim dtId As DataTable
        Dim strSQL As String

        strRequete = "INSERT INTO destinataire ( DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS, DEST_REF, DEST_MAIL ) " & _
        "VALUES ( '" & Replace(cbosCodeDest.Text, "'", "''") & "', " & _
            "'" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        If txtAdresse1.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        ' The country code comes from TransformeCStr applied to the combo's selected value and is
        ' placed in quotes as returned.
        strRequete = strRequete & "'" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "


        If txtIdentification.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtIdentification.Text, "'", "''") & "', "
        Else
            strRequete = strRequete & "NULL, "
        End If

        If txtMail.Text <> "" Then
            strRequete = strRequete & "'" & Replace(txtMail.Text, "'", "''") & "' "
        Else
            strRequete = strRequete & "NULL "
        End If

        strRequete = strRequete & ");"

        ' A return value of 0 from ExecuterRequete is treated as failure, and the method stops
        ' before reading the ID.
        If ExecuterRequete(strRequete, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' The query looks the recipient up by its code and sorts by ID descending. When several
        ' recipients share the code, the most recently created one, which is the one just
        ' inserted, comes first.
        strSQL = "SELECT ID_DEST from destinataire WHERE DEST_CODE = '" & Replace(cbosCodeDest.Text, "'", "''") & "' ORDER BY ID_DEST DESC;"

        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strSQL, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count() = 0 Then Return False
        intIdDest = (objTableTemp.Rows(0)("ID_DEST"))

        ' ajout du destinataire donc je remplis la table de societe_benef

        If Not fct_AjouterSocieteBenef() Then

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Links intIdDest to General.gintSocieteSelectionne in SOCIETE_destinataire. Both numbers are
    ''' written as quoted literals. It returns False when the insert reports 0.
    ''' </summary>
    Private Function fct_AjouterSocieteBenef() As Boolean

        Dim Chaine As String

        Chaine = "INSERT INTO SOCIETE_destinataire ( SOC_CODE, ID_DEST ) " & _
            "VALUES ( '" & General.gintSocieteSelectionne.ToString & "', " & _
            "'" & intIdDest.ToString & "');"

        If _
            ExecuterRequete(Chaine, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) =
            0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Overwrites every recipient field for the current intIdDest, and empty text boxes become
    ''' NULL. It returns False when ExecuterRequete reports 0, for example when no recipient has
    ''' that ID.
    ''' </summary>
    Private Function fct_Modifierdestinataire() As Boolean

        Dim Chaine As String

        Chaine = "UPDATE destinataire SET " & _
            "DEST_CODE='" & Replace(cbosCodeDest.Text, "'", "''") & "', " & _
            "DEST_RS='" & Replace(txtRaisonSociale.Text, "'", "''") & "', "

        If txtAdresse1.Text <> "" Then
            Chaine = Chaine & "DEST_AD1= '" & Replace(txtAdresse1.Text, "'", "''") & "', "
        Else
            Chaine = Chaine & "DEST_AD1= NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            Chaine = Chaine & "DEST_AD2= '" & Replace(txtAdresse2.Text, "'", "''") & "', "
        Else
            Chaine = Chaine & "DEST_AD2= NULL, "
        End If

        Chaine = Chaine & "DEST_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtIdentification.Text <> "" Then
            Chaine = Chaine & "DEST_REF= '" & Replace(txtIdentification.Text, "'", "''") & "', "
        Else
            Chaine = Chaine & "DEST_REF= NULL, "
        End If

        If txtMail.Text <> "" Then
            Chaine = Chaine & "DEST_MAIL= '" & Replace(txtMail.Text, "'", "''") & "' "
        Else
            Chaine = Chaine & "DEST_MAIL= NULL "
        End If

        Chaine = Chaine & "WHERE ID_DEST=" & intIdDest & ";"


        If _
            ExecuterRequete(Chaine, If(blnIsB2b, ModuleSEPADebitDirectB2B.BDD, ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing) =
            0 Then Return False

        Return True
    End Function

#End Region

End Class
