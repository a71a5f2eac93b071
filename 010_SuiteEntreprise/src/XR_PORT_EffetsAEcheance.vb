' Prints a list of bills grouped by company without binding the bands to data; counters drive it
' instead. At print start, the report counts the companies in the sorted view. The outer detail
' band repeats once per company and picks that company's rows, and the inner list band repeats
' once per row. Every band reads the view through one shared line pointer, so the constructor's
' sort and the band print order must stay in step. All counters are reset at each print start.
Imports TurboDLL.General

Public Class XR_PORT_EffetsAEcheance
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private viewDataView As DataView = Nothing      'Variable qui contient la vue de la source de données
    Private strNbJours As String = "" ' nombre de jours indiqué par l'utilisateur

    Private intCompteurSOC_CODE As Integer = 0  ' Variable indiquant le nombre de SOC_CODE dans la source de données
    Private tabDataRowEnTraitement() As DataRow = Nothing   ' Variable de stockage des données à traiter

    ''' <summary>
    ''' Holds the last company code picked by the outer band; -1 means none has been picked yet.
    ''' </summary>
    Private intSOC_CODEPrecedent As Integer = -1 ' Variable de stockage du SOC_CODE utilisé pour effectuer la rupture de contrôle de la liste
    ''' <summary>
    ''' Index in the view of the first row of the last picked company, so the next search only
    ''' accepts later rows.
    ''' </summary>
    Private intPositionOperationTraitee As Integer = -1 ' Variable de signalement du SOC_CODE déjà traité 

    Private intCompteurCompteurSOC_CODE As Integer = 0 '   Variable pour compter le nombre de passage dans le bandeau DETAIL

    Private intTotalNbVir As Integer = 0    ' Variable de cumul du nombre d'effets
    Private dblTotalMontant As Double = 0#  ' Variable de cumul des montants 


    ''' <summary>
    ''' The only shared row pointer: the list band advances it and the company label reads it.
    ''' </summary>
    Private intCompteurLigne As Integer = 0 ' Variable de parcours des lignes de la vue

    Public Sub New(ByVal dTablePP As DataTable _
                   , ByVal strNbJoursPP As String)
        Try
            InitializeComponent()

            ' While languages are being administered, construction stops here, so the view stays
            ' Nothing and no sort or title is set.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNbJours = strNbJoursPP
            Me.Name = "XR_PORT_EffetsAEcheance"

            'on trie sur le code société, le code client, l'échéance puis le montant
            Try
                ' Grouping depends on rows of the same SOC_CODE being adjacent in the view, which
                ' this sort guarantees.
                viewDataView.Sort = "SOC_CODE ASC, CLI_CODE ASC, EFF_ECHEANCE ASC, EFF_MONTANT ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the class
            ' name taken after the last dot.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        If viewDataView.Count > 0 Then lblSocNom.Text = Traduire("Société :") & " " & TransformeCStr(viewDataView.Item(0).Item("SOC_NOM"), False, True)

        ' Reset here so that each preview or reprint starts again from the first row and the first
        ' company.
        intCompteurSOC_CODE = 0
        intCompteurCompteurSOC_CODE = 0
        intCompteurLigne = 0
        intSOC_CODEPrecedent = -1
        intPositionOperationTraitee = -1
        intTotalNbVir = 0
        dblTotalMontant = 0#


        '============= Gestion du nombre de sous-totaux SOC_CODE dans la vue ===============
        Dim intTestSOC_CODE As Integer = -1

        Dim rowGrille As DataRowView
        ' Each change of SOC_CODE between consecutive rows counts as one company; for codes
        ' 1,1,2,2,2 the count is 2. Rows with an empty SOC_CODE are skipped.
        For Each rowGrille In viewDataView
            If TransformeCStr(rowGrille.Item("SOC_CODE"), False, True) <> "" Then
                If TransformeCInt(rowGrille.Item("SOC_CODE"), 0) <> intTestSOC_CODE OrElse intTestSOC_CODE = -1 Then
                    intTestSOC_CODE = TransformeCInt(rowGrille.Item("SOC_CODE"), 0)
                    intCompteurSOC_CODE = intCompteurSOC_CODE + 1
                End If
            End If
        Next rowGrille

        ' With no data source, the outer band repeats once per counted company.
        Detail.RepeatCountOnEmptyDataSource = intCompteurSOC_CODE
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        intCompteurCompteurSOC_CODE = intCompteurCompteurSOC_CODE + 1

        ' Finds the next company start after the previous one. For codes 1,1,2,2,2, the first pass
        ' stops at index 0 and selects 2 rows. The second pass skips indexes 0 and 1, which still
        ' hold code 1, and stops at index 2 with 3 rows.
        For intCompteur As Integer = 0 To viewDataView.Count - 1
            If TransformeCInt(viewDataView.Item(intCompteur).Item("SOC_CODE"), 0) <> intSOC_CODEPrecedent OrElse intSOC_CODEPrecedent = -1 Then
                If intCompteur > intPositionOperationTraitee Then
                    intSOC_CODEPrecedent = TransformeCInt(viewDataView.Item(intCompteur).Item("SOC_CODE"), 0)
                    intPositionOperationTraitee = intCompteur
                    ' Selects from the underlying table, which is unsorted, but only the row count
                    ' and the amounts are used.
                    tabDataRowEnTraitement = viewDataView.Table().Select("SOC_CODE = " & intSOC_CODEPrecedent)
                    DetailListe.RepeatCountOnEmptyDataSource = tabDataRowEnTraitement.Length
                    Exit For
                End If
            End If
        Next
    End Sub

    Private Sub lblSocNom_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblSocNom.BeforePrint
        ' At each company header, the pointer sits on that company's first row, because the list
        ' band has already passed the previous company's rows.
        lblSocNom.Text = "Société : " & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("SOC_NOM"), False, True)
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailListe.BeforePrint

        ' The page break is hidden only after the last company, when the printed-company counter
        ' equals the company count.
        If intCompteurSOC_CODE = intCompteurCompteurSOC_CODE Then
            DetailSautDePage.Visible = False
        Else
            DetailSautDePage.Visible = True
        End If

        lblCliCode.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("CLI_CODE"), False, True)
        lblEffRs.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_RS"), False, True)
        lblEffMontant.Text = Format(TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("EFF_MONTANT"), 0), "###,###,###,###,###,##0.00") & " EUR"
        lblEffEcheance.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ECHEANCE"), False, True)

        ' Acceptance codes 0, 1 and 2 map to short labels; 3 and any other value give an empty
        ' label.
        If TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "0" Then
            lblEffAccept.Text = "NA"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "1" Then
            lblEffAccept.Text = "AC"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "2" Then
            lblEffAccept.Text = "BO"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne).Item("EFF_ACCEPT"), False, True) = "3" Then
            lblEffAccept.Text = ""
        Else
            lblEffAccept.Text = ""
        End If

        Dim dblTotMontantSociete As Double = 0
        ' The company subtotal is recomputed on every row, though it is the same for every row of
        ' that company.
        For NBRL As Integer = 0 To tabDataRowEnTraitement.Length - 1
            dblTotMontantSociete += TransformeCDbl(tabDataRowEnTraitement(NBRL).Item("EFF_MONTANT"), 0)
        Next

        lblSousTotal.Text = Traduire("Nombre d'effets concernés :") & " " & tabDataRowEnTraitement.Length & " " & Traduire("pour un montant de :") & " " & Format(dblTotMontantSociete, "###,###,###,###,###,##0.00") & " EUR"


        ' Running totals across all companies, so the label shows the cumulative count and amount
        ' up to this row.
        intTotalNbVir += 1
        dblTotalMontant += TransformeCDbl(viewDataView.Item(intCompteurLigne).Item("EFF_MONTANT"), 0)
        lblTotal.Text = Traduire("Total toutes sociétés :") & " " & intTotalNbVir & "  " & Traduire("effets pour un montant total de") & " " & Format(dblTotalMontant, "###,###,###,###,###,##0.00") & " EUR"


        ' Moving to the next view row keeps the list, the company label and the next company
        ' search aligned.
        intCompteurLigne += 1

    End Sub

    Private Sub lblTitre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblTitre.BeforePrint
        ' The title includes the number of days that was passed to the constructor.
        lblTitre.Text = Traduire("Liste des effets dont la date d'échéance est prévue") & " " & vbCrLf & Traduire("dans moins de") & " " & strNbJours & " " & Traduire("jours")
    End Sub
End Class
