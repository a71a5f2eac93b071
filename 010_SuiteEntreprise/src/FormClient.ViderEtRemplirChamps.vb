' Moves customer and bank-account data between the client form's fields and its working state: it
' loads a customer's rows into the fields, clears them, snapshots them into the donnees array and
' checks them before a save. RemplirChampsClient loads objTableClient and fills the customer
' fields. It then calls RemplirChampsCoface for the risk panel and RemplirChampsCompte for an
' account, and finally computes the outstanding total and history access. TestValidationChamps
' compares the current address with the donnees snapshot, so SauvegarderDonnees must have captured
' that snapshot after a load for address changes to be detected. Shared fields such as
' intIdClient, intIdCompte, strRisque and blnActiverEventCboSelectChanged carry state between
' these procedures.
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Encryption
Imports TurboDLL.AccesModules
Imports Microsoft.Win32
Imports GestionFichierXML = TurboDLL.GestionFichierXML


Partial Public Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procédures"

    '----------------------------------------------------------------------------------------------------------------
    'Sauvegarde toutes les données du client et du compte bancaire
    '----------------------------------------------------------------------------------------------------------------
    Private Sub SauvegarderDonnees(Optional ByVal blnCompte As Boolean = False)
        Dim strNumeroRIB As String
        Dim strInverse() As String

        ' The RIB is the plain concatenation of the four input boxes with no separator, so empty
        ' boxes simply make it shorter.
        strNumeroRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

        ' With blnCompte, only slots 10 and 11 of the existing donnees array are overwritten, so
        ' donnees must already hold twelve entries. Otherwise a fresh twelve-slot array replaces
        ' it, in the order code, name, two address lines, postal code, town, phone, SIREN,
        ' txtRefTire, mail, account, RIB.
        If blnCompte = True Then
            donnees(10) = cbosCompte.Text
            donnees(11) = strNumeroRIB
        Else
            ReDim strInverse(11)
            strInverse(0) = Me.cbosCodeClient.Text
            strInverse(1) = Me.txtRaisonSociale.Text
            strInverse(2) = Me.txtAdresse1.Text
            strInverse(3) = Me.txtAdresse2.Text
            strInverse(4) = Me.txtnumCodePostal.Text
            strInverse(5) = Me.txtVille.Text
            strInverse(6) = Me.txtnumTelephone.Text
            strInverse(7) = Me.txtnumSiren.Text
            strInverse(8) = Me.txtRefTire.Text
            strInverse(9) = Me.txtMail.Text
            strInverse(10) = cbosCompte.Text
            strInverse(11) = strNumeroRIB
            donnees = strInverse
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------
    'Controle la validiter des champs avant sauvegarde du client et du compte bancaire
    '------------------------------------------------------------------------------------------------------------------
    Private Function TestValidationChamps() As Integer
        Dim strRIBTexte As Integer
        Dim strNumeroRIB As String

        ' Returns a message number for the first failed check after focusing the offending
        ' control, or 0 when the data is accepted. Reaching End Function without a Return also
        ' yields 0, the Integer default.
        If Me.cbosCodeClient.Text = "" Then
            Me.cbosCodeClient.Focus()
            Return 5300
        ElseIf Me.txtRaisonSociale.Text = "" Then
            txtRaisonSociale.Focus()
            Return 5303
        Else
            ' Address fields are mandatory only when the global option is on and the address has
            ' changed; a new client (intIdClient = -1) always counts as changed.
            If General.gblnSaisieAdresseObligatoire = True Then
                Dim blnModificationAdresse As Boolean
                blnModificationAdresse = False
                If Not intIdClient = -1 Then
                    Dim i As Integer
                    Dim strInverse() As String
                    ReDim strInverse(5)
                    strInverse(0) = Me.cbosCodeClient.Text
                    strInverse(1) = Me.txtRaisonSociale.Text
                    strInverse(2) = Me.txtAdresse1.Text
                    strInverse(3) = Me.txtAdresse2.Text
                    strInverse(4) = Me.txtnumCodePostal.Text
                    strInverse(5) = Me.txtVille.Text
                    ' Only indexes 2 to 5 (address lines, postal code, town) are compared with the
                    ' donnees snapshot; slots 0 and 1 are filled but not checked. Example: if
                    ' donnees(4) holds an old postal code that differs from the field, the loop
                    ' stops at i = 4 and the three address checks apply.
                    For i = 2 To 5
                        If Not donnees(i) = strInverse(i) Then
                            blnModificationAdresse = True
                            Exit For
                        End If
                    Next i
                Else
                    blnModificationAdresse = True
                End If
                If blnModificationAdresse = True Then
                    If Me.txtAdresse1.Text = "" Then
                        Me.txtAdresse1.Focus()
                        Return 5307
                    ElseIf Me.txtnumCodePostal.Text = "" Then
                        Me.txtnumCodePostal.Focus()
                        Return 5308
                    ElseIf Me.txtVille.Text = "" Then
                        ' When cboVilles is visible, focus goes to the dropdown rather than the
                        ' town text box.
                        If Me.cboVilles.Visible = True Then
                            Me.cboVilles.Focus()
                        Else
                            Me.txtVille.Focus()
                        End If
                        Return 5309
                    End If
                End If
            End If

            ' The e-mail is always checked by GeneralControlerEMail; whether an empty address
            ' passes depends on that routine.
            If GeneralControlerEMail(Me.txtMail.Text) = False Then
                Me.txtMail.Focus()
                Return 5612
            Else
                ' The SIREN may be left empty or must be exactly 9 characters; for example, 8
                ' characters returns 5613.
                If Not Me.txtnumSiren.Text.Length = 0 And Not Me.txtnumSiren.Text.Length = 9 Then
                    Me.txtnumSiren.Focus()
                    Return 5613
                End If

                'Test si un RIB a déjà été saisie
                strNumeroRIB = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text
                'Test si le RIB a été saisi
                If intIdClient = -1 OrElse cbosCompte.Text <> "" OrElse strNumeroRIB <> "" Then
                    strRIBTexte = 0
                Else
                    strRIBTexte = 1
                End If

                ' An existing client with nothing typed is accepted when the loaded table's first
                ' row already carries a DOC_CODE.
                If strRIBTexte = 1 And Not objTableClient Is Nothing And objTableClient.Rows.Count <> 0 Then
                    If objTableClient.Rows.Count <> 0 And objTableClient.Rows(0)("DOC_CODE") Is DBNull.Value = False Then
                        Return 0
                    End If
                End If
                'Test Si Risque coface existant sans de saisie de Rib
                If strRisque <> "" AndAlso cbosCompte.Text = "" AndAlso strNumeroRIB = "" Then
                    Return 0
                End If

                'RIB incomplet?
                If Me.cbosCompte.Text = "" Then
                    cbosCompte.Focus()
                    Return 5304
                Else
                    If strNumeroRIB.Length <> 23 Then
                        txtnumRib1.Focus()
                        Return 5305
                    Else
                        Dim strCle As String
                        ' The key check passes only when GeneralControlerRib returns the string
                        ' "97"; any other result returns 5601.
                        strCle = GeneralControlerRib(strNumeroRIB)
                        If strCle <> "97" Then
                            txtnumRib1.Focus()
                            Return 5601
                        End If
                    End If
                End If
            End If

        End If

    End Function

    '--------------------------------------------------------------------
    'Vide TOUS les champs client et compte bancaire
    '   Paramètre facultatif :Vider ou non la liste déroulante des clients
    '--------------------------------------------------------------------
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        ' strRisque is cleared first so that a previous client's rating cannot let
        ' TestValidationChamps skip the RIB checks.
        strRisque = ""
        ' When blnViderCombo is True, the client selection itself is reset.
        ' ConnexionLiberrerElements is called for the current user, and intIdClient goes back to
        ' -1, the new-client marker used by validation. The selection-changed flag is held False
        ' while the index is set to -1, then restored before ResetText.
        If blnViderCombo = True Then
            ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
            intIdClient = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCodeClient.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCodeClient.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosCodeClient.ResetText()
            Me.btnCoface.Enabled = False
        End If

        Me.txtRaisonSociale.Text = ""
        Me.txtAdresse1.Text = ""
        Me.txtAdresse2.Text = ""
        Me.txtnumCodePostal.Text = ""
        ' strCodePostalInitial is re-based on the now empty postal code so it matches the cleared
        ' field.
        strCodePostalInitial = Me.txtnumCodePostal.Text
        Me.txtVille.Text = ""
        Me.cboVilles.DataSource = Nothing
        Me.cboVilles.Visible = False
        Me.txtnumTelephone.Text = ""
        Me.txtMail.Text = ""
        Me.txtnumSiren.Text = ""
        Me.txtRefTire.Text = ""
        strSirenTampon = ""

        Me.lblEncours2.Text = Traduire("Pas d'encours")
        Me.lblEncours2.ForeColor = System.Drawing.ColorTranslator.FromHtml("#000000")
        Me.lblRisqueCouleur.Visible = False


        Me.lblDateInfo.Text = ""

        If Me.pnlTendance.Visible = True Then
            Me.pctTendance.Image = Nothing
        End If

        Me.ChartControlGraphique.DataSource = Nothing
        Me.pnlCoface.Appearance.BorderColor = System.Drawing.ColorTranslator.FromHtml("#000000")
        ' ViderChampsCompte clears the account boxes and the account selection; the account list's
        ' DataSource is then removed with the flag lowered.
        ViderChampsCompte()
        blnActiverEventCboSelectChanged = False
        Me.cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True
        Me.btnSupprimerClient.Enabled = False

        Me.lbcCompte.Text = Traduire("Comptes bancaires associés")
        Me.Text = Traduire("Nouveau client")
        Me.btnHistorique.Enabled = False
        ' The SIREN box is made editable again, since RemplirChampsCoface makes it read-only when
        ' risk data is found.
        Me.txtnumSiren.ReadOnlyTexte = False
    End Sub

    '--------------------------------------------------------------------
    'Vide uniquement les champs relatifs au compte bancaire
    '   Paramètre facultatif :Vider ou non la liste déroulante des comtpes bancaires
    '--------------------------------------------------------------------
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)
        ' intIdCompte goes back to -1 in every case; only the combo reset depends on
        ' blnViderCombo.
        intIdCompte = -1
        If blnViderCombo = True Then
            blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            Me.cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            Me.cbosCompte.ResetText()
        End If
        Me.txtnumRib1.Text = ""
        Me.txtnumRib2.Text = ""
        Me.txtRib3.Text = ""
        Me.txtnumRib4.Text = ""
        Me.btnSupprimerCompte.Enabled = False
        ' blnMajRIB is set True after the four RIB boxes change, as in RemplirChampsCompte.
        blnMajRIB = True
    End Sub

    '--------------------------------------------------------------------
    'Rempli TOUS les champs client et compte bancaire
    '--------------------------------------------------------------------
    Private Function RemplirChampsClient(ByVal idClient As Integer) As Integer
        Dim strsql As String
        Dim drwPortefeuille As DataRow

        ' When the portfolio lookup returns False, no field is filled and the return value stays
        ' 0. The btnCoface, outstanding-total and history steps below still run with the current
        ' intIdClient.
        If PortefeuilleRecupererDonneesClient(idClient, objTableClient) = True Then

            ' An empty result shows message 8104, frees the elements for the current user and
            ' resets intIdClient to -1; Return 0 skips every later step.
            If objTableClient.Rows.Count = 0 Then
                AlerteAfficherMessage(8104)
                ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdClient = -1
                Return 0   'pas de client
            End If
            intIdClient = idClient

            Me.Text = Traduire("Modification d'un client")

            drwPortefeuille = objTableClient.Rows(0)

            ' Each column is copied only when it is not DBNull, so a null value leaves the field's
            ' previous text in place rather than clearing it.
            If drwPortefeuille("CLI_RS") Is DBNull.Value = False Then
                Me.txtRaisonSociale.Text = drwPortefeuille("CLI_RS")
            End If

            If drwPortefeuille("CLI_AD1") Is DBNull.Value = False Then
                Me.txtAdresse1.Text = drwPortefeuille("CLI_AD1")
            End If

            If drwPortefeuille("CLI_AD2") Is DBNull.Value = False Then
                Me.txtAdresse2.Text = drwPortefeuille("CLI_AD2")
            End If

            If drwPortefeuille("CLI_CP") Is DBNull.Value = False Then
                Me.txtnumCodePostal.Text = drwPortefeuille("CLI_CP")
            End If

            ' GeneralRecupererVille runs on the postal code before the town is set, so the row's
            ' town can then be applied to cboVilles if that call left the dropdown visible.
            GeneralRecupererVille(Me.txtnumCodePostal.Text, Me.cboVilles, Me.txtVille)

            If drwPortefeuille("CLI_VILLE") Is DBNull.Value = False Then
                If Me.cboVilles.Visible = True Then
                    Me.cboVilles.Text = drwPortefeuille("CLI_VILLE")
                End If
                Me.txtVille.Text = drwPortefeuille("CLI_VILLE")
            End If

            If drwPortefeuille("CLI_TEL") Is DBNull.Value = False Then
                Me.txtnumTelephone.Text = drwPortefeuille("CLI_TEL")
            End If

            If drwPortefeuille("CLI_MAIL") Is DBNull.Value = False Then
                Me.txtMail.Text = drwPortefeuille("CLI_MAIL")
            End If

            If drwPortefeuille("CLI_SIREN") Is DBNull.Value = False Then
                Me.txtnumSiren.Text = drwPortefeuille("CLI_SIREN")
                ' RemplirChampsCoface runs here, before the outstanding total is computed, so the
                ' total can take the risk label's colour later on.
                RemplirChampsCoface(drwPortefeuille("CLI_SIREN"))
                strSirenTampon = drwPortefeuille("CLI_SIREN")
            Else
                strSirenTampon = ""
            End If

            If drwPortefeuille("CLI_REFTIRE") Is DBNull.Value = False Then
                Me.txtRefTire.Text = drwPortefeuille("CLI_REFTIRE")
            End If

            strCodePostalInitial = Me.txtnumCodePostal.Text

            PortefeuilleRemplirComboCompte(objTableClient, Me.cbosCompte, blnActiverEventCboSelectChanged)

            ' Value 1 means exactly two rows came back and the first has a DOC_CODE. That account
            ' is then selected at index 0 and its RIB shown with the flag lowered. Any other shape
            ' clears the account fields and gives 2.
            If objTableClient.Rows.Count = 2 And objTableClient.Rows(0)("DOC_CODE") Is DBNull.Value = False Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                RemplirChampsClient = 1
            Else
                ViderChampsCompte()
                RemplirChampsClient = 2
            End If

            ' intIdClient was just set to idClient, so the delete button is enabled unless
            ' idClient itself was -1.
            If Not intIdClient = -1 Then
                Me.btnSupprimerClient.Enabled = True
            Else
                Me.btnSupprimerClient.Enabled = False
            End If

            ' The count shown is one less than the combo's items: 3 items give "( 2 comptes)", and
            ' 2 items give the singular label.
            If Me.cbosCompte.Items.Count - 1 = 1 Then
                Me.lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf Me.cbosCompte.Items.Count - 1 > 1 Then
                Me.lbcCompte.Text = Traduire("Comptes bancaires associés") & " ( " & CStr(Me.cbosCompte.Items.Count - 1) & " " & Traduire("comptes") & ")"
            Else
                Me.lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If
            'Verifie si le profil permet l'edition de l'historique
            If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                Me.btnHistorique.Enabled = False
            Else
                Me.btnHistorique.Enabled = True
            End If
        End If

        ' btnCoface follows only whether a client code is typed, whatever the load result.
        If Me.cbosCodeClient.Text <> "" Then
            Me.btnCoface.Enabled = True
        Else
            Me.btnCoface.Enabled = False
        End If

        ' Sums EFF_MONTANT for this client and the selected company over rows with no REE_NUM
        ' (null or 0), or with one whose due date is after today or null. intIdClient and the
        ' formatted date are concatenated into the SQL text.
        strsql = "SELECT SUM(Effet.EFF_MONTANT) as TOTAL FROM EFFET WHERE Effet.ID_CLIENT=" & intIdClient & _
        " AND Effet.SOC_CODE=" & gintSocieteSelectionne & " AND ((REE_NUM is Null or REE_NUM = 0) or (REE_NUM is NOT NULL AND (Effet.EFF_ECHEANCE>" & FormaterDate(Today) & " OR Effet.EFF_ECHEANCE IS NULL))) ;"

        objTableTemp = Nothing
        objTableTemp = RecupererDonneesBase(strsql, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.BDD())

        ' A null SUM (no matching rows) falls to the else branch and shows the no-outstanding text
        ' in black. A total is shown with 2 decimals and "EUR", in the risk colour when the risk
        ' label is visible.
        If Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count > 0 AndAlso objTableTemp.Rows(0)("TOTAL") Is DBNull.Value = False Then
            Me.lblEncours2.Text = FormaterMontant(objTableTemp.Rows(0)("TOTAL"), 2) & " EUR"
            If Me.lblRisqueCouleur.Visible = True Then
                Me.lblEncours2.ForeColor = Me.lblRisqueCouleur.BackColor
            End If
        Else
            Me.lblEncours2.Text = Traduire("Pas d'encours")
            Me.lblEncours2.ForeColor = System.Drawing.ColorTranslator.FromHtml("#000000")
        End If

        'Gestion de l'historique
        objTableHistorique = Nothing
        objTableHistorique = PortefeuilleRecupererHistoriqueClient(intIdClient)

        ' With no history rows the button is disabled, and Exit Function keeps the value already
        ' assigned to the function (1, 2 or 0).
        If objTableHistorique Is Nothing OrElse objTableHistorique.Rows.Count = 0 Then
            Me.btnHistorique.Enabled = False
            Exit Function
        End If

        'Verifie si le profil permet l'edition de l'historique
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
            Me.btnHistorique.Enabled = False
        Else
            Me.btnHistorique.Enabled = True
        End If

    End Function

    '--------------------------------------------------------------------
    'Rempli uniquement les champs relatifs au compte bancaire
    '   Paramètre facultatif :Position du DataRow
    '--------------------------------------------------------------------
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1)
        Dim drdClientBancaire As DataRow

        ' intIndex is used directly as a row position in objTableClient, so callers pass an
        ' explicit index.
        drdClientBancaire = objTableClient.Rows(intIndex)

        ' A missing or non-convertible DOC_CODE shows message 8104 and leaves the RIB boxes and
        ' the delete button unchanged.
        Try
            intIdCompte = drdClientBancaire("DOC_CODE")
        Catch e As Exception
            AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        ' Null RIB parts leave their boxes untouched, so earlier text stays unless the boxes were
        ' cleared first.
        If drdClientBancaire("DOC_CB") Is DBNull.Value = False Then
            Me.txtnumRib1.Text = drdClientBancaire("DOC_CB")
        End If
        If drdClientBancaire("DOC_CG") Is DBNull.Value = False Then
            Me.txtnumRib2.Text = drdClientBancaire("DOC_CG")
        End If
        If drdClientBancaire("DOC_COMPTE") Is DBNull.Value = False Then
            Me.txtRib3.Text = drdClientBancaire("DOC_COMPTE")
        End If
        If drdClientBancaire("DOC_CLERIB") Is DBNull.Value = False Then
            Me.txtnumRib4.Text = drdClientBancaire("DOC_CLERIB")
        End If
        Me.btnSupprimerCompte.Enabled = True
        blnMajRIB = True
    End Sub

#End Region

#Region "Portefeuille Risque et coface rating"

    ''' <summary>
    ''' Maps a rating given as text to one colour for "1"-"3", another for "4"-"6" and a third for
    ''' "7"-"10", using the same values as RemplirChampsCoface. Any other text, such as "11" or
    ''' "2.5", gives #000000.
    ''' </summary>
    Private Function MAJCouleurRating(ByVal strRating As String) As Drawing.Color
        Select Case strRating
            Case "1", "2", "3"
                Return System.Drawing.ColorTranslator.FromHtml("#D61818")
            Case "4", "5", "6"
                Return System.Drawing.ColorTranslator.FromHtml("#94422A")
            Case "7", "8", "9", "10"
                Return System.Drawing.ColorTranslator.FromHtml("#108C4D")
            Case Else
                Return System.Drawing.ColorTranslator.FromHtml("#000000")
        End Select
    End Function

    Private Sub RemplirChampsCoface(ByVal strSiren As String)
        Dim objTableRisqueClient As DataTable
        Dim intRating As Double
        Dim strTendance As String
        Dim datDateRating As DateTime

        'Lancement de la recherche de risque si l'option coface est activée
        If gintActiverCofaceRating = 1 Then

            objTableRisqueClient = PortefeuilleRecupererDonneesCoface(strSiren)
            Me.ChartControlGraphique.DataSource = Nothing

            If Not objTableRisqueClient Is Nothing Then
                ' Only row 0 of the returned table is read.
                Me.ChartControlGraphique.DataSource = remplirGraphique(objTableRisqueClient.Rows(0), Me.ChartControlGraphique)

                ' A numeric rating selects a band by inclusive range; values between bands (for
                ' example 3.5) or outside 1-10 hide the label. A non-numeric value shows "Score
                ' absent" on a black background.
                If IsNumeric(objTableRisqueClient.Rows(0)("CLI_RATING")) Then
                    intRating = CDbl(objTableRisqueClient.Rows(0)("CLI_RATING"))
                    If intRating >= 1 And intRating <= 3 Then
                        Me.lblRisqueCouleur.BackColor = System.Drawing.ColorTranslator.FromHtml("#D61818")
                        Me.lblRisqueCouleur.Text = "Risque fort"
                        Me.lblRisqueCouleur.Visible = True
                    ElseIf intRating >= 4 And intRating <= 6 Then
                        Me.lblRisqueCouleur.BackColor = System.Drawing.ColorTranslator.FromHtml("#94422A")
                        Me.lblRisqueCouleur.Text = "Risque moyen"
                        Me.lblRisqueCouleur.Visible = True
                    ElseIf intRating >= 7 And intRating <= 10 Then
                        Me.lblRisqueCouleur.BackColor = System.Drawing.ColorTranslator.FromHtml("#108C4D")
                        Me.lblRisqueCouleur.Text = "Risque faible"
                        Me.lblRisqueCouleur.Visible = True
                    Else
                        Me.lblRisqueCouleur.Visible = False
                    End If
                Else
                    Me.lblRisqueCouleur.BackColor = System.Drawing.Color.Black
                    Me.lblRisqueCouleur.Text = "Score absent"
                    Me.lblRisqueCouleur.Visible = True
                End If
                ' strRisque receives the raw rating text even when it is not numeric, and
                ' TestValidationChamps treats any non-empty value as enough to skip bank details.
                strRisque = objTableRisqueClient.Rows(0)("CLI_RATING").ToString
                ' The panel border copies the label's back colour even when the label was hidden,
                ' so it can keep a colour set for an earlier band or client.
                Me.pnlCoface.Appearance.BorderColor = Me.lblRisqueCouleur.BackColor

                strTendance = objTableRisqueClient.Rows(0)("CLI_TENDANCE").ToString

                ' The symbols "-", "+" and "=" select the falling, rising or stable image; any
                ' other value clears it.
                If strTendance = "-" Then
                    Me.pctTendance.Image = ImageBaisse
                ElseIf strTendance = "+" Then
                    Me.pctTendance.Image = ImageHausse
                ElseIf strTendance = "=" Then
                    Me.pctTendance.Image = ImageStable
                Else
                    Me.pctTendance.Image = Nothing
                End If

                If objTableRisqueClient.Rows(0)("DATE_RATING") Is DBNull.Value = False Then
                    datDateRating = objTableRisqueClient.Rows(0)("DATE_RATING")
                    Me.lblDateInfo.Text = datDateRating.ToShortDateString()
                Else
                    Me.lblDateInfo.Text = ""
                End If

                ' Once risk data is found the SIREN box becomes read-only; ViderChamps makes it
                ' editable again.
                Me.txtnumSiren.ReadOnlyTexte = True
            End If
        End If

    End Sub
#End Region

End Class
