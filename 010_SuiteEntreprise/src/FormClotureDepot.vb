' Displays a term deposit taken from the row passed to the constructor and, on a confirmed OK
' close, records its closure. LoadDetails runs on Load, fills the labels and looks up the
' balancing group and placement account, keeping both rows in fields that the FormClosing handler
' reads later. When the dialog ends with OK and the user answers Yes, a capital transaction and an
' interest transaction become forecast entries. Those entries and the deposit's closing date are
' written together, then balances are recalculated, a letter is printed, the group is flagged and
' a log entry is added.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports SuiteEntreprise.Pivot
Imports ClassImpression

Public Class FormClotureDepot

    ''' <summary>
    ''' The deposit row is set once in the constructor and feeds both the labels and the closure;
    ''' drGroupe and drCompte are filled by LoadDetails and read when the form closes.
    ''' </summary>
    Dim drvDatCourant As DataRowView = Nothing
    Dim drGroupe As DataRow = Nothing
    Dim drCompte As DataRow = Nothing

    Public Sub New(ByVal drvDatCourantPP As DataRowView)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoGroupeBP.Image = General.LogoBandeau
        If TurboDLL.General.gblnAfficherLogoTurbo Then imgLogoTurbo.Visible = True Else imgLogoTurbo.Visible = False
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage

        imgLogoTurbo.Image = General.LogoTurbo

        drvDatCourant = drvDatCourantPP

        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub


    Public Sub LoadDetails()

        lblTypeDAT.Text = PlacementExcedent.TypeDepotATermeToNom(TurboDLL.General.TransformeCStr(drvDatCourant("TYPE_DEPOT"), False)) & " (" & TurboDLL.General.TransformeCStr(drvDatCourant("TYPE_DEPOT"), False) & ")"
        lblDateOuverture.Text = TurboDLL.General.TransformeCDateTime(drvDatCourant("DATE_OUVERTURE")).ToShortDateString
        ' Days from now to the planned closing date; the value goes negative once that date has
        ' passed.
        Dim jr As Integer = DateDiff(DateInterval.Day, Now, TurboDLL.General.TransformeCDateTime(drvDatCourant("DATE_CLOTURE")))
        lblDateCloturePrevue.Text = TurboDLL.General.TransformeCDateTime(drvDatCourant("DATE_CLOTURE")).ToShortDateString & " (" & TurboDLL.General.Traduire("dans") & " " & jr & " " & TurboDLL.General.Traduire("jour(s)") & ")"
        lblCapital.Text = TurboDLL.General.FormaterMontant(drvDatCourant("CAPITAL")) & " EUR"
        lblTaux.Text = TurboDLL.General.FormaterMontant(drvDatCourant("TAUX")) & " %"
        ' Interest runs from the opening date up to now, not up to the planned closing date; the
        ' same calculation is repeated for the interest transaction when the form closes.
        lblInteret.Text = TurboDLL.General.FormaterMontant(PlacementExcedent.CalculInteretDat(TurboDLL.General.TransformeCDec(drvDatCourant("TAUX")), TurboDLL.General.TransformeCDec(drvDatCourant("CAPITAL")), drvDatCourant("DATE_OUVERTURE"), Now)) & " EUR"


        ' The group is read first because the account query needs the group's DOS_CPT_PLACEMENT as
        ' the DOS_CODE to match.
        drGroupe = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM GROUPE_EQUILIBRAGE WHERE ID = " & TurboDLL.General.TransformeCStr(drvDatCourant("ID_GROUPE"), False), ListeModule.ModuleReleve.BDD)
        drCompte = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM VIR_EQUI WHERE DOS_CODE = " & TurboDLL.General.TransformeCStr(drGroupe("DOS_CPT_PLACEMENT"), False), ListeModule.ModuleReleve.BDD)
        lblGroupe.Text = TurboDLL.General.TransformeCStr(drGroupe("GROUP_NAME"), False)
        lblComptePlacement.Text = TurboDLL.General.TransformeCStr(drCompte("DOS_INTITULE"), False)
        ' The IBAN is shown when present; the RIB is shown when the IBAN is empty.
        lblBbanIban.Text = If(TurboDLL.General.IsEmpty(drCompte("DOS_IBAN"), True), TurboDLL.General.TransformeCStr(drCompte("DOS_RIB"), False), TurboDLL.General.TransformeCStr(drCompte("DOS_IBAN"), False))


        ' A deposit that already has a DATE_CLOS is refused with a message and the form closes,
        ' after the labels have been filled.
        If drvDatCourant("DATE_CLOS") IsNot DBNull.Value Then
            Alerte1.AlerteAfficherMessage(89612)
            Me.Close()
        End If

    End Sub

    Private Sub FormClotureDepot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDetails()
    End Sub

    Private Sub FormClotureDepot_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Writes happen only on an OK result followed by a Yes answer; Escape sets Cancel, so the
        ' form closes without writing.
        If (DialogResult = Windows.Forms.DialogResult.OK) AndAlso (Alerte1.AlerteAfficherMessage(69700) = MsgBoxResult.Yes) Then

            Dim fic As New Pivot.Pivot
            Dim reqs As New List(Of String)

            Dim [rem] As New Pivot.Remise

            Dim trans As New TransactionInformation

            ' The first transaction returns the capital to the placement account, rounded to four
            ' decimals, with nature 76 in EUR.
            trans.DateEcheance = Now
            trans.DomiciliationBancaireDestinataire.CodeDomiciliation = drCompte("DOS_CODE")
            trans.Nature = CStr(76)
            trans.Libelle = "Cloture " & TransformeCStr(drvDatCourant("TYPE_DEPOT"), False)
            trans.Montant = Math.Round(TransformeCDec(drvDatCourant("CAPITAL")), 4)
            trans.DomiciliationBancaireDestinataire.Devise = "EUR"

            [rem].ListOfTransaction.Add(trans)

            ' A fresh instance is needed here; reusing the first one would add the same object to
            ' the list twice.
            trans = New TransactionInformation

            trans.DateEcheance = Now
            trans.DomiciliationBancaireDestinataire.CodeDomiciliation = drCompte("DOS_CODE")
            trans.Nature = CStr(76)
            trans.Libelle = "Intérêt suite à cloture " & TransformeCStr(drvDatCourant("TYPE_DEPOT"), False)
            trans.Montant = Math.Round(PlacementExcedent.CalculInteretDat(TurboDLL.General.TransformeCDec(drvDatCourant("TAUX")), TurboDLL.General.TransformeCDec(drvDatCourant("CAPITAL")), drvDatCourant("DATE_OUVERTURE"), Now), 4)
            trans.DomiciliationBancaireDestinataire.Devise = "EUR"

            [rem].ListOfTransaction.Add(trans)

            fic.FichierPivot = New Fichier
            fic.FichierPivot.ListOfRemise.Add([rem])

            reqs.AddRange(fic.ToEcrituresPrevisionelles)

            ' The closing-date update sits in the same list as the forecast entries, so all of
            ' them are passed to ExecuterTransaction in a single call.
            reqs.Add("UPDATE HISTO_DAT SET DATE_CLOS = " & TurboDLL.General.FormaterDate(Now) & " WHERE ID = " & TurboDLL.General.TransformeCStr(drvDatCourant("ID"), False))

            BaseDeDonnees.ExecuterTransaction(reqs, ListeModule.ModuleReleve.BDD)

            'CALCUL SOLDE APRES MODIFICATION
            Releve.ReleveActiverCalculSoldes(TurboDLL.General.TransformeCStr(drCompte("DOS_CODE"), False))

            'IMPRESSION OA
            Dim objDepot As New DepotATerme(drvDatCourant)
            Trésorerie.ImpressionLettreClotureDAT(objDepot)
            ' The steps after the transaction run as separate calls, each one after the write
            ' above.
            BaseDeDonnees.ExecuterRequete("UPDATE GROUPE_EQUILIBRAGE SET CALCUL_SOLDE_NECESSAIRE = True WHERE ID = " & TurboDLL.General.TransformeCStr(drvDatCourant("ID_GROUPE"), False), ListeModule.ModuleReleve.BDD)
            GestionLogs.GestionLog.InsertLog(TurboDLL.General.Traduire("Trésorerie"), 17, 13, "", , , True, , , TurboDLL.General.Traduire("Clotûre d'un dépôt à terme"))
        End If
    End Sub

    ''' <summary>
    ''' Any exception raised while handling the key is caught and ignored.
    ''' </summary>
    Private Sub AppuiSurEchap(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Help(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' The placement-surplus help topic is selected before the request is passed to the main
        ' form's help handler.
        General.gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        Aide.AideMajParametres("-1", "#PlacerExcedent", General.gstrNoeudSelectionne)
        SuiteEntreprise.General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub
End Class
