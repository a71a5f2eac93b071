' Validates the direct-debit remittance form and records a remittance row in the database.
' TestValidationChamps returns 0 or a message number and puts focus on the first faulty control.
' RemplirComboCompte loads the company's accounts into LookUpEditCompte and, when there is just
' one, fills the bank fields through RemplirChampsCompte. EnregistrerRemise later reads
' objTableComptes at LookUpEditCompte.ItemIndex, so the combo must be filled and an account
' selected before saving. Saving takes the rows of objTableSDD for one execution date and mandate
' state, inserts one REMISE_DD row, then reads back its number.
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports System.Data.SqlClient

Partial Public Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Initialisation du formulaire"

    ''' <summary>
    ''' Checks run in a fixed order and the first failure returns its message number, so reordering
    ''' them changes which error the user sees first; 0 means every check passed.
    ''' </summary>
    Private Function TestValidationChamps() As Integer
        Dim strResultControleIban As String
        Dim strIbanSaisi As String
        If LookUpEditCompte.Text = "" Then
            LookUpEditCompte.Focus()
            Return 5304
        End If
        If txtRefRemise.Text = "" Then
            txtRefRemise.Focus()
            Return 5343
        End If

        ' The date is only checked when its picker is shown. DateDiff counts days from the
        ' execution date to today, so yesterday gives 1 and returns 8101, while today gives 0 and
        ' passes.
        If dtpDateExecution.Visible = True Then
            If DateDiff(DateInterval.Day, dtpDateExecution.DateTime, Today) > 0 Then
                dtpDateExecution.Focus()
                Return 8101
            End If
        End If

        'Contrôle de format Iban.
        strIbanSaisi = txtIban1.Text + txtIban2.Text + txtIban3.Text + txtIban4.Text + txtIban5.Text + txtIban6.Text + txtIban7.Text + txtIban8.Text + txtIban9.Text + txtIban10.Text
        ' The ten IBAN boxes are joined in order with no separators, and any control result other
        ' than the string "97" is rejected with 5602.
        strResultControleIban = TurboDLL.General.GeneralControlerIban(strIbanSaisi)
        If strResultControleIban <> "97" Then
            txtIban2.Focus()
            Return 5602
        End If

        'Contrôle du BIC
        Dim errBic As Integer

        errBic = General.GeneralControlerBIC(txtCodeBic.Text)
        ' Not on an Integer is bitwise, so only a result of -1 passes this test: 0 gives -1 and
        ' returns 5603, and 1 gives -2, which is also treated as true.
        If Not errBic Then
            Return 5603
        End If

        'FQ 2024 : cleanup des lettres accentuées et caractères non autorisés en SDD v3
        If (TurboDLL.General.isIdentifiantInvalide(txtRefRemise.Text)) Then
            txtRefRemise.Focus()
            Return 5619
        End If
        ' The ultimate creditor identification goes through the same character check as the
        ' remittance reference, even when that group box is hidden, and both failures share code
        ' 5619.
        If (TurboDLL.General.isIdentifiantInvalide(txtUltimateCreditorIdentification.Text)) Then
            txtUltimateCreditorIdentification.Focus()
            Return 5619
        End If

        'Contrôle des champs UltimateCreditor
        If gintUltimate = 1 And gbxUltimateCreditor.Visible Then
            ' These checks apply only when a creditor name is chosen, meaning neither blank nor
            ' the placeholder text. If both address lines and the country are all empty, nothing
            ' is rejected here, and the case is left to TestEnregistrerUltimateCreditor when
            ' saving.
            If Not TurboDLL.General.IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                If TurboDLL.General.IsEmpty(txtUltimateCreditorAdresse1.Text, True) _
                    AndAlso TurboDLL.General.IsEmpty(txtUltimateCreditorAdresse2.Text, True) _
                    AndAlso TurboDLL.General.IsEmpty(cboUltimateCreditorCodePays.SelectedValue, True) Then
                    'Aller à la gestion des cas plus loin
                Else


                    If TurboDLL.General.IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) _
                        OrElse cbosCodeUltimateCreditorDEST.Text = "- Sélectionnez un créancier initial -" Then
                        cbosCodeUltimateCreditorDEST.Focus()
                        Return 5357
                    End If
                    ' Once any address or country value is given, the country and the
                    ' identification both become required, returning 5358 or 5359.
                    If TurboDLL.General.IsEmpty(cboUltimateCreditorCodePays.SelectedValue, True) Then
                        cboUltimateCreditorCodePays.Focus()
                        Return 5358
                    End If
                    If TurboDLL.General.IsEmpty(txtUltimateCreditorIdentification.Text, True) Then
                        txtUltimateCreditorIdentification.Focus()
                        Return 5359
                    End If
                End If
            End If
        End If

        'Contrôle PJ
        If CheckEditAddPieceJointe.Checked Then
            ' A ticked attachment box with a blank path passes. A path to a missing file returns
            ' 89693, and a file larger than gintTailleMaxPieceJointe bytes returns 89692.
            If TextEditPathPieceJointe.Text.Trim().Length > 0 Then
                If Not File.Exists(TextEditPathPieceJointe.Text) Then
                    TextEditPathPieceJointe.Focus()
                    Return 89693
                ElseIf File.Exists(TextEditPathPieceJointe.Text) Then
                    Dim f As New FileInfo(TextEditPathPieceJointe.Text)
                    If f.Length > TurboDLL.TSS.gintTailleMaxPieceJointe Then
                        TextEditPathPieceJointe.Focus()
                        Return 89692
                    End If
                End If
            End If
        End If

        Return 0
    End Function

    Private Sub RemplirComboCompte()
        Dim strRequete As String
        Dim strListeComptes As String = Nothing

        ' Turns off the selection-changed handling while the data source and ItemIndex are reset,
        ' so those assignments do not act as user choices; it is turned back on at the end even
        ' when the query returns Nothing.
        blnActiverEventCboSelectChanged = False

        If gblnRestreindreSociete = True Then
            ' gstrListeComptes is placed as is inside the IN list, so it must already hold a
            ' comma-separated list of account codes.
            strListeComptes = " AND domiciliation_societe.DOS_CODE IN (" & gstrListeComptes & ") "
        End If

        ' Joins company, account and sender-number tables in the WHERE clause. The application
        ' code B2B or SDD picks which sender number each account gets, so one account can appear
        ' once per application.
        strRequete = "SELECT SOCIETE.SOC_NOM,  SOCIETE.SOC_SIRET,  DOMICILIATION_SOCIETE.DOS_CODE, " & _
                        " DOMICILIATION_SOCIETE.DOS_AGENCE,  DOMICILIATION_SOCIETE.DOS_AGENCE & ' - ' & DOMICILIATION_SOCIETE.DOS_INTITULE  AS INTITULE, " & _
                        "SOCIETE.SOC_AD1,  SOCIETE.SOC_AD2, SOCIETE.SOC_CP,  SOCIETE.SOC_VILLE,  DOMICILIATION_SOCIETE.DOS_BIC,  DOMICILIATION_SOCIETE.DOS_IBAN, " & _
                        " DOMICILIATION_SOCIETE.DOS_BANQUE,  DOMICILIATION_SOCIETE.DOS_SIEGE,  DOMICILIATION_SOCIETE.DOS_STRUCT_REMISE,  DOMICILIATION_SOCIETE.DOS_CODEPAYS, " & _
                        " DOMICILIATION_SOCIETE.DOS_NOMFIC,  NO_EMETTEUR.DOS_EMETTEUR  from SOCIETE, DOMICILIATION_SOCIETE, NO_EMETTEUR  WHERE SOCIETE.SOC_CODE = " & gintSocieteSelectionne & _
                        strListeComptes & " AND DOMICILIATION_SOCIETE.SOC_CODE = SOCIETE.SOC_CODE " & _
                        " AND NO_EMETTEUR.DOS_CODE = DOMICILIATION_SOCIETE.DOS_CODE  AND NO_EMETTEUR.APPL_CODE = '" & If(blnIsB2b, "B2B", "SDD") & "'"

        'On écarte les ICS non utilisés pour la remise
        If Not IsNothing(strICSUtilise) AndAlso strICSUtilise <> "" Then
            ' Restricts the list to the ICS already used by the remittance; single quotes are
            ' doubled before being embedded.
            strRequete = strRequete & " AND NO_EMETTEUR.DOS_EMETTEUR = '" & strICSUtilise.Replace("'", "''") & "'"
        End If

        strRequete = strRequete & " ORDER BY DOS_AGENCE ASC, DOS_INTITULE ASC ;"
        objTableComptes = Nothing
        objTableComptes = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        If objTableComptes IsNot Nothing Then
            LookUpEditCompte.Properties.DataSource = Nothing
            LookUpEditCompte.Properties.DataSource = objTableComptes
            LookUpEditCompte.Properties.DisplayMember = "INTITULE"
            LookUpEditCompte.Properties.ValueMember = "DOS_CODE"
            ' A single account is selected and its fields filled automatically. Otherwise nothing
            ' is selected, and an empty combo is later caught by TestValidationChamps with 5304.
            If objTableComptes.Rows.Count = 1 Then
                LookUpEditCompte.ItemIndex = 0
                RemplirChampsCompte(LookUpEditCompte.ItemIndex)
            Else
                LookUpEditCompte.ItemIndex = -1
            End If
        End If
        blnActiverEventCboSelectChanged = True
    End Sub

    ''' <summary>
    ''' intIndex must be a valid row of objTableComptes; it matches the lookup position because the
    ''' table itself is the lookup's data source.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        Dim objRow As DataRow = Me.objTableComptes.Rows.Item(intIndex)

        ' Fields are cleared first so a null BIC, sender or IBAN in the new row does not leave the
        ' previous account's values on screen.
        txtEmetteur.ResetText()
        txtCodeBic.ResetText()

        'Réinitialiser les champs IBAN /BBAN
        GeneralViderChampsIbanBban(pnlIbanBban, "")
        txtIban1.ResetText()

        If objRow.Item("DOS_EMETTEUR") IsNot System.DBNull.Value Then
            txtEmetteur.Text = CType(objRow.Item("DOS_EMETTEUR"), String)
        End If
        If objRow.Item("DOS_BIC") IsNot System.DBNull.Value Then
            txtCodeBic.Text = CType(objRow.Item("DOS_BIC"), String)
        End If

        ' The IBAN panel is formatted, shown and filled for the row's country only when an IBAN is
        ' present; DOS_CODEPAYS is cast directly, so it is expected to be non-null in that case.
        If objRow.Item("DOS_IBAN") IsNot System.DBNull.Value AndAlso CType(objRow.Item("DOS_IBAN"), String).Length > 0 Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, CType(objRow.Item("DOS_CODEPAYS"), String), "")
            GeneralMontrerChampsIbanBban(pnlIbanBban, CType(objRow.Item("DOS_CODEPAYS"), String), 1, "")
            GeneralPreremplirChampsIbanBban(pnlIbanBban, CType(objRow.Item("DOS_IBAN"), String), 1, CType(objRow.Item("DOS_CODEPAYS"), String), "")
        End If


    End Sub

    ''' <summary>
    ''' Returns the new REDD_NUM. It returns 0 when no SDD rows match or the number cannot be read
    ''' back, and -1 when the insert affects no row.
    ''' </summary>
    Private Function EnregistrerRemise(ByVal DateExecution As Date, Optional ByVal blnMultiDates As Boolean = False, Optional ByVal strEtatMandat As String = "", Optional ByVal isRPRE As Boolean = False) As Integer
        Dim intRemise As Integer = -1
        Dim strRequete As String
        Dim strRequete2 As String
        Dim strFilter As String
        Dim objRowSDD() As DataRow
        Dim strIbanComplet As String
        Dim intNumRemise As Integer
        Dim blnEnr As Boolean

        'Enregistrement du créancier final
        If gintUltimate = 1 And gbxUltimateCreditor.Visible Then
            Dim campFinal As Boolean = True
            Dim iCas As Integer = TestEnregistrerUltimateCreditor()

            'L'utilisateur souhaite laisser le créancier final pré-enregistré
            If iCas = VoirUltimateCreditor.actionNon Then
                campFinal = False
            Else
                If iCas = VoirUltimateCreditor.actionModif Then
                    'Si modèle lutin, modif du créancier final déjà existant
                    campFinal = ModifierUltimateCreditor()
                ElseIf iCas = VoirUltimateCreditor.actionAjout Then
                    'Sinon ajout du créancier final
                    campFinal = AjouterUltimateCreditor()
                End If

                'Controle de validité pour ajout
                If campFinal = False Then
                    'Message Système n°8124 sur erreur Ajout / Modification Ultimate creditor
                    Call Alerte1.AlerteAfficherMessage(8124, "", "", "")
                End If
            End If
        End If

        strFilter = "DD_EXECUTION = " & TurboDLL.General.FormaterDate(DateExecution, False) & " AND DD_ETAT_MANDAT = '" & strEtatMandat & "'"

        ' The DataTable filter uses * as its wildcard. Rows whose DD_RI contains +REPRESENTATION+
        ' form one remittance, and rows with a null or other DD_RI form another, so each date and
        ' state needs one call per value of isRPRE.
        If isRPRE = True Then
            strFilter = "DD_RI like '*+REPRESENTATION+*' AND DD_ETAT_MANDAT = '" & strEtatMandat & "' AND DD_EXECUTION = " & TurboDLL.General.FormaterDate(DateExecution, False)
        Else
            strFilter = "(DD_RI IS NULL OR DD_RI NOT like '*+REPRESENTATION+*') AND DD_ETAT_MANDAT = '" & strEtatMandat & "' AND DD_EXECUTION = " & TurboDLL.General.FormaterDate(DateExecution, False)
        End If

        objRowSDD = objTableSDD.Select(strFilter)
        ' With no matching rows, no REMISE_DD row is written.
        If objRowSDD.Length = 0 Then Return 0

        Dim strRefRemise As String = ""
        ' The reference is taken from the first matching row only, and it is also the key used for
        ' the read-back below.
        If objRowSDD.Length > 0 AndAlso objRowSDD(0)("REDD_REF_ID") IsNot DBNull.Value Then
            strRefRemise = CType(objRowSDD(0)("REDD_REF_ID"), String)
        End If

        strIbanComplet = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & _
             txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text & txtIban10.Text

        'Enregistrement de la remise :
        strRequete = "INSERT INTO REMISE_DD ( DOS_CODE, REDD_CREATION, "
        ' In multi-date mode both the REDD_DATE column and its value are left out, keeping the
        ' column list and value list aligned.
        If Not blnMultiDates Then strRequete = strRequete & "REDD_DATE, "
        strRequete = strRequete & _
                     "REDD_AGENCE, REDD_BANQUE, REDD_IBAN, REDD_REF_ID "

        'Enregistrement du créancier final
        If gintUltimate = 1 And gbxUltimateCreditor.Visible Then
            ' This condition must stay identical to the one on the values side. When a creditor is
            ' chosen, six columns are added here and six values there, and a mismatch would break
            ' the INSERT.
            If Not TurboDLL.General.IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) _
               AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                strRequete = strRequete & _
                ",  ULTCDT_RS,  ULTCDT_AD1,  ULTCDT_AD2,  ULTCDT_CODEPAYS, " & _
                " ULTCDT_IDENT,  SOC_CODE "
            End If
        End If
        strRequete = strRequete & ") " & _
                     "VALUES ( '" & CType(Me.LookUpEditCompte.EditValue, Integer) & "', " & _
                     TurboDLL.General.FormaterDate(Now, False) & ", "
        If Not blnMultiDates Then strRequete = strRequete & TurboDLL.General.FormaterDate(DateExecution, False) & ", "
        ' Agency and bank come from the selected account row, so LookUpEditCompte.ItemIndex must
        ' not be -1 at this point.
        strRequete = strRequete & "'" & Me.objTableComptes.Rows.Item(Me.LookUpEditCompte.ItemIndex).Item("DOS_AGENCE").ToString.Replace("'", "''") & "', " & _
                                  "'" & Me.objTableComptes.Rows.Item(Me.LookUpEditCompte.ItemIndex).Item("DOS_BANQUE").ToString.Replace("'", "''") & "', " & _
                                  "'" & strIbanComplet.Replace("'", "''") & "' , " & _
                                  "'" & strRefRemise.Replace("'", "''") & "' "

        'Enregistrement du créancier final
        If gintUltimate = 1 And gbxUltimateCreditor.Visible Then
            If Not TurboDLL.General.IsEmpty(cbosCodeUltimateCreditorDEST.Text, True) _
               AndAlso cbosCodeUltimateCreditorDEST.Text <> "- Sélectionnez un créancier initial -" Then
                strRequete = strRequete & _
                ", '" & cbosCodeUltimateCreditorDEST.Text.Replace("'", "''") & _
                "', '" & TurboDLL.General.TransformeCStr(txtUltimateCreditorAdresse1.strDoubleApostrophe, False, True) & _
                "', '" & TurboDLL.General.TransformeCStr(txtUltimateCreditorAdresse2.strDoubleApostrophe, False, True) & _
                "', '" & Convert.ToString(cboUltimateCreditorCodePays.SelectedValue).Replace("'", "''") & _
                "', '" & TurboDLL.General.TransformeCStr(txtUltimateCreditorIdentification.strDoubleApostrophe, False, True) & _
                "', " & gintSocieteSelectionne
            End If
        End If
        strRequete = strRequete & ");"

        ' Success means at least one row was affected; blnIsB2b chooses the B2B or the standard
        ' direct-debit database.
        blnEnr = BaseDeDonnees.ExecuterRequete(strRequete, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, True, -1, Nothing) > 0

        If blnEnr Then

            'Récupération du numéro de remise pour sauvegarder le xml généré :
            strRequete2 = "SELECT REDD_NUM from REMISE_DD WHERE DOS_CODE = @P1 AND REDD_REF_ID = @P2 ORDER BY REDD_NUM DESC;"

            ' Takes the highest REDD_NUM for this account and reference, on the basis that the row
            ' just inserted carries the largest number for that pair.
            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete2, If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), True, Nothing, -1, Nothing, New List(Of SqlParameter) From {New SqlParameter("@P1", CType(Me.LookUpEditCompte.EditValue, Integer)), New SqlParameter("@P2", strRefRemise)})
            ' If the read-back finds nothing, 0 is returned even though the insert itself
            ' succeeded.
            If objTableTemp Is Nothing Then Return 0
            If objTableTemp.Rows.Count = 0 Then Return 0
            intNumRemise = CInt(objTableTemp.Rows(0).Item("REDD_NUM"))
            intRemise = intNumRemise
        End If

        Return intRemise
    End Function

#End Region

End Class
