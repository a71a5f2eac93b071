' Fills a DevExpress report that prints a bank remittance slip for SEPA direct debits, with one
' section per batch identified by REDD_NUM and one row per debit inside it. The report-level
' BeforePrint resets the shared cursors, fills the creditor header, and counts the batches. The
' Detail band then repeats once per batch over an empty data source. Each Detail repeat moves
' intPositionTraitementTable to the next batch and selects that batch's rows into
' tabDataRowEnTraitement. DetailOperation repeats once per selected row, advancing
' intOperationTraiteePrecedement. GroupHeader1 reads remittance totals from the view using the
' same cursors, while Detail.Tag counts down the remaining batches to decide where page breaks go.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.General

Partial Public Class XR_SDD_RemisePrelevements
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Prepares the whole report before any band prints: the title, the creditor header labels, and
    ''' the number of times the Detail band repeats.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' positionnement du titre du bordereau en fonction du type du module
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de prélèvement SEPA télétransmis")
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            lblTitre.Text = Traduire("Bordereau de remise en banque de prélèvement SEPA B2B télétransmis")
        End If
        intParcourir = 0
        ' A second build of the document starts again from the first batch.
        Me.intREDD_NUMPrecedent = -1
        ' -1 means no row has been consumed yet, so Detail_BeforePrint starts its search at row 0
        ' and GroupHeader1_BeforePrint reads row 0.
        intPositionTraitementTable = -1
        ' -1 makes DetailOperation start at the first selected row; Detail_BeforePrint resets it
        ' again for each new batch.
        intOperationTraiteePrecedement = -1
        ' Nothing makes GroupHeader1_BeforePrint treat the current batch length as -1 before the
        ' first batch is selected.
        tabDataRowEnTraitement = Nothing
        blnSautDePageAffiche = False
        ' alerte au cas oû la table en entrée serait vide
        If viewDataView Is Nothing OrElse viewDataView.Count = 0 Then
            ' Leaving here keeps the designed Detail repeat count and leaves the header labels
            ' unfilled.
            Alerte1.AlerteAfficherMessage(8117, Traduire("La table des données est vide pour l'édition : ") & Name, "", "")
            Exit Sub
        End If

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblRemettant_Value.Text = strNomSoc
        If strContact <> "" Then
            ' Each optional header band is shown only when its value is non-empty, so missing
            ' contact details take no space.
            GroupHeaderContact.Visible = True
            lblContact_Value.Text = strContact
        Else
            GroupHeaderContact.Visible = False
        End If
        If strTelContact <> "" Then
            GroupHeaderTel.Visible = True
            lblTelContact_Value.Text = strTelContact
        Else
            GroupHeaderTel.Visible = False
        End If
        If strFaxContact <> "" Then
            GroupHeaderFax.Visible = True
            lblFax_Value.Text = strFaxContact
        Else
            GroupHeaderFax.Visible = False
        End If
        lblICS_Value.Text = strNoEmetteur
        lblSiret_Value.Text = strSiret
        If strUltimatecreditorRS <> "" Then
            GroupHeaderUltimate.Visible = True
            lblUltimate_Value.Text = strUltimatecreditorRS
        Else
            GroupHeaderUltimate.Visible = False
        End If
        Dim obDataRowView As DataRowView
        Dim strDomiciliation As String
        strDomiciliation = strAgence
        ' Example: agency "X" with fax "01" gives "X (N° Fax : 01)"; without a fax only the agency
        ' is shown.
        If strFax <> "" Then
            strDomiciliation = strDomiciliation & " (N° Fax : " & strFax & ")"
        End If
        lblDomiciliation_Value.Text = strDomiciliation
        lblBanque_Value.Text = strBanque
        lblIBANSociete_Value.Text = strIbanSoc
        lblDeviseDuCompte_Value.Text = strDeviseCompte
        ' This local shadows the field of the same name, which is why the reset above qualifies
        ' the field with Me; counting here leaves the field untouched.
        Dim intREDD_NUMPrecedent, intNbRecord As Integer
        intREDD_NUMPrecedent = -1
        intNbRecord = 0
        ' A batch is counted each time REDD_NUM changes between consecutive non-empty rows, so a
        ' batch is counted once only if its rows are kept together: the sequence 5,5,7,7,5 counts
        ' three batches. Rows whose REDD_NUM reads as empty are skipped.
        For Each obDataRowView In viewDataView
            ' on élimine les lignes vides
            If TransformeCStr(obDataRowView("REDD_NUM"), False, True) <> "" Then
                ' on vérifie si c'est bien le même REDD_NUM
                If TransformeCInt(obDataRowView("REDD_NUM"), 0) <> intREDD_NUMPrecedent OrElse intREDD_NUMPrecedent = -1 Then
                    intREDD_NUMPrecedent = TransformeCInt(obDataRowView("REDD_NUM"), 0)
                    intNbRecord = intNbRecord + 1
                End If
            End If
        Next
        ' The Detail band is driven by this repeat count rather than by bound data; Tag keeps a
        ' copy that DetailOperation_BeforePrint decrements as each batch finishes.
        Detail.RepeatCountOnEmptyDataSource = intNbRecord
        Detail.PrintOnEmptyDataSource = True
        Detail.Tag = intNbRecord
    End Sub

    ''' <summary>
    ''' Runs once per Detail repeat and takes the first row after the consumed position whose
    ''' REDD_NUM differs from the current batch as the start of the next batch.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim intCpt As Integer
        For intCpt = 0 To viewDataView.Count - 1
            If TransformeCStr(viewDataView.Item(intCpt)("REDD_NUM"), False, True) <> "" AndAlso (TransformeCInt(viewDataView.Item(intCpt)("REDD_NUM"), 0) <> intREDD_NUMPrecedent OrElse intREDD_NUMPrecedent = -1) Then
                ' Rows at or before the cursor belong to batches already printed. Example: with
                ' REDD_NUM 5,5,7 and the cursor at 0 (batch 5), row 1 fails the REDD_NUM test and
                ' row 2 starts batch 7.
                If intCpt > intPositionTraitementTable Then
                    intREDD_NUMPrecedent = TransformeCInt(viewDataView.Item(intCpt)("REDD_NUM"), 0)
                    intPositionTraitementTable = intCpt

                    ' c'est ici qu'on récupère la portion du clause Where du Datasource
                    tabDataRowEnTraitement = viewDataView.Table.Select("REDD_NUM = " & intREDD_NUMPrecedent, viewDataView.Sort)
                    intOperationTraiteePrecedement = -1
                    ' DetailOperation then repeats once per row of this batch.
                    DetailOperation.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs once per DetailOperation repeat and prints the row just after
    ''' intOperationTraiteePrecedement, so rows come out in selection order.
    ''' </summary>
    Private Sub DetailOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailOperation.BeforePrint
        Dim intCpt = 0
        Dim strStatut As String
        Dim strIBAN As String
        ' intCpt is declared outside the loop because its value is tested after the loop ends.
        For intCpt = 0 To tabDataRowEnTraitement.Length - 1
            If intCpt > intOperationTraiteePrecedement Then
                intOperationTraiteePrecedement = intCpt
                lblDestinataire.Text = TransformeCStr(tabDataRowEnTraitement(intCpt)("DD_RS"), False, True)
                ' DEST_CODE is converted like the other text columns; a DBNull gives an empty text.
                lblDEST_CODE.Text = TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DEST_CODE"), False, True)

                ' Gestion du débiteur final si il est différent de Destinataire
                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("NOM_OPERANT_BIS"), False, True).ToString() <> "" Then
                    GroupHeaderUltimate.Visible = True
                    lblCreancierFinal.Text = Traduire("Créancier final :") & " " & vbCrLf & TransformeCStr(tabDataRowEnTraitement(intCpt).Item("NOM_OPERANT_BIS"), False, True)
                Else
                    GroupHeaderUltimate.Visible = False
                    lblCreancierFinal.Text = ""
                End If

                ' découpage de l'IBAN avec un blanc après les 4 premiers caractères puis le 8eme, le 12eme, le 16eme, le 20eme, le 24eme et le reste.
                strIBAN = Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 1, 4)
                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 8 Then
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 5, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 5, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If

                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 12 Then
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 9, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 9, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If

                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 16 Then
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 13, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 13, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If

                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 20 Then
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 17, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 17, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If

                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 24 Then
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 21, 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 21, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If

                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length >= 28 Then
                    ' At 28 characters or more, positions 25-28 form one group and everything from
                    ' position 29 on is appended as a final group.
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 25, 4) & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 29, tabDataRowEnTraitement(intCpt).Item("DD_IBAN").ToString.Length - 4)
                Else
                    strIBAN = strIBAN & " " & Mid(CStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN")), 25, TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_IBAN"), False, True).ToString().Length - 4)
                End If
                lblIBAN.Text = strIBAN
                lblBICDeLaBanque.Text = tabDataRowEnTraitement(intCpt).Item("DD_BQE_BIC").ToString
                lblReference.Text = tabDataRowEnTraitement(intCpt).Item("DD_REF_ID").ToString()
                lblMotif.Text = tabDataRowEnTraitement(intCpt).Item("DD_RI").ToString()
                ' Example: 1234.5 prints as 1,234.50 EUR; the separators follow the current
                ' culture.
                lblMontant.Text = Format(TransformeCDbl(tabDataRowEnTraitement(intCpt).Item("DD_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
                lblReferenceMandat_Value.Text = tabDataRowEnTraitement(intCpt).Item("DD_MANDAT_REF").ToString
                ' A DBNull signature date gives a blank label instead of a failed cast.
                If Not IsDBNull(tabDataRowEnTraitement(intCpt).Item("DD_MANDAT_DATE_SIGN")) Then
                    lblDateSignature_Value.Text = (DirectCast(tabDataRowEnTraitement(intCpt).Item("DD_MANDAT_DATE_SIGN"), Date)).ToShortDateString
                Else
                    lblDateSignature_Value.Text = ""
                End If

                ' Cleared first so that any value other than the four sequence codes leaves the
                ' label blank instead of showing the previous row's status.
                lblEtat.Text = ""
                If TransformeCStr(tabDataRowEnTraitement(intCpt).Item("DD_ETAT_MANDAT").ToString(), False, True) = "" Then
                Else
                    strStatut = tabDataRowEnTraitement(intCpt).Item("DD_ETAT_MANDAT").ToString
                    Select Case strStatut
                        Case "FRST"
                            lblEtat.Text = "FRST *"
                        Case "RCUR"
                            lblEtat.Text = "RCUR *"
                        Case "FNAL"
                            lblEtat.Text = "FNAL *"
                        Case "OOFF"
                            lblEtat.Text = "OOFF *"
                    End Select
                End If
                Exit For
            End If
        Next

        ' After Exit For, intCpt still holds the printed row's index, so this is true only after
        ' the batch's last row. If no row remained, the loop leaves intCpt at the batch length and
        ' the test fails. IsNumeric guards Tag, which the report-level handler set to the batch
        ' count.
        If intCpt = tabDataRowEnTraitement.Length - 1 AndAlso IsNumeric(Detail.Tag) Then
            ' on ne diminue que sur les movements car s'il y a un saut de page qui a été inséré,
            'alors lors du deuxième BeforePrint, le Header sera lancé et alors le Detail maitre peut s'imprimer
            Detail.Tag = DirectCast(Detail.Tag, Integer) - 1


            ' Example with 3 batches: Tag goes from 3 to 2 and then from 2 to 1, showing the break
            ' each time; it then goes from 1 to 0 after the last batch, so no break follows it.
            If DirectCast(Detail.Tag, Integer) > 0 Then
                ' le détail toujours invisible sert à faire un saut de page
                'qui ne génère pas l'appel du Before Print du BandHeader
                DetailSautDePage.Visible = True
                blnSautDePageAffiche = True
            Else
                ' on remet à False pour la prochaine page
                DetailSautDePage.Visible = False
                blnSautDePageAffiche = False
            End If
        End If

        ' In simplified mode the row has already been read and the cursor has advanced, but
        ' printing of the band is cancelled and the cross-band box border turns white.
        If gblnEditerBordereauSimplifie Then
            XrCrossBandBox1.BorderColor = Color.White
            e.Cancel = True
        Else
            XrCrossBandBox1.BorderColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Fills the remittance header labels (reference, execution date, count and total) from a view
    ''' row chosen with the cursors maintained by the Detail handlers.
    ''' </summary>
    Private Sub GroupHeader1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader1.BeforePrint

        Dim intPositionDataView As Integer = 0
        Dim intTabDataRowEnTraitementLength As Integer
        intTabDataRowEnTraitementLength = -1

        If tabDataRowEnTraitement Is Nothing Then
            intTabDataRowEnTraitementLength = -1
        Else
            intTabDataRowEnTraitementLength = tabDataRowEnTraitement.Length
        End If
        If IsNothing(viewDataView) = True Then
            Exit Sub
        Else
            If viewDataView.Count = 0 Then Exit Sub
        End If

        ' s'il n'y a pas de données dans le detail suivant (avec ou sans saut de page) donc c'est la fin du document
        If intPositionTraitementTable + intTabDataRowEnTraitementLength >= viewDataView.Count Then
            Exit Sub
        End If

        If intPositionTraitementTable = -1 Then
            intPositionDataView = 0
        Else
            ' The break flag tells whether the current batch has just finished and the header now
            ' belongs to the following one.
            If blnSautDePageAffiche = False Then
                ' il n'y a pas eu un saut de page il faut prendre le numéro de la ligne traité dans la table en entrée du BeforePrint du Detail
                intPositionDataView = intPositionTraitementTable
            Else
                ' This relies on each batch's rows being adjacent in the view: after a break
                ' following a batch that starts at row 3 with 2 rows, the header reads row 5.
                If viewDataView.Count > 0 Then
                    ' Cette ligne correspondra à la fin de la remise qui a provoqué le saut de page
                    intPositionDataView = intPositionTraitementTable + tabDataRowEnTraitement.Length
                End If
            End If
        End If

        ' bind fields of the current line
        If Not IsDBNull(viewDataView(intPositionDataView).Item("REDD_REF_ID")) Then
            lblReferenceRemise_Value.Text = CStr(viewDataView.Item(intPositionDataView)("REDD_REF_ID"))
        End If
        If TransformeCStr(viewDataView.Item(intPositionDataView)("REDD_DATE"), False, True) = "" Then
            lblDateDExecution_Value.Text = "-"
        Else
            ' An empty date shows "-"; otherwise the text is converted back to a date before it is
            ' formatted.
            lblDateDExecution_Value.Text = Format(CDate(TransformeCStr(viewDataView.Item(intPositionDataView)("REDD_DATE"), False, True)), "")
        End If
        If TransformeCStr(viewDataView.Item(intPositionDataView)("NOMBRE_TOTAL"), False, True) = "" Then
            lblNombreDEuroprelevementsSEPA_Value.Text = "-"
        Else
            lblNombreDEuroprelevementsSEPA_Value.Text = TransformeCStr(viewDataView.Item(intPositionDataView)("NOMBRE_TOTAL"), False, True)
        End If

        If TransformeCStr(viewDataView.Item(intPositionDataView)("MONTANT_TOTAL"), False, True) = "" Then
            lblMontantDeLaRemiseEUR_Value.Text = "-"
        Else
            lblMontantDeLaRemiseEUR_Value.Text = Format((TransformeCDbl(viewDataView.Item(intPositionDataView)("MONTANT_TOTAL"), 0)), "###,###,###,###,###,##0.00") & " EUR"
        End If
        ' This overwrites the reference set above, and ToString turns DBNull into an empty text,
        ' so a missing reference clears the label instead of keeping the value from the previous
        ' header.
        lblReferenceRemise_Value.Text = viewDataView.Item(intPositionDataView)("REDD_REF_ID").ToString()
    End Sub

End Class
