Public Class XR_REL_InfosComplementaires_Rectification


    Private TAUX_FRANC As Double = 6.55957

    Private entete_strNomFichier As String = Nothing
    Private entete_DateReception As Date = Nothing
    Private entete_strDomiciliationBancaire As String = Nothing
    Private entete_strDateRejetPrelevement As String = Nothing
    Private entete_strEmetteur As String = Nothing

    Private recapitulatif_intNBPrelevementRejete As Integer = 0
    Private recapitulatif_intMontantTotal As Integer = 0

    Private intLigneFichier As Integer = -1
    Private dtDataTableTraitement As DataTable = Nothing    ' tableau de données reçu
    Private drLignesFichierComplet As DataRow() = Nothing   'tableau de données filtrées sur le nom de fichier
    Private intNombreLignes As Integer = -1                 ' compteur du nombre de lignes

    Private intNombreInformation As Integer = 0
    Private blnTerminerDocument As Boolean = False

    Private blnNouveauReleve As Boolean = False
    Private blnRecapAffiche As Boolean = False
    Private blnNoDetails As Boolean = False

    Public Sub New(ByVal dtDataTableTraitementPP As DataTable, ByVal strNomFichierPP As String)
        Try
            InitializeComponent()

            ' on renseigne les variables blobales
            entete_strNomFichier = strNomFichierPP ' récupére le nom du fichier clicker
            dtDataTableTraitement = dtDataTableTraitementPP

            ' on affecte le nom de l'application
            Me.Text26.Text = TurboDLL.General.gstrNomProduit
            'Application des textes
            TurboDLL.General.GeneralRechercherControlATraduireEtat(CType(Me, DevExpress.XtraReports.UI.XRControl))

        Catch ex As Exception
            ' The last character of the message is dropped before the class name, taken after the
            ' last dot of ToString(), is appended.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString().Substring(Me.ToString().LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub XR_REL_InfosComplementaires_CB_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' ajout de filtre sur le nom de fichier

        drLignesFichierComplet = dtDataTableTraitement.Select("NOM_FICHIER='" & Replace(entete_strNomFichier, "'", "''") & "'", "NOM_FICHIER, ID_RELEVE, CODE_ENREGISTREMENT")
        ' This is the last index, not a count: 5 matching rows give 4. The later "intLigneFichier
        ' < intNombreLignes" and "=" tests rely on this.
        intNombreLignes = drLignesFichierComplet.Length - 1
        Detail.RepeatCountOnEmptyDataSource = intNombreLignes
        intLigneFichier = 0

        ' on fait cela uniquement dans ce cas car c'est le seule détail susceptible de vider la liste l entête est toujours affichée

        Me.Detail1.Visible = True
        ' The lines below read row 0, so the filter must match at least one row.
        AfficherDetails()
        sub_entete_BackupInfos()
        ' Row 0 has just been read as the first header, so the page header starts checking at row
        ' 1.
        intLigneFichier = 1
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint

        blnNoDetails = True

        Me.lblDate.Text = DateTime.Now.ToString

        If Not IsNothing(drLignesFichierComplet) Then
            If drLignesFichierComplet.Length > 0 Then

                ' on remplit la description des ruptures et du pied de page depuis les entetes de rupture
                ' de cette façon, on prend en compte les modification de l'ordre des balises de la DTD
                If drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier = 1 Then
                    AfficherDetails()

                    sub_entete_BackupInfos()
                    sub_entete_RemplirInfos()
                ElseIf drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString = "31" AndAlso intLigneFichier <> 1 Then
                ' ajout d'un nouveau relevé sans avoir remplis de lignes de détails
                    sub_entete_BackupInfos()
                    sub_entete_RemplirInfos()
                    blnNouveauReleve = True
                    sub_detail_remplirdetails()
                ElseIf drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString <> "31" Then
                    sub_entete_RemplirInfos()
                End If

                Me.Detail1.PrintOnEmptyDataSource = True
                If intLigneFichier = 0 Then
                    intLigneFichier += 1
                    Me.Detail1.Visible = True
                End If
            End If
        End If

    End Sub

    Private Sub sub_entete_BackupInfos()
        '       CONTROLE 04

        Select Case drLignesFichierComplet(intLigneFichier)("CODE_OPERATION").ToString
            '       CONTROLE 09
            Case "23"
                ' Any other CODE_OPERATION leaves the title and the dated line unchanged from the
                ' previous statement.
                Me.Text16.Text = "Virements rectifiés ou ""à vérifier irrecevables"""
                entete_strDateRejetPrelevement = "Virements rectifiés du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")

            Case "63"
                Me.Text16.Text = "Effets de commerce rectifiés ou ""à vérifier irrecevables"""
                entete_strDateRejetPrelevement = "Effets de commerce rectifiés du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")

            Case "83"
                Me.Text16.Text = "Prélèvements rectifiés ou ""à vérifier irrecevables"""
                entete_strDateRejetPrelevement = "Prélèvements rectifiés du " & Format(drLignesFichierComplet(intLigneFichier)("DATE_RELEVE"), "dd/MM/yyyy")
        End Select

        '       CONTROLE 01
        entete_DateReception = If(IsDBNull(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION")), Nothing, CDate(drLignesFichierComplet(intLigneFichier)("DATE_RECEPTION")).Date)

        '       CONTROLE 03
        entete_strDomiciliationBancaire = drLignesFichierComplet(intLigneFichier)("DOS_CB").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CG").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_COMPTE").ToString & " " & drLignesFichierComplet(intLigneFichier)("DOS_CLERIB").ToString
        '       CONTROLE 06
        entete_strEmetteur = drLignesFichierComplet(intLigneFichier)("EMETEUR")
        ' This replaces the name passed to the constructor with the value stored in the row.
        entete_strNomFichier = CStr(drLignesFichierComplet(intLigneFichier)("NOM_FICHIER"))
    End Sub
    Private Sub sub_entete_RemplirInfos()
        Me.PH_NOM_FICHIER.Text = entete_strNomFichier
        ' Converting a Date to String uses the current culture, so the printed format depends on
        ' the machine. A missing reception date prints empty.
        Me.PH_DATE_RECEPTION.Text = If(entete_DateReception = Nothing, "", CType(entete_DateReception, String))
        Me.PH_DOMICILIATION_BANCAIRE.Text = entete_strDomiciliationBancaire
        Me.PH_DATE_REJET_PRELEVEMENT.Text = entete_strDateRejetPrelevement
        Me.PH_EMETTEUR.Text = entete_strEmetteur
        ' on remplit les libelles de l'en tete de page dans le pageheader ce qui les rend fixes pendant l'affichage du document
    End Sub

    Private Sub sub_detail_remplirdetails()
        ' CONTROLE 20
        If blnNouveauReleve Then
            intLigneFichier += 1
            blnNouveauReleve = False
        End If

        Me.DT_DESTINATAIRE.Text = CType(drLignesFichierComplet(intLigneFichier)("ECR_DESTINATAIRE"), String)
        Me.DT_NEW_RIB.Text = (drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE2").ToString())
        Me.DT_OLD_RIB.Text = (drLignesFichierComplet(intLigneFichier)("ECR_LIBELLE1").ToString())

        AfficherDetails()

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail1.BeforePrint
        ' The cursor walks the sorted rows one per pass: 31 reloads the header values, 34 prints
        ' one correction, and 39 switches to the summary.
        Select Case drLignesFichierComplet(intLigneFichier)("CODE_ENREGISTREMENT").ToString

            Case "31"
                '               CONTROLE 31 REF 0050
                '               CONTROLE 0004
                sub_entete_BackupInfos()

            Case "34"
                ' CODE_ENREGISTREMENT 34
                '               CONTROLE 20
                sub_detail_remplirdetails()

                intNombreInformation += 1
                blnRecapAffiche = False
                blnNoDetails = False

                '               CONTROLE 17

            Case "39"
                ' affichage nombre de prélèvements 

                AfficherRecap()
                ' This counts the 34 rows seen since the last 39 row. It is reset below so that
                ' each statement in the file gets its own count.
                Me.RECAP_NB_RECTIFICATION.Text = CType(intNombreInformation, String)

                ' on remet le compteur d'information à 0 en cas de multiples relevés dans le fichier
                intNombreInformation = 0
        End Select
        ' The cursor never moves past the last index, so any extra passes reread the last row.
        If intLigneFichier < intNombreLignes Then
            intLigneFichier += 1
        End If
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        ' On the last row there is no following statement, so the page break and the side lines
        ' are hidden to avoid a trailing page.
        If intLigneFichier = intNombreLignes Then
            Me.XrPageBreak1.Visible = False
            Me.XrCrossBandLine1.Visible = False
            Me.XrCrossBandLine2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' AfficherRecap and AfficherDetails are exact opposites. The detail band and the summary bands
    ''' are never visible at the same time.
    ''' </summary>
    Public Sub AfficherRecap()
        Me.Detail1.Visible = False
        Me.Detail2.Visible = True
        Me.Detail4.Visible = True 'compte rendu des fichiers
        Me.XrLine2.Visible = False

    End Sub

    Public Sub AfficherDetails()

        Me.Detail4.Visible = False
        Me.Detail2.Visible = False
        Me.Detail1.Visible = True
        Me.XrLine2.Visible = True
    End Sub

    Private Sub Detail4_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail4.BeforePrint
        ' détection du dernier enregistrement

        If intNombreLignes = intLigneFichier Then
            If Not blnTerminerDocument Then     ' permet de finir la page avant de cacher le bandeau de fin -> cela ote un bug d'affichage sous VISTA
                blnTerminerDocument = True
            Else
                Me.Detail4.Visible = False
            End If

        End If
    End Sub

End Class
