' Builds a printed report of the configured transmission operations, either for one server or for
' all servers. The constructor stores the server id. The report's BeforePrint event loads the
' operations, left-joined with their EBICS, ETEBAC and server rows, into a table shared at class
' level. It then sets how many times the detail band repeats and fills the header labels. Each
' detail band's BeforePrint reads the row at the shared cursor intParcourir, shows the sub-band
' for that operation's server type and advances the cursor, so the report-level event must run
' first and resets the cursor for each print.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Public Class XR_TRANS_Operations

#Region "Constructeur"

    ''' <summary>
    ''' Cursor into objDataTable: the index of the row the next detail band prints. It is reset to 0
    ''' in XR_BeforePrint and incremented once per detail band.
    ''' </summary>
    Dim intParcourir As Integer = 0
    ''' <summary>
    ''' Server id given to the constructor; -1 selects the listing of all servers.
    ''' </summary>
    Dim intIdServeur As Integer
    ''' <summary>
    ''' Rows loaded in XR_BeforePrint and read one by one in Detail_BeforePrint; it stays Nothing
    ''' until the first print.
    ''' </summary>
    Dim objDataTable As DataTable = Nothing
    ''' <summary>
    ''' Server name for the title, read from the first matching row; it keeps its previous value
    ''' when the lookup returns no row.
    ''' </summary>
    Dim strNomServeur As String = ""

    ''' <summary>
    ''' Constructeur de la classe
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal IdServeur As Integer)
        Try

            InitializeComponent()

            intIdServeur = IdServeur

            ' On met le nom du produit comme titre
            Text1.Text = gstrNomProduit
            ' Demande la traduction de tous les contrôles de l'état
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Drops the last character of the original message and appends the class's short name,
            ' taken after the last dot of ToString; e.g. "Erreur." becomes "Erreur dans la
            ' création de XR_TRANS_Operations".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region

    Private Sub XR_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Dim strSql As String
        Dim objDataTableServeur As DataTable

        ' Resets the cursor so that a reprint starts again at the first row.
        intParcourir = 0
        ' The detail band is driven by a repeat count rather than by a bound source, so it prints
        ' once by default; the count is replaced by the row count once data is loaded.
        Me.Detail.RepeatCountOnEmptyDataSource = 1
        Me.Detail.PrintOnEmptyDataSource = True

        '' On récupère les opérations pour le serveur sélectionné

        If TransformeCInt(intIdServeur, 0) <> -1 Then
            'On récupère le nom du serveur pour mettre le titre de l'état
            Dim strSqlServeur As String = "SELECT OPERATION.*, SERVEUR.NOM_SERVEUR " & _
                " FROM OPERATION, SERVEUR " & _
                " WHERE SERVEUR.ID_SERVEUR = OPERATION.ID_SERVEUR AND OPERATION.ID_SERVEUR = " & intIdServeur & ";"

            ' The query returns one row per operation, so a server with no operation yields no
            ' name here.
            objDataTableServeur = RecupererDonneesBase(strSqlServeur, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
            If objDataTableServeur IsNot Nothing AndAlso objDataTableServeur.Rows.Count > 0 Then
                strNomServeur = objDataTableServeur.Rows(0)("NOM_SERVEUR").ToString
            End If
        End If

        ' With a specific server, the server group header carrying the title is shown and the
        ' general header is hidden. For -1 the headers are swapped and the query has no WHERE
        ' clause.
        If intIdServeur <> -1 Then
            strSql = " SELECT OPERATION.*, OPE_ETEBAC.*, OPE_EBICS.*, SERVEUR.* " & _
                " FROM (((  OPERATION LEFT JOIN  OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION) LEFT JOIN  OPE_ETEBAC ON OPERATION.ID_OPERATION = OPE_ETEBAC.ID_OPERATION) LEFT JOIN  SERVEUR ON OPERATION.ID_SERVEUR = SERVEUR.ID_SERVEUR) " & _
                " WHERE OPERATION.ID_SERVEUR = " & intIdServeur & " ; "

            GroupHeaderServeur.Visible = True
            GroupHeader.Visible = False
            'On met le nom du serveur sur l'état
            lblServeur.Text = Traduire("Liste des opérations paramétrées pour le serveur") & strNomServeur       ' Nom du serveur
        Else
            strSql = " SELECT OPERATION.*, OPE_ETEBAC.*, OPE_EBICS.*, SERVEUR.* " & _
                " FROM (((  OPERATION LEFT JOIN  OPE_EBICS ON OPERATION.ID_OPERATION = OPE_EBICS.ID_OPERATION) LEFT JOIN  OPE_ETEBAC ON OPERATION.ID_OPERATION = OPE_ETEBAC.ID_OPERATION) LEFT JOIN  SERVEUR ON OPERATION.ID_SERVEUR = SERVEUR.ID_SERVEUR) " & _
                " ; "
            GroupHeaderServeur.Visible = False
            GroupHeader.Visible = True
        End If

        ' One joined query feeds both the totals and the detail rows; a column name shared by
        ' joined tables is read qualified, as OPERATION.TYPE_SERVEUR below.
        objDataTable = RecupererDonneesBase(strSql, ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' With no row, the alert receives the query text and the date and total labels stay unset.
        ' The repeat count stays at 1, so the detail band runs once and prints no sub-band.
        If objDataTable Is Nothing OrElse objDataTable.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8108, strSql, "", "")
            Exit Sub
        Else
            ' E.g. 5 rows make the detail band print 5 times, each pass taking the next row
            ' through the cursor.
            Detail.RepeatCountOnEmptyDataSource = objDataTable.Rows.Count
        End If

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblNbTotalOperations.Text = Traduire("Nombre Total d'Opérations :") & " " & objDataTable.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Runs once per repetition of the detail band and maps the row under the cursor to one of four
    ''' sub-bands according to the operation's server type.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        'Détermination du serveur et affichage des informations en fonction du type de serveur
        DetailReportEtebac.Visible = False
        DetailEBICS.Visible = False
        DetailFTP.Visible = False
        DetailServeur.Visible = False

        ' Every sub-band is hidden first, so a row of another type, or a pass beyond the last row,
        ' prints nothing.
        If objDataTable Is Nothing OrElse intParcourir >= objDataTable.Rows.Count Then
            Exit Sub
        End If

        ' En fonction du type de serveur sur l'opération on change le titre et les informations à afficher
        If TransformeCStr(objDataTable.Rows(intParcourir)("OPERATION.TYPE_SERVEUR"), False, True) = "ETEBAC3" Then
            DetailReportEtebac.Visible = True
            lblNomServeurEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_SERVEUR"), False, True)
            lblNomOperationEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_OPERATION"), False, True)
            'Test du sens du transfert
            If TransformeCStr(objDataTable.Rows(intParcourir)("SENS_TRANSFERT"), False, True) = "A" Then
                ' Values other than A or R leave the label unchanged, so it keeps the text set for
                ' an earlier row.
                lblSensTransfertEtebac.Text = Traduire("ALLER")
            ElseIf TransformeCStr(objDataTable.Rows(intParcourir)("SENS_TRANSFERT"), False, True) = "R" Then
                lblSensTransfertEtebac.Text = Traduire("RETOUR")
            End If
            lblTailleEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("TAILLE"), False, True)
            lblNomFichierEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_FICHIER"), False, True)
            'Paramétrage de la trame ETEBAC3
            If Len(TransformeCStr(objDataTable.Rows(intParcourir)("CARTE_PARAM"), False, True)) < 80 Then
                ' Pads the parameter card to 80 characters, then turns every space into a dash so
                ' that its width shows; e.g. "AB C" becomes "AB-C" followed by 76 dashes. Longer
                ' values are not cut, but their spaces are still replaced.
                lblCarteParametreEtebac.Text = Replace$(TransformeCStr(objDataTable.Rows(intParcourir)("CARTE_PARAM"), False, True) & Space(80 - Len(TransformeCStr(objDataTable.Rows(intParcourir)("CARTE_PARAM"), False, True))), " ", "-")
            Else
                lblCarteParametreEtebac.Text = Replace$(TransformeCStr(objDataTable.Rows(intParcourir)("CARTE_PARAM"), False, True), " ", "-")
            End If

            lblNomFichierEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_FICHIER"), False, True)
            lblTameEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("TRAME"), False, True)
            lblRangEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("RANG"), False, True)

            lblPageHoraireEtebac.Text = TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True)
            ' Hours are cleared before the test below, so a row without a time range does not show
            ' the hours of an earlier row.
            lblHeureOuvertureEtebac.Text = ""
            lblHeureFermetureEtebac.Text = ""

            ' Hours are shown only when PLAGE_HORAIRE is exactly "Oui" and the hour field is not
            ' empty.
            If TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True) = "Oui" And TransformeCStr(objDataTable.Rows(intParcourir)("HEURE_DEBUT"), False, True) <> "" Then
                lblHeureOuvertureEtebac.Text = Format(objDataTable.Rows(intParcourir)("HEURE_DEBUT"), "HH:mm")      ' Heure de début
            End If
            If TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True) = "Oui" And TransformeCStr(objDataTable.Rows(intParcourir)("HEURE_FIN"), False, True) <> "" Then
                lblHeureFermetureEtebac.Text = Format(objDataTable.Rows(intParcourir)("HEURE_FIN"), "HH:mm")        ' Heure de fin
            End If

        ElseIf TransformeCStr(objDataTable.Rows(intParcourir)("OPERATION.TYPE_SERVEUR"), False, True) = "EBICS" Then
            DetailEBICS.Visible = True
            lblNomServeurEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_SERVEUR"), False, True)
            lblNomOperationEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_OPERATION"), False, True)

            'Test du sens du transfert
            If TransformeCStr(objDataTable.Rows(intParcourir)("SENS_TRANSFERT"), False, True) = "A" Then
                lblSensTranfertEbics.Text = Traduire("ALLER")
            ElseIf TransformeCStr(objDataTable.Rows(intParcourir)("SENS_TRANSFERT"), False, True) = "R" Then
                lblSensTranfertEbics.Text = Traduire("RETOUR")
            End If
            lblNomFichierEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir)("NOM_FICHIER"), False, True)

            'Horaires du serveur
            lblPlageHoraireEbics.Text = TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True)
            lblHeureOuvertureEbics.Text = ""
            lblHeureFermetureEbics.Text = ""

            ' Same rule as for ETEBAC3: hours are shown only when PLAGE_HORAIRE is "Oui" and the
            ' field is filled.
            If TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True) = "Oui" And TransformeCStr(objDataTable.Rows(intParcourir)("HEURE_DEBUT"), False, True) <> "" Then
                lblHeureOuvertureEbics.Text = Format(objDataTable.Rows(intParcourir)("HEURE_DEBUT"), "HH:mm")      ' Heure de début
            End If
            If TransformeCStr(objDataTable.Rows(intParcourir)("PLAGE_HORAIRE"), False, True) = "Oui" And TransformeCStr(objDataTable.Rows(intParcourir)("HEURE_FIN"), False, True) <> "" Then
                lblHeureFermetureEbics.Text = Format(objDataTable.Rows(intParcourir)("HEURE_FIN"), "HH:mm")        ' Heure de fin
            End If

            lblFileFormat.Text = TransformeCStr(objDataTable.Rows(intParcourir)("FILE_FORMAT"), False, True)

            ' On sépare la ligne de paramétres ebics par '#', puis par ';'
            Dim strTableauParam As String() = Split(TransformeCStr(objDataTable.Rows(intParcourir)("_PARAMETERS"), False, True), "#")
            Dim strParametreTemp As String()
            lblParametresEBICS.Text = ""
            ' Pieces 0 to Length - 2 are read, so the text after the last '#' is not shown; e.g.
            ' "A;1#B;2#" gives the lines "A = 1" and "B = 2". Each piece that is read must contain
            ' a ';' so that index 1 exists.
            For i As Integer = 1 To strTableauParam.Length - 1
                strParametreTemp = Split(strTableauParam(i - 1), ";")
                lblParametresEBICS.Text = lblParametresEBICS.Text & strParametreTemp(0).ToString & " = " & strParametreTemp(1).ToString & vbCrLf
            Next
        ElseIf TransformeCStr(objDataTable.Rows(intParcourir)("OPERATION.TYPE_SERVEUR"), False, True) = "FTP" Then
            ' FTP and AUTRE_SERVEUR rows only make their sub-band visible; no label is filled for
            ' them here.
            DetailFTP.Visible = True
        ElseIf TransformeCStr(objDataTable.Rows(intParcourir)("OPERATION.TYPE_SERVEUR"), False, True) = "AUTRE_SERVEUR" Then
            DetailServeur.Visible = True
        End If

        ' Advances on every pass, including for unknown types, so the nth repetition of the band
        ' always shows the nth row.
        intParcourir = intParcourir + 1

    End Sub

End Class
