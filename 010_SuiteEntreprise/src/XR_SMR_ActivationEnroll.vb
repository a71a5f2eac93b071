' Builds a print report of the records of one integrated file, then fills its bands row by row
' while it prints. The constructor keeps only the records of type '34' for the given file name,
' copies each one with at least three pipe-separated extra-info parts into a table with the Champs
' columns, and sorts that table by ICQX, then Nom. During printing, Detail repeats once per
' distinct ICQX and DetailIntegre repeats once per row of that ICQX. The shared intCompteurLigne
' counter ties the handlers together: Me_BeforePrint resets it, DetailIntegre_BeforePrint advances
' it, and the other handlers read the current row from it.
Imports TurboDLL.General

Public Class XR_SMR_ActivationEnroll


    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomFichierPP As String)
        MyBase.New()

        Try

            '
            ' Required for Windows Form Designer support
            '
            InitializeComponent()


            ' When language administration is running, the constructor stops after
            ' InitializeComponent, so the view, table and file name keep their defaults.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            DetailSautDePage.Visible = True

            viewDataView = New DataView(dTablePP)
            strNomFichier = strNomFichierPP

            dtReport = New DataTable
            With dtReport.Columns
                ' Columns are added in the enum's order, so index 0 is ICQX, 1 Nom, 2 NomDUsage, 3
                ' QXBAN and 4 ReferencesClient; the numeric indexes below rely on this order.
                For Each ChampEnCours As Champs In System.Enum.GetValues(GetType(Champs))
                    .Add(System.Enum.GetName(GetType(Champs), ChampEnCours))
                Next
            End With

            Dim dr As DataRow
            Dim drNew As DataRow
            Dim strInfos() As String

            ' Single quotes in the file name are doubled so that the Select filter expression
            ' stays valid.
            For Each dr In dTablePP.Select("CODE_ENREGISTREMENT = '34' AND NOM_FICHIER = '" & Replace(strNomFichierPP, "'", "''") & "'")
                drNew = dtReport.NewRow
                ' An INFOS_ADD value such as "X|Y|Z" gives ICQX=X, Nom=Y and ReferencesClient=Z; a
                ' row with fewer than three parts is dropped.
                strInfos = TransformeCStr(dr("INFOS_ADD"), False, True).Split("|"c)
                'Si on a une info ça provient d'une intégration
                If strInfos.Length >= 3 Then
                    'Créancier
                    drNew(1) = TransformeCStr(strInfos(1), False, True)
                    'Debiteur
                    drNew(2) = TransformeCStr(dr("NOM_DEBITEUR"), False, True)
                    drNew(3) = TransformeCStr(dr("COMPTE_DEBITEUR"), False, True)

                    'Infos spécifique au mandat
                    drNew(4) = TransformeCStr(strInfos(2), False, True)
                    drNew(0) = TransformeCStr(strInfos(0), False, True)

                    dtReport.Rows.Add(drNew)
                End If
            Next

            ' The view over the raw input is replaced here, so every handler reads the built
            ' report rows instead.
            viewDataView = New DataView(dtReport)
            Me.Name = "XR_SMR_ActivationEnroll"

            'Tri sur le premier champs
            Try
                ' Sorting by ICQX keeps all rows of one ICQX next to each other, which the
                ' counter-based band walk needs.
                viewDataView.Sort = Champs.ICQX.ToString & "," & Champs.Nom.ToString & " ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            Me.Text1.Text = gstrNomProduit

            'Recherche des controles à traduire
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As System.Exception
            ' The rethrown message drops its last character and names the report type after the
            ' last dot of its full name.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        Finally

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Try
            Me.lblDate.Text = Format(Now(), "dd/MM/yyyy HH:mm")
            intCompteurLigne = 0
            ' The page break after the group footer is reset for each print run;
            ' DetailIntegre_BeforePrint removes it once the last row has printed.
            Me.GroupFooterEtat.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBand

            'Cette instruction car - si aucune donnée, la bande de détail n'est pas affichée. Et du coup, on ne déclenche pas le recalcul de l'etat et donc des compteurs.
            'De plus, comme les bandes de groupes sont recalculées après la bande detail, il faut afficher plusieurs bandes detail pour etre sur que les calculs sont faits avant la bande groupe
            Dim intNb_Dossiers As Integer = viewDataView.Count
            ' With rows A, A, B this gives 2, so Detail prints twice even though the band has no
            ' data source.
            Detail.RepeatCountOnEmptyDataSource = viewDataView.ToTable(True, "ICQX").Rows.Count
            Detail.PrintOnEmptyDataSource = True

            'Si intégration d'un fichier, affichage des infos liées à l'ICQX de la 1ere ligne
            If viewDataView.Count > 0 AndAlso intCompteurLigne < viewDataView.Count Then
                Me.txtSMRGroupHeaderFichier_Fichier.Text = Traduire("Fichier traité :") & " " & strNomFichier
                ' Counts the rows that share the ICQX of the first row, since the counter was
                ' reset to 0 above.
                Dim intNbDestinataires As Integer = dtReport.Select("ICQX = '" & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True) & "'").Length
                Me.txtSMRGroupHeaderIntegre_NbDestinataires.Text = If(intNbDestinataires > 0, intNbDestinataires.ToString, "0")
            Else
                Me.GroupHeaderIntegre.Visible = False
                Me.txtSMRGroupHeaderFichier_Fichier.Text = "-"
                Me.txtSMRGroupHeaderIntegre_NbDestinataires.Text = "-"
            End If

        Catch ex As Exception
            Dim strDescription As String = ""
        End Try
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            Dim strICQX_Confirm As String = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True)
            ' Sorted rows A, A, B: at counter 0 this gives 2, so DetailIntegre prints rows 0 and
            ' 1; the next Detail starts at counter 2 and gets 1 for B.
            Dim intNbOK As Integer = dtReport.Select("ICQX = '" & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True) & "'").Length

            'Groupe Integre
            Me.DetailIntegre.RepeatCountOnEmptyDataSource = intNbOK
            Me.txtSMRGroupHeaderIntegre_ICQX.Text = TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True)
            Me.txtSMRGroupHeaderIntegre_NbDestinataires.Text = CStr(intNbOK)
            Me.txtSMRGroupHeaderIntegre_SocieteRattachee.Text = SMRgetSocietesFromICQX(strICQX_Confirm)

        Catch ex As Exception
            Dim strDescription As String = ""
        End Try
    End Sub

    Private Sub DetailIntegre_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailIntegre.BeforePrint
        Try
            ' If reading the row throws, the fields are blanked so that the previous row's values
            ' are not printed again.
            remplirLigneDetail(intCompteurLigne)
        Catch ex As Exception
            viderLigneDetail()
            Dim strDescription As String = ""
        End Try
        intCompteurLigne += 1
        ' Once every row has been consumed, no page break follows the final group footer.
        If intCompteurLigne = viewDataView.Count Then
            Me.GroupFooterEtat.PageBreak = DevExpress.XtraReports.UI.PageBreak.None
        End If

    End Sub
    ''' <summary>
    ''' Clears the four detail fields.
    ''' </summary>
    Private Sub viderLigneDetail()
        Me.txtSMRDetail_QXBAN.Text = ""
        Me.txtSMRDetail_RaisonSociale.Text = ""
        Me.txtSMRDetail_RaisonSocialeDUsage.Text = ""
        Me.txtSMRDetail_ReferencesClient.Text = ""

    End Sub
    ''' <summary>
    ''' Reads the row at index i of the sorted view and formats QXBAN with GeneralFormaterQXBAN; a
    ''' value that CStr cannot convert throws, which the caller handles.
    ''' </summary>
    Private Sub remplirLigneDetail(ByVal i As Integer)
        Me.txtSMRDetail_QXBAN.Text = GeneralFormaterQXBAN(CStr(viewDataView.Item(i).Item(Champs.QXBAN.ToString)), "")
        Me.txtSMRDetail_RaisonSociale.Text = CStr(viewDataView.Item(i).Item(Champs.Nom.ToString))
        Me.txtSMRDetail_RaisonSocialeDUsage.Text = CStr(viewDataView.Item(i).Item(Champs.NomDUsage.ToString))
        Me.txtSMRDetail_ReferencesClient.Text = CStr(viewDataView.Item(i).Item(Champs.ReferencesClient.ToString))
    End Sub

    Private Sub GroupHeaderFichier_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderFichier.BeforePrint
        Me.txtSMRGroupHeaderFichier_Fichier.Text = Traduire("Fichier traité :") & " " & strNomFichier
        Dim intNbDestinataires As Integer = 0
        ' The guard avoids indexing past the end of the view once every row has been printed.
        If intCompteurLigne < viewDataView.Count Then
            intNbDestinataires = dtReport.Select("ICQX = '" & TransformeCStr(viewDataView.Item(intCompteurLigne).Item("ICQX"), False, True) & "'").Length
        End If
        Me.txtSMRGroupHeaderIntegre_NbDestinataires.Text = If(intNbDestinataires > 0, intNbDestinataires.ToString, "0")
    End Sub

#Region " Declarations "


    Dim strFichierRenomme As String = ""
    Dim strNomFichier As String = ""
    Dim viewDataView As DataView = Nothing
    Dim dtReport As DataTable = Nothing
    Dim intCompteurLigne As Integer = 0
    Dim strNomFichierEnCours As String = ""
    Dim blnIntegrationOK As Boolean = False
    Dim intNbFichiers As Integer = 0
    Dim bln01Existant As Boolean = False

    Private Enum Champs
        ICQX
        Nom
        NomDUsage
        QXBAN
        ReferencesClient
    End Enum

#End Region

End Class
