' A DevExpress report that prints a company's name, address, SIRET and bank details (RIB) from the
' first row of a given table. The constructor only stores the inputs. Me_BeforePrint copies them
' into the labels each time the report prints. It also hides a group header whenever its value is
' an empty string.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Public Class XR_SOC_RIB

    ''' <summary>
    ''' Built over the constructor's table. It stays Nothing if the constructor returns early.
    ''' </summary>
    Dim viewDataView As DataView = Nothing

    Dim strNomSoc As String = ""
    Dim strAdresse As String = ""
    Dim strSIRET As String = ""
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strAdressePP As String, ByVal strSIRETPP As String)
        MyBase.New()

        Try
            InitializeComponent()

            ' When this global flag is set, no data is stored, so the fields keep their empty
            ' defaults and Me_BeforePrint takes the no-row branch.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strAdresse = strAdressePP
            strSIRET = strSIRETPP

            Me.Name = "XR_SOC_RIB"
            lblPageFooter.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rethrows with the original message minus its last character, followed by the text
            ' after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " + Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' The date is taken at print time, not when the report is built.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        lblRaisonSociale_Value.Text = strNomSoc

        If strSIRET <> "" Then
            GroupHeaderSIRET.Visible = True
            lblSIRET_Value.Text = strSIRET
        Else
            GroupHeaderSIRET.Visible = False
        End If

        If strAdresse <> "" Then
            GroupHeaderAdresse.Visible = True
            lblAdresse_Value.Text = strAdresse
        Else
            GroupHeaderAdresse.Visible = False
        End If

        ' Only row 0 is read; any further rows are ignored.
        If viewDataView IsNot Nothing AndAlso viewDataView.Count > 0 Then

            lblBanque_Value.Text = viewDataView(0)("DOS_BANQUE").ToString
            lblAgence_Value.Text = viewDataView(0)("DOS_AGENCE").ToString
            lblCodeEtablissement_Value.Text = viewDataView(0)("DOS_CB").ToString
            lblCodeGuichet_Value.Text = viewDataView(0)("DOS_CG").ToString
            lblNumeroDeComtpe_Value.Text = viewDataView(0)("DOS_COMPTE").ToString
            lblClefRIB_Value.Text = viewDataView(0)("DOS_CLERIB").ToString
            ' The BIC and IBAN headers appear only when their columns are non-empty; the IBAN text
            ' is reformatted by GeneralFormaterIbanBban.
            If viewDataView(0)("DOS_BIC").ToString <> "" Then
                GroupHeaderBIC.Visible = True
                lblBIC_Value.Text = viewDataView(0)("DOS_BIC").ToString
            Else
                GroupHeaderBIC.Visible = False
            End If

            If viewDataView(0)("DOS_IBAN").ToString <> "" Then
                GroupHeaderIBAN.Visible = True
                lblIBAN_Value.Text = GeneralFormaterIbanBban(viewDataView(0)("DOS_IBAN").ToString, 0, "")
            Else
                GroupHeaderIBAN.Visible = False
            End If

        Else
            ' With no row, the labels are blanked and three headers hidden; GroupHeaderBIC
            ' visibility is left unchanged here.
            lblBanque_Value.Text = ""
            lblAgence_Value.Text = ""
            lblBIC_Value.Text = ""
            lblCodeEtablissement_Value.Text = ""
            lblCodeGuichet_Value.Text = ""
            lblNumeroDeComtpe_Value.Text = ""
            lblClefRIB_Value.Text = ""
            lblIBAN_Value.Text = ""
            GroupHeaderDomiciliation.Visible = False
            GroupHeaderIBAN.Visible = False
            GroupHeaderAgence.Visible = False
        End If

        ' DevExpress prints the Detail band this many times when the data source has no rows.
        Detail.RepeatCountOnEmptyDataSource = 3


    End Sub


End Class
