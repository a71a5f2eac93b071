' Builds a DevExpress account-statement report from a table of entries, a view of operation labels
' read from the database, and header strings (company, account, currency, dates, balances) passed
' to the constructor. The constructor keeps these values in fields and sorts the entries.
' BeforePrint later uses them to set the title and to decide how many times the detail band
' repeats, or to show only the no-entry band.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New(
            ByVal dTablePP As DataTable,
            ByVal strblnEquivalentPP As String,
            ByVal strNomSocietePP As String,
            ByVal strLibelleComptePP As String,
            ByVal strDevisePP As String,
            ByVal strNomAgencePP As String,
            ByVal strRIBPP As String,
            ByVal strAfficherEcrCompPP As String,
            ByVal strBanquePP As String,
            ByVal strDateDebutPP As String,
            ByVal strDateFinPP As String,
            ByVal strSoldeDebutPP As String,
            ByVal strSoldeFinPP As String
            )
        Try
            ' Cet appel est requis par le concepteur.
            InitializeComponent()
            ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
            If gblnAdministrationDesLanguesEnCours Then Exit Sub
            viewDataView = New DataView(dTablePP)
            strblnEquivalent = strblnEquivalentPP
            strNomSociete = strNomSocietePP
            strLibelleCompte = strLibelleComptePP
            strDevise = strDevisePP
            strNomAgence = strNomAgencePP
            strRIB = strRIBPP
            strAfficherEcrComp = strAfficherEcrCompPP
            strBanque = strBanquePP
            strDateDebut = strDateDebutPP
            strDateFin = strDateFinPP
            strSoldeDebut = strSoldeDebutPP
            strSoldeFin = strSoldeFinPP

            Dim dTempTable As DataTable = RecupererDonneesBase("SELECT ECR_LIBOPE,ECR_CODEOPE FROM OPERATION", BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
            ' The operation view is sorted by operation code and is left unset if the query
            ' returns no table.
            If dTempTable IsNot Nothing Then viewDataViewOpe = New DataView(dTempTable, "", "ECR_CODEOPE ASC", DataViewRowState.CurrentRows)

            Me.Name = "XR_REL_RelevesListe"
            Try
                ' The entries are ordered by date, then number, then by the two further columns. A
                ' failed sort only shows a message, and the report is still built from the
                ' unsorted view.
                viewDataView.Sort = "ECR_DATEOPE ASC, ECR_NUM_04 ASC, ECR_05 ASC, ECR_COMMENTAIRE ASC"
            Catch ex As Exception
                MsgBox("erreur de tri pour la Form :" & Me.Name)
            End Try
            XrLabel1.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)
        Catch ex As Exception
            ' Any construction error is rethrown. Its message loses its last character and gains
            ' the report's class name, which is the text after the last dot of ToString.
            Throw New System.Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private strblnEquivalent As String = ""
    Private strNomSociete As String = ""
    Private strLibelleCompte As String = ""
    Private strDevise As String = ""
    Private strNomAgence As String = ""
    Private strRIB As String = ""
    Private strAfficherEcrComp As String = ""
    Private strBanque As String = ""
    Private strDateDebut As String = ""
    Private strDateFin As String = ""
    Private strSoldeDebut As String = ""
    Private strSoldeFin As String = ""

    Private NumEcritureEnCours As Int32 = -1
    Private dblTotalDebit As Double = 0
    Private dblTotalCredit As Double = 0
    Private intCompteurLigne As Int32 = 0

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Dim intNumEcr As Int32
        Dim blnEcrituresEnAlerte As Boolean
        Dim intIndex As Int32

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        ' A one-day period gives "du <date> en <devise>", and a range gives "du <début> au <fin>
        ' en <devise>".
        If (strDateDebut = strDateFin) Then
            lblTitre.Text = Traduire("Relevé de compte du") & " " & strDateDebut & "" & Traduire(" en") & " " & strDevise
        Else
            lblTitre.Text = Traduire("Relevé de compte du") & " " & strDateDebut & " " & Traduire("au") & " " & strDateFin & " " & Traduire("en") & " " & strDevise
        End If
        lblDevise.Text = strDevise

        ' The detail band repeats once per entry in the view.
        Me.Detail.RepeatCountOnEmptyDataSource = viewDataView.Count
        Me.Detail.PrintOnEmptyDataSource = True

        ' CInt of a Boolean gives -1 for True and 0 for False. A first ECR_NUM of -1 therefore
        ' gives -1, and any other value gives 0.
        intNumEcr = CInt(TransformeCInt(viewDataView.Item(0).Item("ECR_NUM"), 0) = -1)
        blnEcrituresEnAlerte = True
        ' The flag stays True only if every row's ECR_NUM equals intNumEcr. For example, a first
        ' row with ECR_NUM 5 sets intNumEcr to 0, so that row already clears the flag.
        For intIndex = 0 To viewDataView.Count - 1
            If TransformeCInt(viewDataView.Item(intIndex).Item("ECR_NUM"), 0) <> intNumEcr Then
                blnEcrituresEnAlerte = False
            End If
        Next

        If blnEcrituresEnAlerte Then
            Me.DetailEcritures_SANS_EQUIVALENT.Visible = False
            Me.DetailEcritures_AVEC_EQUIVALENT.Visible = False
            Me.DetailEcritures_Complementaires.Visible = False
            Me.DetailEcritures_Commentaires.Visible = False
            Me.DetailAucune_Ecriture.Visible = True
            ' The detail pass is forced to run once, so the "no entry" band prints while all four
            ' entry bands stay hidden.
            Me.Detail.RepeatCountOnEmptyDataSource = 1
            Me.Detail.PrintOnEmptyDataSource = True
        Else
            Me.DetailAucune_Ecriture.Visible = False
        End If
    End Sub


End Class
