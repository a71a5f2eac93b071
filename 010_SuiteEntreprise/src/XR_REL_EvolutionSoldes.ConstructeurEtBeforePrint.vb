' Fills an XtraReport that shows balance history. The constructor stores the company, currency,
' bank and date-range parameters, and BeforePrint handlers fill each band's labels just before
' that band renders. Two row cursors move forward on each band print, so the Nth print of
' DetailDomBancaire shows row N of viewDataView, and Detail2 prints walk through drFiltre in
' order. InitialerEvolution runs from the report's BeforePrint, before any band prints. Detail2
' has two modes: it either shows only rows dated within dateDebut..dateFin and cancels the band
' for the rest, or shows every row and sets in italics, through MettreSoldeEnItalique, those dated
' outside DateMinCalcul..DateMaxCalcul.
Imports TurboDLL
Imports DevExpress
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Public Class XR_REL_EvolutionSoldes
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private strNbSoldesTotal As String = ""
    Private strNomSociete As String = ""
    Private strDevise As String = ""
    Private strBanque As String = ""
    Private strSP As String = ""
    Private strSC As String = ""
    Private strSV As String = ""
    Private strPeriode As String = ""
    Private strNbComptesTotal As String = ""

    ''' <summary>
    ''' Row cursor into viewDataView for the DetailDomBancaire band; it moves forward by one on each
    ''' print of that band, whether or not a row was read.
    ''' </summary>
    Private intCompteurLigneComptesEmeteurs As Integer = 0
    ''' <summary>
    ''' Row cursor into drFiltre for Detail2. In known-balances mode it advances on every call,
    ''' printed or cancelled; otherwise it stops at the last index, so later prints repeat the last
    ''' row.
    ''' </summary>
    Private intCompteurLigneDatesSoldes As Integer = 0
    ''' <summary>
    ''' Counts Detail2 prints that reach the end of the handler; cancelled prints leave before the
    ''' increment, so they do not shift the date derived from dateFin.
    ''' </summary>
    Private intNbDatesTraitees As Integer = 0

    '' Paramétrage de la taille du corps de texte + utilisation de la police configurée
    '' ATTENTION : si dans le rapport XtraReport le corps de texte des champs est modifié alors cette partie
    '' du code doit être mise à jour : le corps de police Font est lié au symbole :
    ''  Font="Arial, 7pt" ou Font="Arial, 7pt, style=Bold….."

    Public Sub New(ByVal strNomSocietePP As String, ByVal strDevisePP As String, ByVal strBanquePP As String, ByVal strSPPP As String, ByVal strSCPP As String, ByVal strSVPP As String, ByVal dateDebutPP As Date, ByVal dateFinPP As Date)

        Try
            InitializeComponent()

            strNomSociete = strNomSocietePP
            strDevise = strDevisePP
            strBanque = strBanquePP
            strSP = strSPPP
            strSC = strSCPP
            strSV = strSVPP
            ' dateDebut and dateFin bound the range test in known-balances mode, and dateFin is
            ' also the starting point for the dates derived in the other mode.
            dateDebut = dateDebutPP
            dateFin = dateFinPP

            Me.Name = "XR_REL_EvolutionSoldes"
            ' These steps come after InitializeComponent because they touch controls that the
            ' designer code creates; before it, those control fields are still Nothing.
            Text24.Text = TurboDLL.General.gstrNomProduit
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Rebuilds the message by dropping its last character and appending the text after the
            ' last dot of Me.ToString; the new exception carries only this text, not the caught
            ' exception itself.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub


    ''' <summary>
    ''' Runs InitialerEvolution once for the report, before any band's BeforePrint handler below
    ''' runs.
    ''' </summary>
    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        InitialerEvolution()
    End Sub

    Private Sub DetailDomBancaire_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles DetailDomBancaire.BeforePrint
        ' Reads the row at the cursor rather than a bound row, so the band's Nth print shows the
        ' Nth row of viewDataView; with an empty view every field shows a dash.
        If viewDataView.Count > 0 Then
            Me.lblSOC_NOM_LISTE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigneComptesEmeteurs)("SOC_NOM"), False, True)
            Me.lblDOS_INTITULE_LISTE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigneComptesEmeteurs)("DOS_INTITULE"), False, True)
            Me.lblDOS_RIB_LISTE.Text = TurboDLL.General.TransformeCStr(viewDataView.Item(intCompteurLigneComptesEmeteurs)("DOS_RIB"), False, True)
        Else
            Me.lblSOC_NOM_LISTE.Text = "-"
            Me.lblDOS_INTITULE_LISTE.Text = "-"
            Me.lblDOS_RIB_LISTE.Text = "-"
        End If
        ' The increment happens in both branches, so the cursor matches the number of times the
        ' band has printed.
        intCompteurLigneComptesEmeteurs = intCompteurLigneComptesEmeteurs + 1
    End Sub

    Private Sub Detail2_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail2.BeforePrint
        ' i stays -1 only on the path where drFiltre is empty; both non-empty branches set it
        ' before any row is read.
        Dim i As Integer = -1
        ' Default label date: dateFin stepped back one day for each Detail2 print already
        ' completed; the known-balances branch replaces it with the row's own date.
        Dim dateAffichee As Date = dateFin.AddDays(-intNbDatesTraitees)
        If drFiltre.Length > 0 Then
            If blnAfficherUniquementSoldesConnus Then
                ' Known balances keep the regular font. The test below keeps a row when dateDebut
                ' <= DATE_COMPTABLE <= dateFin, counted in days: with dateDebut 01/03 and dateFin
                ' 31/03, a row dated 15/03 gives differences of -14 and 16 and is shown, while one
                ' dated 02/04 gives -2 against dateFin and is cancelled.
                MettreSoldeEnItalique(False)
                '' Si la date est comprise entre la date début et la date fin
                If dateDebut <> Nothing AndAlso drFiltre.Length > 0 AndAlso DateDiff(DateInterval.Day, CDate(drFiltre(intCompteurLigneDatesSoldes).Item("DATE_COMPTABLE")), dateDebut) <= 0 AndAlso dateFin <> Nothing AndAlso DateDiff(DateInterval.Day, CDate(drFiltre(intCompteurLigneDatesSoldes).Item("DATE_COMPTABLE")), dateFin) >= 0 Then
                    '' On affiche la date et le solde correspondant à cette date
                    i = intCompteurLigneDatesSoldes
                    dateAffichee = CDate(drFiltre(i).Item("DATE_COMPTABLE"))
                    intCompteurLigneDatesSoldes = intCompteurLigneDatesSoldes + 1
                Else
                    ' Cancelling suppresses this print of the band; the cursor still moves to the
                    ' next row, and Exit Sub skips the intNbDatesTraitees increment at the end.
                    e.Cancel = True
                    intCompteurLigneDatesSoldes = intCompteurLigneDatesSoldes + 1
                    Exit Sub
                End If
            ElseIf blnAfficherUniquementSoldesConnus = False Then

                '' TEST DE VALIDITE DE LA DATE //
                If DateDiff(DateInterval.Day, DateMaxCalcul, CDate(drFiltre(intCompteurLigneDatesSoldes).Item("DATE_COMPTABLE"))) > 0 Then
                    ' In all-rows mode a row dated after DateMaxCalcul, or (below) before
                    ' DateMinCalcul, is set in italics; rows inside that range use the regular
                    ' font. Both comparisons count whole days.
                    MettreSoldeEnItalique(True)
                Else
                    If DateDiff(DateInterval.Day, DateMinCalcul, CDate(drFiltre(intCompteurLigneDatesSoldes).Item("DATE_COMPTABLE"))) < 0 Then
                        MettreSoldeEnItalique(True)
                    Else
                        MettreSoldeEnItalique(False)
                    End If
                End If

                ' AFFICHAGE DES LABELS DES DATES POUR CHAQUE BAND READER //
                i = intCompteurLigneDatesSoldes
                ' Holds the cursor at the last index, so once drFiltre is used up each further
                ' print shows the last row again instead of reading past the array.
                If intCompteurLigneDatesSoldes < drFiltre.Length - 1 Then
                    intCompteurLigneDatesSoldes = intCompteurLigneDatesSoldes + 1
                End If
            End If

            ' Outside known-balances mode, the date shown comes from dateFin minus the number of
            ' rows handled so far, not from the row's DATE_COMPTABLE. For example, with dateFin on 31/03, the third row
            ' (intNbDatesTraitees = 2) shows 29/03. The label matches the row only when drFiltre
            ' holds one row per day, newest first, starting at dateFin.
            Me.lblDATE_COMPTABLE_1.Text = CStr(dateAffichee.ToShortDateString)
            Me.lblDATE_COMPTABLE_2.Text = CStr(dateAffichee.ToShortDateString)
            Me.lblDATE_COMPTABLE_3.Text = CStr(dateAffichee.ToShortDateString)
            Me.lblDATE_COMPTABLE_4.Text = CStr(dateAffichee.ToShortDateString)
            Me.lblDATE_COMPTABLE_5.Text = CStr(dateAffichee.ToShortDateString)
            Me.lblDATE_COMPTABLE_6.Text = CStr(dateAffichee.ToShortDateString)
            '---------------------------------------------------------

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_1.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE"), False, True), 2)
            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_1.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR"), False, True), 2)
            ' SOLDE COMPTABLE PREV
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_PREV_1.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE_PREV"), False, True), 2)
            ' SOLDE EN VALEUR PREV
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_PREV_1.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR_PREV"), False, True), 2)

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_2.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE"), False, True), 2)
            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_2.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR"), False, True), 2)

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_3.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE"), False, True), 2)
            ' SOLDE COMPTABLE PREVISIONNEL
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_PREV_3.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE_PREV"), False, True), 2)

            ' SOLDE EN VALEUR PREVISION / SOLDE EN VALEUR DE BASE
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_4.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR"), False, True), 2)
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_PREV_4.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR_PREV"), False, True), 2)

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_5.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_COMPTABLE"), False, True), 2)

            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_6.Text = TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drFiltre(i).Item("SOLDE_VALEUR"), False, True), 2)
        Else
            '' Pour avoir le premier solde de la journée (tri sur la date en ordre decroissant)
            viewDataView.Table.Select("DATE_COMPTABLE IS NOT NULL", "SOC_NOM ASC, DOS_INTITULE ASC, DATE_COMPTABLE DESC")

            '' On met tous les labels à vide si pas d'enregistrement correspondant au solde affichés ci-dessous
            Me.lblDATE_COMPTABLE_1.Text = ""
            Me.lblDATE_COMPTABLE_2.Text = ""
            Me.lblDATE_COMPTABLE_3.Text = ""
            Me.lblDATE_COMPTABLE_4.Text = ""
            Me.lblDATE_COMPTABLE_5.Text = ""
            Me.lblDATE_COMPTABLE_6.Text = ""

            Me.lblSOLDE_COMPTABLE_1.Text = ""
            Me.lblSOLDE_VALEUR_1.Text = ""
            Me.lblSOLDE_COMPTABLE_PREV_1.Text = ""
            Me.lblSOLDE_VALEUR_PREV_1.Text = ""

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_2.Text = ""
            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_2.Text = ""

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_3.Text = ""
            ' SOLDE COMPTABLE PREVISIONNEL
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_PREV_3.Text = ""

            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_4.Text = ""
            ' SOLDE EN VALEUR PREVISIONNEL
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_PREV_4.Text = ""

            ' SOLDE COMPTABLE
            '---------------------------------------------------------
            Me.lblSOLDE_COMPTABLE_5.Text = ""

            ' SOLDE EN VALEUR
            '---------------------------------------------------------
            Me.lblSOLDE_VALEUR_6.Text = ""
        End If
        ' Reached by every print that is not cancelled, including the empty-drFiltre case, so the
        ' next call's default date moves back one more day.
        intNbDatesTraitees = intNbDatesTraitees + 1
    End Sub

    ''' <summary>
    ''' Applies one style to all eighteen labels that Detail2 fills: six dates and twelve balances.
    ''' </summary>
    Private Sub MettreSoldeEnItalique(ByVal blnItalique As Boolean)
        Dim intStyleValue As FontStyle = 0
        If blnItalique = True Then
            intStyleValue = FontStyle.Italic
        Else
            intStyleValue = FontStyle.Regular
        End If
        ' Each label gets a new Arial 7pt Font carrying only the chosen style, so any other style
        ' set on these labels in the designer, such as bold, is replaced on the first call.
        lblDATE_COMPTABLE_1.Font = New Font("Arial", 7, intStyleValue)
        lblDATE_COMPTABLE_2.Font = New Font("Arial", 7, intStyleValue)
        lblDATE_COMPTABLE_3.Font = New Font("Arial", 7, intStyleValue)
        lblDATE_COMPTABLE_4.Font = New Font("Arial", 7, intStyleValue)
        lblDATE_COMPTABLE_5.Font = New Font("Arial", 7, intStyleValue)
        lblDATE_COMPTABLE_6.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_1.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_2.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_3.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_5.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_PREV_1.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_COMPTABLE_PREV_3.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_1.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_2.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_4.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_6.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_PREV_1.Font = New Font("Arial", 7, intStyleValue)
        lblSOLDE_VALEUR_PREV_4.Font = New Font("Arial", 7, intStyleValue)
    End Sub

End Class
