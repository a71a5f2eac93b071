' Validates the form, fills the account combo from the company's bank accounts, and writes a
' remittance and its transfers to the database. TestValidationChamps returns 0 or the code of the
' first failing check. RemplirComboCompte loads objTableComptes and binds cboCompte.
' RemplirChampsCompte, EnregistrerRemise and CreationRemiseVirementTresorerie then read rows of
' that table by the combo's SelectedIndex, so the combo order and the table order must match.
' EnregistrerRemise inserts a REMISE_CT row and reads back its RECT_NUM. HistorierVir needs that
' number to attach the transfers, and CreationRemiseVirementTresorerie calls it only when the
' number is above 0.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Propriétés"

#End Region

#Region "Les tests à la conception"

#End Region

#Region "Les méthodes privées"
    ''' <summary>
    ''' permet de tester si les champs sont valides avant l'enregistrement
    ''' </summary>
    ''' <remarks>retourne un code erreur</remarks>
    Private Function TestValidationChamps() As Integer
        Dim IBan As String
        Dim ibanForm As String

        ' The checks run in a fixed order. The first failure focuses its control and returns its
        ' alert code, so the caller only ever sees one problem at a time. A return of 0 means
        ' every check passed.
        If cboCompte.Text = "" Then
            cboCompte.Focus()
            Return 5304
        End If

        If txtRefRemise.Text = "" Then ' le N° de remise
            txtRefRemise.Focus()
            Return 5343
        End If

        ' The date check runs only while the picker is visible. DateDiff is positive when the
        ' chosen date is before today. Example: a picker on the 10th with today the 12th gives 2,
        ' so 8101 is returned; a picker on today's date gives 0 and passes.
        If dtpDateExecution.Visible Then
            If DateDiff("d", dtpDateExecution.DateTime, Today) > 0 Then
                dtpDateExecution.Focus()
                Return 8101
            End If
        End If

        ''Test IBAN
        ibanForm = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & _
           txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & _
           txtIban9.Text & txtIban10.Text

        ' The ten IBAN segments are joined and handed to GeneralControlerIban. Only the returned
        ' string "97" is accepted. Any other result focuses the second segment and returns 5602.
        IBan = TurboDLL.General.GeneralControlerIban(ibanForm)
        If IBan <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        ' A failing BIC returns 5603 without moving focus, unlike the other checks.
        If Not General.GeneralControlerBIC(txtCodeBic.Text) Then
            Return 5603
        End If


        ' The reference is known to be non-empty here because of the earlier 5343 check. It is now
        ' tested for invalid identifier content.
        If TurboDLL.General.isIdentifiantInvalide(CStr(txtRefRemise.Text)) Then
            txtRefRemise.Focus()
            Return 5619
        End If

        ''ULTIMATE DEBTOR
        If (gintUltimate = 1) And gbxUltimateDebtor.Visible = True Then
            ' This block runs only when gintUltimate is 1, the ultimate debtor group is visible,
            ' and a real code is chosen rather than the placeholder text.
            If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso _
            cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso _
            cbosCodeUltimateDebtorBenef.Text IsNot Nothing Then

                If txtUltimateDebtorAdresse1.Text = "" Then
                    If txtUltimateDebtorAdresse2.Text <> "" Then GoTo sasiletexte
                    If cboUltimateDebtorCodePays.SelectedValue = "" Then GoTo Platcodepays
                End If
sasiletexte:

                If cbosCodeUltimateDebtorBenef.Text <> "" AndAlso _
                cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso _
                cbosCodeUltimateDebtorBenef.Text IsNot Nothing Then

                    ' Country is checked before identification, so an entry missing both reports
                    ' 5358 first.
                    If cboUltimateDebtorCodePays.SelectedValue = "" Then
                        cboUltimateDebtorCodePays.Focus()
                        Return 5358
                    End If

                    If txtUltimateDebtorIdentification.Text = "" Then
                        txtUltimateDebtorIdentification.Focus()
                        Return 5359
                    End If

                Else
                    cbosCodeUltimateDebtorBenef.Focus()
                    Return 5357
                End If
            End If

        End If
' The attachment checks apply only when the box is checked and a non-blank path is typed. A path
' whose file does not exist returns 89693. A file whose size in bytes exceeds
' TSS.gintTailleMaxPieceJointe returns 89692.
Platcodepays:
        ''perte piece jointe 
        If CheckEditAddPieceJointe.Checked AndAlso Me.TextEditPathPieceJointe.Text.Trim.Length > 0 AndAlso Not System.IO.File.Exists(Me.TextEditPathPieceJointe.Text) Then
            Me.TextEditPathPieceJointe.Focus()
            Return 89693
        End If

        ''piece jointe trop volumineuse 
        If CheckEditAddPieceJointe.Checked AndAlso Me.TextEditPathPieceJointe.Text.Trim.Length > 0 AndAlso System.IO.File.Exists(Me.TextEditPathPieceJointe.Text) AndAlso New System.IO.FileInfo(Me.TextEditPathPieceJointe.Text).Length > TSS.gintTailleMaxPieceJointe Then
            Me.TextEditPathPieceJointe.Focus()
            Return 89692
        End If

        ' Splitting the SEPA file is refused together with the SALA category, whatever the other
        ' fields hold.
        If chkDecouperSEPA.Checked AndAlso lueCategoryPurpose.Text = "SALA" Then
            Return 89789
        End If

        Return 0
    End Function
    ''' <summary>
    ''' permet de remplir le combo des Compte Domiciliation
    ''' </summary>
    Private Sub RemplirComboCompte()
        Dim strRequete, strWhere As String
        Dim dtSociete As DataTable

        ' The flag stays False for the whole rebind of cboCompte and is set back to True at the
        ' end of the method.
        blnActiverEventCboSelectChanged = False
        ' Without restriction strWhere stays Nothing, which concatenates as an empty string, so
        ' the query simply has no account filter.
        If gblnRestreindreSociete Then
            strWhere = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        ' The query joins the company, its bank accounts and their emitter numbers for the SCT
        ' application, for the company in gintSocieteSelectionne. It sorts by agency and then by
        ' title. That sort order becomes the combo order, which index-based lookups in this class
        ' depend on. INTITULE is the displayed agency-plus-title label.
        strRequete = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, " & _
           "DOMICILIATION_SOCIETE.DOS_AGENCE, DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & " & _
           "DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, SOCIETE.SOC_AD1, SOCIETE.SOC_AD2, " & _
           "SOCIETE.SOC_CP, SOCIETE.SOC_VILLE, DOMICILIATION_SOCIETE.DOS_BIC, " & _
           "DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, " & _
           "DOMICILIATION_SOCIETE.DOS_SIEGE, DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, " & _
           "DOMICILIATION_SOCIETE.DOS_CODEPAYS, DOMICILIATION_SOCIETE.DOS_NOMFIC, " & _
           "NO_EMETTEUR.DOS_EMETTEUR " & _
           "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE SOCIETE.SOC_CODE = " & _
           gintSocieteSelectionne & strWhere & _
           " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
           " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
           " AND NO_EMETTEUR.APPL_CODE = 'SCT' ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"
        'Modif 01102013 Ajout clause agence + libellé de compte
        'Modif 09112015 utilisation de la table NO_EMETTEUR pour remplissage des n° émetteurs

        objTableComptes = Nothing
        ' When the query returns Nothing, the combo binding is left untouched while
        ' objTableComptes is Nothing.
        objTableComptes = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        If Not IsNothing(objTableComptes) Then
            cboCompte.DataSource = Nothing
            cboCompte.DataSource = objTableComptes
            cboCompte.DisplayMember = "INTITULE"
            cboCompte.ValueMember = "DOS_CODE"
            ''Pour remplir directement une remise (antérieure V9.1)
            ''Dans le cas d'une seule domiciliation, remplir et choisir
            If objTableComptes.Rows.Count = 1 Then
                cboCompte.SelectedIndex = 0
                RemplirChampsCompte(cboCompte.SelectedIndex)
            Else
                cboCompte.SelectedIndex = -1
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub
    ''' <summary>
    ''' passe le compte Domiciliation sélectionné à EMETTEUR
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim dr As DataRow

        ' intIndex must be a valid row index of objTableComptes. A value of -1 throws here.
        dr = objTableComptes.Rows(intIndex)

        ' All emitter, BIC and IBAN fields are cleared first. This way a previous account's values
        ' do not remain when the new row holds DBNull in those columns.
        txtEmetteur.ResetText() ''Modif 09112015 (mise à jour depuis NO_EMETTEUR)
        txtCodeBic.ResetText()
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        txtIban1.ResetText()

        If dr("DOS_EMETTEUR") IsNot System.DBNull.Value Then 'V11.1 test null
            txtEmetteur.Text = dr("DOS_EMETTEUR")
        End If

        If dr("DOS_BIC") IsNot System.DBNull.Value Then 'V11.1 test null
            Me.txtCodeBic.Text = dr.Item("DOS_BIC")
        End If

        ' The IBAN panel is formatted, shown and prefilled for the row's country only when
        ' DOS_IBAN is non-null and non-empty. Otherwise the cleared fields stay empty.
        If dr("DOS_IBAN") IsNot System.DBNull.Value AndAlso dr("DOS_IBAN").ToString.Length > 0 Then 'V11.1 test null
            '01-07-2013 : Nouvelle gestion IBAN / BBAN
            GeneralFormaterChampsIbanBban(pnlIbanBban, dr("DOS_CODEPAYS"), "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, dr("DOS_CODEPAYS"), 1, "")
            GeneralPreremplirChampsIbanBban(pnlIbanBban, dr("DOS_IBAN"), 1, dr("DOS_CODEPAYS"), "")
        End If
    End Sub
    ''' <summary>
    ''' permet d'enregistrer la remise
    ''' </summary>
    ''' <returns>-1 en cas d'erreur sinon retourne un Int</returns>
    Private Function EnregistrerRemise(ByVal DateExecution As DateTime, Optional ByVal blnMultiDates As Boolean = False) As Integer
        Dim strRequete As String
        Dim blnUltimateDebtor As Boolean

        ' TestEnregistrerUltimateDebtor decides the action. A result of 3 only sets the flag to
        ' False. A result of 1 modifies the ultimate debtor and 2 creates one. A failed modify or
        ' create shows alert 8124. The flag only drives that alert: the REMISE_CT insert below
        ' goes ahead in every case.
        blnUltimateDebtor = True
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then ' cela veut dire qu il ya une Action ON Reg dans le groupbox ultimate debtor
            Dim intBenefUltimate As Integer ' 0-> Erreur,1-> modif,2-> Creation
            intBenefUltimate = TestEnregistrerUltimateDebtor()
            If intBenefUltimate = 3 Then
                blnUltimateDebtor = False
            Else
                If intBenefUltimate = 1 Then 'Modif Benef Ultimate
                    blnUltimateDebtor = ModifierUltimateDebtor()
                ElseIf intBenefUltimate = 2 Then 'Creation Benef Ultimate
                    blnUltimateDebtor = AjouterUltimateDebtor()
                End If
                If blnUltimateDebtor = False Then ' si il ya une erreur lors de la modification ou creation du benef dans Ultimate
                    Alerte1.AlerteAfficherMessage(8124, "", "", "")
                End If
            End If
        End If

        ' The method returns -1 when the insert does not report more than 0 affected rows.
        Dim intNumRemise As Integer = -1

        'Modif 18112013
        Dim strRefRemise As String = ""
        ' The reference comes from RECT_REF_ID of the first row matching the date only when
        ' objTableVir still has CT_EXECUTION; if no row matches, it stays "".
        ' CreationRemiseVirementTresorerie has already swapped objTableVir for the VIR_ table, so
        ' on that path the reference comes from txtRefRemise.
        If objTableVir.Columns.Contains("CT_EXECUTION") Then
            'Recherche du n° de remise par date
            Dim strFiltre As String
            Dim drVirement() As DataRow

            strFiltre = "CT_EXECUTION = " & TurboDLL.General.FormaterDate(DateExecution, False)
            drVirement = objTableVir.Select(strFiltre)
            If drVirement.Length > 0 Then
                strRefRemise = drVirement(0)("RECT_REF_ID")
            End If
        Else
            strRefRemise = txtRefRemise.EditValue
        End If
        'Fin Modif 18112013

        'txtIBAN
        Dim strIban8 As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & _
          txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

        ' The column list and the VALUES list are built under the same conditions, in the same
        ' order. RECT_DATE is included only without blnMultiDates. The ultimate debtor fields are
        ' included under the shared condition. CATEGORY_PURPOSE is included when a category is set
        ' or the instant box is checked. HIGH_PRIORITY is included when that box is checked. Any
        ' change to one list must be mirrored in the other.
        strRequete = "INSERT INTO REMISE_CT ( DOS_CODE, RECT_CREATION, " 'Modif septembre 2010 RECT_DATE
        'Modif 19112015
        If Not blnMultiDates Then
            strRequete &= "RECT_DATE, "
        End If
        'Fin Modif 19112015
        strRequete &= "RECT_AGENCE, RECT_BANQUE, RECT_IBAN, RECT_REF_ID " ' Modif 16032012 RECT_REMISE

        If (gintUltimate = 1) And gbxUltimateDebtor.Visible = True _
             And (cbosCodeUltimateDebtorBenef.Text <> Nothing _
             AndAlso cbosCodeUltimateDebtorBenef.Text <> "" _
             AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
            strRequete = strRequete & ",  ULTDEB_RS, " & _
                                       " ULTDEB_AD1, " & _
                                       " ULTDEB_AD2, " & _
                                       " ULTDEB_CODEPAYS, " & _
                                       " ULTDEB_IDENT, " & _
                                       " SOC_CODE "
        End If 'ULTIMATE DEBTOR/Modif 15042013

        'Modif 07042016, ajouter le type du virement (instantané)  pour la petite remise
        If Not TurboDLL.General.IsEmpty(lueCategoryPurpose.Text, True) OrElse chkVirInstantane.Checked Then
            strRequete = strRequete & ", CATEGORY_PURPOSE"
        End If
        If Me.chkHighPriority.Checked Then
            strRequete = strRequete & ", HIGH_PRIORITY"
        End If

        ' DOS_CODE takes the combo's SelectedValue as an integer. RECT_CREATION takes the current
        ' time.
        strRequete = strRequete & ") VALUES ( '" & CInt(cboCompte.SelectedValue) & "', " & _
           TurboDLL.General.FormaterDate(Now, False)

        'Modif 19112015
        If Not blnMultiDates Then
            strRequete &= ", " & TurboDLL.General.FormaterDate(DateExecution, False)
        End If

        ' The agency and bank are read from objTableComptes at the combo's SelectedIndex.
        ' Apostrophes are doubled so the SQL string literals stay intact.
        strRequete &= ", '" & Replace(objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_AGENCE").ToString, "'", "''") & _
           "', '" & Replace(objTableComptes.Rows(cboCompte.SelectedIndex).Item("DOS_BANQUE").ToString, "'", "''") & _
           "', '" & Replace(strIban8, "'", "''") & "' , '" & Replace(strRefRemise, "'", "''") & "' "
        'Fin Modif 19112015

        'Modif 15042013 ULTIMATE DEBTOR
        If (gintUltimate = 1) And gbxUltimateDebtor.Visible = True _
        And (cbosCodeUltimateDebtorBenef.Text <> Nothing _
        AndAlso cbosCodeUltimateDebtorBenef.Text <> "" _
        AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
            strRequete = strRequete & ", '" & Replace(cbosCodeUltimateDebtorBenef.Text, "'", "''") & "', " & _
                                       "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                                       "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', " & _
                                       "'" & Convert.ToString(cboUltimateDebtorCodePays.SelectedValue) & "', " & _
                                       "'" & TurboDLL.General.TransformeCStr(txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " & _
                                       "" & gintSocieteSelectionne & ""
        End If 'ULTIMATE DEBTOR/Modif 15042013
        ' These three cases match the column condition used earlier. Example: category SALA with
        ' the instant box checked writes 'SALA_INST'. The instant box alone writes 'INST'. A
        ' category alone is written unchanged.
        If chkVirInstantane.Checked AndAlso Not TurboDLL.General.IsEmpty(lueCategoryPurpose.Text, True) Then
            strRequete &= ", '" & Replace(lueCategoryPurpose.Text, "'", "''") & "_INST'"
        ElseIf Not chkVirInstantane.Checked AndAlso Not TurboDLL.General.IsEmpty(lueCategoryPurpose.Text, True) Then
            strRequete &= ", '" & Replace(lueCategoryPurpose.Text, "'", "''") & "'"
        ElseIf chkVirInstantane.Checked Then
            strRequete &= ", 'INST'"
        End If
        ' HIGH_PRIORITY receives the literal True only when its column was added above.
        If Me.chkHighPriority.Checked Then
            strRequete &= ", True"
        End If
        strRequete &= ");"

        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD(), True, Nothing, True, -1, Nothing) > 0 Then
            Dim strRequeteTemp As String

            ' The batch number is read back as the highest RECT_NUM for this account and
            ' reference. If earlier batches share both values, the newest one is taken.
            strRequeteTemp = "SELECT RECT_NUM from REMISE_CT WHERE DOS_CODE = @P1 AND RECT_REF_ID = @P2 ORDER BY RECT_NUM DESC;"
            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteTemp, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", CInt(cboCompte.SelectedValue)), New System.Data.SqlClient.SqlParameter("@P2", strRefRemise)})

            ' A missing or empty lookup returns 0, not -1. Callers treat only values above 0 as a
            ' recorded batch.
            If objTableTemp Is Nothing Then
                Return 0
            End If

            If objTableTemp.Rows.Count = 0 Then
                Return 0
            End If

            intNumRemise = objTableTemp.Rows(0)("RECT_NUM")
        End If
        Return intNumRemise
    End Function
    ''' <summary>
    ''' permet d'historiser les virements
    ''' </summary>
    ''' <returns>True si inserées correctement</returns>
    Private Function HistorierVir(ByVal objTable As DataTable, ByVal intNumRemise As Integer, Optional ByVal strCodeOpe As String = "SCT") As Boolean
        Dim intIndex As Integer
        Dim tabRequetes() As String
        Dim tabModifs() As String

        ' The arrays are sized to the row count, so slot i holds the statement for row i.
        ReDim tabRequetes(objTable.Rows.Count - 1)
        ReDim tabModifs(objTable.Rows.Count - 1)
        intIndex = 0

        ' In the pending node the transfers already exist. Each one is updated with the batch
        ' number, its execution date and CODE_OPE. Item(0) is cast to Integer and used as the
        ' CT_NUM key, so the table's first column must hold that key as a boxed Integer.
        If gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_EN_ATTENTE Then
            For intIndex = 0 To objTable.Rows.Count - 1
                tabRequetes(intIndex) = "UPDATE CREDIT_TRANSFERT SET RECT_NUM='" & intNumRemise.ToString & _
                   "', CT_EXECUTION = " & _
                   TurboDLL.General.FormaterDate(objTable.Rows(intIndex)("CT_EXECUTION"), False) & _
                    ", CODE_OPE = '" & strCodeOpe & "' WHERE CT_NUM = " & DirectCast(objTable.Rows(intIndex).Item(0), Integer) & ";"
            Next
        Else
            ' In every other node a new CREDIT_TRANSFERT row is inserted for each transfer. The
            ' DirectCast calls need the exact boxed types, Integer and Double; a DBNull or another
            ' numeric type throws.
            For intIndex = 0 To objTable.Rows.Count - 1

                tabRequetes(intIndex) = "INSERT INTO CREDIT_TRANSFERT ( SOC_CODE, RECT_NUM, DOB_CODE, " & _
                       "BENEF_CODE, ID_BENEF, CT_RS, CT_AD1, CT_AD2, " & _
                       "CT_BENEF_CODEPAYS, CT_BENEF_REF, CT_BENEF_MAIL, CT_AGENCE, " & _
                       "ID_BANQUE, CT_BQE_NOM, CT_BQE_CODEPAYS, CT_BQE_BIC, CT_REPERE, CT_IBAN, " & _
                       "CT_MONTANT, CT_DEVISE, CT_REF_ID, CT_RI, CT_ECO, CT_CODEPAYS_BDF, CT_EXECUTION, CODE_OPE"

                'Modif 15042013 Ultimate Debtor
                If (gintUltimate = 1) And gbxUltimateDebtor.Visible = True _
                And (cbosCodeUltimateDebtorBenef.Text <> Nothing _
                AndAlso cbosCodeUltimateDebtorBenef.Text <> "" _
                AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
                    ' The ULTCDT_RS column is added under the same condition that appends its
                    ' value before the closing parenthesis.
                    tabRequetes(intIndex) = tabRequetes(intIndex) & ", ULTCDT_RS"
                End If 'Ultimate Debtor/Modif 15042013
                tabRequetes(intIndex) = tabRequetes(intIndex) & ") VALUES ( '" & DirectCast(objTable.Rows(intIndex).Item("SOC_CODE"), Integer) & _
                   "', '" & intNumRemise.ToString & "', '" & DirectCast(objTable.Rows(intIndex).Item("DOB_CODE"), Integer) & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("BENEF_CODE").ToString, "'", "''") & _
                   "', '" & DirectCast(objTable.Rows(intIndex).Item("ID_BENEF"), Integer) & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("CT_RS").ToString, "'", "''") & "', "

                ' Each optional text column is written as NULL when it is DBNull or an empty
                ' string. Otherwise it is written as a quoted literal with apostrophes doubled.
                If objTable.Rows(intIndex).Item("CT_AD1") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_AD1").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_AD1").ToString, "'", "''") & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                If objTable.Rows(intIndex).Item("CT_AD2") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_AD2").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_AD2").ToString, "'", "''") & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & objTable.Rows(intIndex).Item("CT_BENEF_CODEPAYS").ToString & "', "

                If objTable.Rows(intIndex).Item("CT_BENEF_REF") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_BENEF_REF").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_BENEF_REF").ToString, "'", "''") & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                'Modif SEPA 05042019
                If objTable.Rows(intIndex).Item("CT_BENEF_MAIL") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_BENEF_MAIL").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_BENEF_MAIL").ToString, "'", "''") & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                ' The currency is always written as 'EUR', whatever the row holds.
                tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_AGENCE").ToString, "'", "''") & _
                   "', '" & DirectCast(objTable.Rows(intIndex).Item("ID_BANQUE"), Integer) & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("CT_BQE_NOM").ToString, "'", "''") & _
                   "', '" & objTable.Rows(intIndex).Item("CT_BQE_CODEPAYS").ToString & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("CT_BQE_BIC").ToString, "'", "''") & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("CT_REPERE").ToString, "'", "''") & _
                   "', '" & Replace(objTable.Rows(intIndex).Item("CT_IBAN").ToString, "'", "''") & _
                   "', '" & DirectCast(objTable.Rows(intIndex).Item("CT_MONTANT"), Double) & _
                   "', 'EUR', '" & Replace(objTable.Rows(intIndex).Item("CT_REF_ID").ToString, "'", "''") & "', "

                If objTable.Rows(intIndex).Item("CT_RI") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_RI").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & Replace(objTable.Rows(intIndex).Item("CT_RI").ToString, "'", "''") & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                If objTable.Rows(intIndex).Item("CT_ECO") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_ECO").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & objTable.Rows(intIndex).Item("CT_ECO").ToString & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                If objTable.Rows(intIndex).Item("CT_CODEPAYS_BDF") IsNot DBNull.Value AndAlso _
                   objTable.Rows(intIndex).Item("CT_CODEPAYS_BDF").ToString <> "" Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & objTable.Rows(intIndex).Item("CT_CODEPAYS_BDF").ToString & "', "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If

                ' A missing execution date is stored as NULL rather than formatted.
                If Not IsDBNull(objTable.Rows(intIndex).Item("CT_EXECUTION")) Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & TurboDLL.General.FormaterDate(CType(objTable.Rows(intIndex).Item("CT_EXECUTION"), Date), False) & ", "
                Else
                    tabRequetes(intIndex) = tabRequetes(intIndex) & "NULL, "
                End If
                ' CODE_OPE defaults to "SCT". CreationRemiseVirementTresorerie passes "76".
                tabRequetes(intIndex) = tabRequetes(intIndex) & "'" & strCodeOpe & "' "

                'Modif 15042013 Ultimate Debtor
                If (gintUltimate = 1) And gbxUltimateDebtor.Visible = True _
                And (cbosCodeUltimateDebtorBenef.Text <> Nothing _
                AndAlso cbosCodeUltimateDebtorBenef.Text <> "" _
                AndAlso cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -") Then
                    tabRequetes(intIndex) = tabRequetes(intIndex) & ", '" & _
                       Replace(objTable.Rows(intIndex).Item("ULTCDT_RS").ToString, "'", "''") & "' "
                End If 'Ultimate Debtor/Modif 15042013

                tabRequetes(intIndex) = tabRequetes(intIndex) & ");"
            Next
        End If

        ' All statements go to ExecuterTransaction together. Success requires the returned count
        ' to equal the row count. Example: 5 rows returning 5 gives True; any other count gives
        ' False.
        If BaseDeDonnees.ExecuterTransaction(tabRequetes, ModuleSEPACreditTransfert.BDD()) <> objTable.Rows.Count Then
            Return False
        End If
        Return True
    End Function
#End Region

#Region "Les méthodes Publiques"

#End Region

End Class
