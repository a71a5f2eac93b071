Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Imports VB = Microsoft.VisualBasic

Public Class XR_TRANS_Journal

    ' Déclaration d'une variable vue en utilise sur le groupBand (page), cette variable est territoriale au module
    Private viewDataView As DataView = Nothing
    Private strJour As String = ""
    Private intCompteurLigne As Integer = 0

    Public Sub New(ByVal dTablePP As System.Data.DataTable, ByVal strJourPP As String)

        Try
            ' Cet appel au concepteur est nécessaire.
            InitializeComponent()

            ' Aucun chargement du rapport si utilisation de la form de traduction 
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            ' Initialisation des variables
            viewDataView = New DataView(dTablePP)
            strJour = strJourPP

            ' Nom de la classe pour identifier le rapport avec l'état à traduire
            Me.Name = "XR_TRANS_Journal"

            ' Personnaliser à partir d'ici votre code utilisateur

            XrLabel1.Text = gstrNomProduit

            ' Recherche de tous les contrôles à traduire
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the message's last character and appends the short class name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' Affichage la date
        Me.lblDate.Text = VB.Format(Now, "dd/MM/yyyy HH:mm")

        ' Only the fixed text is translated; the day is appended as given.
        Me.lblTitre.Text = Traduire("Journal des connexions du") & " " & strJour

        ' Nombre de tours pour chaque groupBand (page)
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Table.Rows.Count
        intCompteurLigne = 0
        ' With no data source, the band prints Rows.Count times; for 3 rows the label shows rows
        ' 0, 1, 2.
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' Rows are read by position through the counter, since the band has no bound data source;
        ' each repeat takes the next row.
        Me.lblCONTENU_FICHIER.Text = viewDataView(intCompteurLigne)("CONTENU_FICHIER")

        intCompteurLigne = intCompteurLigne + 1
    End Sub
End Class
