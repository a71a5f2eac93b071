' Fills the entry form either from a stored entry (read from ECRITURE joined to RELEVE) or from
' integration data, works out the earliest allowed date, shifts the value date by a bank delay,
' and saves the entry. RemplirChampsEcriture reads the rows for intIdEcriture, copies them into
' the controls, and locks most controls when the entry belongs to a statement whose type is below
' 4. RemplirChampsEcritureIntegree fills the same controls from objDonneesIntegration and never
' locks them. Both pick the operation type by reading objTableTypesOperations, so that table must
' already be filled. Enregistrer treats intIdEcriture = -1 as a creation (one entry or a recurring
' series) and any other value as a modification, then always asks for balances to be recalculated.
Imports TurboDLL
Imports ControlUtil
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Déclarations de variables "

#End Region

#Region " Méthodes "


    ''' <summary>
    ''' Remplissage des champs de l'écriture passée
    ''' </summary>
    ''' <returns>Booléen indiquant si le remplissage des champs s'est bien fait</returns>
    Private Function RemplirChampsEcriture() As Boolean

        ' Returns the entry itself plus any comment row linked to it through ECR_NUM_04 with
        ' ECR_COMMENTAIRE set, and skips rows flagged ECR_05. The LEFT JOIN keeps the entry when
        ' it has no statement; NUM_RELEVE_CORRESPONDANCE and REL_TYPE_RELEVE are then null.
        Dim strReqSQL As String = "SELECT ECRITURE.REL_NUM, " & _
        "ECRITURE.ECR_PREV, " & _
        "ECRITURE.ECR_DATEOPE, " & _
        "ECRITURE.ECR_DATEVAL, " & _
        "ECRITURE.ECR_MONTANT_TRANSMIS,  " & _
        "ECRITURE.ECR_LIBELLE, " & _
        "ECRITURE.ECR_REF, " & _
        "ECRITURE.ECR_NUMPIECE, " & _
        "ECRITURE.ECR_CODEOPE, " & _
        "ECRITURE.ECR_COMMENTAIRE, " & _
        "ECRITURE.ECR_COMPL, " & _
        "RELEVE.REL_NUM AS NUM_RELEVE_CORRESPONDANCE, " & _
        "RELEVE.REL_TYPE_RELEVE " & _
        " FROM ECRITURE LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE (ECRITURE.ECR_NUM = " & intIdEcriture & " OR (ECR_NUM_04 = " & intIdEcriture & " AND ECR_COMMENTAIRE = true)) AND ECRITURE.ECR_05 = false " & _
        " ORDER BY ECRITURE.ECR_COMMENTAIRE DESC;"

        ' On a SQL base, booleans are 1/0, while Access stores true as -1. So Access needs DESC (0
        ' before -1) and SQL needs ASC (0 before 1). Either way the entry itself (0) is row 0 and
        ' its comment row follows, which the code below relies on.
        If SQLHelper.IsBaseSQL(AccesModules.ListeModule.ModuleReleve.BDD) = True Then
            strReqSQL = "SELECT ECRITURE.REL_NUM, " & _
            "ECRITURE.ECR_PREV, " & _
            "ECRITURE.ECR_DATEOPE, " & _
            "ECRITURE.ECR_DATEVAL, " & _
            "ECRITURE.ECR_MONTANT_TRANSMIS,  " & _
            "ECRITURE.ECR_LIBELLE, " & _
            "ECRITURE.ECR_REF, " & _
            "ECRITURE.ECR_NUMPIECE, " & _
            "ECRITURE.ECR_CODEOPE, " & _
            "ECRITURE.ECR_COMMENTAIRE, " & _
            "ECRITURE.ECR_COMPL, " & _
            "RELEVE.REL_NUM AS NUM_RELEVE_CORRESPONDANCE, " & _
            "RELEVE.REL_TYPE_RELEVE " & _
            " FROM ECRITURE LEFT JOIN RELEVE ON ECRITURE.REL_NUM = RELEVE.REL_NUM WHERE (ECRITURE.ECR_NUM = " & intIdEcriture & " OR (ECR_NUM_04 = " & intIdEcriture & " AND ECR_COMMENTAIRE = 1)) AND ECRITURE.ECR_05 = 0 " & _
            " ORDER BY ECRITURE.ECR_COMMENTAIRE ASC;"
        End If

        ' objTableEcriture is a form field, so it is cleared first to keep a previous entry's rows
        ' from surviving a failed read.
        objTableEcriture = Nothing
        objTableEcriture = BaseDeDonnees.RecupererDonneesBase(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A failed or empty read shows message 8104 and returns False before any control is
        ' touched.
        If objTableEcriture Is Nothing OrElse (objTableEcriture IsNot Nothing AndAlso objTableEcriture.Rows.Count = 0) Then
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Return False
        End If

        blnEcrModifiable = True

        ' The entry is locked only when it is attached to an existing statement whose type is
        ' known and below 4. For example, type 2 locks it, while type 4 or no statement at all
        ' leaves it editable.
        If objTableEcriture.Rows(0)("REL_NUM") IsNot DBNull.Value AndAlso _
           objTableEcriture.Rows(0)("NUM_RELEVE_CORRESPONDANCE") IsNot DBNull.Value AndAlso _
           objTableEcriture.Rows(0)("REL_TYPE_RELEVE") IsNot DBNull.Value AndAlso _
           CInt(objTableEcriture.Rows(0)("REL_TYPE_RELEVE")) < 4 Then
            blnEcrModifiable = False
        End If

        ' intIdReleve is only overwritten when the entry has a statement number; otherwise it
        ' keeps its current value.
        If objTableEcriture.Rows(0)("REL_NUM") IsNot DBNull.Value Then intIdReleve = CInt(objTableEcriture.Rows(0)("REL_NUM"))

        If objTableEcriture.Rows(0)("ECR_LIBELLE") IsNot DBNull.Value Then txtLibelle.Text = CStr(objTableEcriture.Rows(0)("ECR_LIBELLE"))
        If objTableEcriture.Rows(0)("ECR_REF") IsNot DBNull.Value Then txtReference.Text = CStr(objTableEcriture.Rows(0)("ECR_REF"))
        If objTableEcriture.Rows(0)("ECR_NUMPIECE") IsNot DBNull.Value Then txtNumPiece.Text = CStr(objTableEcriture.Rows(0)("ECR_NUMPIECE"))
        ' The amount is passed as text and formatted with the control's own integer length and
        ' decimal count.
        If objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS") IsNot DBNull.Value Then txtMontant.setMontantFormate(CStr(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)

        ' The comment text is taken from the second row, and only when that row really is a
        ' comment row; its text sits in ECR_COMPL.
        If objTableEcriture.Rows.Count > 1 Then
            If objTableEcriture.Rows(1)("ECR_COMMENTAIRE") IsNot DBNull.Value Then
                If DirectCast(objTableEcriture.Rows(1)("ECR_COMMENTAIRE"), Boolean) = True Then
                    If objTableEcriture.Rows(1)("ECR_COMPL") IsNot DBNull.Value Then txtCommentaire.Text = CStr(objTableEcriture.Rows(1)("ECR_COMPL"))
                End If
            End If
        End If

        ' The picker bounds are widened before the date is assigned so that the value fits. If the
        ' date is on or after MaxValue, the max becomes the date plus two years; if it is on or
        ' before MinValue, the min becomes the date minus two years. For example, a date ten days
        ' past the max gives DateDiff = -10, so the max moves two years past that date.
        If objTableEcriture.Rows(0)("ECR_DATEOPE") IsNot DBNull.Value Then
            Dim dtmDateMin As Date = CDate(objTableEcriture.Rows(0)("ECR_DATEOPE"))

            'Si date supérieure à la date max du datetimepicker, modification de celle-ci
            If DateDiff(DateInterval.Day, dtmDateMin, dtpDate.Properties.MaxValue) <= 0 Then dtpDate.Properties.MaxValue = dtmDateMin.AddYears(2)
            If DateDiff(DateInterval.Day, dtmDateMin, dtpDate.Properties.MinValue) >= 0 Then dtpDate.Properties.MinValue = dtmDateMin.AddYears(-2)

            dtpDate.DateTime = dtmDateMin
        End If

        ' Same bound widening as above, applied to the value date picker.
        If objTableEcriture.Rows(0)("ECR_DATEVAL") IsNot DBNull.Value Then
            Dim dtmDateMinVal As Date = CDate(objTableEcriture.Rows(0)("ECR_DATEVAL"))

            'Si date supérieure à la date max du datetimepicker, modification de celle-ci
            If DateDiff(DateInterval.Day, dtmDateMinVal, dtpDateValeur.Properties.MaxValue) <= 0 Then dtpDateValeur.Properties.MaxValue = dtmDateMinVal.AddYears(2)
            If DateDiff(DateInterval.Day, dtmDateMinVal, dtpDateValeur.Properties.MinValue) >= 0 Then dtpDateValeur.Properties.MinValue = dtmDateMinVal.AddYears(-2)

            dtpDateValeur.DateTime = dtmDateMinVal
        End If

        ' 0 is the default, so the combo stays at 0 when no operation type matches below.
        cboTypeOperation.EditValue = 0

        ' In detailed mode the entry's code must equal a CODE_OPE_COMBO exactly, and the combo
        ' gets that code as a string. Otherwise a default type is chosen by code and amount sign.
        If gblnCreationEcritureDetaille Then
            If objTableEcriture.Rows(0)("ECR_CODEOPE") IsNot DBNull.Value AndAlso objTableEcriture.Rows(0)("ECR_CODEOPE").ToString <> "" Then

                For Each objLigneType As DataRow In objTableTypesOperations.Rows
                    If DirectCast(objLigneType("CODE_OPE_COMBO"), String) = objTableEcriture.Rows(0)("ECR_CODEOPE").ToString Then
                        cboTypeOperation.EditValue = objLigneType("CODE_OPE_COMBO").ToString
                        Exit For
                    End If
                Next
            End If
        Else
            Dim dataRows As DataRow()
            Dim strWhereSQL As String
            Dim strFiltreeColonne As String = "TYPE_OPE_DEFAUT"

            If objTableEcriture.Rows(0)("ECR_CODEOPE") IsNot DBNull.Value AndAlso objTableEcriture.Rows(0)("ECR_CODEOPE").ToString <> "" Then
                ' DEBIT and CREDIT flags come from the amount sign: -12.5 gives DEBIT = 1 AND
                ' CREDIT = 0, +40 gives 0 and 1, and 0 gives 0 and 0. Quotes in the code are
                ' doubled for the DataTable filter syntax, and LIKE '%…%' matches types whose code
                ' contains it.
                strWhereSQL = "ECR_CODEOPE LIKE '%" & objTableEcriture.Rows(0)("ECR_CODEOPE").ToString.Replace("'", "''") & "%' AND DEBIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) > 0, 1, 0).ToString
            Else
                strWhereSQL = "ECR_CODEOPE IS NULL AND DEBIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) > 0, 1, 0).ToString
            End If

            ' Sorting by TYPE_OPE_DEFAUT decides which matching type comes first, and only that
            ' first row is used.
            dataRows = objTableTypesOperations.Select(strWhereSQL, strFiltreeColonne)
            ' When no type matches the code, the search falls back to types without a code that
            ' have the same debit/credit sign.
            If dataRows Is Nothing OrElse dataRows.Length = 0 Then
                strWhereSQL = "ECR_CODEOPE IS NULL AND DEBIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objTableEcriture.Rows(0)("ECR_MONTANT_TRANSMIS").ToString) > 0, 1, 0).ToString
                dataRows = Nothing
                dataRows = objTableTypesOperations.Select(strWhereSQL, strFiltreeColonne)
            End If
            ' The chosen CODE_OPE_COMBO is looked up again in the full table and set as an
            ' integer, with TransformeCInt giving 0 when the text is not numeric.
            If dataRows IsNot Nothing AndAlso dataRows.Length <> 0 Then
                For Each monTypeOpeDataRow As DataRow In objTableTypesOperations.Rows
                    If monTypeOpeDataRow("CODE_OPE_COMBO") IsNot DBNull.Value AndAlso monTypeOpeDataRow("CODE_OPE_COMBO").ToString = dataRows(0)("CODE_OPE_COMBO").ToString Then
                        cboTypeOperation.EditValue = TurboDLL.General.TransformeCInt(monTypeOpeDataRow("CODE_OPE_COMBO").ToString, 0)
                        Exit For
                    End If
                Next
            End If
        End If

        ' ECR_PREV = -1 checks radPrev; any other value, or null, checks radEcr, so exactly one of
        ' the two is checked.
        If objTableEcriture.Rows(0)("ECR_PREV") IsNot DBNull.Value Then
            If CInt(objTableEcriture.Rows(0)("ECR_PREV")) = -1 Then
                radPrev.Checked = True
                radEcr.Checked = False
            Else
                radPrev.Checked = False
                radEcr.Checked = True
            End If
        Else
            radPrev.Checked = False
            radEcr.Checked = True
        End If

        ' A locked entry keeps only the comment editable: the other fields become read-only or
        ' disabled and leave the tab order, and focus goes to the comment.
        If blnEcrModifiable = False Then
            radPrev.Enabled = False
            radEcr.Enabled = False

            txtMontant.ReadOnlyTexte = True
            txtLibelle.ReadOnlyTexte = True
            txtReference.ReadOnlyTexte = True
            txtNumPiece.ReadOnlyTexte = True

            txtMontant.TabStop = False
            txtLibelle.TabStop = False
            txtReference.TabStop = False
            txtNumPiece.TabStop = False

            cboTypeOperation.Enabled = False
            dtpDate.Enabled = False
            dtpDateValeur.Enabled = False
            gbxRecurrence.Enabled = False

            txtCommentaire.Focus()
        End If

        Return True

    End Function

    ''' <summary>
    ''' Remplissage des champs de l'écriture passée à la fenêtre par intégration
    ''' </summary>
    ''' <returns>Booléen indiquant si le remplissage des champs s'est bien fait</returns>
    Private Function RemplirChampsEcritureIntegree() As Boolean

        ' Integration data fills the same fields as a stored entry, but has no comment row and no
        ' locking, so every control stays editable.
        If objDonneesIntegration("LIBELLE_OPERATION") IsNot DBNull.Value Then txtLibelle.Text = CStr(objDonneesIntegration("LIBELLE_OPERATION"))
        If objDonneesIntegration("REF_OPERATION") IsNot DBNull.Value Then txtReference.Text = CStr(objDonneesIntegration("REF_OPERATION"))
        If objDonneesIntegration("MONTANT_OPERATION") IsNot DBNull.Value Then txtMontant.setMontantFormate(CStr(objDonneesIntegration("MONTANT_OPERATION")), txtMontant.longueurPartieEntiereDuMontant, txtMontant.NbDecimales)
        If objDonneesIntegration("NUM_PIECE") IsNot DBNull.Value Then txtNumPiece.Text = CStr(objDonneesIntegration("NUM_PIECE"))
        ' The due date goes into the operation date picker, with the same two-year bound widening
        ' as for a stored entry.
        If objDonneesIntegration("DATE_ECHEANCE") IsNot DBNull.Value Then
            Dim dtmDateMin As Date = CDate(objDonneesIntegration("DATE_ECHEANCE"))

            'Si date supérieure à la date max du datetimepicker, modification de celle-ci
            If DateDiff(DateInterval.Day, dtmDateMin, dtpDate.Properties.MaxValue) <= 0 Then dtpDate.Properties.MaxValue = dtmDateMin.AddYears(2)
            If DateDiff(DateInterval.Day, dtmDateMin, dtpDate.Properties.MinValue) >= 0 Then dtpDate.Properties.MinValue = dtmDateMin.AddYears(-2)

            dtpDate.DateTime = dtmDateMin
        End If

        If objDonneesIntegration("DATE_VALEUR") IsNot DBNull.Value Then
            Dim dtmDateMinVal As Date = CDate(objDonneesIntegration("DATE_VALEUR"))

            'Si date supérieure à la date max du datetimepicker, modification de celle-ci
            If DateDiff(DateInterval.Day, dtmDateMinVal, dtpDateValeur.Properties.MaxValue) <= 0 Then dtpDateValeur.Properties.MaxValue = dtmDateMinVal.AddYears(2)
            If DateDiff(DateInterval.Day, dtmDateMinVal, dtpDateValeur.Properties.MinValue) >= 0 Then dtpDateValeur.Properties.MinValue = dtmDateMinVal.AddYears(-2)

            dtpDateValeur.DateTime = dtmDateMinVal
        End If

        cboTypeOperation.EditValue = 0

        ' Operation type selection mirrors RemplirChampsEcriture, using CODE_OPERATION and
        ' MONTANT_OPERATION in place of the stored entry's columns.
        If gblnCreationEcritureDetaille Then
            If objDonneesIntegration("CODE_OPERATION") IsNot DBNull.Value AndAlso objDonneesIntegration("CODE_OPERATION").ToString <> "" Then
                For Each objLigneType As DataRow In objTableTypesOperations.Rows
                    If DirectCast(objLigneType("CODE_OPE_COMBO"), String) = objDonneesIntegration(3).ToString Then
                        cboTypeOperation.EditValue = DirectCast(objLigneType("CODE_OPE_COMBO"), String)
                        Exit For
                    End If
                Next
            End If
        Else
            Dim dataRows As DataRow()
            Dim strWhereSQL As String
            Dim strFiltreeColonne As String = "TYPE_OPE_DEFAUT"

            If objDonneesIntegration("CODE_OPERATION") IsNot DBNull.Value AndAlso objDonneesIntegration("CODE_OPERATION").ToString <> "" Then
                ' DEBIT/CREDIT are derived from the sign of MONTANT_OPERATION, as for a stored
                ' entry, and the fallback below uses code-less types.
                strWhereSQL = "ECR_CODEOPE LIKE '%" & objDonneesIntegration("CODE_OPERATION").ToString.Replace("'", "''") & "%' AND DEBIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) > 0, 1, 0).ToString
            Else
                strWhereSQL = "ECR_CODEOPE IS NULL AND DEBIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) > 0, 1, 0).ToString
            End If

            dataRows = objTableTypesOperations.Select(strWhereSQL, strFiltreeColonne)
            If dataRows Is Nothing OrElse dataRows.Length = 0 Then
                strWhereSQL = "ECR_CODEOPE IS NULL AND DEBIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) < 0, 1, 0).ToString & " AND CREDIT = " & IIf(CDbl(objDonneesIntegration("MONTANT_OPERATION").ToString) > 0, 1, 0).ToString
                dataRows = Nothing
                dataRows = objTableTypesOperations.Select(strWhereSQL, strFiltreeColonne)
            End If
            If dataRows IsNot Nothing AndAlso dataRows.Length <> 0 Then
                For Each monTypeOpeDataRow As DataRow In objTableTypesOperations.Rows
                    If monTypeOpeDataRow("CODE_OPE_COMBO") IsNot DBNull.Value AndAlso monTypeOpeDataRow("CODE_OPE_COMBO").ToString = dataRows(0)("CODE_OPE_COMBO").ToString Then
                        cboTypeOperation.EditValue = TurboDLL.General.TransformeCInt(monTypeOpeDataRow("CODE_OPE_COMBO").ToString, 0)
                        Exit For
                    End If
                Next
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Récupération de la date la plus ancienne en compta pour la société choisie (date d'ouverture du premier relevé)
    ''' </summary>
    ''' <returns>Date la plus ancienne</returns>
    Private Function RecupererDateMinEcriture() As Date

        'Détermination de la date minimum du datetimepicker
        'On récupère la date min en compta pour cette banque (date d'ouverture du premier relevé)
        Dim dtmDateMin As Date = Today.AddYears(-2)
        ' The result is the later of two dates: two years before today, and the start of the
        ' account's first statement. A first statement that started six months ago is returned as
        ' is, while one from five years ago gives today minus two years.
        Dim intNumPremierReleve As Integer
        ' The first statement number is read from the company base, while its start date comes
        ' from the statement base, so two queries are needed.
        Dim strReqSQL As String = "SELECT DOS_NUM_PREM_RLV FROM DOMICILIATION_SOCIETE WHERE DOS_CODE = " & intIdCompte.ToString & ";"

        ' objTableTemp is a shared form field reused for both queries; any missing table, row or
        ' value returns the two-year default.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strReqSQL, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then Return dtmDateMin

        If objTableTemp.Rows.Count = 0 Then Return dtmDateMin

        If objTableTemp.Rows(0)("DOS_NUM_PREM_RLV") IsNot DBNull.Value Then

            intNumPremierReleve = CInt(objTableTemp.Rows(0)("DOS_NUM_PREM_RLV"))

            strReqSQL = "SELECT REL_DATE_DEBUT FROM RELEVE WHERE REL_NUM = " & intNumPremierReleve & ";"

            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strReqSQL, AccesModules.ListeModule.ModuleReleve.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableTemp Is Nothing Then Return dtmDateMin

            If objTableTemp.Rows.Count = 0 Then Return dtmDateMin

            If objTableTemp.Rows(0)("REL_DATE_DEBUT") IsNot DBNull.Value Then
                Dim dtmDateDebutPremierReleve As Date = CDate(objTableTemp.Rows(0)("REL_DATE_DEBUT"))
                If DateDiff(DateInterval.Day, dtmDateMin, dtmDateDebutPremierReleve) > 0 Then dtmDateMin = dtmDateDebutPremierReleve
            End If
        End If

        Return dtmDateMin

    End Function

    ''' <summary>
    ''' Récupération de la condition bancaire
    ''' </summary>
    Private Function RecupererConditionBancaire() As Integer

        ' An account id of -1 means no account, and the value date is left untouched.
        If intIdCompte <> -1 Then

            Dim varExceptionRecup As String = Nothing
            Dim strNomBanque As String = CStr(TurboDLL.BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleSociete.BDD, "DOMICILIATION_SOCIETE", "DOS_BANQUE", "DOS_CODE = " & intIdCompte, "", Nothing))
            ' The delay in days comes from Releve.ReleveDecalageDate for the current operation
            ' type and account.
            Dim intCondition As Integer = Releve.ReleveDecalageDate(CStr(cboTypeOperation.EditValue), CStr(intIdCompte), varExceptionRecup)
            Dim intDecalage As Integer = intCondition

            Dim tmpDateDebut As Date

            ' When the value date picker holds a parsable date, it is replaced by the operation
            ' date plus the delay. For example, a delay of 2 puts the value date two days after
            ' the operation date.
            If Date.TryParse(CStr(dtpDateValeur.DateTime), tmpDateDebut) = True Then
                dtpDateValeur.DateTime = dtpDate.DateTime.AddDays(intDecalage)
            End If

        End If

    End Function

    ''' <summary>
    ''' Actions à entreprendre au clic sur le bouton Enregistrer
    ''' </summary>
    ''' <returns>Booléen indiquant si les actions se sont bien passées</returns>
    Private Function Enregistrer() As Boolean

        ' blnRes stays True when an existing entry has no changes, so nothing is written but the
        ' balance recalculation below still runs.
        Dim blnRes As Boolean = True

        If intIdEcriture = -1 Then

            If chkRecurrence.Checked = False Then
                blnRes = AjouterEcritures(1)

            Else     'Ajout des nouvelles écritures avec leur compte commentaire
                Dim intNbTotalEcr As Integer
                ' The period is counted in days when cboPerodicite index 0 is selected, and in
                ' months otherwise.
                Dim intPeriode As Integer = CInt(txtnumPeriodicite.Text)
                Dim dateDerniereEcr As Date
                Dim dateDebut As Date

                ' DateSerial drops the time part so that DateDiff counts whole days or months
                ' between the first and last entry.
                dateDebut = DateSerial(dtpDate.DateTime.Year, dtpDate.DateTime.Month, dtpDate.DateTime.Day)
                dateDerniereEcr = DateSerial(dtpDernierEcr.DateTime.Year, dtpDernierEcr.DateTime.Month, dtpDernierEcr.DateTime.Day)

                'Détermination du nombre total d'écritures récurrentes à créer
                If radDureeNbTotalEcr.Checked Then
                    intNbTotalEcr = CInt(txtnumNbEcr.Text)
                Else
                    If cboPerodicite.SelectedIndex = 0 Then
                        ' Fix truncates the number of periods, and +1 counts the first entry. For
                        ' example, 30 days with a 7-day period gives 30/7 = 4.28, which becomes 4,
                        ' then 5 entries. Three months with a 1-month period gives 4 entries.
                        intNbTotalEcr = CInt(Fix(DateDiff(DateInterval.Day, dateDebut, dateDerniereEcr) / intPeriode) + 1)
                    Else
                        intNbTotalEcr = CInt(Fix(DateDiff(DateInterval.Month, dateDebut, dateDerniereEcr) / intPeriode) + 1)
                    End If
                End If

                ' Confirmation 6923 is asked only for more than one entry. Answering No returns
                ' False at once, before anything is saved, the balances are recalculated or the
                ' failure message is shown.
                If intNbTotalEcr > 1 AndAlso Alerte1.AlerteAfficherMessage(6923, intNbTotalEcr.ToString, "", "") = MsgBoxResult.No Then
                    Return False
                End If

                blnRes = AjouterEcritures(intNbTotalEcr)
            End If

        ElseIf TestModificationEcriture() = True Then

            blnRes = ModifierEcriture()

        End If

        ' Balances are recalculated for the account whether or not the save succeeded.
        Releve.ReleveActiverCalculSoldes(intIdCompte)

        ' The TSS statement update is triggered only after a successful save of an entry that is
        ' not a forecast (radEcr checked).
        If blnRes = True And radEcr.Checked = True Then
            TSS.ActiverUpdateReleveTSS()
        End If

        ' Any failure from adding or modifying shows message 8124; the caller still receives
        ' False.
        If blnRes = False Then Alerte1.AlerteAfficherMessage(8124, "", "", "")


        Return blnRes

    End Function

#End Region

End Class
