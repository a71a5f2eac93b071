' Fills the lookup editors of the direct debit mandate form and copies the edited values into the
' shared mandate entry object. Each fill method clears its form-level DataTable, copies rows from
' a database query or an in-memory list, then binds ValueMember, DisplayMember and DataSource
' before any preselection, so the value can be matched against the new rows. The blnIsB2b flag
' chooses between the B2B and the standard SEPA direct debit module databases in every query on
' destinataires and accounts. The état list is filtered on the type currently selected, so the
' type editor must be filled first. Choosing a destinataire can overwrite the mandate reference
' with a newly generated one.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.General

Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Attributs"
#End Region


#Region "Méthodes privées"

    ''' <summary>
    ''' Remplir élément modifié
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirTableElementModifie()
        ' The first call creates the entry object, fills it and then records the starting hash.
        ' Later calls only overwrite the same properties on the existing object and leave that
        ' hash as it was.
        If IsNothing(objSaisieMandat) Then
            objSaisieMandat = clsSaisieMandat.getInstance
            objSaisieMandat.IdentifiantDestinataire = lueCodeDestinataire.EditValue
            objSaisieMandat.CodeDestinataire = lueCodeDestinataire.Text
            objSaisieMandat.RaisonSocialeDestinataire = txtRaisonSociale.EditValue
            objSaisieMandat.IdentifiantCompteDestinataire = lueCompteDestinataire.EditValue
            objSaisieMandat.LibelleCompteDestinataire = lueCompteDestinataire.Text
            objSaisieMandat.ReferenceMandat = teRefMandat.EditValue
            ' A DBNull date is skipped rather than converted, so the object keeps whatever date it
            ' already held.
            If IsDBNull(deDateSignature.EditValue) = False Then
                objSaisieMandat.DateSignatureMandat = CDate(deDateSignature.EditValue)
            End If
            objSaisieMandat.TypeMandat = lueTypeMandat.EditValue
            If IsDBNull(lueFixerEtatMandat.EditValue) = False Then
                objSaisieMandat.EtatMandat = lueFixerEtatMandat.EditValue
            End If
            If IsDBNull(lueICSMandat.EditValue) = False Then
                objSaisieMandat.ICSMandat = lueICSMandat.EditValue
            End If
            objSaisieMandat.MandatMigre = blnMandatIssuDuneMigration
            objSaisieMandat.MandatObsolete = ceMandatObsolete.Checked
            ' This runs after every property has been set, so the stored hash reflects the form as
            ' first loaded; moving it earlier would leave the later fields out of that baseline.
            objSaisieMandat.StockerHashInitial()
        Else
            objSaisieMandat.IdentifiantDestinataire = lueCodeDestinataire.EditValue
            objSaisieMandat.CodeDestinataire = lueCodeDestinataire.Text
            objSaisieMandat.RaisonSocialeDestinataire = txtRaisonSociale.EditValue
            objSaisieMandat.IdentifiantCompteDestinataire = lueCompteDestinataire.EditValue
            objSaisieMandat.LibelleCompteDestinataire = lueCompteDestinataire.Text
            objSaisieMandat.ReferenceMandat = teRefMandat.EditValue
            If IsDBNull(deDateSignature.EditValue) = False Then
                objSaisieMandat.DateSignatureMandat = CDate(deDateSignature.EditValue)
            End If
            objSaisieMandat.TypeMandat = lueTypeMandat.EditValue
            objSaisieMandat.EtatMandat = lueFixerEtatMandat.EditValue
            objSaisieMandat.ICSMandat = lueICSMandat.EditValue
            objSaisieMandat.MandatMigre = blnMandatIssuDuneMigration
            objSaisieMandat.MandatObsolete = ceMandatObsolete.Checked
        End If
    End Sub

    ''' <summary>
    ''' Remplir Destinataire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RemplirLookUpEditDestinataire(Optional ByVal intIdDestASelectionner As Integer = Nothing)
        ' Called with no argument, intIdDestASelectionner becomes 0 (the Integer value of
        ' Nothing), which is the "select nothing" case tested at the end.
        Dim strRequeteSQL As String = Nothing
        Dim ObjDatatable As DataTable = Nothing
        Dim ObjRow As DataRow

        ' Vider table
        DataTableDestinataire.BeginLoadData()
        ' Clearing between BeginLoadData and EndLoadData empties the bound table before each
        ' reload, so repeated calls never stack duplicate destinataires.
        DataTableDestinataire.Rows.Clear()
        DataTableDestinataire.EndLoadData()

        strRequeteSQL = "SELECT DESTINATAIRE.ID_DEST, DEST_CODE, DEST_RS, DEST_AD1, DEST_AD2, DEST_CODEPAYS FROM DESTINATAIRE"

        ' With a mandate being edited (any value other than -1), the joins through
        ' DOMICILIATION_DESTINATAIRE and MANDAT keep only the destinataire owning that mandate's
        ' account; with -1 every destinataire is listed.
        If intMandatAModifier <> -1 Then
            strRequeteSQL &= ", DOMICILIATION_DESTINATAIRE, MANDAT WHERE DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND DOMICILIATION_DESTINATAIRE.DOD_CODE = MANDAT.DOD_CODE AND ID_MANDAT=" & intMandatAModifier & ";"
        End If

        ' The module database is picked from blnIsB2b, matching the account and reference queries
        ' below.
        ObjDatatable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        ' Remplir table
        For Each ObjCurrentRow As DataRow In ObjDatatable.Rows
            ' Only the six columns the form table defines are copied; any other column in the
            ' result is ignored.
            ObjRow = DataTableDestinataire.NewRow
            ObjRow("ID_DEST") = ObjCurrentRow("ID_DEST")
            ObjRow("DEST_CODE") = ObjCurrentRow("DEST_CODE")
            ObjRow("DEST_RS") = ObjCurrentRow("DEST_RS")
            ObjRow("DEST_AD1") = ObjCurrentRow("DEST_AD1")
            ObjRow("DEST_AD2") = ObjCurrentRow("DEST_AD2")
            ObjRow("DEST_CODEPAYS") = ObjCurrentRow("DEST_CODEPAYS")
            DataTableDestinataire.Rows.Add(ObjRow)
        Next ObjCurrentRow

        ' The editor's value is the ID_DEST key while the user sees DEST_CODE, so EditValue holds
        ' an identifier and Text holds the code.
        lueCodeDestinataire.Properties.ValueMember = "ID_DEST"
        lueCodeDestinataire.Properties.DisplayMember = "DEST_CODE"
        lueCodeDestinataire.Properties.DataSource = DataTableDestinataire

        ' Example: RemplirLookUpEditDestinataire(12) selects the row whose ID_DEST is 12;
        ' RemplirLookUpEditDestinataire() leaves the selection untouched.
        If intIdDestASelectionner <> 0 Then
            lueCodeDestinataire.EditValue = intIdDestASelectionner
        End If
    End Sub

    ''' <summary>
    ''' Renseigner raison social destinataire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RenseignerRaisonSocialDestinataire()
        Dim strRequeteSQL As String
        Dim ObjTableRepriseMandat As DataTable = Nothing
        Dim ObjRowRepriseMandat As DataRow
        Dim strCodeBanque, strCodeGuichet, strNumeroCompte, strCleRib As String

        ' When no destinataire is selected the text box keeps its earlier content, and the lookup
        ' below runs on that text.
        If IsNothing(lueCodeDestinataire.EditValue) = False Then
            txtRaisonSociale.Text = CStr(lueCodeDestinataire.GetColumnValue("DEST_RS"))
        End If

        ' An empty raison sociale ends the method, leaving the mandate reference unchanged.
        If txtRaisonSociale.Text = String.Empty Then
            Exit Sub
        Else
            ' The destinataire is looked up by raison sociale text, not by ID_DEST; the inner join
            ' drops destinataires without a domiciliation, while the left join keeps those without
            ' a repère. Doubling each single quote keeps a name such as one containing an
            ' apostrophe inside the SQL literal.
            strRequeteSQL = " SELECT DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, DESTINATAIRE.DEST_MAIL, " _
                        & " DOMICILIATION_DESTINATAIRE.DOD_IBAN, DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " _
                        & " REPERE_DESTINATAIRE.DEST_REPERE, REPERE_DESTINATAIRE.DEST_RI, REPERE_DESTINATAIRE.DEST_REF_ID " _
                        & " FROM (DESTINATAIRE LEFT JOIN REPERE_DESTINATAIRE ON DESTINATAIRE.ID_DEST = REPERE_DESTINATAIRE.ID_DEST) " _
                        & " INNER JOIN DOMICILIATION_DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " _
                        & " WHERE DEST_RS = '" & txtRaisonSociale.Text.Replace("'", "''") & "' "

            ' When an account is shown, its agence text narrows the rows to that domiciliation;
            ' otherwise any domiciliation of the destinataire may come first.
            If lueCompteDestinataire.Text <> String.Empty Then
                strRequeteSQL &= " AND DOMICILIATION_DESTINATAIRE.DOD_AGENCE = '" & lueCompteDestinataire.Text.Replace("'", "''") & "'"
            End If

            ObjTableRepriseMandat = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), False, Nothing, -1, Nothing, Nothing)

            If IsNothing(ObjTableRepriseMandat) = False Then
                ' Only the first returned row is used; with no row the reference field is left as
                ' it was.
                If ObjTableRepriseMandat.Rows.Count > 0 Then
                    ObjRowRepriseMandat = ObjTableRepriseMandat.Rows(0)

                    ' Cut string
                    strCodeBanque = CutString(CStr(ObjRowRepriseMandat("DOD_IBAN")), 4, 5)
                    ' The start and length pairs follow on from each other (4+5=9, 9+5=14,
                    ' 14+11=25), so the four pieces are read back to back from the same DOD_IBAN
                    ' string.
                    strCodeGuichet = CutString(CStr(ObjRowRepriseMandat("DOD_IBAN")), 9, 5)
                    strNumeroCompte = CutString(CStr(ObjRowRepriseMandat("DOD_IBAN")), 14, 11)
                    strCleRib = CutString(CStr(ObjRowRepriseMandat("DOD_IBAN")), 25, 2)

                    ' Informations destinataire
                    Dim objInformationsDestinataire As New TurboDLL.CLSInformationsDestinataire
                    Try
                        With objInformationsDestinataire
                            ' Each nullable column falls back to an empty string so the properties
                            ' never receive DBNull.
                            .Adresse = If(IsDBNull(ObjRowRepriseMandat("DEST_AD1")) = False, ObjRowRepriseMandat("DEST_AD1"), "")
                            .CleRib = strCleRib
                            .Code = If(IsDBNull(ObjRowRepriseMandat("DEST_CODE")) = False, ObjRowRepriseMandat("DEST_CODE"), "")
                            .CodeBanque = strCodeBanque
                            .CodeGuichet = strCodeGuichet
                            ' DEST_AD2 feeds both CodePostal and Complement, while Telephone and
                            ' Ville are always empty.
                            .CodePostal = If(IsDBNull(ObjRowRepriseMandat("DEST_AD2")) = False, ObjRowRepriseMandat("DEST_AD2"), "")
                            .Complement = If(IsDBNull(ObjRowRepriseMandat("DEST_AD2")) = False, ObjRowRepriseMandat("DEST_AD2"), "")
                            .Domiciliation = If(IsDBNull(ObjRowRepriseMandat("DOD_AGENCE")) = False, ObjRowRepriseMandat("DOD_AGENCE"), "")
                            .IntituleGroupe = If(IsDBNull(ObjRowRepriseMandat("DEST_REPERE")) = False, ObjRowRepriseMandat("DEST_REPERE"), "")
                            .LibelleGroupe = If(IsDBNull(ObjRowRepriseMandat("DEST_RI")) = False, ObjRowRepriseMandat("DEST_RI"), "")
                            .Mail = If(IsDBNull(ObjRowRepriseMandat("DEST_MAIL")) = False, ObjRowRepriseMandat("DEST_MAIL"), "")
                            .NumeroCompte = strNumeroCompte
                            .RaisonSociale = If(IsDBNull(ObjRowRepriseMandat("DEST_RS")) = False, ObjRowRepriseMandat("DEST_RS"), "")
                            .ReferenceGroupe = If(IsDBNull(ObjRowRepriseMandat("DEST_REF_ID")) = False, ObjRowRepriseMandat("DEST_REF_ID"), "")
                            .Telephone = String.Empty
                            .Ville = String.Empty
                        End With
                    Catch ex As Exception
                    End Try

                    ' Générer nouvelle référence mandat
                    teRefMandat.Text = DebitDirect.SDDGenererReferenceMandat(blnIsB2b, True, objInformationsDestinataire, False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Remplir compte destinataire
    ''' </summary>
    ''' <param name="intID_DEST"></param>
    ''' <param name="intIdCompteASelectionner"></param>
    ''' <remarks></remarks>
    Private Sub RemplirLookUpEditCompteDestinataire(ByVal intID_DEST As Integer, Optional ByVal intIdCompteASelectionner As Integer = -1)
        ' intIdCompteASelectionner defaults to -1, meaning no account is requested.
        Dim strRequeteSQL As String = Nothing
        Dim ObjDatatable As DataTable = Nothing
        Dim ObjRow As DataRow

        ' Vider table
        DataTableCompteDestinataire.BeginLoadData()
        DataTableCompteDestinataire.Rows.Clear()
        DataTableCompteDestinataire.EndLoadData()

        ' Récupérer les informations
        strRequeteSQL = "SELECT * FROM DOMICILIATION_DESTINATAIRE, BANQUE WHERE ID_DEST=" & intID_DEST & " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE;"

        ObjDatatable = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

        ' Remplir table
        For Each ObjCurrentRow As DataRow In ObjDatatable.Rows
            ObjRow = DataTableCompteDestinataire.NewRow
            ObjRow("DOD_CODE") = ObjCurrentRow("DOD_CODE")
            ObjRow("DOD_AGENCE") = ObjCurrentRow("DOD_AGENCE")
            ObjRow("BQE_BIC") = ObjCurrentRow("BQE_BIC")
            ObjRow("BQE_NOM") = ObjCurrentRow("BQE_NOM")
            ObjRow("BQE_CODEPAYS") = ObjCurrentRow("BQE_CODEPAYS")
            ObjRow("DOD_IBAN") = ObjCurrentRow("DOD_IBAN")
            DataTableCompteDestinataire.Rows.Add(ObjRow)
        Next ObjCurrentRow

        ' EditValue holds the DOD_CODE key and Text shows DOD_AGENCE, the text
        ' RenseignerRaisonSocialDestinataire filters on.
        lueCompteDestinataire.Properties.ValueMember = "DOD_CODE"
        lueCompteDestinataire.Properties.DisplayMember = "DOD_AGENCE"
        lueCompteDestinataire.Properties.DataSource = DataTableCompteDestinataire

        ' A requested account is selected directly; otherwise an account is preselected only when
        ' it is the sole one. Example: one domiciliation gives ItemIndex 0, two leave the editor
        ' empty for the user to choose.
        If intIdCompteASelectionner <> -1 Then
            lueCompteDestinataire.EditValue = intIdCompteASelectionner
        Else
            If DataTableCompteDestinataire.Rows.Count = 1 Then
                lueCompteDestinataire.ItemIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Remplir type mandat
    ''' </summary>
    ''' <param name="strTypeMandatASelectionner"></param>
    ''' <remarks></remarks>
    Private Sub RemplirLookUpEditTypeMandat(Optional ByVal strTypeMandatASelectionner As String = Nothing)
        ' Passing Nothing selects the first type in the list.
        Dim ObjRow As DataRow = Nothing

        ' Vider table
        DataTableTypeMandat.BeginLoadData()
        DataTableTypeMandat.Rows.Clear()
        DataTableTypeMandat.EndLoadData()

        ' Remplir table
        DataTableTypeMandat.BeginLoadData()
        ' BeginUpdate and EndUpdate bracket the row additions so the editor is not refreshed for
        ' each new type.
        lueTypeMandat.Properties.BeginUpdate()
        For Each strCurrentTypeMandat As String In objTypeMandat.ListeTypeMandat
            ObjRow = DataTableTypeMandat.NewRow
            ObjRow("TYPE_MANDAT") = strCurrentTypeMandat
            DataTableTypeMandat.Rows.Add(ObjRow)
        Next strCurrentTypeMandat
        DataTableTypeMandat.EndLoadData()
        lueTypeMandat.Properties.EndUpdate()

        lueTypeMandat.Properties.DisplayMember = "TYPE_MANDAT"
        lueTypeMandat.Properties.ValueMember = "TYPE_MANDAT"
        lueTypeMandat.Properties.DataSource = DataTableTypeMandat

        ' Nothing selects the first row; any other string is matched on TYPE_MANDAT, since value
        ' and display use the same column.
        If IsNothing(strTypeMandatASelectionner) Then
            lueTypeMandat.ItemIndex = 0
        Else
            lueTypeMandat.EditValue = strTypeMandatASelectionner
        End If
    End Sub

    ''' <summary>
    ''' Remplir état mandat
    ''' </summary>
    ''' <param name="strCodeEtatMandatASelectionner"></param>
    ''' <remarks></remarks>
    Private Sub RemplirLookUpEditEtatMandat(Optional ByVal strCodeEtatMandatASelectionner As String = Nothing)
        ' The type editor must already hold a value, because its EditValue is read with ToString
        ' for every état and Nothing there would raise an exception.
        Dim blnEtatMandatValide As Boolean
        Dim objRow As DataRow

        ' Vider table
        DataTableEtatMandat.BeginLoadData()
        DataTableEtatMandat.Rows.Clear()
        DataTableEtatMandat.EndLoadData()

        ' Remplir table
        DataTableEtatMandat.BeginLoadData()
        lueFixerEtatMandat.Properties.BeginUpdate()
        For Each objCurrentEtatMandat As clsBaseEtatMandat In objEtatMandat.EtatMandat.ListeEtatMandat
            blnEtatMandatValide = False

            ' A récurrent mandate gets every état except OOFF, a ponctuel mandate gets only OOFF,
            ' and any other type value gets an empty list.
            If lueTypeMandat.EditValue.ToString = objTypeMandat.Recurrent Then
                Select Case objCurrentEtatMandat.Code()
                    Case objEtatMandat.EtatMandat.OOFF.Code
                        blnEtatMandatValide = False
                    Case Else
                        blnEtatMandatValide = True
                End Select
            ElseIf lueTypeMandat.EditValue.ToString = objTypeMandat.Ponctuel Then
                Select Case objCurrentEtatMandat.Code()
                    Case objEtatMandat.EtatMandat.OOFF.Code
                        blnEtatMandatValide = True
                    Case Else
                        blnEtatMandatValide = False
                End Select
            End If

            ' Only the états kept by the type filter become rows; the flag is reset to False at
            ' the top of each pass so one état's result cannot carry over.
            If blnEtatMandatValide = True Then
                objRow = DataTableEtatMandat.NewRow
                objRow("CODE_ETAT_MANDAT") = objCurrentEtatMandat.Code
                objRow("LIBELLE_ETAT_MANDAT") = objCurrentEtatMandat.Libelle
                DataTableEtatMandat.Rows.Add(objRow)
            End If

        Next objCurrentEtatMandat
        DataTableEtatMandat.EndLoadData()
        lueFixerEtatMandat.Properties.EndUpdate()

        lueFixerEtatMandat.Properties.DisplayMember = "LIBELLE_ETAT_MANDAT"
        lueFixerEtatMandat.Properties.ValueMember = "CODE_ETAT_MANDAT"
        lueFixerEtatMandat.Properties.DataSource = DataTableEtatMandat

        ' Without a code nothing is selected; a code absent from the filtered list cannot be
        ' matched.
        If IsNothing(strCodeEtatMandatASelectionner) = False Then
            lueFixerEtatMandat.EditValue = strCodeEtatMandatASelectionner
        End If
    End Sub

    ''' <summary>
    ''' Remplir ICS mandat
    ''' </summary>
    ''' <param name="intIdDest">Identifiant destinataire</param>
    ''' <param name="strICSMandat">ICS Mandat</param>
    ''' <remarks></remarks>
    Private Sub RemplirLookUpEditICSMandat(ByVal intIdDest As Integer, Optional ByVal strICSMandat As String = Nothing, Optional ByVal blnSocieteDefaut As Boolean = False)
        Dim strRequeteSQL As String = Nothing
        Dim ObjDatatable As DataTable = Nothing
        Dim objDataTableEditeur As DataTable = Nothing
        Dim strTraitementSociete As String = Nothing

        ' The selected société value is turned into text and spliced into the IN list, so a single
        ' société gives a clause such as IN (5).
        strTraitementSociete = CType(General.gintSocieteSelectionne, String)

        ' Récupérer emetteurs autorisés
        strRequeteSQL = "SELECT DOS_EMETTEUR FROM NO_EMETTEUR, DOMICILIATION_SOCIETE WHERE " _
                      & " DOMICILIATION_SOCIETE.SOC_CODE in (" & strTraitementSociete & ") AND " _
                      & " DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND " _
                      & " NO_EMETTEUR.APPL_CODE='" & If(blnIsB2b = True, "B2B", "SDD") & "' GROUP BY DOS_EMETTEUR;"
        objDataTableEditeur = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        ' Value and display both use DOS_EMETTEUR, so the ICS string itself is the editor's value.
        lueICSMandat.Properties.ValueMember = "DOS_EMETTEUR"
        lueICSMandat.Properties.DisplayMember = "DOS_EMETTEUR"
        lueICSMandat.Properties.DataSource = objDataTableEditeur

        ' Si il y a un ICS à sélectionner
        If Trim(strICSMandat) <> "" Then
            lueICSMandat.EditValue = strICSMandat
        Else
            ' S'il n'y a qu'une ligne dans la table des émetteurs, on affiche par défaut l'ICS existant
            If objDataTableEditeur.Rows.Count = 1 Then
                lueICSMandat.ItemIndex = 0
            End If
        End If

    End Sub

#End Region

End Class
