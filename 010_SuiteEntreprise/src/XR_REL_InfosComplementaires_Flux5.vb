' Builds a printed report of account-change rows read from one input file, grouped by issuer. The
' constructor loads and sorts the rows, then takes the first row's issuer as the starting issuer.
' The report's BeforePrint makes the Detail band repeat once per row. Each Detail_BeforePrint then
' reads the next row through a shared cursor, fills the labels and shows the page-break control
' when the issuer changes. The issuer label text is composed in the Detail handler and copied to
' lblEmetteur_Value by Text26_BeforePrint, so the Detail handler must run before it.
Imports TurboDLL.General
Imports DevExpress
Imports SuiteEntreprise.Prelevement
Imports SuiteEntreprise.Releves
Public Class XR_REL_InfosComplementaires_Flux5

    Dim strNomFichier As String = Nothing
    Dim docAcmtz As TurboDLL.acmt_02z_001_01.Document = Nothing

    ''' <summary>
    ''' Cursor into DataSource that Detail_BeforePrint advances by one per printed Detail band.
    ''' </summary>
    Dim intIndiceModCourante As Integer = 0

    Dim blnPrel As Boolean = False
    Dim blnVir As Boolean = False


    ''' <summary>
    ''' Issuer name and account of the rows currently printing; each row is compared against them to
    ''' detect an issuer change.
    ''' </summary>
    Dim _strNomEmetteur As String = String.Empty
    Dim _strIbanEmetteur As String = String.Empty
    Dim DataSource As DataTable = Nothing
    ''' <summary>
    ''' Label text "name (account)" shared between Detail_BeforePrint, which rebuilds it, and
    ''' Text26_BeforePrint, which displays it.
    ''' </summary>
    Dim strEmetteur As String = String.Empty

    Public Sub New(ByVal strNomFichierPP As String)

        Try

            InitializeComponent()

            ' In language administration mode only the designer layout is built; no file is read
            ' and no data is loaded.
            If gblnAdministrationDesLanguesEnCours = True Then
                Exit Sub
            End If

            strNomFichier = strNomFichierPP

            Dim dt As New DataTable
            dt = Releves.RelevesEditionFlux5(strNomFichierPP)

            ' Sorting by name then account keeps each issuer's rows together, so
            ' Detail_BeforePrint sees one issuer change per group instead of one per interleaved
            ' row.
            DataSource = New DataView(dt, "", "SOC_NOM ASC,SOC_COMPTE ASC", DataViewRowState.CurrentRows).ToTable


            ' DBNull and an empty table both give an empty value here, and Detail_BeforePrint's
            ' ToString comparison also reads DBNull as empty, so the first row never counts as an
            ' issuer change.
            If DataSource.Rows.Count > 0 AndAlso DataSource.Rows(0).Item("SOC_COMPTE") IsNot DBNull.Value Then
                _strIbanEmetteur = DataSource.Rows(0).Item("SOC_COMPTE")
            Else
                _strIbanEmetteur = ""
            End If

            If DataSource.Rows.Count > 0 AndAlso DataSource.Rows(0).Item("SOC_NOM") IsNot DBNull.Value Then
                _strNomEmetteur = DataSource.Rows(0).Item("SOC_NOM")
            Else
                _strNomEmetteur = ""
            End If

            If Not IsEmpty(_strNomEmetteur, True) Then
                strEmetteur = _strNomEmetteur
            End If
            If Not IsEmpty(_strIbanEmetteur, True) Then
                ' Example: name "Société A" with account "X1" gives "Société A (X1)"; with an
                ' empty name the result is just "(X1)", with no leading space.
                strEmetteur = String.Concat(strEmetteur, If(strEmetteur.Length() = 0, "", " "), String.Format("({0})", _strIbanEmetteur))
            End If

            lblEmetteur_Value.Text = strEmetteur

            Text26.Text = gstrNomProduit

            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the inner message and appends the report's short class
            ' name, taken after the last dot of ToString.
            Throw New Exception(String.Concat(ex.Message.Remove(ex.Message.Length - 1), " dans la création de ", Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1)))
        End Try

    End Sub


    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' With 3 rows the Detail band prints 3 times even though the rows are not bound, and each
        ' print consumes one row in Detail_BeforePrint; with 0 rows it does not print.
        Detail.RepeatCountOnEmptyDataSource = DataSource.Rows.Count
        Detail.PrintOnEmptyDataSource = DataSource.Rows.Count > 0

        lblNomFichier.Text = System.IO.Path.GetFileName(strNomFichier)
        lblDateReception.Text = New System.IO.FileInfo(strNomFichier).LastWriteTime.ToShortDateString

        ' This local shadows the field, so only the label is refreshed here and the shared text
        ' stays unchanged.
        Dim strEmetteur As String = String.Empty

        If Not IsEmpty(_strNomEmetteur, True) Then
            strEmetteur = _strNomEmetteur
        End If
        If Not IsEmpty(_strIbanEmetteur, True) Then
            strEmetteur = String.Concat(strEmetteur, If(strEmetteur.Length() = 0, "", " "), String.Format("({0})", _strIbanEmetteur))
        End If

        lblEmetteur_Value.Text = strEmetteur

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
    End Sub

    Private Sub NomClient_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles NomClient.BeforePrint


    End Sub

    ''' <summary>
    ''' Resets the per-row flags and clears AppClient, so a row whose TYPE OPE is null does not keep
    ''' the previous row's text.
    ''' </summary>
    Private Sub MasquerApp()

        blnPrel = False
        blnVir = False
        AppClient.Text = ""

    End Sub

    ''' <summary>
    ''' Maps the two flags to a label: both set gives "Prél et Vir", otherwise the single one set,
    ''' otherwise empty.
    ''' </summary>
    Private Function GenererlabelApplicationsConcernnees() As String

        If blnPrel = True AndAlso blnVir = True Then
            Return "Prél et Vir"
        End If

        If blnVir = True Then
            Return "Virement"
        End If
        If blnPrel = True Then
            Return "Prélèvement"
        End If

        Return ""

    End Function


    Private Sub ChangerEmetteur(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles SautDePage.BeforePrint

    End Sub

    Private Sub SautDePage_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

    End Sub

    Private Sub lblEmetteur_Value_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblEmetteur_Value.BeforePrint

    End Sub

    Private Sub lblDate_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblDate.BeforePrint

        ' Stamps the moment of printing, not the file date.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

    End Sub

    Private Sub Text26_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Text26.BeforePrint

        lblEmetteur_Value.Text = strEmetteur

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Past the last row the band prints nothing new and the page break stays hidden.
        If intIndiceModCourante < DataSource.Rows.Count Then

            MasquerApp()

            ' Values are compared through ToString, so a DBNull column matches an empty stored
            ' value.
            If Not _strNomEmetteur.Equals(DataSource.Rows(intIndiceModCourante).Item("SOC_NOM").ToString()) OrElse Not _strIbanEmetteur.Equals(DataSource.Rows(intIndiceModCourante).Item("SOC_COMPTE").ToString()) Then
                If DataSource.Rows(intIndiceModCourante).Item("SOC_COMPTE") IsNot DBNull.Value Then
                    _strIbanEmetteur = DataSource.Rows(intIndiceModCourante).Item("SOC_COMPTE")
                Else
                    _strIbanEmetteur = ""
                End If
                If DataSource.Rows(intIndiceModCourante).Item("SOC_NOM") IsNot DBNull.Value Then
                    _strNomEmetteur = DataSource.Rows(intIndiceModCourante).Item("SOC_NOM")
                Else
                    _strNomEmetteur = ""
                End If

                strEmetteur = String.Empty
                If Not IsEmpty(_strNomEmetteur, True) Then
                    strEmetteur = _strNomEmetteur
                End If
                If Not IsEmpty(_strIbanEmetteur, True) Then
                    strEmetteur = String.Concat(strEmetteur, If(strEmetteur.Length() = 0, "", " "), String.Format("({0})", _strIbanEmetteur))
                End If

                ' Shown only on the first row of a new issuer, so each issuer group after the
                ' first starts on a new page.
                SautDePage.Visible = True
            Else
                SautDePage.Visible = False
            End If


            lblOldCompte_Value.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_CPT_DEPART")
            If DataSource.Rows(intIndiceModCourante).Item("CLT_DOM_DEPART") IsNot DBNull.Value Then
                lblOldBic_Value.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_DOM_DEPART")
            Else
                lblOldBic_Value.Text = ""
            End If

            If DataSource.Rows(intIndiceModCourante).Item("CLT_CPT_CIBLE") IsNot DBNull.Value Then
                lblNewBic_Value.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_CPT_CIBLE")
            End If

            ' ToString turns a null column into an empty label.
            lblNewCompte_Value.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_CPT_CIBLE").ToString()
            lblNewBic_Value.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_DOM_CIBLE").ToString()


            ' Null columns leave the label empty.
            If DataSource.Rows(intIndiceModCourante).Item("CLT_NOM") IsNot DBNull.Value Then
                NomClient.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_NOM")
            Else
                NomClient.Text = ""
            End If

            If DataSource.Rows(intIndiceModCourante).Item("TYPE OPE") IsNot DBNull.Value Then
                AppClient.Text = DataSource.Rows(intIndiceModCourante).Item("TYPE OPE")
            End If

            If DataSource.Rows(intIndiceModCourante).Item("CLT_MANDAT_MOB") IsNot DBNull.Value Then
                MandatMobilite.Text = DataSource.Rows(intIndiceModCourante).Item("CLT_MANDAT_MOB")
            Else
                MandatMobilite.Text = ""
            End If

            ' Moving the cursor here ties exactly one row to each Detail print.
            intIndiceModCourante = intIndiceModCourante + 1
        Else
            SautDePage.Visible = False
        End If

    End Sub

End Class
