' Adds a bank account for a company by building one INSERT into DOMICILIATION_SOCIETE from the
' form's controls and running it. Text values are embedded as quoted literals with each single
' quote doubled. The VALUES list is appended in the same order as the column list, so the
' DOS_QXBAN column and its value must both depend on the same SEPAmailRUBIS flag. Account numbers
' come from RecupererIbanBban, RecupererIbanBbanFrais and RecupererQXBAN, or from the BBAN text
' boxes, depending on country, currency and the IBAN/BBAN radio buttons. After the insert
' succeeds, the new row's id goes into intIdCompte and MAJCompteRFT is called.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors
Imports ControlUtil

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    ''Créé pour le SEPA
    Private Function AjouterCompte() As Boolean

        Dim strSql As String
        Dim strTest As String
        Dim intNbDec As Integer

        Dim strIBAN As String = RecupererIbanBban()
        Dim strIBANFrais As String = RecupererIbanBbanFrais()
        Dim strTestFrais As String
        Dim intNbDecFrais As Integer
        Dim strQXBAN As String

        ' Decimals come from the objTableDevises row at the combo's selected index, so the combo
        ' items must be in the same order as the table rows and a currency must be selected; an
        ' index of -1 addresses no row.
        intNbDec = CInt(objTableDevises.Rows(Me.cboDevise.SelectedIndex).Item("DEV_DECIMALE"))
        ' Fee decimals stay at 2 unless a fee currency is selected.
        intNbDecFrais = 2

        If Me.cboDeviseFrais.SelectedIndex <> -1 Then intNbDecFrais = CInt(objTableDevises.Rows(Me.cboDeviseFrais.SelectedIndex).Item("DEV_DECIMALE"))
        strQXBAN = RecupererQXBAN()

        'Création ensuite de la requête
        strSql = "INSERT INTO DOMICILIATION_SOCIETE ( SOC_CODE, DOS_BANQUE, DOS_BIC, DOS_AD1, DOS_AD2, DOS_AD3, DOS_NUMFAX, " & _
            "DOS_CODEPAYS, DOS_INTITULE, DOS_AGENCE, DOS_SIEGE, DOS_DEVISE, DOS_NBDECIMALE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, "

        ' DOS_QXBAN is listed only under this flag. Its value is appended below under the same
        ' flag, in both the FR/EUR BBAN branch and the other one.
        If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS Then
            strSql &= "DOS_QXBAN, "
        End If

        ' The company code is taken from LookUpEditSociete when it is visible, and from the
        ' globally selected company otherwise. DOS_INTITULE and DOS_AGENCE both get the title
        ' text, and DOS_SIEGE gets an empty string.
        strSql &= "DOS_TYPE, DOS_GEN_SOLDE, DOS_SOLDE_INI, " & _
                  "DOS_ACC, DOS_NOMFIC, DOS_MAIL, DOS_SUPPRIMER, " & _
                  "DOS_STRUCT_REMISE, DOS_MONTANT_DECOUVERT, " & _
                  "DOS_FRAIS_INTITULE, DOS_FRAIS_DEVISE, DOS_FRAIS_CODE_PAYS, DOS_FRAIS_NBDECIMALE, DOS_FRAIS_IBAN, DOS_FRAIS_TYPE ) " & _
                  "VALUES ( " & _
                  If(LookUpEditSociete.Visible, TurboDLL.General.TransformeCInt(LookUpEditSociete.EditValue, 0D), General.gintSocieteSelectionne) & ",'" & Replace(Me.cbosBanque.Text, "'", "''") & "', '" & _
                  Replace(Me.txtBIC.Text, "'", "''") & "', '" & Replace(Me.txtAdresse1.Text, "'", "''") & "', '" & _
                  Replace(Me.txtAdresse2.Text, "'", "''") & "', '" & Replace(Me.txtAdresse3.Text, "'", "''") & "', '" & _
                  Replace(Me.txtnumFax.Text, "'", "''") & "', " & _
                  "'" & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', '" & Replace(Me.txtIntitule.Text, "'", "''") & "', '" & _
                  Replace(Me.txtIntitule.Text, "'", "''") & "', '', '" & TurboDLL.General.TransformeCStr(Me.cboDevise.SelectedValue, False, True) & "', " & intNbDec.ToString & ", "

        ' Only French and Monaco banks fill DOS_CB, DOS_CG, DOS_COMPTE and DOS_CLERIB; other
        ' countries get four empty strings.
        If (TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" Or TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "MC") Then
            ' When the known-BBAN panel is hidden, the four parts are cut from strIBAN at offsets
            ' 4, 9, 14 and 25 with lengths 5, 5, 11 and 2. This skips the first four characters
            ' and needs at least 27 characters, or Substring throws.
            If pnlBbanConnu.Visible Then
                strSql = strSql & "'" & Replace(txtBban1.Text, "'", "''") & "', " & _
                                "'" & Replace(txtBban2.Text, "'", "''") & "', " & _
                                "'" & Replace(txtBban3.Text, "'", "''") & "', " & _
                                "'" & Replace(txtBban4.Text, "'", "''") & "', "
            Else
                ' Cas où Sage nous file un IBAN
                strSql = strSql & "'" & Replace(strIBAN.Substring(4, 5), "'", "''") & "', " & _
                                "'" & Replace(strIBAN.Substring(9, 5), "'", "''") & "', " & _
                                "'" & Replace(strIBAN.Substring(14, 11), "'", "''") & "', " & _
                                "'" & Replace(strIBAN.Substring(25, 2), "'", "''") & "', "
            End If
        Else
            strSql = strSql & "'', '', '', '', "
        End If

        Dim rech As Integer

        ' si FR et EUR
        If TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" AndAlso TurboDLL.General.TransformeCStr(Me.cboDevise.SelectedValue, False, True) = "EUR" Then
            ' rech is an Integer, so the test below is a bitwise And with the Boolean Checked,
            ' whose True is -1. For example, 1 And -1 gives 1 (true), while 0 And -1 and 1 And 0
            ' give 0 (false).
            rech = 1
        Else
            rech = 0
        End If

        ' GESTION FR EUR uniquement
        If rech And radBBAN.Checked Then
            ' deduire le RIB de l'IBAN
            strTest = TurboDLL.General.GeneralControlerIban("FR00" & strIBAN)
            ' The stored IBAN is "FR", then the result of GeneralControlerIban on "FR00" plus
            ' strIBAN, then strIBAN itself. DOS_TYPE is then '1'.
            strSql &= "'" & Replace("FR" & strTest & strIBAN, "'", "''") & "', "
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS Then
                strSql &= "'" & Replace(strQXBAN, "'", "''") & "', "
            End If
            strSql &= "'1', "
        Else
            ' strIBAN is stored unchanged when IBAN is chosen, or when BBAN is chosen but the
            ' unknown-BBAN panel is enabled.
            If radIBAN.Checked _
                Or ((radBBAN.Checked) And (pnlBbanInconnu.Enabled)) Then

                strSql &= "'" & Replace(strIBAN, "'", "''") & "', "
            Else

                ' partie BBAN
                Dim Ctrl As Control
                Dim Ctrl2 As TextboxUtil
                Dim i As Integer = 0
                Dim strBban As String = ""
                ' The outer loop keeps the parts in order 1 to 4 whatever the order of the panel's
                ' Controls collection. Disabled boxes are skipped, and each enabled part is
                ' right-padded with spaces to its MaxLength so later parts keep fixed positions;
                ' for example, "123" in a box of MaxLength 5 becomes "123  ".
                For i = 1 To 4
                    For Each Ctrl In pnlBbanConnu.Controls
                        If Ctrl.Name = "txtBban" & CStr(i) Then
                            If Ctrl.Enabled = True Then

                                Ctrl2 = CType(Ctrl, TextboxUtil)
                                If Ctrl2.Text.Length < Ctrl2.Properties.MaxLength Then
                                    strBban &= Ctrl2.Text & Space(Ctrl2.Properties.MaxLength - Ctrl2.Text.Length)
                                Else
                                    strBban &= Ctrl2.Text
                                End If

                            End If
                        End If
                    Next
                Next
                ' Only the padding after the last part is removed; padding between parts stays.
                strBban = strBban.TrimEnd()
                strSql &= "'" & Replace(strBban, "'", "''") & "', "
            End If

            ' gestion de QXBAN: pas de test l'EUR car on le stocke pour les virements internationaux en devise
            If TurboDLL.AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS Then
                strSql &= "'" & Replace(strQXBAN, "'", "''") & "', "
            End If

            ' reste commun FR
            If radIBAN.Checked Then
                ' DOS_TYPE is '1' for IBAN and '2' otherwise.
                strSql &= "'1', "
            Else
                strSql &= "'2', "
            End If


        End If

        ' DOS_GEN_SOLDE, DOS_ACC and DOS_SUPPRIMER get the unquoted text of CStr(False),
        ' DOS_SOLDE_INI gets '0' and DOS_MAIL gets an empty string.
        strSql = strSql & _
               "" & CStr(False) & ", " & _
               "'0', " & CStr(False) & ", " & _
               "'" & Replace(Me.txtNomFichier.Text, "'", "''") & "', " & _
               "'', " & CStr(False) & ", "

        ' DOS_STRUCT_REMISE is one quoted code built over the next steps. It is '1' plus the
        ' remittance type (or '11'), then the old-norm digit, a fixed '0', and the SWIFT type or
        ' '1'. With neither international transfer nor SWIFT checked, it reads '11001'.
        If Me.chkVirInt.Checked = True Then
            strSql = strSql & "'" & "1" & TurboDLL.General.TransformeCStr(Me.cboTypeRemise.SelectedValue, False, True)
        Else
            strSql = strSql & "'" & "11"
        End If

        ' Dans le cas de l'ancienne norme ou de la norme 2008 et avec paiement swift, les cases
        ' vont avoir ces valeurs:
        ' cas ancienne: 2,1,1,1
        ' cas RUB: 2,1,0,0
        ' donc si paiement en swift, on ajoute un 1 à la fin:
        ' cas ancienne: 2,1,1,1,1
        ' cas RUB: 2,1,0,0,1

        If (Me.chkVirInt.Checked = True OrElse Me.chkSwift.Checked = True) AndAlso blnVerrueAncNorme = True Then
            strSql = strSql & "1"   'On complète avec un 1 de "trop", car alors on est dans le cas de l'ancienne norme
        Else
            strSql = strSql & "0"     ' C'est l'éventuelle dernière case
        End If

        strSql = strSql & "0"     ' Considérer la sécurité maximale comme étant: Avis d'affectation
        If Me.chkSwift.Checked = True Then
            strSql = strSql & TurboDLL.General.TransformeCStr(Me.cboTypeRemiseSwift.SelectedValue, False, True) & "', "
        Else
            strSql = strSql & "1', "     ' = ne pas autoriser SWIFT+
        End If

        ' The overdraft amount from getMontant is written unquoted, and 0 is written when
        ' chkReleve is unchecked.
        If Me.chkReleve.Checked Then
            strSql = strSql & Me.txtMontantDecouvert.getMontant() & ", "
        Else
            strSql = strSql & "0, "
        End If


        ' Enregistrement du compte frais
        If Me.cbosCompteFrais.Text <> "" Then
            ' The fee account takes the main bank's country code.
            strSql = strSql & "'" & Replace(Me.cbosCompteFrais.Text, "'", "''") & "', " & _
                    "'" & TurboDLL.General.TransformeCStr(Me.cboDeviseFrais.SelectedValue, False, True) & "', " & _
                    "'" & TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                    intNbDecFrais & ", "

            ' This test combines the main account's country and currency with the fee BBAN choice,
            ' and rebuilds the fee IBAN the same way as the main one.
            If TurboDLL.General.TransformeCStr(Me.cboCodePaysBanque.SelectedValue, False, True) = "FR" And _
            TurboDLL.General.TransformeCStr(Me.cboDevise.SelectedValue, False, True) = "EUR" And radBBANFrais.Checked Then
                ' deduire le RIB de l'IBAN
                strTestFrais = TurboDLL.General.GeneralControlerIban("FR00" & strIBANFrais)
                strSql = strSql & "'" & Replace("FR" & strTestFrais & strIBANFrais, "'", "''") & "', "
                ' No comma follows the type, because DOS_FRAIS_TYPE closes the column list.
                strSql = strSql & "'1' "
            Else
                If radIBANFrais.Checked Or ((radBBANFrais.Checked) And (pnlBbanInconnuFrais.Enabled)) Then
                    strSql = strSql & "'" & Replace(strIBANFrais, "'", "''") & "', "
                Else
                    ' partie BBAN frais
                    Dim Ctrl As Control
                    Dim Ctrl2 As TextboxUtil
                    Dim i As Integer = 0
                    Dim strBbanFrais As String = ""
                    For i = 1 To 4
                        ' The fee BBAN is assembled the same way as the main one, from
                        ' txtBbanFrais1 to 4 in pnlBbanConnuFrais.
                        For Each Ctrl In pnlBbanConnuFrais.Controls
                            If Ctrl.Name = "txtBbanFrais" & CStr(i) Then
                                If Ctrl.Enabled = True Then
                                    Ctrl2 = CType(Ctrl, TextboxUtil)
                                    If Ctrl2.Text.Length < Ctrl2.Properties.MaxLength Then
                                        strBbanFrais &= Ctrl2.Text & Space(Ctrl2.Properties.MaxLength - Ctrl2.Text.Length)
                                    Else
                                        strBbanFrais &= Ctrl2.Text
                                    End If
                                End If
                            End If
                        Next
                    Next
                    strBbanFrais = strBbanFrais.TrimEnd()
                    strSql = strSql & "'" & Replace(strBbanFrais, "'", "''") & "', "
                End If

                ' reste commun Écriture FRAIS 
                If radIBANFrais.Checked Then
                    strSql = strSql & "'1' "
                Else
                    strSql = strSql & "'2' "
                End If
            End If

        Else
            ' With no fee account name, the six fee columns get NULL except the decimals, which
            ' get 2.
            strSql = strSql & "NULL, NULL, NULL, 2, NULL, NULL"
        End If
        strSql = strSql & ");"

        ' A result of 0 counts as failure: the method returns False without reading an id or
        ' calling MAJCompteRFT.
        If TurboDLL.BaseDeDonnees.ExecuterRequete(strSql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' The last inserted id is read straight after the insert and before MAJCompteRFT, with no
        ' other statement from this method in between.
        intIdCompte = TurboDLL.BaseDeDonnees.RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD(), -1, Nothing, Nothing)

        MAJCompteRFT()


        Return True
    End Function

End Class
