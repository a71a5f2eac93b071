' Prints one recipient's detail report: the recipient's identity in the header and one Detail band
' per distinct bank account found in the rows passed in. The constructor keeps a copy of the table
' sorted by recipient code, then account code. The report's BeforePrint handler fills the header
' from the first row and counts account changes to set how many times Detail repeats. Each Detail
' BeforePrint then moves intPositionComptePrecedent to the next account row and fills the band.
' Because they share that index, the report handler must run and reset it before any Detail pass.
Imports System.Drawing.Printing

Imports TurboDLL.General

Public Class XR_SMR_GroupeDestinatairesDetail

    Private viewDataView As DataView = Nothing

    Private strTitre As String = ""
    Private strNomSoc As String = ""
    Private strGroupe As String = ""
    Private strNbLignes As String = ""

    ''' <summary>
    ''' Row index of the account last printed in Detail, or -1 when none has been printed yet. The
    ''' report handler resets it and each Detail pass advances it.
    ''' </summary>
    Dim intPositionComptePrecedent As Integer = -1

    Dim drListeGroupe() As DataRow

    Public Sub New(ByVal dTablePP As DataTable, ByVal stTitrePP As String _
                   , ByVal strNomSocPP As String, ByVal strGroupePP As String _
                   , ByVal strNbLignes As String)

        ' --- PARAMETRES
        Try
            InitializeComponent()

            ' In language administration mode the constructor stops here, so viewDataView stays
            ' Nothing and the text fields stay empty.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If
            viewDataView = New DataView(dTablePP)
            strTitre = stTitrePP
            strNomSoc = strNomSocPP
            strGroupe = strGroupePP
            ' --- PARAMETRES DU RAPPORT
            Me.Name = "XR_SMR_DestinatairesDetails"
            Try
                viewDataView.Sort = "DEST_CODE ASC, DOD_CODE ASC"
                ' Sort orders only the view. ToTable copies the rows in that order, so the
                ' handlers that read Table.Rows see them sorted. If sorting fails, the unsorted
                ' view is kept.
                viewDataView = New DataView(viewDataView.ToTable())
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' --- Nom du produit
            Me.Text12.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the message, then appends the class name, taken after
            ' the last dot of the type name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " _
                   & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        Me.lblTitre.Text = strTitre
        Me.lblNomSoc.Text = strNomSoc
        Me.lblGroupe.Text = strGroupe

        Dim intKey As Integer = 0
        Dim blnPremierTour As Boolean = False
        Dim lngCodeDODPrecedent As Integer = -1
        ' Resetting here means a second print of the same report starts again at the first
        ' account.
        intPositionComptePrecedent = -1

        Dim viewRowAnalyse As DataRow
        ' This reads the table, a copy in the view's sort order, so rows of one account sit
        ' together. DOD_CODE must hold an Integer for DirectCast.
        For Each viewRowAnalyse In viewDataView.Table.Rows
            ' Only the first row fills the recipient labels, so rows for any other recipient never
            ' reach the header.
            If blnPremierTour = False Then
                ' --- Affichage des infos du Destinataire
                blnPremierTour = True
                lblBenefCode.Text = TransformeCStr(viewRowAnalyse("DEST_CODE"), False, True)
                lblBenefRS.Text = TransformeCStr(viewRowAnalyse("DEST_RS"), False, True)
                lblBenefRef.Text = TransformeCStr(viewRowAnalyse("DEST_REF"), False, True)
                lblBenefAd1.Text = TransformeCStr(viewRowAnalyse("DEST_AD1"), False, True)
                lblBenefAd2.Text = TransformeCStr(viewRowAnalyse("DEST_AD2"), False, True)
                lblPaysBenef.Text = TransformeCStr(viewRowAnalyse("PAYS_DEST"), False, True)
                lblBenefMail.Text = TransformeCStr(viewRowAnalyse("DEST_MAIL"), False, True)
                ' --- Récup du 1er compte
                lngCodeDODPrecedent = DirectCast(viewRowAnalyse("DOD_CODE"), Integer)
                ' --- Si comptes != de -1
                If lngCodeDODPrecedent <> -1 Then
                    intKey += 1
                Else
                    ' The -1 row is treated as already shown so Detail starts at the next account.
                    intPositionComptePrecedent = 0
                End If
            Else
                ' --- Compte du nbre de comptes différents
                If lngCodeDODPrecedent <> DirectCast(viewRowAnalyse("DOD_CODE"), Integer) Then
                    lngCodeDODPrecedent = DirectCast(viewRowAnalyse("DOD_CODE"), Integer)
                    ' intKey counts runs of equal DOD_CODE in sorted order. Codes 5,5,7 give 2.
                    ' Codes -1,3,3,4 also give 2, because the leading -1 is not counted.
                    intKey += 1
                End If
            End If
        Next

        ' --- Nbre de répétitions du Detail = nbre de comptes
        Detail.RepeatCountOnEmptyDataSource = intKey
        Detail.PrintOnEmptyDataSource = True
        ' --- Cacher le Detail si vide
        If intKey = 0 Then
            ' With no account, the band is hidden and not repeated, so only the header prints.
            Detail.Visible = False
            Detail.RepeatCountOnEmptyDataSource = 0
            Detail.PrintOnEmptyDataSource = False
        Else
            Detail.Visible = True
            Detail.RepeatCountOnEmptyDataSource = intKey
            Detail.PrintOnEmptyDataSource = True
        End If

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' --- Récupération des infos de la DOD
        For intCpt As Integer = 0 To viewDataView.Table.Rows.Count - 1

            ' The first pass takes row 0 unless its account is -1. Later passes take the first later
            ' row whose DOD_CODE differs from the one last shown.
            If intPositionComptePrecedent = -1 OrElse _
               (intCpt > intPositionComptePrecedent AndAlso DirectCast(viewDataView.Table.Rows(intCpt)("DOD_CODE"), Integer) <> DirectCast(viewDataView.Table.Rows(intPositionComptePrecedent) _
                      ("DOD_CODE"), Integer)) Then

                ' Tracing codes -1,3,3,4 with the start index at 0: the first pass stops at row 1
                ' (3 differs from -1). The second pass skips row 2 (still 3) and stops at row 3.
                intPositionComptePrecedent = intCpt
                lblDodAgence.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("DOD_AGENCE"), False, True)
                lblBqeNom.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("BQE_NOM"), False, True)
                lblPaysBanque.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("PAYS_BANQUE"), False, True)
                lblBqueBIC.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("BQE_BIC"), False, True)
                ' The QXBAN value takes priority and is shown whenever it is not empty. DOD_IBAN2
                ' is used only otherwise.
                If Not IsEmpty(viewDataView.Table.Rows(intCpt)("DOD_QXBAN"), True) Then
                    lblDodIban2.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("DOD_QXBAN"), False, True)
                Else
                    lblDodIban2.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("DOD_IBAN2"), False, True)
                End If
                ' The amount is written with digit grouping and always two decimals, followed by a
                ' space and the currency. For example, 1234.5 in EUR prints as 1,234.50 EUR, with
                ' separators following the current culture.
                lblBenefMontantBenefDevise.Text = Format(TransformeCDbl(viewDataView.Table.Rows(intCpt)("DEST_MONTANT"), 0.0), "###,###,###,###,###,##0.00") & " " & TransformeCStr(viewDataView.Table.Rows(intCpt)("DEST_DEVISE"), False, True)
                lblRefId.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("DEST_REF_ID"), False, True)
                lblBenefRI.Text = TransformeCStr(viewDataView.Table.Rows(intCpt)("DEST_RI"), False, True)
                ' Stopping at the first match fills the band with exactly one account per pass.
                Exit For
            End If

        Next

    End Sub

End Class
