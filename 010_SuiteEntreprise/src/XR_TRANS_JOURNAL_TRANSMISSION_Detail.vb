' A report detailing one logged action. The constructor loads that action's row from the LOG
' database, sets the header to the product name and translates the controls. BeforePrint then
' copies the row's columns into the labels, so the row must be loaded before printing.
Imports TurboDLL

Public Class XR_TRANS_JOURNAL_TRANSMISSION_Detail

    Private drAction As DataRow


    Public Sub New(ByVal intAction As Integer)
        MyBase.New()
        Try

            'Appel requis par le Concepteur de Rapports.
            InitializeComponent()

            'Ajoutez un code d'initialisation quelconque après l'appel à InitializeComponent().

            If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then Exit Sub

            ' The integer id is put straight into the SQL text; the one matching LOG row is kept
            ' for BeforePrint.
            Me.drAction = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM LOG WHERE ID_ACTION=" _
                                                                & intAction & ";", _
                                                                BaseDeDonnees.ListeBDD.LOG, Nothing, True, -1, Nothing, Nothing)

            Me.Name = "XR_TRANS_JOURNAL_TRANSMISSION_Detail"

            Me.XrLabel1.Text = TurboDLL.General.gstrNomProduit

            ' La traduction des controles
            TurboDLL.General.GeneralRechercherControlATraduireEtat(Me)


        Catch ex As Exception
            ' Drops the message's last character and adds the class's short name, so "Erreur."
            ' becomes "Erreur dans la création de XR_TRANS_JOURNAL_TRANSMISSION_Detail".
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) _
                                & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try
    End Sub


    Private Sub XR_TRANS_JOURNAL_TRANSMISSION_Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint

        ' Shows when the report is printed, not when the action took place.
        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")

        ' The stored code is cast to CodeActionLog to get its label; a DBNull code leaves the
        ' label empty.
        lblAction_Value.Text = If(drAction("CODE_ACTION") IsNot System.DBNull.Value,
                             GestionLogs.GetLibelleAction(CType(drAction("CODE_ACTION"), GestionLogs.CodeActionLog), True), "")

        ' Le code de module 6 correspond aux télétransmissions
        Dim strModule As String = TurboDLL.General.TransformeCStr(drAction("MODULE_ACTION"), False, True)
        ' Only module "6" gets a name; any other value is shown as stored.
        Select Case (strModule)
            Case "6"
                strModule = "Télétransmission"
        End Select

        lblModuleConcerne.Text = strModule

        lblPosteUtilise.Text = TurboDLL.General.TransformeCStr(drAction("NOM_MACHINE"), False, True)

        ' A DBNull date shows as empty text.
        lblDateAction_Value.Text = IIf(drAction("DATE_ACTION") IsNot DBNull.Value, drAction("DATE_ACTION"), "")

        lblProfil_Value.Text = TurboDLL.General.TransformeCStr(drAction("PROFIL"), False, True)

        lblLibelleAction_Value.Text = TurboDLL.General.TransformeCStr(drAction("LIBELLE_ACTION"), False, True)

        lblDetails.Text = TurboDLL.General.TransformeCStr(drAction("FICHIER_ACTION"), False, True)

    End Sub

End Class
