' Prints a report of the DataTable rows whose NOM_FICHIER matches one file name, with one Detail
' band repetition for each distinct ID_RELEVE. The report's BeforePrint fills the first header and
' sets how many times Detail repeats. Each Detail print counts the code 34 rows of the current
' statement to set how many times the inner Details band repeats. Each Details print reads rows
' from a shared DataView through the cursor intCompteurLigne. Within each ID_RELEVE the rows are
' read in the order header, code 34 entries, recap row.
Imports TurboDLL.General

Public Class XR_REL_FichierDeReleveLCR
    Private dTable As DataTable = Nothing
    Private strNomFichier As String = ""
    ''' <summary>
    ''' Rows of the chosen file, sorted by ID_RELEVE; fillHeader, fillRecap and Details_BeforePrint
    ''' all read it at the cursor position.
    ''' </summary>
    Private dataView As DataView = Nothing
    ''' <summary>
    ''' Index of the next row to read in dataView; every header, entry or recap row read moves it
    ''' forward by one.
    ''' </summary>
    Private intCompteurLigne As Integer = -1
    ''' <summary>
    ''' ID of the statement being printed, set by fillHeader and used as an unquoted number in the
    ''' filter of Detail_BeforePrint.
    ''' </summary>
    Private strID_RELEVE As String = ""
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomFichierPP As String)
        Try
            InitializeComponent()
            dTable = dTablePP
            strNomFichier = strNomFichierPP
            XrLabel1.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Rethrows with the last character of the original message dropped and the class name
            ' (text after the last dot) appended.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' Doubling single quotes keeps a file name containing a quote from breaking the filter
        ' expression.
        dataView = New DataView(dTable, "NOM_FICHIER = '" & Replace(strNomFichier, "'", "''") & "'", "ID_RELEVE ASC", DataViewRowState.CurrentRows)

        Dim intNombreFichierEntete As Integer = 0
        ' Because the rows are sorted by ID_RELEVE, counting each change of ID gives the number of
        ' statements. For example, IDs 1,1,1,1,2,2,2 give 2 repetitions of Detail.
        Dim dArray() As DataRow = dTable.Select("NOM_FICHIER = '" & Replace(strNomFichier, "'", "''") & "'", "ID_RELEVE ASC")
        strID_RELEVE = ""
        For Each dRow As DataRow In dArray
            If dRow("ID_RELEVE").ToString <> strID_RELEVE Then
                strID_RELEVE = dRow("ID_RELEVE").ToString
                intNombreFichierEntete = intNombreFichierEntete + 1
            End If
        Next
        Detail.RepeatCountOnEmptyDataSource = intNombreFichierEntete
        Detail.PrintOnEmptyDataSource = True

        ' Row 0 is the first statement's header, so after fillHeader the cursor moves to 1, the
        ' first entry.
        intCompteurLigne = 0
        If dataView.Count > 0 Then fillHeader()
        intCompteurLigne = intCompteurLigne + 1

    End Sub
    ''' <summary>
    ''' Example with IDs 1 (header, 34, 34, recap) and 2 (header, 34, recap): the first pass prints
    ''' row 1 and, since row 2 is also 34, hides the footer. The second pass prints row 2, sees
    ''' recap row 3, fills the recap, then fills header row 4 and moves the cursor to 5.
    ''' </summary>
    Private Sub Details_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        'Gestion pour l'affiche Echéance
        If intCompteurLigne < dataView.Count Then
            If dataView(intCompteurLigne)("CODE_ENREGISTREMENT").ToString = "34" Then
                'Détail des informations de la ligne en cours
                lblEcrNomTireur.Text = TransformeCStr(dataView(intCompteurLigne)("ECR_NOM_TIREUR"), False, True)
                If TransformeCStr(dataView(intCompteurLigne)("ECR_DATEECHEANCE"), False, True) = "" Then
                    lblEcrDateEcheance.Text = ""
                Else
                    lblEcrDateEcheance.Text = Format(dataView(intCompteurLigne)("ECR_DATEECHEANCE"), "dd/MM/yyyy")
                End If
                If TransformeCStr(dataView(intCompteurLigne)("ECR_DATECREATION"), False, True) = "" Then
                    lblEcrDateCreation.Text = ""
                Else
                    lblEcrDateCreation.Text = Format(dataView(intCompteurLigne)("ECR_DATECREATION"), "dd/MM/yyyy")
                End If
                lblEcrMontant.Text = FormaterMontant(dataView(intCompteurLigne)("ECR_MONTANT").ToString, 2)
                lblEcrAcceptation.Text = TransformeCStr(dataView(intCompteurLigne)("ECR_ACCEPTATION"), False, True)
                lblEcrRefTire.Text = TransformeCStr(dataView(intCompteurLigne)("ECR_REFTIRE"), False, True)
                lblEcrRefTireur.Text = TransformeCStr(dataView(intCompteurLigne)("ECR_REFTIREUR"), False, True)
                ' After an entry, the next row decides the break: a row that is not code 34 closes
                ' the statement.
                intCompteurLigne = intCompteurLigne + 1

                'Gestion des groupes (rupture)

                If intCompteurLigne < dataView.Count Then
                    'Groupe fin de relevé
                    If dataView(intCompteurLigne)("CODE_ENREGISTREMENT").ToString <> "34" Then
                        fillRecap()
                        intCompteurLigne = intCompteurLigne + 1
                        GroupFooter.Visible = True
                        'Groupe entête de saut de page (suivant)
                        If intCompteurLigne < dataView.Count Then
                            fillHeader()
                            ' fillHeader has switched strID_RELEVE to the next statement, so the
                            ' next Detail print counts that statement's entries.
                            intCompteurLigne = intCompteurLigne + 1
                            DetailSautDePage.Visible = True
                        Else
                            DetailSautDePage.Visible = False
                        End If
                    Else
                        GroupFooter.Visible = False
                        DetailSautDePage.Visible = False
                    End If
                End If
            Else
                'Virement
                Me.Details.Visible = False
                ' A statement with no code 34 row reaches here with the cursor on its recap row,
                ' which is printed without an entry line.
                If intCompteurLigne < dataView.Count Then
                    fillRecap()
                    intCompteurLigne = intCompteurLigne + 1
                    GroupFooter.Visible = True
                    If intCompteurLigne < dataView.Count Then
                        fillHeader()
                        intCompteurLigne = intCompteurLigne + 1
                        DetailSautDePage.Visible = True
                    Else
                        DetailSautDePage.Visible = False
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Dim intNombreFichierEntete As Integer = 0
        ' Counts only the code 34 rows of the statement that fillHeader selected last.
        Dim dArray() As DataRow = dTable.Select("NOM_FICHIER = '" & Replace(strNomFichier, "'", "''") & "' AND ID_RELEVE = " & strID_RELEVE)

        For Each dRow As DataRow In dArray
            If dRow("CODE_ENREGISTREMENT").ToString = "34" Then
                intNombreFichierEntete = intNombreFichierEntete + 1
            End If
        Next
        ' A statement with no entries still needs one Details pass to print its recap and the next
        ' header.
        If intNombreFichierEntete = 0 Then intNombreFichierEntete = 1
        Me.Details.RepeatCountOnEmptyDataSource = intNombreFichierEntete
        Me.Details.PrintOnEmptyDataSource = True
        Me.Details.Visible = True
    End Sub
    Private Sub fillHeader()
        lblNomFichier.Text = TransformeCStr(dataView(intCompteurLigne)("NOM_FICHIER"), False, True)
        If TransformeCStr(dataView(intCompteurLigne)("DATE_RECEPTION"), False, True) = "" Then
            lblDateReception.Text = ""
        Else
            lblDateReception.Text = Format(dataView(intCompteurLigne)("DATE_RECEPTION"), "dd/MM/yyyy")
        End If

        ' Any failure to format DATE_FICHIER leaves the statement date blank.
        Try
            lblDateReleve.Text = Format(dataView(intCompteurLigne)("DATE_FICHIER"), "dd/MM/yyyy")
        Catch ex As Exception
            lblDateReleve.Text = ""
        End Try

        lblDestinataire.Text = TransformeCStr(dataView(intCompteurLigne)("DESTINATAIRE"), False, True)
        lblRelDevise.Text = TransformeCStr(dataView(intCompteurLigne)("REL_DEVISE"), False, True)
        ' Sets the statement whose entries Detail_BeforePrint counts next.
        strID_RELEVE = dataView(intCompteurLigne)("ID_RELEVE").ToString
    End Sub
    Private Sub fillRecap()

        lblNumeroReleve.Text = TransformeCStr(dataView(intCompteurLigne)("NUMERO_RELEVE"), False, True)
        lblEcrituresReleve.Text = TransformeCStr(dataView(intCompteurLigne)("NB_ECRITURES_RELEVE"), False, True)
        lblMontantTotal.Text = FormaterMontant(dataView(intCompteurLigne)("MONTANT_TOTAL").ToString, 2)
        If TransformeCStr(dataView(intCompteurLigne)("DATE_REGLEMENT"), False, True) = "" Then
            lblDateReglement.Text = ""
        Else
            lblDateReglement.Text = Format(dataView(intCompteurLigne)("DATE_REGLEMENT"), "dd/MM/yyyy")
        End If

        ' Joins the four DOS_ account fields with single spaces into one line.
        lblRib.Text = TransformeCStr(dataView(intCompteurLigne)("DOS_CB"), False, True) & " " & TransformeCStr(dataView(intCompteurLigne)("DOS_CG"), False, True) & " " & TransformeCStr(dataView(intCompteurLigne)("DOS_COMPTE"), False, True) & " " & TransformeCStr(dataView(intCompteurLigne)("DOS_CLERIB"), False, True)

        ' Shows the recap labels and their captions once a recap row has been read.
        lblRib.Visible = True
        lblNumeroReleve.Visible = True
        lblEcrituresReleve.Visible = True
        lblMontantTotal.Visible = True
        lblDateReglement.Visible = True
        Text5.Visible = True
        Text120.Visible = True
        Text121.Visible = True
        Text122.Visible = True
        Text123.Visible = True

    End Sub
End Class
