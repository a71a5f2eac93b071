Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports TurboDLL

Partial Public Class XR_SOC_SocietesComptes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'DataTable pour reporting Controle de Gestion. 13/06/2007
    Public Sub New(ByVal dTablePP As DataTable)
        ' Cet appel est requis par le concepteur.
        Try
            InitializeComponent()
            ' When this flag is set, only the designer components exist. viewDataView stays
            ' Nothing and the sort, footer text and translation steps are skipped.
            If gblnAdministrationDesLanguesEnCours Then
                Exit Sub
            End If

            'Déplacé dans new pour les bookmarks. 22/05/2006
            viewDataView = New DataView(dTablePP)

            Me.Name = "XR_SOC_SocietesComptes"

            Try
                ' The view must be sorted by company, bank, type and label before any look-ahead
                ' runs. Every grouping test compares a row only with its neighbour, so unsorted
                ' rows would split one bank into several groups. A failed sort is swallowed and
                ' the rows keep their incoming order.
                viewDataView.Sort = "SOC_CODE ASC, DOS_BANQUE ASC, DOS_TYPE2 ASC, DOS_INTITULE ASC"
            Catch ex As Exception
                'Ne rien faire si le Sort ne s'effectue pas ici
            End Try

            Me.lblFooterSeV2.Text = gstrNomProduit

            'Traduction 
            GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Rethrows with the last character of the original message removed, followed by the
            ' report's short class name.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub

    'Mettre a jour l'entete et le pied de page, dimensionner les bandeaux, etc...
    Private Sub Me_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Usable page height, without top and bottom margins, against which the running position
        ' is measured.
        intHauteurDeFenetreSansMarge = Me.PageHeight - Me.Margins.Bottom - Me.Margins.Top

        ' Print timestamp, taken once each time the report prints.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'Fill Title, FillRecap, Afficher Recap, AfficherTitre APPELER UNIQUEMENT SI LA LIGNE AFFICHEE EST LA PREMIERE, A CAUSE DU COMPORTEMENT CROISE ET FAUX ENTRE BANDE ET CROSSBANDBOX. UNE CROSSBANDBOX N'EST VISIBLE QUE SI SON CONTENU SONT VISIBLES ET LA LIGNE SOUS TOTAL EST VISIBLE SI LE RECAPITULATIF DE LA SOCF EST VISIBLE 23/05/2007
        fillTitle(0)

        'Conserver la société courante consultée et l'index du dataview pour conserver la ligne courante du datavie à afficher 
        strNomSocieteEnCours = viewDataView.Item(0).Row("SOC_NOM").ToString
        strBanqueEnCours = viewDataView.Item(0).Row("DOS_BANQUE").ToString
        strTypeCompteEnCours = viewDataView.Item(0).Row("DOS_TYPE2").ToString
        Me.lblBanque1_Value.Text = strBanqueEnCours

        'ANALYSE DES GROUPES
        Dim iLoop As Integer
        ' Starts at 1 because the first row always opens a group. Each later row that differs from
        ' the previous one in company, bank or type adds one more.
        Dim iGroupCount As Integer = 1


        'compter le nbr de société afin de determiner le nbr d'itéraion du detailreport qui englobe les comptes
        For iLoop = 1 To viewDataView.Count - 1
            If viewDataView.Item(iLoop - 1).Row("SOC_NOM").ToString = viewDataView.Item(iLoop).Row("SOC_NOM").ToString Then
                If viewDataView.Item(iLoop - 1).Row("DOS_BANQUE").ToString <> viewDataView.Item(iLoop).Row("DOS_BANQUE").ToString Then GoTo NewGroup
                If viewDataView.Item(iLoop - 1).Row("DOS_TYPE2").ToString <> viewDataView.Item(iLoop).Row("DOS_TYPE2").ToString Then
                    GoTo NewGroup
                Else
                    'Nothing to do goto Nextloop
                End If
            Else
                GoTo NewGroup
            End If
            GoTo NextLoop
NewGroup:
            iGroupCount += 1
NextLoop:
        Next iLoop
        ' Detail prints this many times when no data source is bound, once per company/bank/type
        ' group. Example: rows (A,B1,1), (A,B1,1), (A,B1,2), (A,B2,1), (C,B2,1) give 1 + 3 changes
        ' = 4 groups.
        Me.Detail.RepeatCountOnEmptyDataSource = iGroupCount

    End Sub

    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PageHeader.BeforePrint
        ' Assigns rather than adds, because a page header starts a new page and resets the
        ' accumulated height.
        intPositionDansLaFenetre = PageHeader.Height
    End Sub
    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub GroupHeaderTitle_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderTitle.BeforePrint
        intPositionDansLaFenetre += GroupHeaderTitle.Height
    End Sub
    Private Sub GroupHeaderBanque_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderBanque.BeforePrint
        intPositionDansLaFenetre += GroupHeaderBanque.Height

        'S'il reste des comptes de ce type, compter le nombre de comptes de ce type pour la banque pour effectuer les itérations supplémentaires de détail
        If intIndexLigneDataViewEnCours < viewDataView.Count - 1 AndAlso intCompteDeCeTypeRestantPourCetteBanque = 0 Then
            Dim intIterationDetailReport As Integer
            ' Scans forward from the row after the current one and stops at the first change of
            ' bank, company or type.
            For intIterationDetailReport = intIndexLigneDataViewEnCours + 1 To viewDataView.Count - 1
                If viewDataView.Item(intIterationDetailReport).Row("DOS_BANQUE").ToString <> strBanqueEnCours Then Exit For
                If viewDataView.Item(intIterationDetailReport).Row("SOC_NOM").ToString <> strNomSocieteEnCours Then Exit For
                If viewDataView.Item(intIterationDetailReport).Row("DOS_TYPE2").ToString <> strTypeCompteEnCours Then Exit For

                If Not IsDBNull(viewDataView.Item(0).Item("DOS_INTITULE")) Then intCompteDeCeTypeRestantPourCetteBanque += 1
            Next
            Me.Details.RepeatCountOnEmptyDataSource = intCompteDeCeTypeRestantPourCetteBanque
        End If
    End Sub
    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub GroupHeaderEntetes_Normal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEntetes_Normal.BeforePrint
        intPositionDansLaFenetre += GroupHeaderEntetes_Normal.Height
    End Sub
    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub GroupHeaderEntetes_Devise_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEntetes_Devise.BeforePrint
        intPositionDansLaFenetre += GroupHeaderEntetes_Devise.Height
    End Sub
    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub GroupHeaderEntetes_RFT_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderEntetes_RFT.BeforePrint
        intPositionDansLaFenetre += GroupHeaderEntetes_RFT.Height
    End Sub

    'Accumuler la hauteur courante en fonction des bandes affichées
    Private Sub GroupHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeader.BeforePrint
        intPositionDansLaFenetre += GroupHeader.Height
    End Sub

    'Sauvegarder le type de compte en cours pour le prochain GroupHeaderBanque et afficher ou non la GroupFooterSousTotal en fonction de si l'on change de compte ou non
    Private Sub GroupFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooter.BeforePrint

        intPositionDansLaFenetre += GroupFooter.Height

        ' Guards the look-ahead at index + 1. On the last row the subtotal is always shown.
        If intIndexLigneDataViewEnCours < viewDataView.Count - 1 Then
            strTypeCompteEnCours = viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row("DOS_TYPE2").ToString

            ' The next row has the same bank and company, so only the type changes. The subtotal
            ' stays hidden and the bank's account count keeps running across types.
            If strBanqueEnCours = viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row("DOS_BANQUE").ToString AndAlso _
                strNomSocieteEnCours = viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row("SOC_NOM").ToString Then

                Me.GroupFooterSousTotal.Visible = False
            Else
                Me.GroupFooterSousTotal.Visible = True
            End If
        Else
            Me.GroupFooterSousTotal.Visible = True
        End If
    End Sub

    Private Sub GroupFooterSousTotal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterSousTotal.BeforePrint
        intPositionDansLaFenetre += GroupFooterSousTotal.Height

        ' IIf returns Object, hence ToString. Only counts above 1 take the plural, so both 0 and 1
        ' print " compte".
        Me.lblSousTotal_Value.Text = "TOTAL : " & intNbComptesBanqueEnCours & IIf(intNbComptesBanqueEnCours > 1, " comptes", " compte").ToString & " pour la banque " & strBanqueEnCours

        '======================
        ' DERNIERE LIGNE DE COMPTE
        '======================
        If intIndexLigneDataViewEnCours = viewDataView.Count - 1 Then
            fillRecap()
            AfficheRecap(True)

        Else
            ' The bank and counter move to the next row here, before lblBanque1_Value is updated
            ' below. The next group's header and count therefore start from the new bank.
            strBanqueEnCours = viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row("DOS_BANQUE").ToString
            intNbComptesBanqueEnCours = 0

            '=========================
            ' DERNIERE LIGNE DE SOCIETE
            '=========================
            If strNomSocieteEnCours <> viewDataView.Item(intIndexLigneDataViewEnCours + 1).Row("SOC_NOM").ToString Then
                fillRecap()
                ' Uses the next row's index because the title printed after the page break belongs
                ' to the next company.
                fillTitle(intIndexLigneDataViewEnCours + 1)
                AfficheRecap(True)
                AfficheSautDePage(True)

                '========================
                ' SINON REDEFINIR LA BQ EN COURS
                '========================
            Else
                ' Band visibility persists from one print to the next, so the summary and page
                ' break must be hidden explicitly within a company.
                AfficheRecap(False)
                AfficheSautDePage(False)
            End If

            Me.lblBanque1_Value.Text = strBanqueEnCours

        End If
    End Sub

    Private Sub DetailReportRecap_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportRecap.BeforePrint
        intPositionDansLaFenetre += DetailRecap.Height
    End Sub

    'Accumuler la hauteur courante en fonction des bandes affichées
    'Le bandeau n'est effectivement affiché que si cela correspond à un compte NORMAL mais si ce n'est pas le cas, le bandeau compte RFT l'est, il ne faut donc pas de test sur le type de compte
    Private Sub DetailsReport_Normal_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailsReport_Normal.BeforePrint
        ' Only type "1" adds its height to the running position. The labels are filled whatever
        ' the type.
        If viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_TYPE2").ToString = "1" Then
            intPositionDansLaFenetre += DetailComptes_Normal.Height
        End If

        'Assigner les valeurs qui vont varier dans le texte
        Me.lblSiege_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_SIEGE").ToString
        Me.lblAgence_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AGENCE").ToString
        Me.lblIntituleCompte_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_INTITULE").ToString
        ' Shows the RIB when it is non-empty and falls back to the IBAN otherwise.
        Me.lblRibIban_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString <> "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString, viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_IBAN").ToString).ToString
        Me.lblFichierRemise_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_NOMFIC").ToString
    End Sub

    'Accumuler la hauteur courante en fonction des bandes affichées
    'Le bandeau n'est effectivement affiché que si cela correspond à un compte DEVISE mais si ce n'est pas le cas, le bandeau compte RFT l'est, il ne faut donc pas de test sur le type de compte
    Private Sub DetailsReport_Devise_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailsReport_Devise.BeforePrint
        ' Only type "2" adds its height to the running position.
        If viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_TYPE2").ToString = "2" Then
            intPositionDansLaFenetre += DetailComptes_Devise.Height
        End If

        'Assigner les valeurs qui vont varier dans le texte
        Me.lblPays_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_CODEPAYS").ToString
        Me.lblBic_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC").ToString = "", "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC").ToString).ToString
        Me.lblIntituleCompteDevise_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_INTITULE").ToString
        Me.lblDevise_Valeur.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_DEVISE").ToString
        Me.lblBbanIban_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString <> "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString, viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_IBAN").ToString).ToString
        Me.lblFichierRemiseDevise_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_NOMFIC").ToString
        'Masquer le bandeau ADRESSE s'il est entièrement vide
        If viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD1").ToString <> "" _
            Or viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD2").ToString <> "" _
                Or viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD3").ToString <> "" Then
            Me.DetailReportInfoCompl_Devise.Visible = True
        Else
            Me.DetailReportInfoCompl_Devise.Visible = False
        End If
    End Sub

    'Accumuler la hauteur courante en fonction des bandes affichées
    'Le bandeau n'est effectivement affiché que si cela correspond à un compte RFT mais si ce n'est pas le cas, le bandeau compte RFT l'est, il ne faut donc pas de test sur le type de compte
    Private Sub DetailsReport_RFT_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailsReport_RFT.BeforePrint
        ' Only type "3" adds its height to the running position.
        If viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_TYPE2").ToString = "3" Then
            intPositionDansLaFenetre += DetailComptes_RFT.Height
        End If

        'Assigner les valeurs qui vont varier dans le texte
        Me.lblPaysRFT_DonneurOrdre_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_CODEPAYS").ToString
        Me.lblPaysRFT_BanqueDebitee_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_CODEPAYS_RFT").ToString
        ' An empty BIC prints as "néant" on treasury transfer lines, while the foreign-currency
        ' band leaves it blank.
        Me.lblBicRFT_DonneurOrdre_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC").ToString = "", "néant", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC").ToString).ToString
        Me.lblBicRFT_BanqueDebitee_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC_RFT").ToString = "", "néant", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BIC_RFT").ToString).ToString
        Me.lblCompteDonneurOrdre_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_INTITULE").ToString
        Me.lblBanqueDebitee_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BANQUE_RFT").ToString
        Me.lblDeviseRFT_DonneurOrdre_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_DEVISE").ToString
        Me.lblDeviseRFT_BanqueDebitee_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_DEVISE_RFT").ToString
        Me.lblBbanIbanRFT_DonneurOrdre_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString <> "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_RIB").ToString, viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_IBAN").ToString).ToString
        Me.lblBbanIbanRFT_BanqueDebitee_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_IBAN_RFT").ToString
        Me.lblFichierRemiseRFT_Value.Text = viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_NOMFIC").ToString
    End Sub

    Private Sub DetailReportInfoCompl_Devise_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailReportInfoCompl_Devise.BeforePrint
        intPositionDansLaFenetre += DetailReportAdresse_Devise.Height
        ' Each non-empty first or second line is followed by one space and the third is appended
        ' as is. Example: "1 rue", "", "Paris" gives "1 rue Paris".
        Me.lblAdresseDevise_Value.Text = IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD1").ToString = "", "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD1").ToString & " ").ToString & IIf(viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD2").ToString = "", "", viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD2").ToString & " ").ToString & viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_AD3").ToString
    End Sub

    Private Sub Details_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Details.BeforePrint
        AfficheDetails()
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As PrintEventArgs) Handles Detail.BeforePrint
        ' -1 means no row has been reached yet. While the current row still belongs to the current
        ' bank and company, the bank header is hidden so it prints once per bank.
        If intIndexLigneDataViewEnCours <> -1 AndAlso _
            viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_BANQUE").ToString = strBanqueEnCours AndAlso _
            viewDataView.Item(intIndexLigneDataViewEnCours).Row("SOC_NOM").ToString = strNomSocieteEnCours Then

            Me.GroupHeaderBanque.Visible = False
            ' Recounts the remaining accounts only when the current row's type differs from the
            ' stored type.
            If viewDataView.Item(intIndexLigneDataViewEnCours).Row("DOS_TYPE2").ToString <> strTypeCompteEnCours Then
                Dim intIterationDetailReport As Integer
                For intIterationDetailReport = intIndexLigneDataViewEnCours + 1 To viewDataView.Count - 1
                    If viewDataView.Item(intIterationDetailReport).Row("DOS_BANQUE").ToString <> strBanqueEnCours Then Exit For
                    If viewDataView.Item(intIterationDetailReport).Row("SOC_NOM").ToString <> strNomSocieteEnCours Then Exit For
                    If viewDataView.Item(intIterationDetailReport).Row("DOS_TYPE2").ToString <> strTypeCompteEnCours Then Exit For

                    intCompteDeCeTypeRestantPourCetteBanque += 1
                Next
                Me.Details.RepeatCountOnEmptyDataSource = intCompteDeCeTypeRestantPourCetteBanque

            End If
        Else
            ' Tests row 0 rather than the current row.
            If IsDBNull(viewDataView.Item(0).Item("DOS_INTITULE")) Then
                Me.GroupHeaderBanque.Visible = False
            Else
                Me.GroupHeaderBanque.Visible = True
            End If
        End If

        AfficheHeader()
    End Sub


#Region "VARIABLES D'ENVOIS"
    ''' <summary>
    ''' -1 until a row is reached. The look-ahead code compares this index with Count - 1 to know
    ''' whether a next row exists.
    ''' </summary>
    Dim intIndexLigneDataViewEnCours As Integer = -1
    Dim intNbComptesSociete As Integer = 0

    Dim strNomSocieteEnCours As String = ""
    Dim strBanqueEnCours As String = ""
    Dim strTypeCompteEnCours As String = ""
    Dim intNbComptesBanqueEnCours As Integer = 0
    ''' <summary>
    ''' Accounts of the current type still to print for the current bank. It feeds the repeat count
    ''' of Details.
    ''' </summary>
    Dim intCompteDeCeTypeRestantPourCetteBanque As Integer = 0

    Dim intPositionDansLaFenetre As Integer = 0

#End Region

#Region "GESTION AFFICHAGE"

    Private Sub AfficheSautDePage(ByVal blnAffiche As Boolean)
        Me.XrPageBreak.Visible = blnAffiche
    End Sub

#End Region

End Class
