' Prints a statement-file report. The constructor loads an operation-code lookup view and stores
' the caller's data table and display options, then translates the report's controls. BeforePrint
' picks the rows for the requested file, or for all files, and counts the distinct statement/file
' groups. It then makes the detail band repeat that many times over an empty data source.
' BeforePrint relies on the table and file name stored by the constructor.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports System.Exception

Partial Public Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclarations Variables"
    Private strAfficherLibComp As String = ""
    Private strblnEquivalent As String = ""
    Private strNomFichier As String = ""

    Private blnRestrictionReleveCourant As Boolean = False

    Private intCompteurLigne As Integer = -1
    Private dbllblTotalDebit_ECR_MONTANT As Double = 0
    Private dbllblTotalCredit_ECR_MONTANT As Double = 0
    Private dbllblTotalDebit_ECR_MONTANT_2 As Double = 0
    Private dbllblTotalCredit_ECR_MONTANT_2 As Double = 0

#End Region

    Public Sub New(ByVal dTablePP As DataTable, ByVal strAfficherLibCompPP As String, ByVal strblnEquivalentPP As String, ByVal strNomFichierPP As String)
        'Cet appel est requis par le Concepteur.

        Try

            InitializeComponent()

            ' When the flag is set, the constructor returns after InitializeComponent, so the
            ' lookup view, table and options stay unset.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            Dim dTOPE As DataTable = RecupererDonneesBase("SELECT ECR_LIBOPE,ECR_CODEOPE FROM OPERATION", ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            If Not dTOPE Is Nothing Then
                viewDataViewOpe = New DataView(dTOPE, "", "ECR_CODEOPE ASC", DataViewRowState.CurrentRows)
            End If

            dTable = dTablePP
            strAfficherLibComp = strAfficherLibCompPP
            strblnEquivalent = strblnEquivalentPP
            strNomFichier = strNomFichierPP

            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As System.Exception
            ' Rebuilds the error, dropping the message's last character and appending the class
            ' name taken after the last dot of ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        If Trim(strNomFichier) <> "" Then
            ' Single quotes are doubled so the name stays a valid DataTable filter literal.
            dRowsFichierDeReleve = dTable.Select("NOM_FICHIER = '" & strNomFichier.Replace("'", "''") & "'", "REL_NUM, ECR_NUM, CODE_ENREGISTREMENT")
        Else
            ' The filter "1=1" keeps every row, and file name sorts first so each file's
            ' statements stay together.
            dRowsFichierDeReleve = dTable.Select("1=1", "NOM_FICHIER, REL_NUM, ECR_NUM, CODE_ENREGISTREMENT")
        End If

        If dRowsFichierDeReleve.Length = 0 Then
            Exit Sub
        End If

        Dim intRELNUM As Integer = 0

        Dim strNomFichierEnCours As String = ""
        Dim intNombreLigne As Integer = 0

        '20101012 - Gestion des sauts de page

        For i = 0 To dRowsFichierDeReleve.Length - 1
            ' Rows are sorted, so each change of REL_NUM or file name starts a new group. For
            ' example, rows (A,1),(A,1),(A,2),(B,1) count 3.
            If intRELNUM <> TransformeCInt(dRowsFichierDeReleve(i).Item("REL_NUM"), 0D) OrElse strNomFichierEnCours <> TransformeCStr(dRowsFichierDeReleve(i).Item("NOM_FICHIER"), False, True) Then
                intRELNUM = CInt(TransformeCStr(dRowsFichierDeReleve(i).Item("REL_NUM"), False, True))
                strNomFichierEnCours = TransformeCStr(dRowsFichierDeReleve(i).Item("NOM_FICHIER"), False, True)
                intNombreLigne += 1
            End If
        Next

        lblTotalCredit_ECR_MONTANT.Text = ""
        lblTotalDebit_ECR_MONTANT.Text = ""
        lblTotalCredit_ECR_MONTANT_2.Text = ""
        lblTotalDebit_ECR_MONTANT_2.Text = ""

        ' The detail band prints once per counted group rather than once per data row.
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLigne
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

End Class
