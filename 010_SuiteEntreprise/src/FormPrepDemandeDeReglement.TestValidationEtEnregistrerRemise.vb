' Checks a payment-request entry, loads the accounts of the selected company, copies an account's
' bank details into the form, and inserts the request into REMISE_DRE before reading back its
' number. RemplirComboCompte fills objTableComptes and binds it to cboCompte. RemplirChampsCompte
' and EnregistrerRemise then both index that table by the combo's SelectedIndex, so table and
' combo must stay in the same order. TestValidationChamps is meant to run before
' EnregistrerRemise. Both build the IBAN from the same ten text boxes, so the value that was
' checked is the value that gets stored.
Imports System.IO
Imports TurboDLL


Partial Public Class FormPrepDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Test de validité des champs"
    ''' <summary>
    ''' Returns 0 when every check passes; otherwise it returns the message code of the first
    ''' failing check. The order of the checks decides which code is reported. Most failures also
    ''' move focus to the field that caused them.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        '-- Vérifie que le champ DOS_CODE est valide.
        If Me.cboCompte.Text = "" Then
            Me.cboCompte.Focus()
            Return 5304
        End If

        ' The date is only checked while the picker is shown. DateDiff(Day, chosen, Today) is
        ' positive only for past dates: a date of yesterday gives 1 and returns 8101, while today
        ' gives 0 and passes.
        If (Me.dtpDateExecution.Visible) Then

            '-- Vérifie que la date d'éxécution demandée n'est pas inférieure à aujourd'hui
            If DateDiff(DateInterval.Day, Me.dtpDateExecution.DateTime, Today) > 0 Then
                Me.dtpDateExecution.Focus()
                Return 8101
            End If

        End If

        Dim strIbanLue As String
        '-- Récupération de l'IBAN
        strIbanLue = Me.txtIban1.Text & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & _
                     Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text & Me.txtIban10.Text

        Dim strRetour As String

        '-- Contrôle du IBAN (Clé de contrôle entre le pays et le CRIB)
        strRetour = TurboDLL.General.GeneralControlerIban(strIbanLue)
        ' Only the result "97" from GeneralControlerIban counts as valid. Any other result returns
        ' 5602 with focus on the second IBAN box.
        If strRetour <> "97" Then
            Me.txtIban2.Focus()
            Return 5602
        End If


        '-- Vérifie que le BIC saisi est valide.
        If General.GeneralControlerBIC(Me.txtCodeBic.Text) = False Then
            ' Unlike the other checks, a BIC failure returns its code without moving focus.
            Return 5603
        End If

        ' The initial-debtor checks run only when gintUltimate is 1, the group box is visible, and
        ' a real debtor is chosen (text neither empty nor the placeholder prompt).
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True AndAlso Me.cbosCodeUltimateDebtorBenef.Text <> "" AndAlso Me.cbosCodeUltimateDebtorBenef.Text <> "- Sélectionnez un Donneur d'ordre initial -" AndAlso Me.cbosCodeUltimateDebtorBenef.Text <> Nothing Then

            ' When both address lines and the country are all empty, the jump to Suite skips the
            ' remaining debtor checks. A chosen debtor with no details therefore passes.
            If Me.txtUltimateDebtorAdresse1.Text = "" Then
                If Me.txtUltimateDebtorAdresse2.Text = "" Then
                    If Me.cboUltimateDebtorCodePays.SelectedValue = "" Then
                        GoTo Suite
                    End If
                End If
            End If

            If Me.cbosCodeUltimateDebtorBenef.Text = "" OrElse _
               Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" OrElse _
               Me.cbosCodeUltimateDebtorBenef.Text = Nothing Then
                Me.cbosCodeUltimateDebtorBenef.Focus()
                Return 5357
            Else
                ' If details were entered, the country is required (5358) before the
                ' identification (5359).
                If Me.cboUltimateDebtorCodePays.SelectedValue = "" Then
                    Me.cboUltimateDebtorCodePays.Focus()
                    Return 5358
                End If
                If Me.txtUltimateDebtorIdentification.Text = "" Then
                    Me.txtUltimateDebtorIdentification.Focus()
                    Return 5359
                End If


            End If

        End If
Suite:

        '-- Ajout des pieces jointes
        If CheckEditAddPieceJointe.Checked AndAlso Me.TextEditPathPieceJointe.Text.Trim().Length > 0 Then
            If Not System.IO.File.Exists(Me.TextEditPathPieceJointe.Text) Then
                Me.TextEditPathPieceJointe.Focus()
                Return 89693
            End If

            If System.IO.File.Exists(Me.TextEditPathPieceJointe.Text) Then
                Dim FileInfoPieceJointe As FileInfo = New FileInfo(Me.TextEditPathPieceJointe.Text)
                If FileInfoPieceJointe.Length > TSS.gintTailleMaxPieceJointe Then
                    Me.TextEditPathPieceJointe.Focus()
                    Return 89692
                End If
            End If
        End If

        Return 0

    End Function
#End Region

#Region "Procédures privées"
    ''' <summary>
    ''' Rebuilds the account list for gintSocieteSelectionne. Each row joins the company, its bank
    ''' domiciliation and its SMR issuer number, and INTITULE joins agency and label for display.
    ''' </summary>
    Private Sub RemplirComboCompte()

        Dim strRequete As String
        Dim strSelection As String = Nothing

        ' Turns off the selection-changed handling while the data source and index are reset; it
        ' is turned back on at the end.
        blnActiverEventCboSelectChanged = False

        ' When access is restricted, only accounts whose DOS_CODE is in gstrListeComptes are kept.
        If gblnRestreindreSociete = True Then
            strSelection = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        '-- Sélectionne les domiciliations de la société sélectionnée
        strRequete = "SELECT SOCIETE.SOC_NOM, SOCIETE.SOC_SIRET, DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_AGENCE, " & _
                         "DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, " & _
                         "SOCIETE.SOC_AD1, SOCIETE.SOC_AD2, SOCIETE.SOC_CP, SOCIETE.SOC_VILLE, DOMICILIATION_SOCIETE.DOS_BIC, " & _
                         "DOMICILIATION_SOCIETE.DOS_IBAN, DOMICILIATION_SOCIETE.DOS_BANQUE, DOMICILIATION_SOCIETE.DOS_SIEGE, " & _
                         "DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE, DOMICILIATION_SOCIETE.DOS_CODEPAYS, DOMICILIATION_SOCIETE.DOS_NOMFIC, " & _
                         "NO_EMETTEUR.DOS_EMETTEUR, DOMICILIATION_SOCIETE.DOS_QXBAN " & _
                     "from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR " & _
                     "WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & strSelection & _
                     " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
                     " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE " & _
                     " AND NO_EMETTEUR.APPL_CODE = 'SMR' " & _
                     "ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"


        objTableComptes = Nothing 'Au cas où il y aurait eu une sélection

        ' The table is kept in objTableComptes because the other methods read account columns from
        ' it by row index.
        objTableComptes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTableComptes IsNot Nothing Then

            Me.cboCompte.DataSource = Nothing

            Me.cboCompte.DataSource = objTableComptes
            Me.cboCompte.DisplayMember = "INTITULE"
            Me.cboCompte.ValueMember = "DOS_CODE"

            ' A single account is selected at once and its fields are filled directly, since event
            ' handling is off here. With several accounts, or none, nothing is selected, and
            ' validation then reports 5304 for the empty combo. If the query returns nothing, the
            ' combo keeps its previous binding.
            If objTableComptes.Rows.Count = 1 Then

                'Sélectionner la première agence
                Me.cboCompte.SelectedIndex = 0

                RemplirChampsCompte(Me.cboCompte.SelectedIndex)

            Else

                Me.cboCompte.SelectedIndex = -1

            End If

        End If

        blnActiverEventCboSelectChanged = True

    End Sub

    ''' <summary>
    ''' intIndex must be a valid row of objTableComptes; an index of -1 would fail at the row
    ''' lookup.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        Dim objRow As DataRow

        objRow = objTableComptes.Rows(intIndex)

        ' Emitter, BIC and IBAN are cleared first so that null columns do not leave values from
        ' the previously shown account.
        Me.txtEmetteur.ResetText()
        Me.txtCodeBic.ResetText()

        General.GeneralViderChampsIbanBban(Me.pnlIbanBban, "")
        Me.txtIban1.ResetText()

        If objRow("DOS_EMETTEUR") IsNot System.DBNull.Value Then
            Me.txtEmetteur.Text = objRow("DOS_EMETTEUR")
        End If

        If objRow("DOS_BIC") IsNot System.DBNull.Value Then
            Me.txtCodeBic.Text = objRow("DOS_BIC")
        End If


        If objRow("DOS_IBAN") IsNot System.DBNull.Value Then

            ' The IBAN panel is formatted and shown for the account's country before being
            ' prefilled, so the prefill goes into boxes laid out for that country.
            If CType(objRow("DOS_IBAN"), String).Length > 0 Then

                General.GeneralFormaterChampsIbanBban(Me.pnlIbanBban, objRow("DOS_CODEPAYS"), "")
                General.GeneralMontrerChampsIbanBban(Me.pnlIbanBban, objRow("DOS_CODEPAYS"), 1, "")

                General.GeneralPreremplirChampsIbanBban(Me.pnlIbanBban, objRow("DOS_IBAN"), 1, objRow("DOS_CODEPAYS"), "")

            End If

        End If

        '-- Remplir QXBAN
        If objRow("DOS_QXBAN") IsNot System.DBNull.Value Then

            If CType(objRow("DOS_QXBAN"), String).Length > 0 Then

                Dim QXBAN As String = objRow("DOS_QXBAN").ToString()
                ' The CutString argument pairs are (0,2), (2,2), (4,11) and (15,19). Each start
                ' equals the previous start plus the previous count, so the four boxes take
                ' consecutive pieces of DOS_QXBAN. EnregistrerRemise rejoins them in this order.
                Dim intICQX As String = TurboDLL.General.CutString(QXBAN, 2, 2)

                Dim strBICQX As String = TurboDLL.General.CutString(QXBAN, 4, 11)
                Dim strIdentifiantInterne As String = String.Empty

                ' The internal-identifier piece is only read when something follows the first 15
                ' characters.
                If QXBAN.Length > 15 Then
                    strIdentifiantInterne = TurboDLL.General.CutString(QXBAN, 15, 19)
                End If

                Me.txtQXBANQX.Text = TurboDLL.General.CutString(QXBAN, 0, 2)
                Me.txtQXBANCle.Text = intICQX
                Me.txtQXBANBIC.Text = strBICQX
                Me.txtQXBANIdentifiantInterneBIC.Text = strIdentifiantInterne

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns REDRE_NUM of the inserted row. It returns 0 if the insert succeeded but the number
    ''' could not be read back, and -1 if the insert affected no rows. When blnMultiDates is true,
    ''' REDRE_DATE is left out and DateExecution is ignored.
    ''' </summary>
    Private Function EnregistrerRemise(ByVal DateExecution As DateTime, Optional blnMultiDates As Boolean = False) As Integer
        Dim blnPasErreur As Boolean = True
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            Dim recup As Integer
            recup = TestEnregistrerUltimateDebtor()

            ' TestEnregistrerUltimateDebtor returning 3 sets the error flag, 1 updates the debtor
            ' and 2 adds it. A failed update or add shows alert 8124, and the insert below still
            ' runs.
            If recup = 3 Then
                blnPasErreur = False
            Else
                If recup = 1 Then
                    blnPasErreur = ModifierUltimateDebtor()
                ElseIf recup = 2 Then
                    blnPasErreur = AjouterUltimateDebtor()
                End If
                If blnPasErreur = False Then
                    Alerte1.AlerteAfficherMessage(8124, "", "", "")
                End If

            End If

        End If
        Dim intRefRemise As Integer
        Dim strRequete As String
        Dim strRefRemise As String = txtRefRemise
        intRefRemise = -1
        '-- Enregistre la ligne
        Dim strIBAN As String
        strIBAN = Me.txtIban1.Text & Me.txtIban2.Text & Me.txtIban3.Text & Me.txtIban4.Text & Me.txtIban5.Text & Me.txtIban6.Text & Me.txtIban7.Text & Me.txtIban8.Text & Me.txtIban9.Text & Me.txtIban10.Text
        Dim strRequeteSelect As String
        ' The column list and the VALUES list are built under the same conditions (blnMultiDates,
        ' debtor chosen), so their counts match. Any column change must be made in both places.
        strRequete = "INSERT INTO REMISE_DRE ( DOS_CODE, REDRE_CREATION, "
        If Not blnMultiDates Then
            strRequete = strRequete & "REDRE_DATE, "
        End If
        strRequete = strRequete & "REDRE_AGENCE, REDRE_IBAN, REDRE_QXBAN, REDRE_ICQX, REDRE_REF_ID "
        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If Me.cbosCodeUltimateDebtorBenef.Text Is Nothing _
            OrElse Me.cbosCodeUltimateDebtorBenef.Text = "" _
            OrElse Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then

            Else
                strRequete = strRequete & ",  ULTDEB_RS,  ULTDEB_AD1, " & _
                " ULTDEB_AD2,  ULTDEB_CODEPAYS,  ULTDEB_IDENT,  SOC_CODE "
            End If
        End If

        ' DOS_CODE comes from the combo value as a quoted integer, and the creation time is the
        ' current time formatted by FormaterDate.
        strRequete = strRequete & ") VALUES ( '" & CInt(cboCompte.SelectedValue) & "', " & TurboDLL.General.FormaterDate(Now(), False) & ", "
        If Not blnMultiDates Then
            strRequete = strRequete & TurboDLL.General.FormaterDate(DateExecution, False) & ", "
        End If

        ' DOS_AGENCE is read from objTableComptes at the combo's SelectedIndex. Text values double
        ' their apostrophes. Values follow the column order, so txtEmetteur is stored in
        ' REDRE_ICQX and the four QXBAN boxes are joined into REDRE_QXBAN.
        strRequete = strRequete & "'" & Replace(objTableComptes.Rows(Me.cboCompte.SelectedIndex).Item("DOS_AGENCE").ToString, "'", "''") & "', '" & Replace(strIBAN, "'", "''") & _
                                 "' ,'" & Replace(Me.txtQXBANQX.Text & Me.txtQXBANCle.Text & Me.txtQXBANBIC.Text & Me.txtQXBANIdentifiantInterneBIC.Text, "'", "''") & _
                                 "' , '" & Replace(Me.txtEmetteur.Text, "'", "''") & "',  '" & Replace(strRefRemise, "'", "''") & "' "

        If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
            If Me.cbosCodeUltimateDebtorBenef.Text Is Nothing _
            OrElse Me.cbosCodeUltimateDebtorBenef.Text = "" _
            OrElse Me.cbosCodeUltimateDebtorBenef.Text = "- Sélectionnez un Donneur d'ordre initial -" Then

            Else
                ' Debtor address and identification come from strDoubleApostrophe through
                ' TransformeCStr. SOC_CODE is appended unquoted as a number.
                strRequete = strRequete & ", '" & Replace(Me.cbosCodeUltimateDebtorBenef.Text, "'", "''") & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse1.strDoubleApostrophe, False, True) & "', " & _
                "'" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorAdresse2.strDoubleApostrophe, False, True) & "', '" & Replace(Convert.ToString(Me.cboUltimateDebtorCodePays.SelectedValue), "'", "''") & "', '" & TurboDLL.General.TransformeCStr(Me.txtUltimateDebtorIdentification.strDoubleApostrophe, False, True) & "', " & _
                "" & gintSocieteSelectionne & ""

            End If

        End If

        strRequete = strRequete & ");"

        ' The read-back is only attempted when the insert reports at least one affected row.
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, True, -1, Nothing) > 0 Then

            '--Tentative de récupérer l'ID de la demande
            strRequeteSelect = "SELECT REDRE_NUM from REMISE_DRE WHERE DOS_CODE = @P1 AND REDRE_REF_ID = @P2 ORDER BY REDRE_NUM DESC;"

            objTableTemp = Nothing

            ' Looks up rows by account and reference, using parameters, in descending REDRE_NUM
            ' order. If several rows share both values, the highest number is returned.
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteSelect, AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD, True, Nothing, -1, Nothing, New List(Of System.Data.SqlClient.SqlParameter) From {New System.Data.SqlClient.SqlParameter("@P1", CInt(cboCompte.SelectedValue)), New System.Data.SqlClient.SqlParameter("@P2", strRefRemise)})

            ' 0 is returned instead of -1 here, so the caller can tell a missing read-back from a
            ' failed insert.
            If objTableTemp Is Nothing Then
                Return 0
            End If

            If objTableTemp.Rows.Count = 0 Then
                Return 0
            End If

            intRefRemise = objTableTemp.Rows(0).Item("REDRE_NUM")
        End If
        Return intRefRemise

    End Function
#End Region

End Class
