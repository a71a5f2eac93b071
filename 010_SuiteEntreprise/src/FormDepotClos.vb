' Shows closed deposits supplied by the caller: on load each row gets a computed, two-decimal
' INTERET value and its TAUX scaled down, then the table is bound to the grid. Escape closes with
' Cancel, and help requests point the shared help system at the treasury placement topic.
Imports TurboDLL.General
Imports ComponentFactory.Krypton.Toolkit
Imports SQL.General

Public Class FormDepotClos

#Region "Variables Membres Privees"

    ''' <summary>
    ''' Same table object the caller passed in; the load handler adds a column and rewrites TAUX in
    ''' place.
    ''' </summary>
    Private DataTableListeDatClos As DataTable
    Private blnPreventEvent As Boolean = False ' Utilisé pour interdire les évènements (comme le click sur le @ d'un DAT) 
#End Region

#Region "Constructeur"
    Public Sub New(ByVal dt As DataTable)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = IconeSuiteEntreprise
        Me.LogoEvreRa.Image = LogoBandeau
        Dim Form As Control = Me
        GeneralRechercherControlATraduire(Form)

        Me.DataTableListeDatClos = dt

    End Sub

#End Region

    Private Sub FormDepotClos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.DataTableListeDatClos.Columns.Add(New DataColumn("INTERET", GetType(Decimal)))
        For Each row As DataRow In Me.DataTableListeDatClos.Rows

            ' Interest uses the raw TAUX before the next line divides it by 100, e.g. 2.5 becomes
            ' 0.025; swapping the two lines would change the result.
            row("INTERET") = Math.Round(PlacementExcedent.CalculInteretDat(CDec(row("TAUX")), CDec(row("CAPITAL")), CDate(row("DATE_OUVERTURE")), CDate(row("DATE_CLOS")), True, True), 2)
            row("TAUX") = TransformeCDec(row("TAUX"), 0D) / 100
        Next

        Me.GridControlListeDat.DataSource = Me.DataTableListeDatClos

    End Sub

    Private Sub AppuiSurEchap(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim ex As Exception

        Try
            Select Case (e.KeyCode)
                ' Appui sur Echap
                Case System.Windows.Forms.Keys.Escape
                    ' Set before Close so a ShowDialog caller reads Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Me.Close()
            End Select
        Catch ex
        End Try

    End Sub

    Private Sub Help(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT

        Aide.AideMajParametres("-1", "#PlacerExcedent", gstrNoeudSelectionne)
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
