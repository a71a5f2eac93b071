Imports System.Drawing.Printing

Imports TurboDLL

Public Class XR_SDD_BanquesListe

#Region " Variables privées "

    Private viewDataView As DataView = Nothing


    Private strTri As String = "" 'chaine de caractères pour le Tri
    Private strTitre As String = "" 'Libellé de la chaine passée en paramétre


#End Region

    Private intCompteurLigne As Integer = 0      'Compteur de lignes du tableau passé en paramétre
    Sub New(ByVal dTablePP As DataTable, ByVal strTriPP As String, ByVal strTitrePP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)
        MyBase.New()
        Try
            Me.InitializeComponent()
            ' In language administration mode only the layout is built, with no data view or
            ' title.
            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)                                                                     'On récupére le dataView
            Me.strTitre = strTitrePP                                                                                        'On récupére le nom de la chaine de caractère à mettre en entête d'édition 
            Me.strTri = strTriPP
            Me.Name = "XR_SDD_BanquesListe"

            Try
                ' If sorting fails, only a message is shown and rows print in table order.
                Me.viewDataView.Sort = General.strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch x As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text10.Text = TurboDLL.General.gstrNomProduit
            'appel de la fonction d'internationalisation
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the message is dropped before the class name is appended, e.g.
            ' "X." becomes "X dans la création de XR_SDD_BanquesListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub



    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Me.intCompteurLigne = 0
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")

        Me.lblTitre.Text = Me.strTitre                           ' on indique le titre du rapport 

        Me.lblTri.Text = Me.strTri                               'donne la chaine du tableau de tri

        ' The report has no bound data source, so the Detail band is repeated once per table row
        ' and each pass reads its row by index. No RowFilter is set on the view, so the table's
        ' row count equals the view's.
        Me.Detail.RepeatCountOnEmptyDataSource = Me.viewDataView.Table.Rows.Count
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Me.lblBqeNom.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne)("BQE_NOM"), False, True)
        Me.lblPaysBanqueBqeCodepays.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne)("PAYS_BANQUE"), False, True) & " - " & TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne)("BQE_CODEPAYS"), False, True)
        Me.lblBqeBic.Text = TurboDLL.General.TransformeCStr(Me.viewDataView.Item(intCompteurLigne)("BQE_BIC"), False, True)
        ' Each Detail print moves to the next row of the sorted view, so it must advance exactly
        ' once per band.
        Me.intCompteurLigne = Me.intCompteurLigne + 1
    End Sub

End Class
