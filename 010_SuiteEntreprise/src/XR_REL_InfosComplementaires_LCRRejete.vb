''' <summary>
''' Prints a report of rejected commercial bills from the rows of one file in a shared DataTable,
''' with one header, detail lines and a recap per statement. The report's BeforePrint selects and
''' sorts that file's rows into drLignesFichierComplet, and intLigneFichier then acts as a cursor
''' that the band events read and advance. Each row's CODE_ENREGISTREMENT decides its role: "31"
''' opens a statement, "34" is one rejected bill and "39" closes the statement with its total. The
''' page header repaints header fields saved from the last "31" row, while AfficherDetails and
''' AfficherRecap switch which bands are visible between detail lines and the recap.
''' </summary>
Public Class XR_REL_InfosComplementaires_LCRRejete

    Private TAUX_FRANC As Double = 6.55957

    'Entete
    Private entete_strNomFichier As String = Nothing
    Private entete_DateReception As Date = New Date
    Private entete_strDomiciliationBancaire As String = Nothing
    Private entete_strDateRejetPrelevement As String = Nothing
    Private entete_strEmetteur As String = Nothing

    'Recapitulatif
    Private recapitulatif_intNBPrelevementRejete As Integer = 0
    Private recapitulatif_intMontantTotal As Integer = 0

    ''' <summary>
    ''' Row cursor into drLignesFichierComplet; it stays at -1 until the report's BeforePrint sets
    ''' it.
    ''' </summary>
    Private intLigneFichier As Integer = -1
    Private dtDataTableTraitement As DataTable = Nothing
    Private drLignesFichierComplet() As DataRow = Nothing
    ''' <summary>
    ''' Index of the last selected row (-1 when none), so it is both the cursor's upper bound and
    ''' the detail band's repeat count.
    ''' </summary>
    Private intNombreLignes As Integer = -1
    ''' <summary>
    ''' Counts "34" rows since the last "39" row; it feeds the recap count and is then reset.
    ''' </summary>
    Private intNombreInformation As Integer = 0
    Private blnTerminerDocument As Boolean = False
    ''' <summary>
    ''' Set when the page header meets a "31" row after the first one, so sub_detail_remplirdetails
    ''' steps past that row once.
    ''' </summary>
    Private blnNouveauReleve As Boolean = False


    Private blnRecapAffiche As Boolean = False
    Private blnNoDetails As Boolean = False

    Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)

        ' Cet appel est requis par le concepteur.
        Try
            InitializeComponent()

            entete_strNomFichier = strNomFichierPP

            dtDataTableTraitement = dtDataTableTraitementPP

            Me.Text26.Text = TurboDLL.General.gstrNomProduit

            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)
            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Catch ex As Exception
            ' Drops the last character of the message, appends the class's short name (the text
            ' after the last dot of ToString) and throws a new plain Exception without attaching
            ' the caught one.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        ' Single quotes are doubled to form a valid filter literal. Sorting by ID_RELEVE and then
        ' by code as text ("31" < "34" < "39") puts each statement's rows in start, details, end
        ' order.
        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")

        ' With 5 selected rows this is 4, which becomes the repeat count of the detail band.
        intNombreLignes = drLignesFichierComplet.Length - 1
        Me.Detail.RepeatCountOnEmptyDataSource = intNombreLignes
        intLigneFichier = 0

        Me.Detail1.Visible = True

        ' Header values come from row 0, and the cursor then moves to 1 so the first band event
        ' reads the row after it.
        AfficherDetails()

        sub_entete_BackupInfos()
        intLigneFichier = 1

    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

        blnNoDetails = True
        Me.lblDate.Text = Date.Now.ToString

        If Not IsNothing(drLignesFichierComplet) AndAlso drLignesFichierComplet.Length > 0 Then
            ' At cursor 1 the header is reloaded from that row. A "31" further on starts a new
            ' statement on this page, so its header is saved and shown and the detail fields are
            ' filled from the row after it.
            If drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier = 1 Then
                AfficherDetails()
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
            ElseIf drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso Not intLigneFichier = 1 Then
                sub_entete_BackupInfos()
                sub_entete_RemplirInfos()
                blnNouveauReleve = True
                sub_detail_remplirdetails()
            Else
                sub_entete_RemplirInfos()
            End If

            Me.Detail1.PrintOnEmptyDataSource = True
            ' Moves the cursor off row 0 if the report's BeforePrint has not already advanced it.
            If intLigneFichier = 0 Then
                intLigneFichier += 1
                Me.Detail1.Visible = True
            End If
        End If

    End Sub

    Private Sub sub_entete_BackupInfos()

        ' The value is kept as a Date with its time part dropped, so no text parsing is involved.
        entete_DateReception = CDate(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION")).Date

        entete_strDateRejetPrelevement = "Effets de commerce rejetés du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")

        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString
        ' NOM_FICHIER from the row replaces the name given to the constructor.
        entete_strEmetteur = drLignesFichierComplet(intLigneFichier)("EMETEUR")
        entete_strNomFichier = drLignesFichierComplet(intLigneFichier)("NOM_FICHIER")

    End Sub

    Private Sub sub_entete_RemplirInfos()

        Me.PH_NOM_FICHIER.Text = entete_strNomFichier
        ' VB converts the Date to text here using the current culture.
        Me.PH_DATE_RECEPTION.Text = entete_DateReception
        Me.PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        Me.PH_DATE_REJET_PRELEVEMENT.Text = entete_strDateRejetPrelevement
        Me.PH_TIREUR.Text = entete_strEmetteur

    End Sub

    Private Sub sub_detail_remplirdetails()
        ' Used only once per new statement, so the "31" row is skipped and the fields come from
        ' its first detail row.
        If blnNouveauReleve Then
            intLigneFichier += 1
            blnNouveauReleve = False
        End If
        Me.DT_TIRE.Text = drLignesFichierComplet(intLigneFichier)("ECR_DESTINATAIRE").ToString

        If drLignesFichierComplet(intLigneFichier)("ECR_DATE1") Is DBNull.Value Then
            Me.DT_DATE_ECHEANCE.Text = "-"
        Else
            Me.DT_DATE_ECHEANCE.Text = Format(drLignesFichierComplet(intLigneFichier)("ECR_DATE1"), "dd/MM/yyyy")
        End If

        If drLignesFichierComplet(intLigneFichier)("ECR_DATE2") Is DBNull.Value Then
            Me.DT_DATE_CREATION.Text = "-"
        Else
            Me.DT_DATE_CREATION.Text = Format(drLignesFichierComplet(intLigneFichier)("ECR_DATE2"), "dd/MM/yyyy")
        End If

        ' "0" gives Non accepté and "1" gives Accepté. Any other value, including an empty one,
        ' gives Billet à ordre.
        Me.DT_ACCEPTATION.Text = IIf(drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString = "0", "Non accepté", IIf(drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString = "1", "Accepté", "Billet à ordre"))

        Me.DT_REFERENCE_TIREUR.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE2").ToString
        Me.DT_REF_TIRE.Text = drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE3").ToString

        Me.DT_MONTANT_TRANSACTION.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("ECR_MONTANT").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString
        Me.DT_MOTIF_NOM_PAIEMENT.Text = drLignesFichierComplet(intLigneFichier)("ECR_MOTIF_REJET").ToString

        'Suivant Norme debit
        Me.lblRibTire_Value.Text = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString
        ' When all four RIB parts are empty, the joined text is only three spaces, so it trims to
        ' empty and "-" is shown instead.
        If Me.lblRibTire_Value.Text.Trim = "" Then Me.lblRibTire_Value.Text = "-"

        ' Makes the detail bands visible again after a recap had hidden them.
        AfficherDetails()
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint

        ' The cursor row's record code selects the action. Rows with other codes only advance the
        ' cursor.
        Select Case drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString
            Case "31"
                'Code DEBUT RELEVE
                'Mettre Les infos dans la sauvegarde
                sub_entete_BackupInfos()

            Case "34"

                sub_detail_remplirdetails()

                'Code DETAIL
                intNombreInformation += 1
                blnRecapAffiche = False
                blnNoDetails = False
            Case "39"
                'Code FIN RELEVE
                'Afficher le Recap
                AfficherRecap()

                'Remplir le Recap
                'Number de Lignes/Montants Des details
                Me.RECAP_NB_PRELEVEMENT_REJETE.Text = intNombreInformation

                ' Reset so the next statement counts from zero.
                intNombreInformation = 0

                'Montant total
                Me.RECAP_MONTANT_TOTAL.Text = TurboDLL.General.FormaterMontant(drLignesFichierComplet(intLigneFichier)("MONTANT_TOTAL").ToString, 2) & " " & drLignesFichierComplet(intLigneFichier)("ECR_MONNAIE").ToString


        End Select

        ' The cursor stops at the last index, so later events read the last row again instead of
        ' indexing past the array.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint

        ' On the last row, the page break and cross-band lines are hidden so the final recap does
        ' not push a break after itself.
        If intLigneFichier = intNombreLignes Then
            Me.XrPageBreak1.Visible = False
            Me.XrCrossBandLine1.Visible = False
            Me.XrCrossBandLine2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Hides the detail lines and shows both recap bands, which are Detail2 and Detail4.
    ''' </summary>
    Public Sub AfficherRecap()
        Me.Detail1.Visible = False
        Me.Detail2.Visible = True
        Me.Detail4.Visible = True
        Me.XrLine2.Visible = False
    End Sub

    Public Sub AfficherDetails()
        Me.Detail4.Visible = False
        Me.Detail2.Visible = False
        Me.Detail1.Visible = True
        Me.XrLine2.Visible = True
    End Sub


    Private Sub Detail4_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail4.BeforePrint
        ' The first time this band prints on the last row, it is kept and the flag is set. On any
        ' later pass it is hidden, so the closing band appears only once.
        If intNombreLignes = intLigneFichier Then
            If Not blnTerminerDocument Then
                blnTerminerDocument = True
            Else
                Me.Detail4.Visible = False
            End If
        End If
    End Sub

End Class
