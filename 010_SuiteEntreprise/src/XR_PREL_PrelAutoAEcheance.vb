' Prints a list of automatic debits from a table passed in, one detail band per row, sorted first
' by days left before the due date and then by DEST_RS. The constructor wraps the table in a
' sorted DataView and sets the detail band to repeat once per row. Detail_BeforePrint then reads
' the next row by position, using a counter that Me_BeforePrint resets for each document. The day
' count passed in only appears in the title.
Imports TurboDLL.General

Public Class XR_PREL_PrelAutoAEcheance

    ''' <summary>
    ''' Rows are read from this view by position, so their order follows its Sort.
    ''' </summary>
    Private viewDataView As DataView = Nothing
    Private strNbJours As String = ""

    ''' <summary>
    ''' Holds the one-based position of the row being printed.
    ''' </summary>
    Private intCompteurLigne As Integer = 0
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNbJoursPP As String)

        Try
            ' appel de la sub d'initialisation du Form 
            InitializeComponent()
            ' In language administration mode the constructor stops here, so the view and repeat
            ' count are never set.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PREL_PrelAutoAEcheance"
            ' trier le DataView selon un champ donné
            Try
                ' If sorting fails, a message box is shown and rows keep the table's order.
                viewDataView.Sort = "NB_JOURS_AVANT_ECHEANCE ASC, DEST_RS ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            strNbJours = strNbJoursPP
            ' With 5 rows in the view, Detail prints 5 times, each pass reading the next row.
            Detail.RepeatCountOnEmptyDataSource = viewDataView.Count

            ' Personnalisation du logiciel :
            '-> remplacement texte statique par nom du produit (souvent surchargé)
            Text26.Text = gstrNomProduit

            Call GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' The new message drops the last character of the original and appends the class name
            ' found after the last dot.
            Throw (New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try

    End Sub
    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' vbCr splits the title over two lines.
        lblTitre.Text = Traduire("Liste des prélèvements automatiques se terminant") & " " & vbCr & Traduire("dans moins de") & " " & strNbJours & " " & Traduire("jours")
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        intCompteurLigne = 0
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' The counter restarts with each document, and each row prints once, in the view's sorted
        ' order.
        intCompteurLigne = intCompteurLigne + 1

        lblSOC_NOM.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("SOC_NOM"), False, True)
        lblDEST_RS.Text = TransformeCStr(viewDataView.Item(intCompteurLigne - 1)("DEST_RS"), False, True)

        lblDATE_DERNIER_PREL.Text = Format(viewDataView.Item(intCompteurLigne - 1)("DATE_DERNIER_PREL"), "dd/MM/yyyy")

        If TransformeCInt(viewDataView.Item(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0) < 0 Then
            ' The absolute value is shown: -3 prints "Terminé depuis 3 jours".
            lblNB_JOURS_AVANT_ECHEANCE.Text = Traduire("Terminé depuis") & " " & CStr(Math.Abs(TransformeCInt(viewDataView.Item(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0))) & " " & Traduire("jours")
        Else
            ' Zero and positive values land here, so 0 prints "0 jours".
            lblNB_JOURS_AVANT_ECHEANCE.Text = CStr(TransformeCInt(viewDataView.Item(intCompteurLigne - 1)("NB_JOURS_AVANT_ECHEANCE"), 0)) & " " & Traduire("jours")
        End If
        ' Thousands are grouped and two decimals are kept, so 1234.5 gives 1,234.50 with the
        ' culture's separators.
        lblDEST_MONTANT.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne - 1)("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00")

    End Sub

End Class
