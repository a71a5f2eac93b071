' Builds a report over one file's rows, filtered from a shared table and sorted by statement,
' entry and record code. The constructor keeps these rows and the display flags; just before
' printing, the detail band is set to repeat once per distinct statement id.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Declaration"
    Private strblnEquivalent As String = ""
    Private strblnInfosCompl As String = ""
    Private strNomFichier As String = ""
    Private Flaf As Boolean = False
    Private intCompteurLigne As Integer = -1

#Region "Constructeurs"
    Public Sub New(ByVal dTablePP As DataTable, _
                   ByVal strblnEquivalentPP As String, _
                   ByVal strblnInfosComplPP As String, _
                   ByVal strNomFichierPP As String)
        Try
            InitializeComponent()

            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            ' Apostrophes are doubled so the filter stays a valid literal: a name l'an becomes
            ' 'l''an'.
            viewDataView = dTablePP.Select("NOM_FICHIER = '" & Replace(strNomFichierPP, "'", "''") & "'", "ID_RELEVE, ID_ECRITURE, CODE_ENREGISTREMENT")

            strblnEquivalent = strblnEquivalentPP
            strblnInfosCompl = strblnInfosComplPP
            strNomFichier = strNomFichierPP

            Me.Name = "XR_REL_InfosComplementaires"
            XrLabel1.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch Exp As Exception
            ' Rethrows with the message's last character removed, followed by the report's type
            ' name after the last dot.
            Throw New Exception(Exp.Message.Remove(Exp.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
#End Region

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intIdReleve As Integer = 0
        Dim intNbRecord As Integer = 0
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'Spécifie l'impression sans données 
        For i As Integer = 0 To viewDataView.Length - 1
            ' Because rows are sorted by ID_RELEVE, each change marks a new statement: ids 5, 5, 7
            ' give two, and rows whose id converts to 0 are never counted.
            If intIdReleve <> TurboDLL.General.TransformeCInt(viewDataView(i)("ID_RELEVE"), 0D) Then
                intIdReleve = TurboDLL.General.TransformeCInt(viewDataView(i)("ID_RELEVE"), 0D)
                intNbRecord = intNbRecord + 1
            End If
        Next

        ' The detail band prints this many times even though no data source is bound.
        Me.Detail.RepeatCountOnEmptyDataSource = intNbRecord
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub
#End Region

End Class
