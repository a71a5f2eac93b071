' Fills the form's combo boxes from database tables. Each method clears
' blnActiverEventCboSelectChanged, loads rows through BaseDeDonnees.RecupererDonneesBase into a
' form-level DataTable, binds that table to a combo and sets the flag back to True at the end. The
' two Swift methods run no query of their own: they bind a copy of the table that their
' counterpart already loaded, through the shared objTableTemp field. The bank and fee-account
' lists get an extra "Nouveau....." entry when rows exist. The bank fill can also find a bank name
' and address from _strBic.
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports TurboDLL

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Remplir Comboboxs "
    ''' <summary>
    ''' Must run before RemplirComboDeviseSwift, which copies objTableDevises and leaves its combo
    ''' unfilled if it is still Nothing.
    ''' </summary>
    Private Sub RemplirComboDevise()
        ' The flag stays False for the whole fill, so the selection changes raised by setting
        ' DataSource and SelectedIndex happen while it is off.
        Me.blnActiverEventCboSelectChanged = False

        ' The query joins code and label with Access-style &, so ISO "USD" gives a display text
        ' that starts "USD : ". The '**' code is left out, and the list is sorted by ISO code.
        Dim strSql As String = "SELECT DISTINCT DEV_DECIMALE, DEV_ISO_DEVISE & ' : ' & DEV_INTITULE_DEVISE AS DEV_INTITULE_DEVISE2, DEV_ISO_DEVISE FROM DEVISE WHERE DEV_ISO_DEVISE <> '**' ORDER BY DEV_ISO_DEVISE;"
        objTableDevises = Nothing
        objTableDevises = BaseDeDonnees.RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.PAYSDEVISE)
        If objTableDevises IsNot Nothing Then
            ' Setting DataSource to Nothing first detaches the previous table before the newly
            ' loaded one is bound.
            Me.cboDevise.DataSource = Nothing
            Me.cboDevise.DataSource = objTableDevises
            Me.cboDevise.DisplayMember = "DEV_INTITULE_DEVISE2".ToUpper
            Me.cboDevise.ValueMember = "DEV_ISO_DEVISE".ToUpper
            Me.cboDevise.SelectedIndex = -1

            objTableTemp = Nothing
            ' cboDeviseFrais gets its own copy rather than the same table object, so the two
            ' currency lists are bound to separate tables.
            objTableTemp = objTableDevises.Copy
            Me.cboDeviseFrais.DataSource = Nothing
            Me.cboDeviseFrais.DataSource = objTableTemp
            Me.cboDeviseFrais.DisplayMember = "DEV_INTITULE_DEVISE2".ToUpper
            Me.cboDeviseFrais.ValueMember = "DEV_ISO_DEVISE".ToUpper
            Me.cboDeviseFrais.SelectedIndex = -1
        End If

        ' This runs even when the query returned Nothing. With _strDevise = "USD", the row whose
        ' DEV_ISO_DEVISE is "USD" is selected. With "EUR", the combo stays unselected after the
        ' SelectedIndex = -1 reset.
        If Me._strDevise <> "EUR" Then
            Me.cboDevise.SelectedValue = _strDevise
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Private Sub RemplirComboDeviseSwift()
        Me.blnActiverEventCboSelectChanged = False

        objTableTemp = Nothing
        ' objTableTemp is shared with the other copy-based fills, so it is reset here and stays
        ' Nothing when RemplirComboDevise has not loaded currencies yet.
        If objTableDevises IsNot Nothing Then objTableTemp = objTableDevises.Copy
        If objTableTemp IsNot Nothing Then
            Me.cboDeviseDebiter.DataSource = Nothing
            Me.cboDeviseDebiter.DataSource = objTableTemp
            Me.cboDeviseDebiter.DisplayMember = "DEV_INTITULE_DEVISE2".ToUpper
            Me.cboDeviseDebiter.ValueMember = "DEV_ISO_DEVISE".ToUpper
            Me.cboDeviseDebiter.SelectedIndex = -1
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Private Sub RemplirComboTypeRemise()
        Me.blnActiverEventCboSelectChanged = False

        ' These remittance types are read from the BPEURO base and later copied by
        ' RemplirComboTypeRemiseSwift.
        Dim strSql As String = "SELECT STR_CODE, STR_LIBELLE FROM STRUCT_REMISE ;"
        objTableTypesRemises = Nothing
        objTableTypesRemises = BaseDeDonnees.RecupererDonneesBase(strSql, BaseDeDonnees.ListeBDD.BPEURO)
        If objTableTypesRemises IsNot Nothing Then
            Me.cboTypeRemise.DataSource = Nothing
            Me.cboTypeRemise.DataSource = objTableTypesRemises
            Me.cboTypeRemise.DisplayMember = "STR_LIBELLE"
            Me.cboTypeRemise.ValueMember = "STR_CODE"
            Me.cboTypeRemise.SelectedIndex = -1
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Private Sub RemplirComboTypeRemiseSwift()
        Me.blnActiverEventCboSelectChanged = False

        objTableTemp = Nothing
        ' This relies on objTableTypesRemises having been loaded by RemplirComboTypeRemise
        ' beforehand.
        objTableTemp = objTableTypesRemises.Copy
        If objTableTemp IsNot Nothing Then
            Me.cboTypeRemiseSwift.DataSource = Nothing
            Me.cboTypeRemiseSwift.DataSource = objTableTemp
            Me.cboTypeRemiseSwift.DisplayMember = "STR_LIBELLE"
            Me.cboTypeRemiseSwift.ValueMember = "STR_CODE"
            Me.cboTypeRemiseSwift.SelectedIndex = -1
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Public Sub RemplirComboComptesFrais()
        Me.blnActiverEventCboSelectChanged = False

        Dim objDataRow As DataRow
        ' The accounts are filtered on the country code selected in cboCodePaysBanque, with single
        ' quotes doubled for the SQL literal. Empty titles are excluded, and DISTINCT removes
        ' repeated account rows.
        Dim strSql As String = "SELECT DISTINCT DOS_FRAIS_INTITULE, DOS_FRAIS_IBAN, DOS_FRAIS_DEVISE, DOS_FRAIS_TYPE FROM DOMICILIATION_SOCIETE  WHERE DOS_FRAIS_INTITULE <> '' AND DOS_FRAIS_CODE_PAYS = '" & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True).Replace("'", "''") & "' ORDER BY DOS_FRAIS_INTITULE , DOS_FRAIS_IBAN ;"
        objTableComptesFrais = Nothing
        objTableComptesFrais = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD)
        If objTableComptesFrais IsNot Nothing Then
            ' "Nouveau....." is appended only when the query found rows, so an empty result gives
            ' an empty list with no such entry. Only the title column is set on the new row, so
            ' its other columns are DBNull.
            If objTableComptesFrais.Rows.Count <> 0 Then
                objDataRow = objTableComptesFrais.NewRow()
                objDataRow("DOS_FRAIS_INTITULE") = "Nouveau....."
                objTableComptesFrais.Rows.Add(objDataRow)
            End If
            Me.cbosCompteFrais.DataSource = Nothing
            Me.cbosCompteFrais.DataSource = objTableComptesFrais
            Me.cbosCompteFrais.DisplayMember = "DOS_FRAIS_INTITULE"
            ' Display and value are both the title, so picking the extra entry yields the value
            ' "Nouveau.....".
            Me.cbosCompteFrais.ValueMember = "DOS_FRAIS_INTITULE"
            Me.cbosCompteFrais.SelectedIndex = -1
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Public Sub RemplirComboBanque()
        Me.blnActiverEventCboSelectChanged = False

        Dim objDataRow As DataRow
        ' The BQE_NOM and BQE_BIC aliases repeat DOS_BANQUE and DOS_BIC under the column names
        ' used by the BANQUE table.
        Dim strSql As String = "SELECT DISTINCT DOS_BANQUE, DOS_BANQUE AS BQE_NOM, DOS_BIC, DOS_BIC AS BQE_BIC, DOS_AD1, DOS_AD2, DOS_AD3, DOS_CODEPAYS, DOS_NUMFAX FROM DOMICILIATION_SOCIETE  WHERE DOS_BANQUE <> '' ORDER BY DOS_BANQUE;"
        objTableBanque = Nothing
        objTableBanque = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD)
        If objTableBanque IsNot Nothing Then
            If objTableBanque.Rows.Count <> 0 Then
                objDataRow = objTableBanque.NewRow()
                objDataRow("DOS_BANQUE") = "Nouveau....."
                objTableBanque.Rows.Add(objDataRow)
            End If
            Me.cbosBanque.DataSource = Nothing
            Me.cbosBanque.DataSource = objTableBanque
            Me.cbosBanque.DisplayMember = "DOS_BANQUE"
            Me.cbosBanque.ValueMember = "DOS_BANQUE"
        End If

        ' The BIC lookups try three places in order and stop at the first non-empty name:
        ' IbanBicCode, then UniqueBicCode in SWIFT_BICPlusIBAN, then BQE_BIC in BPBQUEINT. The key
        ' is compared in its TurboDLL.General.Crypter form, and results pass through DeCrypter.
        If _strBic <> String.Empty Then
            Try
                Dim strInstitutionName As String = ""

                'SI REFERENCE BIC OU IBAN
                strInstitutionName = CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "IbanBicCode = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'"))
                ' In VB, a Nothing string equals "", so a lookup that returns no value also moves
                ' on to the next source.
                If strInstitutionName = "" Then
                    'SI REFERENCE BIC OU UNIQUE BIC
                    strInstitutionName = CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, "BANQUE", "InstitutionName", "UniqueBicCode = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'"))
                End If
                If strInstitutionName = "" Then
                    'SI REFERENCE BIC UNIQUE ET MAITRE
                    strInstitutionName = CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPBQUEINT, "BANQUE", "BQE_NOM", "BQE_BIC = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'"))
                End If

                If strInstitutionName IsNot Nothing AndAlso strInstitutionName.Length > 0 Then

                    ' The found name is added as a row and typed into the combo's text, even when
                    ' it already appears in the list.
                    objDataRow = objTableBanque.NewRow()
                    objDataRow("DOS_BANQUE") = TurboDLL.General.DeCrypter(strInstitutionName)
                    objTableBanque.Rows.Add(objDataRow)
                    Me.cbosBanque.Text = TurboDLL.General.DeCrypter(strInstitutionName)

                    'SI REFERENCE BIC UNIQUE ET MAITRE
                    Me.txtAdresse1.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPBQUEINT, "BANQUE", "BQE_AD1", "BQE_BIC = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'")))

                    Me.txtAdresse2.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPBQUEINT, "BANQUE", "BQE_AD2", "BQE_BIC = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'")))

                    Me.txtAdresse3.Text = TurboDLL.General.DeCrypter(CStr(BaseDeDonnees.RecupererDonneeChamp(BaseDeDonnees.ListeBDD.BPBQUEINT, "BANQUE", "BQE_AD3", "BQE_BIC = '" & TurboDLL.General.Crypter(_strBic).Replace("'", "''") & "'")))
                End If
            Catch ex As Exception

            End Try
        End If

        Me.blnActiverEventCboSelectChanged = True
    End Sub
    Public Sub RemplirComboBanqueDebiter()
        Me.blnActiverEventCboSelectChanged = False

        Dim objDataRow As DataRow
        ' The aliases give this table the same BQE_NOM, BQE_BIC and DOS_CODEPAYS columns as the
        ' bank table, and DOS_CODE is the combo's value. The added "Nouveau....." row has DOS_CODE
        ' set to DBNull.
        Dim strSql As String = "SELECT DOS_CODE, DOS_BANQUE_RFT, DOS_BANQUE_RFT AS BQE_NOM, DOS_BIC_RFT, DOS_BIC_RFT AS BQE_BIC,  DOS_CODEPAYS_RFT, DOS_CODEPAYS_RFT as DOS_CODEPAYS, DOS_DEVISE_RFT, DOS_IBAN_RFT, DOS_TYPE_RFT FROM COMPTE_RFT WHERE DOS_BANQUE_RFT <> '' ORDER BY DOS_BANQUE_RFT;"
        objTableBanqueDebiter = Nothing
        objTableBanqueDebiter = BaseDeDonnees.RecupererDonneesBase(strSql, AccesModules.ListeModule.ModuleSociete.BDD)
        If objTableBanqueDebiter IsNot Nothing Then
            If objTableBanqueDebiter.Rows.Count <> 0 Then
                objDataRow = objTableBanqueDebiter.NewRow()
                objDataRow("DOS_BANQUE_RFT") = "Nouveau....."
                objTableBanqueDebiter.Rows.Add(objDataRow)
            End If
            Me.cbosBanqueDebiter.DataSource = Nothing
            Me.cbosBanqueDebiter.DataSource = objTableBanqueDebiter
            Me.cbosBanqueDebiter.DisplayMember = "DOS_BANQUE_RFT"
            Me.cbosBanqueDebiter.ValueMember = "DOS_CODE"
            Me.cbosBanqueDebiter.SelectedIndex = -1
        End If
        Me.blnActiverEventCboSelectChanged = True
    End Sub


#End Region

End Class
