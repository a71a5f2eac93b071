' Holds the event handlers of the signature rule form, and each handler writes its control's
' choice into shared form fields (_strSociete, _strCompte, _intSocCode, _intDosCode,
' _strOperation, _dblMontant, _strModeSign). The company lookup drives the account and operation
' lookups: "TOUTES" locks the account to a "TOUS" entry with code 0, and any other company refills
' and re-enables the account list. The signature-mode radio buttons switch the tab page, filling
' an empty basket or college list from the super-signatory table first. The P2P grid handlers move
' focus from profile 1 to profile 2 and write the no-limit value into PLAFOND_2.
Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables"

#End Region

#Region "Evènements"
    Private Sub lueSociete_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueSociete.EditValueChanged
        ' Choosing "TOUTES" zeroes both codes and appends a row with DOS_CODE "0" and label "TOUS"
        ' to DataTableCompte, so that the account lookup can show it.
        If lueSociete.GetColumnValue("SOC_NOM").ToString = "TOUTES" Then

            _strSociete = lueSociete.GetColumnValue("SOC_NOM").ToString
            _strCompte = "TOUS"
            _intSocCode = 0
            _intDosCode = 0

            Dim objRowCompte As DataRow = Nothing
            objRowCompte = DataTableCompte.NewRow
            objRowCompte.Item("DOS_CODE") = "0"
            objRowCompte.Item("DOS_INTITULE") = "TOUS"
            DataTableCompte.Rows.Add(objRowCompte)

            ' 0 matches the DOS_CODE "0" row appended just above, so the disabled account lookup
            ' shows "TOUS".
            lueCompte.EditValue = 0
            lueOperation.EditValue = FormAccueilParamParapheur.RetourneLibelleOperation("0")

            lueCompte.Enabled = False
            lueOperation.Enabled = True
        Else
            _strSociete = lueSociete.GetColumnValue("SOC_NOM").ToString
            ' The company code is stored before the account list is refilled.
            _intSocCode = lueSociete.GetColumnValue("SOC_CODE")

            remplirComboCompte()

            ' Reselects the account kept from before the refill. This is skipped when no account
            ' name was ever stored or when _intDosCode is -1.
            If _strCompte IsNot Nothing AndAlso _intDosCode <> -1 Then
                lueCompte.Properties.BeginUpdate()
                lueCompte.EditValue = _intDosCode
                lueCompte.Properties.EndUpdate()
            End If

            lueOperation.EditValue = FormAccueilParamParapheur.RetourneLibelleOperation("0")

            lueCompte.Enabled = True
            lueOperation.Enabled = True
        End If
    End Sub

    Private Sub lueCompte_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCompte.EditValueChanged
        If Not lueCompte.GetColumnValue("DOS_INTITULE") Is Nothing Then
            ' While the flag is False, one change is let through without overwriting _strCompte
            ' and _intDosCode. The flag is then set back to True, so every later selection is
            ' recorded.
            If _blnMiseAjourComboCompteAutorisee = True Then
                _strCompte = lueCompte.GetColumnValue("DOS_INTITULE").ToString
                _intDosCode = lueCompte.GetColumnValue("DOS_CODE")
            Else
                _blnMiseAjourComboCompteAutorisee = True
            End If
        End If
    End Sub

    Private Sub lueOperation_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueOperation.EditValueChanged
        ' If the selected row has no EXTENSION value, the previous _strOperation is kept.
        If Not lueOperation.GetColumnValue("EXTENSION") Is Nothing Then
            _strOperation = lueOperation.GetColumnValue("EXTENSION").ToString
        End If

        ' "*" is stored as "0", the same code used to fetch the default operation label.
        If _strOperation = "*" Then
            _strOperation = "0"
        End If
    End Sub

    Private Sub txtMontant_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMontant.EditValueChanged
        ' An empty box leaves _dblMontant at its last value instead of overwriting it.
        If txtMontant.Text <> "" Then
            _dblMontant = txtMontant.EditValue
        End If
    End Sub

    Private Sub ckeMontantDoubleSignature_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckeMontantDoubleSignature.CheckedChanged
        Select Case ckeMontantDoubleSignature.CheckState

            Case CheckState.Checked
                txtMontant.Enabled = True

            ' Unchecked and indeterminate both disable the amount. Setting it to 0 raises
            ' txtMontant_EditValueChanged, which copies 0 into _dblMontant once the text is
            ' non-empty.
            Case Else
                txtMontant.Enabled = False
                txtMontant.EditValue = 0
        End Select
    End Sub

    ''' <summary>
    ''' Clears the available basket, copies each PROFIL_SE from the super-signatory table into it,
    ''' then refreshes the add and remove buttons.
    ''' </summary>
    Private Sub RemplirPanierDispoAvecPanierSuperSignataires()
        Dim objRow As DataRow

        DataTableProfilsPotentielsPanier.Clear()

        For Each objRow In DataTableProfilsPotentielsPanierSuperSignataire.Rows
            AjouterRowDataTable("PROFIL_SE", CStr(TurboDLL.General.TransformeCStr(objRow.Item("PROFIL_SE"), False, True)), DataTableProfilsPotentielsPanier, Nothing, Nothing)
        Next

        Panier_MiseAJourBoutonsAjoutSuppr()
    End Sub

    ''' <summary>
    ''' Same as the basket version, but fills the college's available list.
    ''' </summary>
    Private Sub RemplirCollegeDispoAvecPanierSuperSignataires()
        Dim objRow As DataRow

        DataTableProfilsPotentielsCollege.Clear()

        For Each objRow In DataTableProfilsPotentielsPanierSuperSignataire.Rows
            AjouterRowDataTable("PROFIL_SE", CStr(TurboDLL.General.TransformeCStr(objRow.Item("PROFIL_SE"), False, True)), DataTableProfilsPotentielsCollege, Nothing, Nothing)
        Next

        College_MiseAJourBoutonsAjoutSuppr()
    End Sub

    ''' <summary>
    ''' Switching radios raises CheckedChanged on both the old and the new button, so this runs
    ''' twice and acts on whichever is checked at the time. The tab indexes are 0 for PANIER, 1 for
    ''' COLLEGE and 2 for P2P.
    ''' </summary>
    Private Sub ModifRadioButton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        rbtModePanier.CheckedChanged, _
        rbtModeCollege.CheckedChanged, _
        rbtModeP2P.CheckedChanged

        If rbtModePanier.Checked Then
            'si le panier dispo est vide, alors on le remplit avec les grandes signatures
            If DataTableProfilsPotentielsPanier.Rows.Count = 0 Then
                RemplirPanierDispoAvecPanierSuperSignataires()
            End If

            _strModeSign = "PANIER"
            XTCModeSignature.SelectedTabPageIndex = 0
            Panier_MiseAJourBoutonsAjoutSuppr()

        ElseIf rbtModeCollege.Checked Then
            'si le panier dispo est vide, alors on le remplit avec les grandes signatures
            If DataTableProfilsPotentielsCollege.Rows.Count = 0 Then
                RemplirCollegeDispoAvecPanierSuperSignataires()
            End If

            _strModeSign = "COLLEGE"
            XTCModeSignature.SelectedTabPageIndex = 1
            College_MiseAJourBoutonsAjoutSuppr()

        ElseIf rbtModeP2P.Checked Then
            _strModeSign = "P2P"
            XTCModeSignature.SelectedTabPageIndex = 2

        End If
    End Sub

    ''' <summary>
    ''' After profile 1 is chosen, focus jumps to the profile 2 column, and the QueryPopUp handler
    ''' is called directly with non-cancelled arguments.
    ''' </summary>
    Private Sub RIIProfil1_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RIIProfil1.Closed
        'Aller immédiatement sur la colonne du profil 2
        GridViewP2P.FocusedColumn = colProfil2

        'Tester s'il est possible de modifier l'attribut Sans limite du profil 2
        Dim args As New System.ComponentModel.CancelEventArgs(False)
        RIIProfil2_QueryPopUp(RIIProfil2, args)

    End Sub

    Private Sub RIIProfil2_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles RIIProfil2.Popup

    End Sub

    Private Sub RIIProfil2_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RIIProfil2.QueryPopUp

    End Sub

    Private Sub RIIProfil2_Closed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles RIIProfil2.Closed
        ' Closing the profile 2 dropdown writes _strPasDeLimite into PLAFOND_2 of the focused row.
        Me.GridViewP2P.SetFocusedRowCellValue("PLAFOND_2", _strPasDeLimite)
    End Sub

    ''' <summary>
    ''' A click on the form moves focus into the P2P grid on the profile 2 column and opens its
    ''' editor before running the same QueryPopUp check.
    ''' </summary>
    Private Sub FormRegleParapheur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.GridViewP2P.Focus()
        Me.GridViewP2P.FocusedColumn = colProfil2
        Me.GridViewP2P.ShowEditor()

        'Tester s'il est possible de modifier l'attribut Sans limite du profil 2
        Dim args As New System.ComponentModel.CancelEventArgs(False)
        RIIProfil2_QueryPopUp(RIIProfil2, args)

    End Sub

#End Region
End Class
