' Prints a report for one recipient group, with a header taken from the first sorted row and one
' detail band per distinct bank account (DOD_CODE). The constructor wraps the table in a view
' sorted by recipient and account. Me_BeforePrint fills the header, counts the accounts and sets
' how many times the band repeats. Before each repetition, Detail_BeforePrint moves to the next
' account by scanning the view from the index kept in intPositionComptePrecedent. Me_BeforePrint
' resets that index, so it must run before the detail passes.
Imports DevExpress.XtraReports.UI
Imports TurboDLL.General
Public Class XR_SDD_GroupeDestinatairesDetail

    Private viewDataView As DataView = Nothing
    Private strTitre As String = ""
    Private strNomSoc As String = ""
    Private strGroupe As String = ""
    Private strNbLignes As String = ""
    ''' <summary>
    ''' Index in viewDataView of the row shown by the last detail pass; -1 means no row has been
    ''' shown yet.
    ''' </summary>
    Private intPositionComptePrecedent As Integer = -1
    Private drListeGroupe() As DataRow
    Public Sub New(ByVal dTablePP As DataTable, ByVal stTitrePP As String, ByVal strNomSocPP As String, ByVal strGroupePP As String, ByVal strNbLignes As String)
        MyBase.New()
        Try
            InitializeComponent()
            ' While languages are being administered, only the designer layout is built, and
            ' viewDataView stays Nothing.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strTitre = stTitrePP : strNomSoc = strNomSocPP : strGroupe = strGroupePP
            Me.Name = "XR_SDD_GroupeDestinatairesDetail"
            Try
                ' The sort puts rows with the same DOD_CODE next to each other within a DEST_CODE,
                ' which both counting and the detail scan rely on. If sorting fails, a message is
                ' shown and the view keeps its unsorted order.
                viewDataView.Sort = "DEST_CODE ASC, DOD_CODE ASC"
            Catch e As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            Finally
            End Try
            Me.Text12.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch e As Exception
            ' The new message is the original minus its last character, followed by the class name
            ' (the text after the last dot of ToString).
            Throw New Exception(e.Message.Remove(e.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblTitre.Text = strTitre
        Me.lblNomSoc.Text = strNomSoc
        Me.lblGroupe.Text = strGroupe
        Dim intLigne As Integer = 0
        Dim blnEncoursTraitement As Boolean = False
        Dim intCodeCompteInf As Integer = -1
        intPositionComptePrecedent = -1
        ' Walks the rows in the view's sort order, so rows of one account (same DOD_CODE) are
        ' adjacent and counted once.
        For Each doDataRow0 As DataRowView In viewDataView
            If blnEncoursTraitement = False Then
                blnEncoursTraitement = True
                Me.lblDestCode.Text = TransformeCStr(doDataRow0.Item("DEST_CODE"), False, True)
                Me.lblDestRS.Text = TransformeCStr(doDataRow0.Item("DEST_RS"), False, True)
                Me.lblDestRef.Text = TransformeCStr(doDataRow0.Item("DEST_REF"), False, True)
                Me.lblDestAd1.Text = TransformeCStr(doDataRow0.Item("DEST_AD1"), False, True)
                Me.lblDestAd2.Text = TransformeCStr(doDataRow0.Item("DEST_AD2"), False, True)
                Me.lblPaysDest.Text = TransformeCStr(doDataRow0.Item("PAYS_DEST"), False, True)
                Me.lblDestMail.Text = TransformeCStr(doDataRow0.Item("DEST_MAIL"), False, True)
                ' DirectCast needs DOD_CODE to hold a boxed Integer; DBNull throws here.
                intCodeCompteInf = DirectCast(doDataRow0.Item("DOD_CODE"), Integer)
                ' A first row with DOD_CODE -1 has no account and is not counted. Later rows are
                ' counted on each change of code, so the sequence -1, 5, 5, 7 gives 2.
                If intCodeCompteInf <> -1 Then
                    intLigne = intLigne + 1
                End If
            Else
                If intCodeCompteInf <> DirectCast(doDataRow0.Item("DOD_CODE"), Integer) Then
                    intCodeCompteInf = DirectCast(doDataRow0.Item("DOD_CODE"), Integer)
                    intLigne = intLigne + 1
                End If
            End If
        Next
        Detail.RepeatCountOnEmptyDataSource = intLigne
        Detail.PrintOnEmptyDataSource = True

        ' The band repeats once per counted account, and each repetition raises
        ' Detail_BeforePrint. With zero accounts, the band is hidden so nothing prints from the
        ' empty source.
        If intLigne = 0 Then
            Detail.Visible = False
            Detail.RepeatCountOnEmptyDataSource = 0
            Detail.PrintOnEmptyDataSource = False
        Else
            Detail.Visible = True
            Detail.RepeatCountOnEmptyDataSource = intLigne
            Detail.PrintOnEmptyDataSource = True
        End If
    End Sub
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        ' For -1, 5, 5, 7, the first pass picks index 1 (code 5) and the second picks index 3
        ' (code 7). If no row matches, the labels keep their earlier text.
        For i As Integer = 0 To viewDataView.Count - 1
            ' intPositionComptePrecedent keeps the last shown row between passes; at -1 the first
            ' row with an account (DOD_CODE other than -1) is taken, otherwise the first later row
            ' with a new DOD_CODE.
            If (intPositionComptePrecedent = -1 AndAlso DirectCast(viewDataView(i).Item("DOD_CODE"), Integer) <> -1) OrElse (intPositionComptePrecedent <> -1 AndAlso i > intPositionComptePrecedent AndAlso DirectCast(viewDataView(i).Item("DOD_CODE"), Integer) <> DirectCast(viewDataView(intPositionComptePrecedent).Item("DOD_CODE"), Integer)) Then
                intPositionComptePrecedent = i
                Me.lblDodAgence.Text = TransformeCStr(viewDataView(i).Item("DOD_AGENCE"), False, True)
                Me.lblBqeNom.Text = TransformeCStr(viewDataView(i).Item("BQE_NOM"), False, True)
                Me.lblPaysBanque.Text = TransformeCStr(viewDataView(i).Item("PAYS_BANQUE"), False, True)
                Me.lblBqueBIC.Text = TransformeCStr(viewDataView(i).Item("BQE_BIC"), False, True)
                Me.lblDodIban2.Text = TransformeCStr(viewDataView(i).Item("DOD_IBAN2"), False, True)
                ' The pattern groups thousands and keeps two decimals, so 1234.5 prints as
                ' 1,234.50 under a culture using comma grouping, followed by the currency.
                Me.lblDestMontantBenefDevise.Text = Format(TransformeCDbl(viewDataView(i).Item("DEST_MONTANT"), 0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(viewDataView(i).Item("DEST_DEVISE"), False, True)
                Me.lblRefId.Text = TransformeCStr(viewDataView(i).Item("DEST_REF_ID"), False, True)
                Me.lblDestRI.Text = TransformeCStr(viewDataView(i).Item("DEST_RI"), False, True)
                Exit For
            End If
        Next i
    End Sub
End Class
