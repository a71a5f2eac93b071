' Builds and fills a DevExpress bank-entries report from a caller-supplied DataTable plus a set of
' display and filter strings. The constructor wraps the table in a DataView, copies every string
' into a field, loads an operation-code lookup view and sorts the entries. The BeforePrint handler
' reads those fields to fill header labels and choose which group headers show, so the constructor
' must have run to completion before printing.
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees

Partial Public Class XR_REL_Ecritures
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Filled only by the constructor and read in BeforePrint; strblnEquivalent and
    ''' strAfficherEcrPrev are tested there as Booleans, so they must hold text VB can convert, such
    ''' as "True", "False" or a number.
    ''' </summary>
    Dim strblnEquivalent As String = ""
    Dim strNomSociete As String = ""
    Dim strLibelleCompte As String = ""
    Dim strDevise As String = ""
    Dim strNomAgence As String = ""
    Dim strRIB As String = ""
    Dim strAfficherEcrReelles As String = ""
    Dim strAfficherEcrComp As String = ""
    Dim strAfficherEcrPrev As String = ""
    Dim strTri As String = ""
    Dim strOrdreTri As String = ""
    Dim strRechercheMontant As String = ""
    Dim strRechercheDateOperation As String = ""
    Dim strRechercheDateValeur As String = ""
    Dim strRechercheNumeroPiece As String = ""
    Dim strRechercheTypeOperation As String = ""
    Dim strRechercheTypeOperationGroupe As String = ""
    Dim strDateDebut As String = ""
    Dim strDateFin As String = ""

    Dim intNumEcriture04LignePrecedente As Integer = -1
    Dim intCompteurLigne As Integer = 0

    Dim dblmontantTotalCredit As Double = 0
    Dim dblmontantTotalDebit As Double = 0

    Dim intNbTotal As Integer = 0

    Public Sub New(ByVal dTablePP As DataTable, ByVal strblnEquivalentPP As String, ByVal strNomSocietePP As String, ByVal strLibelleComptePP As String, ByVal strDevisePP As String, ByVal strNomAgencePP As String, _
                   ByVal strRIBPP As String, ByVal strAfficherEcrReellesPP As String, ByVal strAfficherEcrCompPP As String, ByVal strAfficherEcrPrevPP As String, ByVal strTriPP As String, _
                   ByVal strOrdreTriPP As String, ByVal strRechercheMontantPP As String, ByVal strRechercheDateOperationPP As String, _
                   ByVal strRechercheDateValeurPP As String, _
                   ByVal strRechercheNumeroPiecePP As String, _
                   ByVal strRechercheTypeOperationPP As String, _
                   ByVal strRechercheTypeOperationGroupePP As String, _
                   ByVal strDateDebutPP As String, _
                   ByVal strDateFinPP As String, _
                   ByVal strTabTriPP() As String, ByVal strTabOrdreTriPP() As DevExpress.XtraReports.UI.XRColumnSortOrder)

        Dim oFichierIni As GestionFichierIni
        Dim dtTableOpe As DataTable

        Try

            InitializeComponent()

            ' While language administration is in progress the constructor stops right after
            ' designer initialisation, so no data view, parameters, sort or translation are
            ' applied.
            If gblnAdministrationDesLanguesEnCours Then Exit Sub


            'Mise en place de la dataview pour le report
            viewDataView = New DataView(dTablePP)

            'récupération des paramètres pour affichage
            strblnEquivalent = strblnEquivalentPP
            ' Each value is kept unchanged for BeforePrint; empty search strings later hide their
            ' matching group header.
            strNomSociete = strNomSocietePP
            strLibelleCompte = strLibelleComptePP
            strDevise = strDevisePP
            strNomAgence = strNomAgencePP
            strRIB = strRIBPP
            strAfficherEcrReelles = strAfficherEcrReellesPP
            strAfficherEcrComp = strAfficherEcrCompPP
            strAfficherEcrPrev = strAfficherEcrPrevPP
            strTri = strTriPP
            strOrdreTri = strOrdreTriPP
            strRechercheMontant = strRechercheMontantPP
            strRechercheDateOperation = strRechercheDateOperationPP
            strRechercheDateValeur = strRechercheDateValeurPP
            strRechercheNumeroPiece = strRechercheNumeroPiecePP
            strRechercheTypeOperation = strRechercheTypeOperationPP
            strRechercheTypeOperationGroupe = strRechercheTypeOperationGroupePP
            strDateDebut = strDateDebutPP
            strDateFin = strDateFinPP

            ' Loads operation labels with their codes; if the call returns Nothing,
            ' viewDataViewOpe is left unassigned.
            dtTableOpe = RecupererDonneesBase("SELECT ECR_LIBOPE,ECR_CODEOPE FROM OPERATION",
                ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            If Not dtTableOpe Is Nothing Then
                ' Sorted ascending on ECR_CODEOPE, with no row filter.
                viewDataViewOpe = New DataView(dtTableOpe, "", "ECR_CODEOPE ASC", DataViewRowState.CurrentRows)
            End If


            'récupération du fichier ini
            oFichierIni = New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")

            Me.Name = "XR_REL_Ecritures"

            Try
                ' DOS_CODE always leads the sort, so rows are grouped by it before the user-chosen
                ' columns built from the two parallel arrays.
                viewDataView.Sort = "DOS_CODE, " & strFunctionOrdre(strTabTriPP, strTabOrdreTriPP)
            Catch ex As Exception
                ' A bad sort expression only shows a message; construction carries on with the
                ' view's previous sort.
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try

            ' Set before the translation pass so this label goes through it too.
            Me.XrLabel1.Text = gstrNomProduit
            'gestion de la traduction du rapport 
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the message's last character and adds the class name taken after the last dot,
            ' e.g. "Erreur." becomes "Erreur dans la création de XR_REL_Ecritures".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    ''' <summary>
    ''' Runs when printing starts, so labels reflect the stored parameters and the current time
    ''' rather than values at construction.
    ''' </summary>
    Private Sub XR_REL_Ecritures_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        ' Day/month/year with 24-hour time, taken when printing begins.
        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        'gestion des entêtes de groupe
        Me.GroupHeaderRechercheMontant.Visible = IIf(strRechercheMontant = "", False, True)
        ' Each search header is shown only when its criterion string is non-empty.
        Me.GroupHeaderRechercheDateOperation.Visible = IIf(strRechercheDateOperation = "", False, True)
        Me.GroupHeaderRechercheDateValeur.Visible = IIf(strRechercheDateValeur = "", False, True)
        Me.GroupHeaderRechercheNumeroPiece.Visible = IIf(strRechercheNumeroPiece = "", False, True)
        Me.GroupHeaderRechercheTypeOperation.Visible = IIf(strRechercheTypeOperation = "", False, True)
        Me.GroupHeaderRechercheTypeOperationGroupe.Visible = IIf(strRechercheTypeOperationGroupe = "", False, True)

        ' The four blocks below show exactly one of GroupHeader_1 to _4: EUR with neither forecast
        ' nor equivalent gives 1, EUR forecast without equivalent gives 2, EUR equivalent without
        ' forecast gives 3, EUR with both gives 4; other currencies give 1 without forecast, 2
        ' with it.
        If strDevise = "EUR" Then
            If strAfficherEcrPrev Then
                Me.GroupHeader_1.Visible = False
            Else
                If strblnEquivalent Then
                    Me.GroupHeader_1.Visible = False
                Else
                    Me.GroupHeader_1.Visible = True
                End If
            End If
        Else
            If strAfficherEcrPrev Then
                Me.GroupHeader_1.Visible = False
            Else
                Me.GroupHeader_1.Visible = True
            End If
        End If

        If strDevise = "EUR" Then
            If strAfficherEcrPrev Then
                If strblnEquivalent Then
                    Me.GroupHeader_2.Visible = False
                Else
                    Me.GroupHeader_2.Visible = True
                End If

            Else
                Me.GroupHeader_2.Visible = False
            End If
        Else
            If strAfficherEcrPrev Then
                Me.GroupHeader_2.Visible = True
            Else
                Me.GroupHeader_2.Visible = False
            End If
        End If

        ' And evaluates all three tests, so both flag strings are converted even when the currency
        ' is not EUR.
        If strDevise = "EUR" And strblnEquivalent = True And strAfficherEcrPrev = False Then
            Me.GroupHeader_3.Visible = True
        Else
            Me.GroupHeader_3.Visible = False
        End If

        If strDevise = "EUR" And strblnEquivalent = True And strAfficherEcrPrev = True Then
            Me.GroupHeader_4.Visible = True
        Else
            Me.GroupHeader_4.Visible = False
        End If

        Me.lblNomSociete.Text = strNomSociete
        ' With untranslated text, account "Compte courant" and agency "Centre" give "Compte
        ' courant (Agence : Centre)".
        Me.lblCompteAgence.Text = strLibelleCompte & " (" & Traduire("Agence :") & " " & strNomAgence & ")"
        Me.lblRib.Text = strRIB
        Me.lblDevise.Text = strDevise
        ' Dates are printed as received, e.g. "01/01 au 31/01".
        Me.lblPeriode.Text = strDateDebut & " " & Traduire("au") & " " & strDateFin

        Dim strLibelle As String = Traduire("Tri des écritures par") & " "

        ' A sort key not listed here leaves only the "Tri des écritures par " prefix;
        ' "ECR_DATEVAL" with order "croissant" gives "Tri des écritures par date de valeur
        ' croissant".
        Select Case strTri
            Case "ECR_DATEOPE"
                strLibelle &= Traduire("date d'opération") & " " & strOrdreTri
            Case "ECR_DATEVAL"
                strLibelle &= Traduire("date de valeur") & " " & strOrdreTri
            Case "LIBREF"
                strLibelle &= Traduire("libellé / référence") & " " & strOrdreTri
            Case "ECR_NUMPIECE"
                strLibelle &= Traduire("numéro de pièce") & " " & strOrdreTri
            Case "ECR_MONTANT_DEBIT"
                strLibelle &= Traduire("montant (débit)") & " " & strOrdreTri
            Case "ECR_MONTANT_CREDIT"
                strLibelle &= Traduire("montant (crédit)") & " " & strOrdreTri
            Case "ECR_MONTANT_TRANSMIS"
                strLibelle &= Traduire("montant") & " " & strOrdreTri
        End Select
        Me.lblTri.Text = strLibelle

        Me.lblRechercheMontant.Text = strRechercheMontant
        Me.lblRechercheDateOperation.Text = strRechercheDateOperation
        Me.lblRechercheDateValeur.Text = strRechercheDateValeur
        Me.lblRechercheNumeroPiece.Text = strRechercheNumeroPiece
        Me.lblRechercheTypeOperation.Text = strRechercheTypeOperation
        Me.lblRechercheTypeOperationGroupe.Text = strRechercheTypeOperationGroupe

        ' All four debit/credit caption pairs get the currency suffix, whichever group header is
        ' visible.
        Me.lblDebit_1.Text = Traduire("Débit") & " " & strDevise
        Me.lblDebit_2.Text = Traduire("Débit") & " " & strDevise
        Me.lblDebit_3.Text = Traduire("Débit") & " " & strDevise
        Me.lblDebit_4.Text = Traduire("Débit") & " " & strDevise
        Me.lblCredit_1.Text = Traduire("Crédit") & " " & strDevise
        Me.lblCredit_2.Text = Traduire("Crédit") & " " & strDevise
        Me.lblCredit_3.Text = Traduire("Crédit") & " " & strDevise
        Me.lblCredit_4.Text = Traduire("Crédit") & " " & strDevise

        ' When the report has no data source bound, the Detail band is repeated once per row of
        ' viewDataView; PrintOnEmptyDataSource lets it print in that case.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Me.Detail.PrintOnEmptyDataSource = True

    End Sub

End Class
