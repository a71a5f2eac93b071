' Builds a seven-column cash-position report whose rows are banks, or companies when the
' by-company flag is set. The constructor stores the data table, start date and flag, and loads
' the bank and company lists whose lengths set how many detail rows print. Before printing, the
' handler reads the chosen step from search element 6 and derives seven column dates from the
' start date. It also drops the accounting or value balance rows that are not selected, and sets
' the label captions.
Imports DevExpress.XtraReports.UI

Partial Public Class XR_REL_SituationFinanciere
    Inherits DevExpress.XtraReports.UI.XtraReport

    Dim strBanques() As String = New String() {}
    Dim strSocietes() As String = New String() {}
    Dim intBanqueCourante As Integer = -1
    Dim intCompteCourant As Integer = 0
    Dim strSOC_CODECourant As String = ""
    Dim blnAlternanceCouleur As Boolean = False
    ''' <summary>
    ''' Seven entries each, the same count as the seven date columns computed in Me_BeforePrint.
    ''' </summary>
    Dim dblTotauxValeur() As Decimal = New Decimal() {0, 0, 0, 0, 0, 0, 0}
    Dim dblTotauxComptable() As Decimal = New Decimal() {0, 0, 0, 0, 0, 0, 0}
    Private dblTotauxTotauxValeur() As Decimal = New Decimal() {0, 0, 0, 0, 0, 0, 0}
    Private dblTotauxTotauxComptable() As Decimal = New Decimal() {0, 0, 0, 0, 0, 0, 0}
    ''' <summary>
    ''' Filled with Now only so the array holds seven values; Me_BeforePrint overwrites every entry
    ''' from dateDebut.
    ''' </summary>
    Dim dates() As DateTime = New DateTime() {Now, Now, Now, Now, Now, Now, Now}

    Dim blnParSociete As Boolean = False

    Public Sub New(ByVal dtPP As DataTable, ByVal dateDebutPP As DateTime, Optional ByVal blnParSocietePP As Boolean = False)

        'Entête stantard permettant de récupére le message de l'erreur réelle
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            'Add any initialization after the InitializeComponent() call.

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
                ' During language administration the report leaves here with only the designer
                ' setup done, so dt and dateDebut stay unset and both lists stay empty.
                Exit Sub
            End If

            Me.Name = "XR_REL_SituationFinanciere"
            dateDebut = dateDebutPP
            dt = dtPP
            blnParSociete = blnParSocietePP

            ' Both lists are loaded here because Me_BeforePrint uses their lengths as the detail
            ' repeat count.
            strBanques = ListeDesBanques()
            strSocietes = ListeDesSocietes()

            Me.Text11.Text = TurboDLL.General.gstrNomProduit

            'Callback pour traduire les controles de l'état, changer de langue
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' Drops the last character of the inner message and appends the class name, taken from
            ' ToString after its last dot.
            Throw (New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1)))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        Me.lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        Dim interval As Integer
        Dim compteur As Integer = 1
        ' The step name is matched in French, English and German. Any other value leaves interval
        ' at 0 and compteur at 1, which selects monthly steps below.
        Select Case RechercheRecupererElementRecherche(6).ToString
            Case "Jour", "Day", "Tag"
                interval = 1
                compteur = 1
            Case "Semaine", "Week", "Woche"
                interval = 1
                compteur = 7
            Case "2 semaines", "2 Weeks", "2 Wochen"
                interval = 1
                compteur = 14
            Case "Mois", "Month", "Monat"
                interval = 2
                compteur = 1
            Case "Trimestre", "Quarter", "Vierteljahr"
                interval = 2
                compteur = 3
        End Select

        dates(0) = dateDebut
        ' Each column adds compteur times its index in days ("d") when interval is 1, otherwise in
        ' months ("m"). For example, "Semaine" from dateDebut gives columns 0, 7, 14 … 42 days
        ' later, while "Trimestre" puts dates(6) 18 months after dateDebut.
        dates(1) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 1, dateDebut)
        dates(2) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 2, dateDebut)
        dates(3) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 3, dateDebut)
        dates(4) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 4, dateDebut)
        dates(5) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 5, dateDebut)
        dates(6) = DateAdd(IIf(interval = 1, "d", "m").ToString, compteur * 6, dateDebut)

        'Formatage des entetes a l'edition
        Me.lblColonne7.Text = GeneralGetNomJour(dates(6), 3) & " " & Format(dates(6), "dd/MM/yyyy")
        Me.lblColonne6.Text = GeneralGetNomJour(dates(5), 3) & " " & Format(dates(5), "dd/MM/yyyy")
        Me.lblColonne5.Text = GeneralGetNomJour(dates(4), 3) & " " & Format(dates(4), "dd/MM/yyyy")
        Me.lblColonne4.Text = GeneralGetNomJour(dates(3), 3) & " " & Format(dates(3), "dd/MM/yyyy")
        Me.lblColonne3.Text = GeneralGetNomJour(dates(2), 3) & " " & Format(dates(2), "dd/MM/yyyy")
        Me.lblColonne2.Text = GeneralGetNomJour(dates(1), 3) & " " & Format(dates(1), "dd/MM/yyyy")
        Me.lblColonne1.Text = GeneralGetNomJour(dates(0), 3) & " " & Format(dates(0), "dd/MM/yyyy")

        ' Because of the ElseIf, at most one balance row pair is removed. With both boxes
        ' unchecked, only the accounting rows go and the value rows stay. Each table and band is
        ' then shrunk to the 18 pixels of the single remaining row.
        If Not ceselectionReleveTabTresoSoldeComptable.Checked Then
            'masque les ligne de solde
            Me.XrTableDetail.Rows.Remove(Me.XrTableRowDetailSoldeComptable)
            Me.XrTableTotal.Rows.Remove(Me.XrTableRowTotalSoldeComptable)
            Me.XrTableDetail.Size = New System.Drawing.Size(Me.XrTableDetail.Width, 18)
            Me.XrTableTotal.Size = New System.Drawing.Size(Me.XrTableDetail.Width, 18)
            Me.XrTableTotallbl.Size = New System.Drawing.Size(Me.XrTableTotallbl.Width, 18)
            Me.XrTableSociete.Size = New System.Drawing.Size(Me.XrTableSociete.Width, 18)
            Me.XrTableBanque.Size = New System.Drawing.Size(Me.XrTableBanque.Width, 18)
            Me.DetailListeSocietes.Height = 18
            Me.GroupFooterTotal.Height = 18
        ElseIf Not ceselectionReleveTabTresoSoldeValeur.Checked Then
            'masque les ligne de solde
            Me.XrTableDetail.Rows.Remove(Me.XrTableRowDetailSoldeValeur)
            Me.XrTableTotal.Rows.Remove(Me.XrTableRowTotalSoldeValeur)
            Me.XrTableDetail.Size = New System.Drawing.Size(Me.XrTableDetail.Width, 18)
            Me.XrTableTotal.Size = New System.Drawing.Size(Me.XrTableDetail.Width, 18)
            Me.XrTableTotallbl.Size = New System.Drawing.Size(Me.XrTableTotallbl.Width, 18)
            Me.XrTableSociete.Size = New System.Drawing.Size(Me.XrTableSociete.Width, 18)
            Me.XrTableBanque.Size = New System.Drawing.Size(Me.XrTableBanque.Width, 18)
            Me.DetailListeSocietes.Height = 18
            Me.GroupFooterTotal.Height = 18
        End If

        ' Only one label pair changes: the detail captions when the forecast box is checked, the
        ' total captions otherwise.
        If ceselectionReleveTabTresoSoldePrevisionnel.Checked Then
            Me.lblDetailTypeComptable.Text = "SCP"
            Me.lblDetailTypeValeur.Text = "SVP"
        Else
            Me.lblTotalTypeComptable.Text = "SC"
            Me.lblTotalTypeValeur.Text = "SV"
        End If
        ' Code à ne pas supprimer pour l'utilisation par la suite de Devise
        Me.lblConversion_Value.Visible = False

        ' The detail band repeats once per company or once per bank, so the lists loaded in the
        ' constructor set the number of rows.
        If blnParSociete Then
            Me.Detail.RepeatCountOnEmptyDataSource = Me.strSocietes.Length
        Else
            Me.Detail.RepeatCountOnEmptyDataSource = Me.strBanques.Length
        End If
        ' Needed so the repeated detail rows still print when the report has no bound data rows.
        Me.Detail.PrintOnEmptyDataSource = True
    End Sub

End Class
