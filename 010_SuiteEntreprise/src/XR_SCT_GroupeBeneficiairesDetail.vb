' Prints a detail report for one beneficiary. The header shows the title, the company, the group
' and the beneficiary's identity, all taken from the first row. Then one detail band is printed
' per bank-account block, meaning each change of DOB_CODE, showing the bank, IBAN, amount and
' references. The constructor keeps a copy of the rows sorted by BENEF_CODE then DOB_CODE. The
' report's BeforePrint counts the blocks and sets how often the band repeats, and each Detail
' BeforePrint moves intPositionComptePrecedent to the next block's first row. Both handlers must
' use the same change rule so that each repetition gets its own row.
Imports TurboDLL.General
Public Class XR_SCT_GroupeBeneficiairesDetail
    Dim viewDataView As DataView = Nothing
    Dim strTitre As String = ""
    Dim strNomSoc As String = ""
    Dim strGroupe As String = ""

    Dim strNbLignes As String = ""
    ''' <summary>
    ''' Row index of the block last shown in a detail band, where -1 means none yet. The report's
    ''' BeforePrint resets it so that every print starts again from the first block.
    ''' </summary>
    Dim intPositionComptePrecedent As Integer = -1
    Dim drListeGroupe() As DataRow

#Region " Code généré par le Concepteur de composants "

    Public Sub New(ByVal dTablePP As DataTable, ByVal stTitrePP As String, ByVal strNomSocPP As String, ByVal strGroupePP As String, ByVal strNbLignes As String)
        MyBase.New()

        Try
            'Cet appel est requis par le Concepteur de composants.
            InitializeComponent()

            ' While language administration is running, the constructor returns right after
            ' InitializeComponent, leaving the view and the header strings unset.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strTitre = stTitrePP
            strNomSoc = strNomSocPP
            strGroupe = strGroupePP


            'Add any initialization after the InitializeComponent() call.
            Me.Name = "XR_SCT_GroupeBeneficiairesDetail"

            Try
                ' ToTable copies the rows in sort order, so later code can walk Table.Rows by
                ' index in BENEF_CODE, DOB_CODE order. If sorting throws, the view still wraps the
                ' caller's unsorted table.
                viewDataView.Sort = "BENEF_CODE ASC, DOB_CODE ASC"
                viewDataView = New DataView(viewDataView.ToTable())
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text12.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rebuilds the error text by dropping its last character and appending the text after
            ' the last dot of Me.ToString, so "Erreur." becomes "Erreur dans la création de "
            ' followed by that name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & (CStr(Me.ToString)).Substring((CStr(Me.ToString)).LastIndexOf(".") + 1))
        End Try
    End Sub

#End Region


    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblTitre.Text = strTitre
        Me.lblNomSoc.Text = strNomSoc
        Me.lblGroupe.Text = strGroupe

        'controle du nombre de lignes à muliplier par Etat_Beneficiaire

        Dim dr As DataRow
        Dim intNbreLignes As Integer = 0
        Dim blnPremierCoup As Boolean = False
        Dim intCode As Integer = -1
        intPositionComptePrecedent = -1

        ' One detail band prints per change of DOB_CODE in table row order; the table is a sorted
        ' copy, so codes 5, 7, 5 give 2. The beneficiary fields are read from the first row only.
        For Each dr In viewDataView.Table.Rows
            If blnPremierCoup = False Then
                blnPremierCoup = True
                lblBenefCode.Text = TransformeCStr(dr.Item("Benef_CODE"), False, True)
                lblBenefRS.Text = TransformeCStr(dr.Item("Benef_RS"), False, True)
                lblBenefRef.Text = TransformeCStr(dr.Item("Benef_REF"), False, True)
                lblBenefAd1.Text = TransformeCStr(dr.Item("Benef_AD1"), False, True)
                lblBenefAd2.Text = TransformeCStr(dr.Item("Benef_AD2"), False, True)
                lblPaysBenef.Text = TransformeCStr(dr.Item("PAYS_Benef"), False, True)
                lblBenefMail.Text = TransformeCStr(dr.Item("Benef_MAIL"), False, True)
                intCode = CInt(dr.Item("DOB_CODE"))

                ' A first code of -1 is not counted. It only adds to the total once a different
                ' code follows, so codes -1, -1, 4 give 1.
                If intCode <> -1 Then
                    intNbreLignes += 1
                End If
            Else
                If intCode <> CInt(dr.Item("DOB_CODE")) Then
                    intCode = CInt(dr.Item("DOB_CODE"))
                    intNbreLignes += 1
                End If
            End If

        Next

        Me.Detail.RepeatCountOnEmptyDataSource = intNbreLignes
        Me.Detail.PrintOnEmptyDataSource = True

        ' With no block, the band is hidden and not printed on the empty data source. Otherwise it
        ' repeats once per block, and each repetition raises Detail_BeforePrint.
        If intNbreLignes = 0 Then
            Detail.Visible = False
            Me.Detail.RepeatCountOnEmptyDataSource = 0
            Me.Detail.PrintOnEmptyDataSource = False
        Else
            Detail.Visible = True
            Me.Detail.RepeatCountOnEmptyDataSource = intNbreLignes
            Me.Detail.PrintOnEmptyDataSource = True

        End If


    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' remplissage du RI

        Dim intPosition As Integer


        ' Rescans from row 0 on every band. The first time, it takes the first row whose DOB_CODE
        ' is not -1; after that, it takes the first row past the last shown one whose code differs
        ' from that row's code. Codes 5, 5, 7 show row 0, then row 2. If no row matches, the
        ' labels keep their previous values.
        For intPosition = 0 To viewDataView.Table.Rows.Count - 1  ' boucle tant que on n'est arrivé à la position de la remise

            'imprimer sur la première remise  
            If (intPositionComptePrecedent = -1 AndAlso CInt(viewDataView.Table.Rows(intPosition).Item("DOB_CODE")) <> -1) _
            OrElse (intPositionComptePrecedent <> -1 AndAlso intPosition > intPositionComptePrecedent _
            AndAlso CInt(viewDataView.Table.Rows(intPosition).Item("DOB_CODE")) <> CInt(viewDataView.Table.Rows(intPositionComptePrecedent).Item("DOB_CODE"))) Then

                intPositionComptePrecedent = intPosition
                'imprimer toutes les remises du RI

                Me.lblDodAgence.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("DOB_AGENCE"), False, True)
                Me.lblBqeNom.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("BQE_NOM"), False, True)
                Me.lblPaysBanque.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("PAYS_BANQUE"), False, True)

                Me.lblBqueBIC.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("BQE_BIC"), False, True)
                Me.lblDodIban2.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("DOB_IBAN2"), False, True)
                ' The amount is grouped in thousands with two decimals, followed by the currency.
                ' Under an English culture, 1234.5 in EUR prints as "1,234.50 EUR".
                Me.lblBenefMontantBenefDevise.Text = Format(TransformeCDbl(viewDataView.Table.Rows(intPosition).Item("BENEF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(viewDataView.Table.Rows(intPosition).Item("BENEF_DEVISE"), False, True)
                Me.lblRefId.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("BENEF_REF_ID"), False, True)
                Me.lblBenefRI.Text = TransformeCStr(viewDataView.Table.Rows(intPosition).Item("BENEF_RI"), False, True)

                ' Stopping here puts exactly one row on each band; the next band resumes from the
                ' updated position.
                Exit For
            End If  ' fin de test si c'est la première remise du bénéficiaire pour imprimer sur la ligne du bénéficiaire
        Next

    End Sub

End Class
