Imports TurboDLL.General

Public Class XR_REL_DetailEcritures

    'Déclaration des variables
    Dim viewDetailEcritures As DataView = Nothing
    ''' <summary>
    ''' Running state kept between Detail_BeforePrint calls, one call per row, read in view order.
    ''' </summary>
    Dim strLastCodeOpe As String = Nothing
    Dim intNbEcritureCodeOpe As Integer = 1
    Dim decSomme As Decimal = 0
    Dim decSommeTotal As Decimal = 0
    Dim intCompteurLigne As Integer = 0

    Public Sub New()

        Try

            InitializeComponent()

            ' In this mode the constructor stops here and viewDetailEcritures stays Nothing.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            viewDetailEcritures = CType(Details.DetailRecupererView.DataSource, DataView)
            ' Rows must be sorted by operation code first: grouping only compares neighbouring
            ' rows, so an unsorted code would get several subtotal lines.
            viewDetailEcritures.Sort = "ECR_CODEOPE ASC, ECR_DATEVAL ASC"

            Me.Name = "XR_REL_DetailEcritures"

            Me.Text26.Text = gstrNomProduit

            'traduction en dynamique
            GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XRControl))

        Catch e As Exception
            ' The message loses its last character and gets the class name added, e.g. "Erreur."
            ' becomes "Erreur dans la création de XR_REL_DetailEcritures".
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Header values come from the search elements at positions 0, 2 and 4 to 9. Detail is repeated
    ''' once per table row so that Detail_BeforePrint runs once per entry.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'récupération des éléments de la recherche
        Dim tabElementsRecherche() = RechercheRecupererElementRecherche()

        'affichage de la société de sélection
        lblSelectionSociété.Text = tabElementsRecherche(0).ToString

        'affichage du nom de banque de sélection
        lblSelectionBanque.Text = tabElementsRecherche(4).ToString

        'affichage du nom de compte bancaire de sélection
        lblSelectionCompte.Text = tabElementsRecherche(2).ToString

        'affichage de la période de sélection et des dates de sélection
        lblSelectionPeriodeEtDates.Text = tabElementsRecherche(5).ToString & " - " & Traduire("du") & " " & DirectCast(tabElementsRecherche(6), Date).ToShortDateString & " " & Traduire("au") & " " & tabElementsRecherche(7).ToString

        'affichage du type d'écritures de sélection
        If DirectCast(tabElementsRecherche(8), Boolean) AndAlso DirectCast(tabElementsRecherche(9), Boolean) Then
            lblSelectionEcritures.Text = Traduire("Ecritures réalisées et prévisionnelles")
        ElseIf DirectCast(tabElementsRecherche(8), Boolean) Then
            lblSelectionEcritures.Text = Traduire("Ecritures réalisées seulement")
        Else
            lblSelectionEcritures.Text = Traduire("Ecritures prévisionnelles seulement")
        End If

        'repeat count définit le nombre de ligne à afficher    
        'ici on récupère le nombre de ligne de la vue détails
        Detail.RepeatCountOnEmptyDataSource = viewDetailEcritures.Table.Rows.Count

        'print on empty parametre affichage même si aucune ligne à afficher
        'cela permet de voir l'entête du tableau même en cas d'absence de données dans le tableau
        Detail.PrintOnEmptyDataSource = True

    End Sub

    ''' <summary>
    ''' Fills one entry from row intCompteurLigne and prints the type subtotal after the last row of
    ''' each operation code.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        If viewDetailEcritures.Table.Rows.Count > 0 Then

            Dim strCodeOpe As String = TransformeCStr(viewDetailEcritures(intCompteurLigne)("ECR_CODEOPE"), False, True)
            If strLastCodeOpe <> strCodeOpe Then

                strLastCodeOpe = strCodeOpe
                ' Starts at 1 because the current row is the first of its group.
                intNbEcritureCodeOpe = 1
                decSomme = 0

            Else
                intNbEcritureCodeOpe += 1
            End If

            Me.lblDetailDateOperation.Text = DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_DATEOPE"), Date).ToShortDateString
            Me.lblDetailDateValeur.Text = DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_DATEVAL"), Date).ToShortDateString

            If Not IsDBNull(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_CREDIT")) Then
                ' DirectCast needs the column to hold a Double; any other numeric type throws.
                Me.lblDetailCredit.Text = Format(DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_CREDIT"), Double), "###,###,###,###,###,##0.00")
                ' Credit and debit are added as stored into one sum: 100.00 credit and 40.00 debit
                ' give 140.00.
                decSomme += DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_CREDIT"), Double)
            Else
                Me.lblDetailCredit.Text = ""
            End If

            If Not IsDBNull(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_DEBIT")) Then
                Me.lblDetailDebit.Text = Format(DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_DEBIT"), Double), "###,###,###,###,###,##0.00")
                decSomme += DirectCast(viewDetailEcritures(intCompteurLigne)("ECR_MONTANT_DEBIT"), Double)
            Else
                Me.lblDetailDebit.Text = ""
            End If

            Me.lblDetailCompte.Text = viewDetailEcritures(intCompteurLigne)("DOS_INTITULE").ToString
            Me.lblDetailNumPiece.Text = viewDetailEcritures(intCompteurLigne)("ECR_NUMPIECE").ToString
            Me.lblDetailTypeOperation.Text = viewDetailEcritures(intCompteurLigne)("ECR_CODEOPE").ToString
            Me.lblDetailLibelleReference.Text = viewDetailEcritures(intCompteurLigne)("LIBREF").ToString

            'ensuite, on teste si la ligne suivante est identique à la ligne courante, sinon on affiche le pied de page intermediaire
            If viewDetailEcritures.Count <= intCompteurLigne + 1 OrElse TransformeCStr(viewDetailEcritures(intCompteurLigne + 1)("ECR_CODEOPE"), False, True) <> strLastCodeOpe Then

                ' Shown on the last row or when the next code differs. The overall total is only
                ' increased here, once per group.
                Me.DetailReportTypeOpe.Visible = True

                Me.lblNbEcriturePourTypeOpe.Text = intNbEcritureCodeOpe & " " & Traduire("écriture(s) de type") & " " & _
                If(strLastCodeOpe Is Nothing OrElse strLastCodeOpe.Trim = "", "divers", strLastCodeOpe) & " " & _
                Traduire("pour un total de") & " " & FormaterMontant(CStr(decSomme), 2) & " EUR"

                decSommeTotal += decSomme
            Else
                Me.DetailReportTypeOpe.Visible = False
            End If

            'rajout du nombre de ligne dans le footer
            Me.lblTotalEcritures.Text = Traduire("Nombre d'écritures:") & " " & CStr(CDbl(intCompteurLigne.ToString) + 1) & " " & Traduire("pour des mouvements totaux de") & " " & FormaterMontant(CStr(decSommeTotal), 2) & " EUR"

            ' Must come after every read of the current row and of row +1.
            intCompteurLigne += 1

        End If

    End Sub

End Class
