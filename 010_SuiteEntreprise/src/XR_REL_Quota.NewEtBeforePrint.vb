' Builds a quota report that lays out expense amounts and percentages per bank and per operation
' group, from figures and display options passed to the constructor. The constructor stores the
' data table, overall totals, company, currency, period and display flags, then hands the report
' to the translator. The report's BeforePrint runs InitialiserQuotas before any band prints. Each
' print of an expense detail band handles one bank: it fills the first row of the amount,
' percentage and total tables from the matching rows. The last processed position and bank are
' kept in fields between prints.
Imports DevExpress.XtraReports.UI

Imports System.Drawing.Printing
Imports TurboDLL.General

Partial Public Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport


    'DECLARATION DES VARIABLES GLOBALES DU REPORT
    Dim decTotalRecettes As Decimal = 0
    ''' <summary>
    ''' The overall expense total is the denominator of the expense percentage shown in the total
    ''' column.
    ''' </summary>
    Dim decTotalDepenses As Decimal = 0

    Dim strDates As String = ""

    ''' <summary>
    ''' Each table is keyed by CODE_OPE_GROUPE; the detail handler casts the values to Integer and
    ''' uses them as column indexes. listeTotalParType gives, for each group, the denominator of the
    ''' per-group percentages.
    ''' </summary>
    Dim listeDepensesCodeOpeGroupe As New Hashtable
    Dim listeRecettesCodeOpeGroupe As New Hashtable
    Dim listeDepensesCodeOpeGroupePourc As New Hashtable
    Dim listeRecettesCodeOpeGroupePourc As New Hashtable
    Dim listeTotalParType As New Hashtable

    Public intSOC_CODE As Integer = -1
    Public strSociete As String = ""
    Public strDevise As String = ""

    Public blnPrevisionnel As Boolean = False
    Public blnAfficheMontants As Boolean = True
    Public blnAffichePourc As Boolean = False
    '*******************************************

    '********************
    ' DECLARATION DES VARIABLES DE TRAITEMENT DE LA BOUCLE
    Dim strBanqueTraitee As String = ""
    ''' <summary>
    ''' These values persist between prints of the detail band; -1 means no expense row has been
    ''' handled yet, so the first print starts with the first bank.
    ''' </summary>
    Dim intDepensesLigneTraitee As Integer = -1
    Dim intRecettesLigneTraitee As Integer = -1


    '*************************************************


    Public Sub New(ByVal dTablePP As DataTable, ByVal decTotalRecettesPP As Decimal, ByVal decTotalDepensesPP As Decimal, ByVal strSocietePP As String, ByVal strDevisePP As String, ByVal dtDebutPP As Date, ByVal dtFinPP As Date, ByVal blnPrevisionnelPP As Boolean, ByVal blnAfficheMontantsPP As Boolean, ByVal blnAffichePourcPP As Boolean)
        MyBase.New()

        Try
            'APPEL AU CODE GENERE PAR LA CONCEPTION PAR DEFAUT
            InitializeComponent()

            ' While language administration is in progress, construction stops after
            ' InitializeComponent, so no data view is built and no parameters are stored.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            viewDataView = New DataView(dTablePP)

            'MODIFICATION DES LABELS QUI DOIVENT ETRE CALCULE ET TRADUIT
            decTotalRecettes = decTotalRecettesPP
            decTotalDepenses = decTotalDepensesPP

            strSociete = strSocietePP
            strDevise = strDevisePP
            dtDebut = dtDebutPP
            dtFin = dtFinPP

            blnPrevisionnel = blnPrevisionnelPP
            blnAfficheMontants = blnAfficheMontantsPP
            blnAffichePourc = blnAffichePourcPP

            Me.Name = "XR_REL_Quota"

            Me.Text14.Text = gstrNomProduit


            'AJOUTER LE 25/01/06 POUR LE TRADUCTEUR AUTOMATIQUE
            GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception

            ' The exception is rethrown with the last character of its message removed, followed
            ' by the report's class name, which is the text after the last dot of ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))

        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint


        ' Runs before every band, so InitialiserQuotas is called before the detail handlers read
        ' their fields.
        InitialiserQuotas()


    End Sub

    Private Sub GroupHeaderSelection_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderSelection.BeforePrint

        lblSociete.Text = strSociete
        lblDevise.Text = strDevise
        lblDates.Text = dtDebut.ToShortDateString & " - " & dtFin.ToShortDateString


    End Sub

    Private Sub GroupHeaderPrevisionnel_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderPrevisionnel.BeforePrint

        ' The forecast header is shown only when the report was built with the forecast flag.
        If blnPrevisionnel = True Then
            GroupHeaderPrevisionnel.Visible = True
        Else
            GroupHeaderPrevisionnel.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three expense detail bands, so the amounts-only, combined and
    ''' percentage-only layouts share the same filling logic.
    ''' </summary>
    Private Sub Detail_Depenses_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail_Depenses_Montant_Only.BeforePrint, Detail_Depenses_Montant_Et_Pourcentage.BeforePrint, Detail_Depenses_Pourcentage_Only.BeforePrint


        'for each cellule de la ligne que l on depile ( la premiere pour l instant)
        For Each cellule As DevExpress.XtraReports.UI.XRTableCell In Me.xrtMPDepenses.Rows(0)
            ' First-row cells are cleared on each print so that sums from the previous bank do not
            ' carry over into this one.
            cellule.Text = ""
        Next
        For Each cellule As DevExpress.XtraReports.UI.XRTableCell In Me.xrtMODepenses.Rows(0)
            cellule.Text = ""
        Next
        For Each cellule As DevExpress.XtraReports.UI.XRTableCell In Me.xrtPODepenses.Rows(0)
            cellule.Text = ""
        Next


        ' When neither amounts nor percentages are requested, the rows stay blank and the
        ' processing state does not advance.
        If blnAfficheMontants = False And blnAffichePourc = False Then Exit Sub

        ' The first row taken is the first with a non-null DOS_BANQUE, and only if nothing has
        ' been handled yet or it lies after the last handled row and belongs to a different bank.
        ' Rows of the same bank are skipped, so each print moves on to the next bank.
        For intNumLigneDataSource As Integer = 0 To drDataRowDepenses.Length - 1

            '	- Si intLigneTraitee=-1 alors c est la premiere fois que l on traite la banque  actuelle code_ope_groupe
            '	- Pour les cas ou on change de banque
            If Not IsDBNull(drDataRowDepenses(intNumLigneDataSource)("DOS_BANQUE")) AndAlso (intDepensesLigneTraitee = -1 OrElse (intNumLigneDataSource > intDepensesLigneTraitee AndAlso strBanqueTraitee <> DirectCast(drDataRowDepenses(intNumLigneDataSource)("DOS_BANQUE"), String))) Then


                'stocker intDepensesLigneTraitee=intNumLigneDataSource
                intDepensesLigneTraitee = intNumLigneDataSource
                strBanqueTraitee = DirectCast(drDataRowDepenses(intDepensesLigneTraitee)("DOS_BANQUE"), String)

                ' Rows are taken from the whole underlying table, not from drDataRowDepenses, and
                ' are limited to this bank with DEBIT_CREDIT=1. Single quotes in the bank name are
                ' doubled so the filter expression stays valid.
                Dim drLignes() As DataRow = viewDataView.Table.Select("DOS_BANQUE='" & drDataRowDepenses(intDepensesLigneTraitee)("DOS_BANQUE").ToString().Replace("'", "''") & "' AND DEBIT_CREDIT=1")
                Dim cellulePrec As DevExpress.XtraReports.UI.XRTableCell = Nothing
                Dim cellule As DevExpress.XtraReports.UI.XRTableCell = Nothing
                Dim cellulePourc As DevExpress.XtraReports.UI.XRTableCell = Nothing
                Dim celluleTotaux As DevExpress.XtraReports.UI.XRTableCell = Nothing

                For Each drLigne As DataRow In drLignes

                    Me.xrtMODepenses.Rows(0).Cells(0).Text = drLigne.Item("DOS_BANQUE")
                    Me.xrtPODepenses.Rows(0).Cells(0).Text = drLigne.Item("DOS_BANQUE")
                    Me.xrtMPDepenses.Rows(0).Cells(0).Text = drLigne.Item("DOS_BANQUE")

                    ' In this table the amount sits one column to the right of the group's mapped
                    ' index, and its percentage sits at the index itself. Sums are rebuilt by
                    ' parsing the formatted cell text with CDec, so FormaterMontant output must
                    ' stay readable by CDec.
                    cellule = (Me.xrtMPDepenses.Rows(0).Cells(DirectCast(listeDepensesCodeOpeGroupePourc(drLigne.Item("CODE_OPE_GROUPE")), Integer) + 1))
                    If cellule.Text = "" Then cellule.Text = FormaterMontant(0, 2)
                    cellule.Text = FormaterMontant(CDec(cellule.Text) + CDec(drLigne.Item("MONTANT_VALEUR1")), 2)


                    cellulePourc = (Me.xrtMPDepenses.Rows(0).Cells(DirectCast(listeDepensesCodeOpeGroupePourc.Item(drLigne.Item("CODE_OPE_GROUPE")), Integer)))


                    ' Example: two rows of 100 and 50 in one group whose type total is 600 give an
                    ' amount of 150 and 25.00%.
                    cellulePourc.Text = (CDec(cellule.Text) / CDec((listeTotalParType.Item(drLigne.Item("CODE_OPE_GROUPE"))))).ToString("#0.00%")

                    celluleTotaux = CType(xrtMPDepenses.Rows(0).Cells("tcDepenses_MP_MontantTOTAL"), XRTableCell)
                    If celluleTotaux.Text = "" Then celluleTotaux.Text = FormaterMontant(0, 2)
                    celluleTotaux.Text = FormaterMontant(CDec(celluleTotaux.Text) + CDec(drLigne.Item("MONTANT_VALEUR1")), 2)

                    ' Here the group's amount goes directly at its mapped index, and the row
                    ' amount is added to the table's total column.
                    cellule = (Me.xrtMODepenses.Rows(0).Cells(DirectCast(listeDepensesCodeOpeGroupe(drLigne.Item("CODE_OPE_GROUPE")), Integer)))
                    If cellule.Text = "" Then cellule.Text = FormaterMontant(0, 2)
                    cellule.Text = FormaterMontant(CDec(cellule.Text) + CDec(drLigne.Item("MONTANT_VALEUR1")), 2)
                    celluleTotaux = CType(xrtMODepenses.Rows(0).Cells("tcDepenses_MO_MontantTOTAL"), XRTableCell)
                    If celluleTotaux.Text = "" Then celluleTotaux.Text = FormaterMontant(0, 2)
                    celluleTotaux.Text = FormaterMontant(CDec(celluleTotaux.Text) + CDec(drLigne.Item("MONTANT_VALEUR1")), 2)

                    cellulePourc = (Me.xrtPODepenses.Rows(0).Cells(DirectCast(listeDepensesCodeOpeGroupe(drLigne.Item("CODE_OPE_GROUPE")), Integer)))
                    If cellulePourc.Text = "" Then cellulePourc.Text = Format("0", "#0.00%")
                    ' cellule now refers to the cell just filled in the second amount table, so
                    ' this percentage is based on that running sum.
                    cellulePourc.Text = (CDec(cellule.Text) / CDec((listeTotalParType.Item(drLigne.Item("CODE_OPE_GROUPE"))))).ToString("#0.00%")
                    celluleTotaux = CType(xrtMPDepenses.Rows(0).Cells("tcDepences_MP_PourcentageTOTAL"), XRTableCell)
                    If celluleTotaux.Text = "" Then celluleTotaux.Text = Format("0", "#0.00%")
                    ' This is recomputed on every row, so it ends up as the bank total divided by
                    ' the overall expense total, for example 150 / 1000 = 15.00%.
                    celluleTotaux.Text = (CDec(xrtMODepenses.Rows(0).Cells("tcDepenses_MO_MontantTOTAL").Text) / CDec(decTotalDepenses)).ToString("#0.00%")
                    ' The totals table keeps adding across banks, because its cells are never
                    ' cleared by this handler.
                    cellulePrec = CType(xrtTotalDepenses.Rows(0).Cells(CInt(listeDepensesCodeOpeGroupe.Item(drLigne.Item("CODE_OPE_GROUPE")))), XRTableCell)
                    If cellulePrec.Text = "" Then cellulePrec.Text = FormaterMontant(0, 2)
                    cellulePrec.Text = FormaterMontant(CDec(cellulePrec.Text) + CDec(drLigne.Item("MONTANT_VALEUR1")), 2)

                Next

                'rajouter la colonne des totaux
                cellulePrec = CType(xrtTotalDepenses.Rows(0).Cells(xrtTotalDepenses.Rows(0).Cells.Count - 1), XRTableCell)
                ' The bank's total from the last cell of the amount table is added to the
                ' grand-total cell in the last column.
                If cellulePrec.Text = "" Then cellulePrec.Text = FormaterMontant(0, 2)
                cellulePrec.Text = FormaterMontant(CDec(cellulePrec.Text) + CDec(xrtMODepenses.Rows(0).Cells(xrtMODepenses.Rows(0).Cells.Count - 1).Text), 2)

                ' Only one bank is handled per print of the band; the next print resumes after
                ' intDepensesLigneTraitee.
                Exit For


            End If

        Next


    End Sub

End Class
