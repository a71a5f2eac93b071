' Builds an A4 landscape report in code for an EDIFACT transfer file. It has a title band with the
' interchange header, column headings, a two-line detail per transfer bound to dtDetail, and a
' closing band with the transfer count and total. ConstruireMiseEnPage places every band and label
' through Libelle before any data is read, so the layout also exists when the constructor stops
' early for language administration. RemplirEntete and the total loop then fill the labels kept as
' fields.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports TurboDLL.General

''' <summary>
''' The report of an EDIFACT transfer file of the outbox, from the two tables that
''' Edifact.LoadEdifactPourEdition reads: its interchange header (dtEntete: sender and recipient
''' with their kinds of identifier, date, time, reference) at the top, then one line per transfer
''' (dtDetail: date, reference, beneficiary and his account, ordering party and his account,
''' amount and currency), and the number of transfers with their total at the end.
''' </summary>
Public Class XR_VC_Edifact
    Inherits XtraReport

    Private ReadOnly bandTitre As New ReportHeaderBand With {.Height = 150}
    Private ReadOnly bandColonnes As New PageHeaderBand With {.Height = 24}
    Private ReadOnly bandDetail As New DetailBand With {.Height = 36}
    Private ReadOnly bandTotal As New ReportFooterBand With {.Height = 40}
    Private ReadOnly bandPied As New PageFooterBand With {.Height = 24}

    Private ReadOnly lblProduit As New XRLabel
    Private ReadOnly lblTitre As New XRLabel
    Private ReadOnly lblEmetteur As New XRLabel
    Private ReadOnly lblDestinataire As New XRLabel
    Private ReadOnly lblDateFichier As New XRLabel
    Private ReadOnly lblReference As New XRLabel
    Private ReadOnly lblNombre As New XRLabel
    Private ReadOnly lblTotal As New XRLabel

    Private ReadOnly dtEntete As DataTable
    Private ReadOnly dtDetail As DataTable

    ''' <summary>
    ''' Any failure while building or filling is rethrown as a new exception whose message adds the
    ''' report's name. Only the message is carried over.
    ''' </summary>
    Public Sub New(ByVal dtEntetePP As DataTable, ByVal dtDetailPP As DataTable)
        MyBase.New()
        Try
            Landscape = True
            PaperKind = Drawing.Printing.PaperKind.A4
            Margins = New Drawing.Printing.Margins(50, 50, 50, 50)
            ConstruireMiseEnPage()
            ' During language administration the report is built without data, so it holds only
            ' its fixed texts.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub

            dtEntete = dtEntetePP
            dtDetail = dtDetailPP
            lblProduit.Text = gstrNomProduit
            RemplirEntete()
            If dtDetail IsNot Nothing Then
                ' Setting DataSource makes the detail band print once per row of dtDetail, through
                ' the field bindings that Libelle added.
                DataSource = dtDetail
                Dim decTotal As Decimal = 0D
                ' The total is summed in Decimal, so amounts with cents add up exactly, and the
                ' count covers every row of dtDetail.
                For Each dr As DataRow In dtDetail.Rows
                    decTotal += TransformeCDec(dr("VIR_MONTANT"), 0D)
                Next
                lblNombre.Text = dtDetail.Rows.Count & " " & Traduire("virement(s)")
                lblTotal.Text = Traduire("Montant total") & " : " & FormaterMontant(decTotal, 2)
            End If

            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            Throw New Exception(ex.Message & " dans la création de XR_VC_Edifact")
        End Try
    End Sub

    ''' <summary>
    ''' Creates a label, or takes the one passed in lbl so a field keeps a reference to it. It
    ''' places the label at (intX, intY) with width intLargeur and a fixed height of 18, in Tahoma
    ''' 8. When strChamp is given, Text is bound to that column of the report's data source, with
    ''' strFormat applied when present. The label is returned so a caller can restyle it, as the
    ''' title line does.
    ''' </summary>
    Private Function Libelle(ByVal band As Band, ByVal intX As Integer, ByVal intY As Integer, ByVal intLargeur As Integer, ByVal strTexte As String,
                             Optional ByVal blnGras As Boolean = False, Optional ByVal strChamp As String = Nothing, Optional ByVal strFormat As String = Nothing,
                             Optional ByVal alignement As TextAlignment = TextAlignment.MiddleLeft, Optional ByVal lbl As XRLabel = Nothing) As XRLabel
        If lbl Is Nothing Then lbl = New XRLabel
        lbl.Location = New Point(intX, intY)
        lbl.Size = New Size(intLargeur, 18)
        lbl.Text = strTexte
        lbl.Font = New Font("Tahoma", 8.0!, If(blnGras, FontStyle.Bold, FontStyle.Regular))
        lbl.TextAlignment = alignement
        If strChamp IsNot Nothing Then
            lbl.DataBindings.Add(If(strFormat Is Nothing, New XRBinding("Text", Nothing, strChamp), New XRBinding("Text", Nothing, strChamp, strFormat)))
        End If
        band.Controls.Add(lbl)
        Return lbl
    End Function

    ''' <summary>The bands and their labels, the same for the languages' administration.</summary>
    Private Sub ConstruireMiseEnPage()
        Bands.AddRange(New Band() {bandTitre, bandColonnes, bandDetail, bandTotal, bandPied})

        Libelle(bandTitre, 0, 0, 400, "", True, lbl:=lblProduit)
        ' The title's font is enlarged after Libelle has set Tahoma 8, and its height is raised to
        ' 26 to fit.
        Libelle(bandTitre, 0, 24, 900, "Remise de virements au format EDIFACT", True, lbl:=lblTitre).Font = New Font("Tahoma", 12.0!, FontStyle.Bold)
        lblTitre.Size = New Size(900, 26)
        Libelle(bandTitre, 0, 60, 120, "Emetteur :", True)
        Libelle(bandTitre, 120, 60, 780, "", lbl:=lblEmetteur)
        Libelle(bandTitre, 0, 80, 120, "Destinataire :", True)
        Libelle(bandTitre, 120, 80, 780, "", lbl:=lblDestinataire)
        Libelle(bandTitre, 0, 100, 120, "Date du fichier :", True)
        Libelle(bandTitre, 120, 100, 780, "", lbl:=lblDateFichier)
        Libelle(bandTitre, 0, 120, 120, "Référence :", True)
        Libelle(bandTitre, 120, 120, 780, "", lbl:=lblReference)

        ' Columns: date, reference, beneficiary (name, account), ordering party (name, account),
        ' amount, currency.
        Libelle(bandColonnes, 0, 3, 70, "Date", True)
        Libelle(bandColonnes, 70, 3, 150, "Référence", True)
        Libelle(bandColonnes, 220, 3, 270, "Bénéficiaire", True)
        Libelle(bandColonnes, 490, 3, 270, "Donneur d'ordre", True)
        Libelle(bandColonnes, 760, 3, 150, "Montant", True, alignement:=TextAlignment.MiddleRight)
        Libelle(bandColonnes, 910, 3, 50, "Devise", True)

        ' Each transfer takes two 18-unit lines in the 36-unit detail band, with names on the
        ' first line and accounts beneath them. The amount shows two decimals with group
        ' separators.
        Libelle(bandDetail, 0, 0, 70, "", strChamp:="VIR_DATE", strFormat:="{0:dd/MM/yyyy}")
        Libelle(bandDetail, 70, 0, 150, "", strChamp:="VIR_REFERENCE")
        Libelle(bandDetail, 220, 0, 270, "", strChamp:="VIR_NOM_BENEF")
        Libelle(bandDetail, 220, 18, 270, "", strChamp:="VIR_COMPTE_BENEF")
        Libelle(bandDetail, 490, 0, 270, "", strChamp:="VIR_NOM_DEB")
        Libelle(bandDetail, 490, 18, 270, "", strChamp:="VIR_COMPTE_DEB")
        Libelle(bandDetail, 760, 0, 150, "", strChamp:="VIR_MONTANT", strFormat:="{0:n2}", alignement:=TextAlignment.MiddleRight)
        Libelle(bandDetail, 910, 0, 50, "", strChamp:="VIR_DEVISE")

        Libelle(bandTotal, 0, 10, 300, "", True, lbl:=lblNombre)
        Libelle(bandTotal, 460, 10, 450, "", True, alignement:=TextAlignment.MiddleRight, lbl:=lblTotal)

        ' The printed date and time are fixed when the report is built, not when each page prints.
        Dim pageInfo As New XRPageInfo With {.Location = New Point(760, 3), .Size = New Size(200, 18), .TextAlignment = TextAlignment.MiddleRight}
        bandPied.Controls.Add(pageInfo)
        Libelle(bandPied, 0, 3, 300, Format(Now, "dd/MM/yyyy HH:mm"))
    End Sub

    ''' <summary>The interchange header (UNB) when the file has one.</summary>
    Private Sub RemplirEntete()
        ' Only the first header row is used; without one the header labels stay empty.
        If dtEntete Is Nothing OrElse dtEntete.Rows.Count = 0 Then Exit Sub
        Dim dr As DataRow = dtEntete.Rows(0)
        lblEmetteur.Text = Identification(dr("EMETTEUR_ID"), dr("EMETTEUR_QUALIFIANT"))
        lblDestinataire.Text = Identification(dr("DESTINATAIRE_ID"), dr("DESTINATAIRE_QUALIFIANT"))
        ' Trim removes the joining space when the date or the time is missing.
        lblDateFichier.Text = (TransformeCStr(dr("DATE")) & " " & TransformeCStr(dr("HEURE"))).Trim
        lblReference.Text = TransformeCStr(dr("REFERENCE"))
    End Sub

    ''' <summary>
    ''' Appends the qualifier in parentheses only when it is not empty: id X with qualifier Q gives
    ''' "X (Q)", and with no qualifier just "X".
    ''' </summary>
    Private Shared Function Identification(ByVal objId As Object, ByVal objQualifiant As Object) As String
        Dim strQualifiant As String = TransformeCStr(objQualifiant)
        Return TransformeCStr(objId) & If(strQualifiant = "", "", " (" & strQualifiant & ")")
    End Function

End Class
