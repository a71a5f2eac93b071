Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports TurboDLL

Public Class XR_CoursDevise

    Dim viewDataView As DataView = Nothing
    Dim intIndex As Integer = 0
    Dim strNomFichier As String = Nothing
    ''' <summary>
    ''' These are per-group totals, reset each time the recap footer shows.
    ''' </summary>
    Dim intNbDevise As Integer = 0
    Dim dtPlusRecente As Date = Date.MinValue.Date

    'On passe en paramètre un datatable dont les noms et l'ordre des colonnes
    'sont exactement ceux de l'état. Les données seront triés par rapport à 
    'l'ordre défini dans le datatable
    Public Sub New(ByVal dTablePP As DataTable, Optional ByVal strNomFichierPP As String = Nothing)

        Try

            'Cet appel est requis par le Concepteur Windows Form.
            InitializeComponent()

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomFichier = strNomFichierPP

            Name = "XR_CoursDevise"

            'On trie le datatable
            Try
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Text11.Text = TurboDLL.General.gstrNomProduit

            'Vérification si la langue définie doit-être active
            Call TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'Gestion de l'affichage du nom du fichier
        GroupHeaderFichier.Visible = (Not (strNomFichier Is Nothing))
        If Not (strNomFichier Is Nothing) Then
            lblNomFichier_Value.Text = strNomFichier
            '%%%% Conversion EUR / Devise %%%%
            Text2.Text = TurboDLL.General.Traduire("Conversion EUR / Devise")
        End If

        'gestion des nombres de colonnes du labels vides
        Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        Detail.PrintOnEmptyDataSource = True
    End Sub

    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        If intIndex < viewDataView.Count Then
            intNbDevise += 1
            lblCodeIso_Value.Text = viewDataView.Item(intIndex)("DEV_ISO_DEVISE")
            lblDevise_Value.Text = viewDataView.Item(intIndex)("DEV_INTITULE_DEVISE")
            ' Each rate is formatted with its own row's DEV_DECIMALE.
            lblTaux_Value.Text = TurboDLL.General.FormaterMontant(viewDataView.Item(intIndex)("DEV_TAUX"), viewDataView.Item(intIndex)("DEV_DECIMALE"))

            If viewDataView.Item(intIndex)("DEV_DATE_MAJ") Is System.DBNull.Value Then
                lblDateIntegration_Value.Text = ""
            Else
                lblDateIntegration_Value.Text = CDate(viewDataView.Item(intIndex)("DEV_DATE_MAJ")).ToShortDateString
                'Si date mise à jour plus récente
                If CDate(viewDataView.Item(intIndex)("DEV_DATE_MAJ")).Date > dtPlusRecente Then
                    dtPlusRecente = CDate(viewDataView.Item(intIndex)("DEV_DATE_MAJ")).Date
                End If
            End If

            'Changement de page seulement si changement de remise (paiement)
            XrPageBreak.Visible = (viewDataView.Item(intIndex).Row.Table.Columns.Contains("ID_REMISE") AndAlso intIndex < viewDataView.Count - 1 AndAlso _
                                    TurboDLL.General.TransformeCStr(viewDataView.Item(intIndex)("ID_REMISE"), False, True) <> TurboDLL.General.TransformeCStr(viewDataView.Item(intIndex + 1)("ID_REMISE"), False, True))

            'Déclenchement du changement de groupe en fonction de l'affichage (que ce soit la commande des factures ou non)
            GroupFooterRecap.Visible = (intIndex = viewDataView.Count - 1 OrElse XrPageBreak.Visible)

            'Gestion de la date de mise à jour
            If dtPlusRecente.Date > Date.MinValue.Date Then
                XrLabelRecap.Text = intNbDevise & " " & TurboDLL.General.Traduire("devise(s) mise(s) à jour le") & " " & dtPlusRecente.ToShortDateString
            Else
                XrLabelRecap.Text = ""
            End If

            'Si changement de page => RAZ des compteur
            If GroupFooterRecap.Visible Then
                intNbDevise = 0
                dtPlusRecente = Date.MinValue
            End If

        End If
        ' The index must advance on every Details print, even past the end, because rows are read
        ' by position in print order.
        intIndex += 1
    End Sub

End Class
