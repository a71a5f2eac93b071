' Prints the list of configured transmission servers as a report. The report-level BeforePrint
' runs one query that joins each server to its EBICS, ETEBAC and FTP settings. It keeps the rows
' in a shared table and makes the detail band repeat once per row. Each detail print then reads
' the row at a shared cursor, shows the sub-band matching the server type and advances the cursor.
' The report handler must therefore run before any detail print.
Imports TurboDLL

Public Class XR_TRANS_Serveurs

    ' Variables globales
    Dim intParcourir As Integer = 0
    Dim intIdProfil As Integer = 0

    ' Variables métier
    Dim objDataTable As DataTable = Nothing

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        Try

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            ' DEV 13500 : Nom du produit
            Text7.Text = gstrNomProduit
            '----------------------------------------------------------

            ' DEV 12943 : Traduction des champs dynamiques
            GeneralRechercherControlATraduireEtat(Me)
            '----------------------------------------------------------

        Catch ex As Exception
            ' Rethrows with the last character of the message dropped and the class's short name
            ' appended, e.g. "Ns.XR_TRANS_Serveurs" gives "XR_TRANS_Serveurs".
            Throw (New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))

        End Try

    End Sub

#End Region

    Private Sub XR_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        Dim strSQL As String

        ' Init des valeurs
        intParcourir = 0

        'cf doc DEVISE dans XtraDS_GED
        Detail.RepeatCountOnEmptyDataSource = 1
        ' Makes the band print once even without a data source, so it can be driven by the repeat
        ' count alone.
        Detail.PrintOnEmptyDataSource = True

        ' The RIGHT JOIN keeps every SERVEUR row whether or not it has EBICS settings, and the
        ' LEFT JOINs add the ETEBAC and FTP columns when present.
        strSQL = " SELECT DISTINCT SERVEUR.*, SERV_EBICS.*, SERV_ETEBAC.*, SERV_FTP.* " & _
                 " FROM ( " & _
                 " ( SERV_EBICS RIGHT JOIN SERVEUR ON SERV_EBICS.ID_SERVEUR = SERVEUR.ID_SERVEUR ) " & _
                 " LEFT JOIN SERV_ETEBAC ON SERVEUR.ID_SERVEUR = SERV_ETEBAC.ID_SERVEUR " & _
                 " ) LEFT JOIN SERV_FTP ON SERVEUR.ID_SERVEUR = SERV_FTP.ID_SERVEUR; "

        ' EXecution de la requete
        objDataTable = RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' On no rows, a message is shown with the query and the date label is left unset; the
        ' repeat count stays at 1, so the detail prints once with every sub-band hidden.
        If objDataTable Is Nothing OrElse objDataTable.Rows.Count = 0 Then

            ' DEV 6725 : Il faut afficher un message quand la requete retourne aucune ligne
            AlerteAfficherMessage(8108, strSQL, "", "")
            Exit Sub
            '------------------------------------------------------------------------------

        Else
            'cf doc DEVISE dans XtraDS_GED
            Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count
        End If

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint


        ' Hiding every sub-band first stops the previous row's band from carrying over, so a row
        ' of an unknown type prints nothing.
        DetailReportEtebac.Visible = False
        DetailEBICS.Visible = False
        DetailFTP.Visible = False
        DetailServeur.Visible = False

        ' Aucune ligne à afficher
        If objDataTable Is Nothing OrElse intParcourir >= objDataTable.Rows.Count Then
            Exit Sub
        End If

        ' TYPE_SERVEUR chooses the sub-band; FTP and AUTRE_SERVEUR rows only turn their band on
        ' and set no labels here.
        If TransformeCStr(objDataTable.Rows(intParcourir).Item("TYPE_SERVEUR"), False, True) = "ETEBAC3" Then

            DetailReportEtebac.Visible = True

            lblNomServeurEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("NOM_SERVEUR"), False, True)
            lblCodeBanqueEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("CODE_BANQUE"), False, True)
            lblTranspacEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("NO_TRANSPAC"), False, True)
            lblDonneesComplementairesEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("DATA_COMPL"), False, True)
            lblIdentifiantClientEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("ID_CLIENT"), False, True)
            lblPositionIdentifiantClientEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("POS_CLIENT"), False, True)
            lblMotDePasseEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("ID_PWD"), False, True)
            lblPositionMotDePasseEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("POS_PWD"), False, True)
            lblComplementIdentification.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("ID_COMPL"), False, True)
            lblPositionComplementIdentification.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("POS_COMPL"), False, True)

        ElseIf TransformeCStr(objDataTable.Rows(intParcourir).Item("TYPE_SERVEUR"), False, True) = "EBICS" Then

            DetailEBICS.Visible = True

            lblNomServeurEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("NOM_SERVEUR"), False, True)
            ' The address is read by its table-qualified column name from the joined row.
            lblAdresseDuServeurEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("SERV_EBICS.URL"), False, True)
            lblCodeBanqueEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("CODE_BANQUE"), False, True)
            lblHostID.Text = TransformeCStr(objDataTable.Rows(intParcourir).Item("HOSTID"), False, True)

        ElseIf TransformeCStr(objDataTable.Rows(intParcourir).Item("TYPE_SERVEUR"), False, True) = "FTP" Then
            DetailFTP.Visible = True

        ElseIf TransformeCStr(objDataTable.Rows(intParcourir).Item("TYPE_SERVEUR"), False, True) = "AUTRE_SERVEUR" Then
            DetailServeur.Visible = True
        End If
        ' The cursor doubles as the running count, so after the last row the total label holds the
        ' number of rows, e.g. 3 after the third.
        intParcourir = intParcourir + 1
        lblNbTotalServeurs.Text = Traduire("Nombre de serveurs paramétrés :") & " " & intParcourir

    End Sub

End Class
