' Prints a detail sheet for one recipient. The constructor keeps a view over the supplied table
' along with the company and group names, and the print event later copies the first row's columns
' into the labels. The constructor must run first, because the print handler reads the fields it
' sets.
Imports TurboDLL.General

Public Class XR_VIRINT_GroupeBeneficiairesDetail

    ''' <summary>
    ''' Wraps the caller's table. Only row 0 is ever read, so the table needs at least one row
    ''' before printing.
    ''' </summary>
    Dim viewDataView As DataView = Nothing
    Dim strNomSoc As String = ""
    Dim strGroupe As String = ""

    Public Sub New(ByVal dTablePP As System.Data.DataTable, ByVal strNomSocPP As String, ByVal strGroupePP As String)
        MyBase.New()

        Try
            InitializeComponent()

            ' While language administration is running, the constructor stops right after building
            ' the layout and leaves the view and names unset.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            viewDataView = New DataView(dTablePP)
            strNomSoc = strNomSocPP
            strGroupe = strGroupePP

            Me.Name = "XR_VIRINT_GroupeBeneficiairesDetail"
            Text12.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rebuilds the error from its message minus the final character, followed by the class
            ' name taken from after the last dot of ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) + " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
        lblTitre.Text = Traduire("Détail du destinataire :") + " " + TransformeCStr(viewDataView(0).Item("BENEF_RS"), False, True)
        lblNomSoc.Text = Traduire("Société :") + " " + strNomSoc
        lblGroupe.Text = Traduire("Groupe :") + " " + strGroupe

        lblBENEF_CODE.Text = TransformeCStr(viewDataView(0).Item("BENEF_CODE"), False, True)
        lblBENEF_RS.Text = TransformeCStr(viewDataView(0).Item("BENEF_RS"), False, True)
        lblBENEF_IDNAT.Text = TransformeCStr(viewDataView(0).Item("BENEF_IDNAT"), False, True)
        lblBENEF_CODEPAYS.Text = TransformeCStr(viewDataView(0).Item("BENEF_CODEPAYS"), False, True)

        Dim ADR As String = ""

        ' Non-empty address lines are joined with line breaks, so AD1 "A", an empty AD2 and AD3
        ' "C" give "A", a line break, then "C". AD3 is never followed by a break.
        If TransformeCStr(viewDataView(0).Item("BENEF_AD1"), False, True) <> "" Then ADR = TransformeCStr(viewDataView(0).Item("BENEF_AD1"), False, True) + vbCrLf
        If TransformeCStr(viewDataView(0).Item("BENEF_AD2"), False, True) <> "" Then ADR = ADR & TransformeCStr(viewDataView(0).Item("BENEF_AD2"), False, True) + vbCrLf
        If TransformeCStr(viewDataView(0).Item("BENEF_AD3"), False, True) <> "" Then ADR = ADR & TransformeCStr(viewDataView(0).Item("BENEF_AD3"), False, True)
        lblAdresse.Text = ADR

        lblBENEF_TEL.Text = TransformeCStr(viewDataView(0).Item("BENEF_TEL"), False, True)


        lblDOB_AGENCE.Text = TransformeCStr(viewDataView(0).Item("DOB_AGENCE"), False, True)
        lblBQE_NOM.Text = TransformeCStr(viewDataView(0).Item("BQE_NOM"), False, True)
        lblBQE_CODEPAYS.Text = TransformeCStr(viewDataView(0).Item("BQE_CODEPAYS"), False, True)
        lblBQE_BIC.Text = TransformeCStr(viewDataView(0).Item("BQE_BIC"), False, True)
        lblDOB_IBAN2.Text = TransformeCStr(viewDataView(0).Item("DOB_IBAN2"), False, True)

        ' Amount and currency are joined with no separator, so 100 and EUR print as 100EUR.
        lblBENEF_MONTANT2_BENEF_DEVISE.Text = TransformeCStr(viewDataView(0).Item("BENEF_MONTANT2"), False, True) & TransformeCStr(viewDataView(0).Item("BENEF_DEVISE"), False, True)

        lblBENEF_REF_OPE.Text = TransformeCStr(viewDataView(0).Item("BENEF_REF_OPE"), False, True)


    End Sub

End Class
