' Saves a signing rule for one operation of a company and folder from the data edited in the form.
' One handler, wired to the three save buttons, first validates the header fields and the signer
' tables for the chosen mode: PANIER, COLLEGE or P2P. It then computes the number of required
' signers and either inserts a new SIGN_SERVICE row or updates the existing one by _intIDService.
' It then writes one child row per signer into the table for that mode, plus the super-signatory
' rows. The button that was clicked decides whether the dialog closes, asks for a new rule, or
' stays open to duplicate the saved rule as a new one.
Imports ControlUtil.Alerte1
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit

Partial Public Class FormRegleParapheur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Boutons de validation"
    ''' <summary>
    ''' The three buttons share this handler, and only the sender's Name at the end tells them
    ''' apart. Every validation failure shows an alert and leaves with Exit Sub before any SQL is
    ''' run, so a rejected save writes nothing.
    ''' </summary>
    Private Sub EnregistrerRegle(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnregistrerEtNouveau.Click, btnEnregistrerEtDupliquer.Click, btnEnregistrer.Click

        Dim strReq As String = Nothing
        Dim dtRes As DataTable = Nothing

        'Contrôles préliminaires 

        If _strSociete = Nothing Then
            ' Checks run in a fixed order: company, then account, then operation, then the
            ' double-signature amount. Only the first missing item is reported.
            Alerte1.AlerteAfficherMessage(89581, "", "", "")
            Exit Sub
        End If

        ' The account is tested through the lookup's displayed text, so a lookup with nothing
        ' selected and an empty display is rejected here.
        If lueCompte.Text = "" Then
            Alerte1.AlerteAfficherMessage(89582, "", "", "")
            Exit Sub
        End If

        If _strOperation = Nothing Then
            Alerte1.AlerteAfficherMessage(89583, "", "", "")
            Exit Sub
        End If

        If ckeMontantDoubleSignature.CheckState = CheckState.Checked Then

            ' Ticking the double-signature box requires a non-zero threshold. The amount is tested
            ' by its text after FormaterMontant with 0, so any input that formats to "0" is
            ' refused.
            If TurboDLL.General.FormaterMontant(txtMontant.EditValue.ToString, 0) = "0" Then
                Alerte1.AlerteAfficherMessage(89585, "", "", "")
                Exit Sub
            End If

        End If

        'Contrôles de panier

        '1 SIGNATAIRE
        Select Case _strModeSign

            Case "PANIER"

                ' With a single signer, a basket holding exactly one row is rejected. Zero rows or
                ' two or more rows pass this check.
                If DataTablePanier.Rows.Count = 1 Then
                    Alerte1.AlerteAfficherMessage(89586, "", "", "")
                    Exit Sub
                End If

            Case "COLLEGE"
                ' With a single signer, the college must have either both groups filled or both
                ' empty. For example, A with 3 rows and B with 0 fails with 89588, and A with 0
                ' rows and B with 2 fails with 89587.
                If DataTableGroupeA.Rows.Count > 0 AndAlso DataTableGroupeB.Rows.Count = 0 Then
                    Alerte1.AlerteAfficherMessage(89588, "", "", "")
                    Exit Sub
                ElseIf DataTableGroupeB.Rows.Count > 0 AndAlso DataTableGroupeA.Rows.Count = 0 Then
                    Alerte1.AlerteAfficherMessage(89587, "", "", "")
                    Exit Sub
                End If
        End Select

        'DOUBLE SIGNATAIRE
        If TurboDLL.General.FormaterMontant(txtMontant.EditValue.ToString, 0) <> "0" Then
            ' A non-zero threshold means double signature. The flag is reset and recomputed from
            ' the table row counts after this block, so this assignment does not survive past it.
            _blnDoubleSignataires = True

            Select Case _strModeSign

                Case "PANIER"

                    ' For double signature, the basket needs at least two rows, because one row
                    ' would leave no second signer.
                    If DataTablePanier.Rows.Count <= 1 Then
                        Alerte1.AlerteAfficherMessage(89586, "", "", "")
                        Exit Sub
                    End If

                Case "COLLEGE"
                    ' Each college group needs at least one member when two signatures are
                    ' required. A is checked before B, so an empty A is reported first.
                    If DataTableGroupeA.Rows.Count = 0 Then
                        Alerte1.AlerteAfficherMessage(89587, "", "", "")
                        Exit Sub
                    End If

                    If DataTableGroupeB.Rows.Count = 0 Then
                        Alerte1.AlerteAfficherMessage(89588, "", "", "")
                        Exit Sub
                    End If

                Case "P2P"
                    ' The P2P table is passed through NettoyerDataTableP2PAvantEnregistrement
                    ' before it is scanned, so the scan below sees the table as that call leaves
                    ' it.
                    NettoyerDataTableP2PAvantEnregistrement()

                    Dim bSeProfil As Boolean = False

                    ' The scan stops at the first row whose two profile columns are both
                    ' non-empty. One complete pair is enough to accept the whole table.
                    For Each dr As DataRow In DataTableP2P.Rows
                        If dr("PROFIL_SE_1").ToString.Length > 0 AndAlso dr("PROFIL_SE_2").ToString.Length > 0 Then
                            bSeProfil = True
                            Exit For
                        End If
                    Next

                    If Not bSeProfil Then
                        ' No row carries both profiles, so no pair of signers could be saved, and
                        ' the save is refused.
                        Alerte1.AlerteAfficherMessage(895810, "", "", "")
                        Exit Sub
                    End If
            End Select

        End If

        'Déterminer le mode de signature, 1 signataire ou double signataire 

        'Déterminer le nombre de signataires requis par défaut
        _intNbSignatairesRequis = 1
        ' The default is one signer. The mode-specific counts below may raise it to 2, and this
        ' value is what NB_SIGNATAIRES receives.
        _blnDoubleSignataires = False

        ' The switch to two signers depends only on row counts. Any basket row, or any group-A
        ' row, gives 2 signers, while P2P needs more than one row. For example, a P2P table with a
        ' single pair stays at 1 signer.
        Select Case _strModeSign
            Case "PANIER"
                If DataTablePanier.Rows.Count > 0 Then
                    _intNbSignatairesRequis = 2
                    _blnDoubleSignataires = True
                End If

            Case "COLLEGE"
                If DataTableGroupeA.Rows.Count > 0 Then
                    _intNbSignatairesRequis = 2
                    _blnDoubleSignataires = True
                End If

            Case "P2P"
                If DataTableP2P.Rows.Count > 1 Then
                    _intNbSignatairesRequis = 2
                    _blnDoubleSignataires = True
                End If

        End Select

        ' A single-signer rule must name at least one super-signatory. Double-signature rules may
        ' have none.
        If Not _blnDoubleSignataires AndAlso DataTablePanierSuperSignataire.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(895811, "", "", "")
            Exit Sub
        End If

        ' _blnNouvelleRegle selects between insert and update. The "save and duplicate" button
        ' sets it to True, so that the next save inserts a new rule.
        If _blnNouvelleRegle Then   'On teste si l'opération existe déjà

            ' A rule is unique per operation, folder and company. Single quotes in the operation
            ' are doubled so that the literal stays closed.
            strReq = "SELECT * FROM SIGN_SERVICE WHERE TYPE_OPERATION = '" & Replace(_strOperation, "'", "''") & "' AND DOS_CODE = " & _intDosCode & " AND SOC_CODE = " & _intSocCode
            dtRes = BaseDeDonnees.RecupererDonneesBase(strReq, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

            ' A Nothing result from the query is treated like an empty one, so the insert goes
            ' ahead.
            If Not dtRes Is Nothing AndAlso dtRes.Rows.Count > 0 Then
                Alerte1.AlerteAfficherMessage(895812, "", "", "")
                Exit Sub
            End If

            Select Case _strModeSign
                Case "PANIER"
                    If _blnDoubleSignataires Then
                        ' When double signature is set, the basket cannot be empty, which repeats
                        ' the earlier checks for the insert path.
                        If DataTablePanier.Rows.Count = 0 Then
                            Alerte1.AlerteAfficherMessage(89586, "", "", "")
                            Exit Sub
                        End If
                    End If

                Case "COLLEGE"
                    If _blnDoubleSignataires Then
                        ' Both college groups must be filled when double signature is set, and A
                        ' is tested before B.
                        If DataTableGroupeA.Rows.Count = 0 Then
                            Alerte1.AlerteAfficherMessage(89587, "", "", "")
                            Exit Sub
                        End If

                        If DataTableGroupeB.Rows.Count = 0 Then
                            Alerte1.AlerteAfficherMessage(89588, "", "", "")
                            Exit Sub
                        End If
                    End If

                Case "P2P"
                    Dim bProfilSECompletParenthese As Boolean = False

                    ' Unlike the earlier P2P scan, this one only runs with more than one row and
                    ' skips DBNull profiles. A single-row table therefore never sets the flag.
                    If DataTableP2P.Rows.Count > 1 Then

                        For Each dr As DataRow In DataTableP2P.Rows
                            If Not IsDBNull(dr("PROFIL_SE_1")) AndAlso Not IsDBNull(dr("PROFIL_SE_2")) Then
                                Dim SeProfil1 As String = dr("PROFIL_SE_1").ToString()
                                Dim SeProfil2 As String = dr("PROFIL_SE_2").ToString()

                                If SeProfil1.Length > 0 AndAlso SeProfil2.Length > 0 Then
                                    bProfilSECompletParenthese = True
                                    Exit For

                                End If
                            End If
                        Next

                    End If

                    ' The check matters only for double signature. A single-signer P2P rule may
                    ' have no complete pair at all.
                    If _blnDoubleSignataires AndAlso Not bProfilSECompletParenthese Then
                        Alerte1.AlerteAfficherMessage(895810, "", "", "")
                        Exit Sub
                    End If

            End Select

            ' MONTANT comes from _dblMontant, not from the text box checked above. NB_SIGNATAIRES
            ' stores the count computed earlier, and MODE stores the mode string as is.
            strReq = "INSERT INTO SIGN_SERVICE ( SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT, NB_SIGNATAIRES, MODE ) " & _
                    "VALUES ( " & _intSocCode & ", " & _intDosCode & ", '" & Replace(_strOperation, "'", "''") & "', '" & TurboDLL.General.FormaterMontant(_dblMontant.ToString, 0) & "', " & _intNbSignatairesRequis & ",'" & _strModeSign & "')"

            ' The header row has to exist before its generated ID_SERVICE can be read back and
            ' used as the key for the signer rows.
            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)

            'On enregistre le service d'accéder à son code pour insérer les signataires

            strReq = "SELECT ID_SERVICE FROM SIGN_SERVICE WHERE SOC_CODE = " & _intSocCode & " AND DOS_CODE = " & _intDosCode & " AND TYPE_OPERATION = '" & Replace(_strOperation, "'", "''") & "'"
            ' The ID is read back by the same operation, folder and company key that the duplicate
            ' check protected, so at most one row is expected. If nothing comes back,
            ' _intIDService keeps its previous value.
            dtRes = BaseDeDonnees.RecupererDonneesBase(strReq, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

            If Not dtRes Is Nothing AndAlso dtRes.Rows.Count > 0 Then
                _intIDService = CInt(dtRes.Rows(0)("ID_SERVICE"))
            End If

            Select Case _strModeSign
                Case "PANIER"
                    ' Signer rows are written only for double signature. A single-signer rule
                    ' keeps just its header row and its super-signatories.
                    If _blnDoubleSignataires Then
                        For Each dr As DataRow In DataTablePanier.Rows
                            ' A ceiling equal to _strPasDeLimite, or blank after trimming, becomes
                            ' _dblPasDeLimite. Any other value goes through TransformeCDbl with 0.
                            ' For example, an empty PLAFOND cell is stored as _dblPasDeLimite.
                            Dim dblPlafondPanier As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            ' The profile text goes through TransformeCStr, and the Double ceiling
                            ' is joined into the SQL by the default string conversion.
                            strReq = "INSERT INTO SIGN_PANIER(ID_SERVICE, PROFIL_SE, PLAFOND) VALUES( " & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "'," & dblPlafondPanier & ")"
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                    End If

                Case "COLLEGE"
                    If _blnDoubleSignataires Then

                        For Each dr As DataRow In DataTableGroupeA.Rows
                            Dim dblPlafondCollegeGrA As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            ' Both groups go into the same SIGN_COLLEGE table, and the GROUPE
                            ' column holds 'A' or 'B' to tell them apart.
                            strReq = "INSERT INTO SIGN_COLLEGE(ID_SERVICE, PROFIL_SE, PLAFOND, GROUPE) VALUES (" & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "', " & dblPlafondCollegeGrA & ", 'A'); "
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                        For Each dr As DataRow In DataTableGroupeB.Rows
                            Dim dblPlafondCollegeGrB As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            strReq = "INSERT INTO SIGN_COLLEGE(ID_SERVICE, PROFIL_SE, PLAFOND, GROUPE) VALUES (" & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "', " & dblPlafondCollegeGrB & ", 'B'); "
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                    End If

                Case "P2P"

                    If _blnDoubleSignataires Then
                        For Each dr As DataRow In DataTableP2P.Rows

                            ' Rows with a DBNull or empty profile are skipped without an alert, so
                            ' only complete pairs reach SIGN_P2P.
                            If Not IsDBNull(dr("PROFIL_SE_1")) AndAlso Not IsDBNull(dr("PROFIL_SE_2")) Then
                                Dim SeProfil1 As String = dr("PROFIL_SE_1").ToString()
                                Dim SeProfil2 As String = dr("PROFIL_SE_2").ToString()
                                Dim dblPlafondP2P As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))

                                If SeProfil1.Length > 0 AndAlso SeProfil2.Length > 0 Then
                                    ' Only P2P passes its ceiling through FormaterMontantSQL. The
                                    ' basket and college inserts join the Double directly.
                                    strReq = "INSERT INTO SIGN_P2P(ID_SERVICE, PROFIL_SE_1, PROFIL_SE_2,  PLAFOND) VALUES (" & _intIDService & ", '" & Replace(SeProfil1, "'", "''") & "', '" & Replace(SeProfil2, "'", "''") & "'," & BaseDeDonnees.FormaterMontantSQL(CStr(dblPlafondP2P)) & ")"
                                    BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                                End If

                            End If

                        Next
                    End If

            End Select

            ' Super-signatories are written for every mode, whether there is one signer or two.
            For Each dr As DataRow In DataTablePanierSuperSignataire.Rows
                ' Here only an exact _strPasDeLimite match maps to _dblPasDeLimite. A blank
                ' ceiling goes to TransformeCDbl instead of becoming unlimited as in the other
                ' tables.
                strReq = "INSERT INTO SIGN_SUPER_SIGNATAIRE( ID_SERVICE, PROFIL_SE, PLAFOND ) VALUES ( " & _
                         _intIDService & " , '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "'," & If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0)) & ")"

                BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
            Next

        Else  'Il s'agit d'une mise à jour
            'Controle préliminaire pour la mise à jour 
            Select Case _strModeSign
                Case "PANIER"
                    ' The update path reuses the double-signature flag computed above, with the
                    ' same per-mode emptiness checks as on insert.
                    If _blnDoubleSignataires = True AndAlso DataTablePanier.Rows.Count = 0 Then
                        Alerte1.AlerteAfficherMessage(89586, "", "", "")
                        Exit Sub
                    End If

                Case "COLLEGE"
                    If _blnDoubleSignataires = True AndAlso DataTableGroupeA.Rows.Count = 0 Then
                        Alerte1.AlerteAfficherMessage(89587, "", "", "")
                        Exit Sub
                    End If

                    If _blnDoubleSignataires = True AndAlso DataTableGroupeB.Rows.Count = 0 Then
                        Alerte1.AlerteAfficherMessage(89588, "", "", "")
                        Exit Sub
                    End If

                Case "P2P"
                    Dim bProfilSECompletParenthese As Boolean = False

                    ' As on insert, only a P2P table with more than one row can set the flag. A
                    ' double-signature rule with a single row is therefore refused with 895810.
                    If DataTableP2P.Rows.Count > 1 Then

                        For Each dr As DataRow In DataTableP2P.Rows
                            If Not IsDBNull(dr("PROFIL_SE_1")) AndAlso Not IsDBNull(dr("PROFIL_SE_2")) Then
                                Dim SeProfil1 As String = dr("PROFIL_SE_1").ToString()
                                Dim SeProfil2 As String = dr("PROFIL_SE_2").ToString()

                                If SeProfil1.Length > 0 AndAlso SeProfil2.Length > 0 Then
                                    bProfilSECompletParenthese = True
                                    Exit For

                                End If
                            End If
                        Next

                    End If


                    If _blnDoubleSignataires AndAlso Not bProfilSECompletParenthese Then
                        Alerte1.AlerteAfficherMessage(895810, "", "", "")
                        Exit Sub
                    End If

            End Select

            ' When updating, the rule's own row is excluded, so it can keep its operation. Another
            ' rule with the same key blocks the save.
            strReq = "SELECT * FROM SIGN_SERVICE WHERE TYPE_OPERATION = '" & Replace(_strOperation, "'", "''") & "' AND DOS_CODE = " & _intDosCode & " AND SOC_CODE = " & _intSocCode & " AND ID_SERVICE <> " & _intIDService
            dtRes = BaseDeDonnees.RecupererDonneesBase(strReq, Nothing, False, gConnexionETEW, -1, Nothing, Nothing)

            If Not dtRes Is Nothing AndAlso dtRes.Rows.Count > 0 Then
                Alerte1.AlerteAfficherMessage(895812, "", "", "")
                Exit Sub
            End If

            ' The update rewrites the key fields as well, so a rule can move to another operation,
            ' folder or company under the same ID_SERVICE.
            strReq = " UPDATE SIGN_SERVICE SET " & _
                          " TYPE_OPERATION = '" & Replace(_strOperation, "'", "''") & "', DOS_CODE = " & _intDosCode & ", " & _
                          " SOC_CODE = " & _intSocCode & ", " & _
                          " NB_SIGNATAIRES = " & _intNbSignatairesRequis & " , " & _
                          " MONTANT = '" & TurboDLL.General.FormaterMontant(_dblMontant.ToString, 0) & "', " & _
                          " MODE = '" & _strModeSign & "' " & _
                          " WHERE ID_SERVICE = " & _intIDService

            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)

            ' The order is: header update, then SupprimerService on the same ID, then the signer
            ' rows rebuilt from the current tables. The inserts below run after that call.
            SupprimerService(_intIDService)

            Select Case _strModeSign
                Case "PANIER"
                    If _blnDoubleSignataires Then
                        For Each dr As DataRow In DataTablePanier.Rows
                            ' The ceiling conversion is the same as on insert, so a ceiling that
                            ' is blank or equal to _strPasDeLimite is stored as _dblPasDeLimite.
                            Dim dblPlafondPanier As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            strReq = "INSERT INTO SIGN_PANIER(ID_SERVICE, PROFIL_SE, PLAFOND) VALUES( " & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "'," & dblPlafondPanier & ")"
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                    End If

                Case "COLLEGE"
                    If _blnDoubleSignataires Then

                        ' Group A rows are written before group B rows. Each row carries its own
                        ' GROUPE letter.
                        For Each dr As DataRow In DataTableGroupeA.Rows
                            Dim dblPlafondCollegeGrA As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            strReq = "INSERT INTO SIGN_COLLEGE(ID_SERVICE, PROFIL_SE, PLAFOND, GROUPE) VALUES (" & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "', " & dblPlafondCollegeGrA & ", 'A'); "
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                        For Each dr As DataRow In DataTableGroupeB.Rows
                            Dim dblPlafondCollegeGrB As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))
                            strReq = "INSERT INTO SIGN_COLLEGE(ID_SERVICE, PROFIL_SE, PLAFOND, GROUPE) VALUES (" & _intIDService & ", '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "', " & dblPlafondCollegeGrB & ", 'B'); "
                            BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                        Next

                    End If

                Case "P2P"
                    If _blnDoubleSignataires Then
                        For Each dr As DataRow In DataTableP2P.Rows

                            ' Incomplete P2P pairs are skipped silently here, just as on insert.
                            If Not IsDBNull(dr("PROFIL_SE_1")) AndAlso Not IsDBNull(dr("PROFIL_SE_2")) Then
                                Dim SeProfil1 As String = dr("PROFIL_SE_1").ToString()
                                Dim SeProfil2 As String = dr("PROFIL_SE_2").ToString()
                                Dim dblPlafondP2P As Double = If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite OrElse TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True).Trim().Length = 0, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0))

                                If SeProfil1.Length > 0 AndAlso SeProfil2.Length > 0 Then
                                    strReq = "INSERT INTO SIGN_P2P(ID_SERVICE, PROFIL_SE_1, PROFIL_SE_2,  PLAFOND) VALUES (" & _intIDService & ", '" & Replace(SeProfil1, "'", "''") & "', '" & Replace(SeProfil2, "'", "''") & "'," & BaseDeDonnees.FormaterMontantSQL(CStr(dblPlafondP2P)) & ")"
                                    BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
                                End If

                            End If

                        Next

                    End If

            End Select

            ' Super-signatories are rewritten for every mode after the signer rows, with the same
            ' ceiling rule as on insert.
            For Each dr As DataRow In DataTablePanierSuperSignataire.Rows
                strReq = "INSERT INTO SIGN_SUPER_SIGNATAIRE( ID_SERVICE, PROFIL_SE, PLAFOND ) VALUES ( " & _
                         _intIDService & " , '" & TurboDLL.General.TransformeCStr(dr("PROFIL_SE"), False, True) & "'," & If(TurboDLL.General.TransformeCStr(dr("PLAFOND"), False, True) = _strPasDeLimite, _dblPasDeLimite, TurboDLL.General.TransformeCDbl(dr("PLAFOND"), 0)) & ")"

                BaseDeDonnees.ExecuterRequete(strReq, Nothing, False, gConnexionETEW, True, -1, Nothing)
            Next

        End If

        Dim strBtn_Name As String = String.Empty
        Dim sBtn As SimpleButton

        ' The cast assumes that the sender is a SimpleButton, which holds for the three buttons
        ' listed in Handles.
        sBtn = CType(sender, SimpleButton)
        strBtn_Name = sBtn.Name

        Select Case strBtn_Name

            Case "btnEnregistrer"
                ' Setting DialogResult on a form shown modally closes it, and OK tells the caller
                ' that the rule was saved.
                Me.DialogResult = DialogResult.OK

            Case "btnEnregistrerEtNouveau"
                ' Retry closes the form as well, and _blnNouvelleRegle is set so that the caller
                ' can tell this case from OK and reuse the form for a fresh insert.
                Me.DialogResult = DialogResult.Retry
                _blnNouvelleRegle = True

            Case "btnEnregistrerEtDupliquer"
                ' DialogResult is not set, so the form stays open with the same tables. Setting
                ' the new-rule flag and setting _intIDService to -1 make the next save go through
                ' the insert branch and create a copy.
                _blnNouvelleRegle = True
                Alerte1.AlerteAfficherMessage(11176, "", "", "")
                _intIDService = -1

        End Select

    End Sub
 

#End Region

End Class
