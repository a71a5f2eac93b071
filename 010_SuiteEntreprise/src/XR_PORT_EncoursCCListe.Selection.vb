' Builds a DevExpress report of outstanding items from a supplied table, sorted once when the
' report is created. The constructor stores the sort columns and the display values. Just before
' printing, BeforePrint chooses between a single-client set of bands and an all-clients set. It
' then splits the table rows by their NUM_REMISE value into three sorted row arrays and records,
' in a fixed order, which of those groups have rows. The count of that list decides how many times
' the chosen header band repeats.
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Partial Public Class XR_PORT_EncoursCCListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Display and sort values copied from the constructor and read only in BeforePrint; a client
    ''' name equal to "TOUS" in any letter case selects the all-clients layout.
    ''' </summary>
    Dim strNomSoc As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim strEquivalent As String = ""
    Dim strNomClient As String = ""
    ''' <summary>
    ''' Set in BeforePrint to the single-client or all-clients group header.
    ''' </summary>
    Private WithEvents ghbGroupHeaderEnTeteAAfficher As GroupHeaderBand = Nothing

    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomSocPP As String, ByVal strTriPP As String, ByVal strOrdreTriPP As String, ByVal strEquivalentPP As String, _
    ByVal strNomClientPP As String, ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As XRColumnSortOrder)

        Try
            InitializeComponent()
            ' While language administration is running, the report keeps its components but gets
            ' no data view, sort or labels.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Try
            End If
            viewDataView = New DataView(dTablePP)
            Me.Name = "XR_PORT_EncoursCCListe"
            ' A bad sort expression only shows a message, and the report goes on with the view
            ' left unsorted.
            Try
                viewDataView.Sort = strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch exSort As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            Finally
            End Try
            strTabTri = strTabTriPP
            strTabOrdreTri = strTabOrdreTriPP
            strNomSoc = strNomSocPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strEquivalent = strEquivalentPP
            strNomClient = strNomClientPP
            Text11.Text = gstrNomProduit
            Dim rptControl As XRControl = Me
            GeneralRechercherControlATraduireEtat(rptControl)
        Catch ex As Exception
            ' Drops the last character of the original message, typically its final period, and
            ' appends the class name taken after the last dot of ToString, e.g. "Erreur." becomes
            ' "Erreur dans la création de XR_PORT_EncoursCCListe".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & _
                Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub
    ''' <summary>
    ''' Group kinds in print order; EnAttente matches NUM_REMISE = 0, RemiseEtEchus matches
    ''' NUM_REMISE = 2 and RemiseEtNonEchus matches NUM_REMISE = 1, so enum values and column values
    ''' differ for the last two.
    ''' </summary>
    Enum SelectionEnCoursDeTraitement
        EnAttente = 0
        RemiseEtEchus = 1
        RemiseEtNonEchus = 2
    End Enum
    ''' <summary>
    ''' Holds only the groups that have rows, in the order EnAttente, RemiseEtEchus,
    ''' RemiseEtNonEchus, and is rebuilt on each BeforePrint.
    ''' </summary>
    Dim lstAffichageAEffectuer As New List(Of SelectionEnCoursDeTraitement)
    Dim intDetailPrecedent As Integer = -1  'Numéro de ligne du détail affiché
    Dim intCompteurDateExec As Integer = 0
    Dim dblSousTotal As Double = 0.0
    Dim intEnTetePrecedent As Integer = -1
    Dim blnEnTeteGroupHeaderAffiche As Boolean = False
    Dim blnDetailTotalAffiche As Boolean = False

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Hides the title header of the layout that is not in use.
        If strNomClient.ToUpper = "TOUS" Then
            GroupHeaderClientTitre.Visible = False
        ElseIf Not strNomClient.ToUpper = "TOUS" Then
            GroupHeaderTousLesClientsTitre.Visible = False
        End If
        ' Assigning Nothing to an Integer gives 0.
        Dim intNbDetailsEnAttente As Integer = Nothing
        Dim intNbDetailsEchus As Integer = Nothing
        Dim intNbDetailsNonEchus As Integer = Nothing

        ' Reset to False on every print pass.
        DetailTraitFinDetail1.Tag = (False)

        lblDate.Text = Format(Now, "dd/MM/yyyy - HH:mm")
        lblSociete.Text = Traduire("Société :") & " " & strNomSoc
        lblSocieteTous.Text = Traduire("Société :") & " " & strNomSoc
        lblClient.Text = Traduire("Client :") & " " & strNomClient
        Select Case strTri
            Case "CLI_CODE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("code client") & " " & strOrdreTri
            Case "EFF_RS"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("raison sociale client") & " " & strOrdreTri
            Case "CLI_REFTIRE", "EFF_REFTIRE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("référence tiré") & " " & strOrdreTri
            Case "EFF_MONTANT"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("montant") & " " & strOrdreTri
            Case "EFF_ECHEANCE"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("date d'échéance") & " " & strOrdreTri
            Case "EFF_ACCEPT2"
                lblTri.Text = Traduire("Tri par") & " " & Traduire("code d'acceptation") & " " & strOrdreTri

        End Select 'Case strTri
        ' Points the shared band references at one of two parallel band sets, suffix 1 for a
        ' single client and suffix 2 for all clients.
        If Not strNomClient.ToUpper = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderClient
            dbEnTeteAAfficher = DetailEnteteClient
            dbDetailAAfficher = DetailListeClient
            dbSousTotalAAfficher = DetailSousTotal1
            dbDetailTraitFinDetail = DetailTraitFinDetail1
            dbTotalAAfficher = DetailTotal1
            gfbGroupFooterEnTeteAAfficher = GroupFooter1
        ElseIf strNomClient.ToUpper = "TOUS" Then
            ghbGroupHeaderEnTeteAAfficher = GroupHeaderTousLesClients
            dbEnTeteAAfficher = DetailEnteteTousLesClients
            dbDetailAAfficher = DetailListeTousLesClients
            dbSousTotalAAfficher = DetailSousTotal2
            dbDetailTraitFinDetail = DetailTraitFinDetail2
            dbTotalAAfficher = DetailTotal2
            gfbGroupFooterEnTeteAAfficher = GroupFooter2
        End If

        'Pour faire une sous-requete sur une requete obligé d'appliquer une methode Select
        'Intégre dans la méthode select les champs du tri pour qu'elle soit triée
        lstAffichageAEffectuer.Clear()
        intEnTetePrecedent = -1
        ' Table.Select works on the underlying table rather than the view, so the same sort
        ' expression is passed again to keep each group ordered like the view.
        drNonRemis = viewDataView.Table.Select("NUM_REMISE = 0", strFunctionOrdre(strTabTri, strTabOrdreTri))
        intNbDetailsEnAttente = drNonRemis.Length()

        If intNbDetailsEnAttente > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.EnAttente)
        End If
        drRemisEchus = viewDataView.Table.Select("NUM_REMISE = 2", strFunctionOrdre(strTabTri, strTabOrdreTri))
        intNbDetailsEchus = drRemisEchus.Length()
        If intNbDetailsEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtEchus)
        End If
        drRemisNonEchus = viewDataView.Table.Select("NUM_REMISE = 1", strFunctionOrdre(strTabTri, strTabOrdreTri))
        intNbDetailsNonEchus = drRemisNonEchus.Length()
        If intNbDetailsNonEchus > 0 Then
            lstAffichageAEffectuer.Add(SelectionEnCoursDeTraitement.RemiseEtNonEchus)
        End If
        ' Example: with rows only at NUM_REMISE 0 and 1, the list is [EnAttente,
        ' RemiseEtNonEchus], so the header prints twice with no data source.
        If lstAffichageAEffectuer.Count > 0 Then
            dbEnTeteAAfficher.Visible = True
            dbEnTeteAAfficher.PrintOnEmptyDataSource = True
            dbEnTeteAAfficher.RepeatCountOnEmptyDataSource = lstAffichageAEffectuer.Count
            dbTotalAAfficher.Visible = True
            ghbGroupHeaderEnTeteAAfficher.Visible = True
            gfbGroupFooterEnTeteAAfficher.Visible = True
        Else
            ' With no rows at all, only the header and total bands are hidden; the group header
            ' and footer keep their current visibility.
            dbEnTeteAAfficher.Visible = False
            dbTotalAAfficher.Visible = False
        End If

    End Sub

End Class
