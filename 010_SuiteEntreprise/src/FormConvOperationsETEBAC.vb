' Converts the operations of one ETEBAC3 server to one EBICS server. On load, two lookups are
' filled from the SERVEUR table, one per server type, and picking a server refreshes the count of
' operations waiting on the ETEBAC3 side. Validating opens a modal FormOperation for each of those
' operations, passing the chosen EBICS server id, and tallies the dialogs that end with OK against
' the rest. When the selection is incomplete, the form sets its DialogResult to Ignore, and the
' FormClosing handler uses that value to keep the form open.
Imports TurboDLL
Imports TurboDLL.AccesModules

Public Class FormConvOperationsETEBAC


    ''' <summary>
    ''' Sets the icons and logos, shows the Turbo logo only when the global flag is set, and forces
    ''' that logo to a stretched 132x50 size.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau

        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        ' The translation pass runs last so it finds every control that InitializeComponent has
        ' already built.
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    ''' <summary>
    ''' Ignore is set by btnValider_Click when a server is missing, so cancelling here keeps the
    ''' form open and the user can complete the selection.
    ''' </summary>
    Private Sub FormConvOperationsETEBAC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '22/10/2015 : si on clique sur la croix ou Alt+F4 , alors on empêche de fermer l'écran 
        If Me.DialogResult = Windows.Forms.DialogResult.Ignore Then
            e.Cancel = True
        End If
    End Sub

    Private Sub FormConvOperationsETEBAC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemplirComboNomsServeurETEBAC3()
        RemplirComboNomsServeurEBICS()
    End Sub

    ''' <summary>
    ''' The ETEBAC3 query returns an empty PAYS column so that both lookups expose the same five
    ''' columns.
    ''' </summary>
    Private Sub RemplirComboNomsServeurETEBAC3()
        Dim strSql As String
        strSql = ""
        strSql += " SELECT DISTINCT (SERVEUR.ID_SERVEUR) AS ID_SERVEUR, " & _
                  " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " & _
                  " SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " & _
                  " '' AS PAYS, " & _
                  " SERVEUR.CODE_BANQUE AS CODE_BANQUE " & _
                  " FROM SERVEUR" & _
                  " WHERE SERVEUR.TYPE_SERVEUR = 'ETEBAC3' " & _
                  " ORDER BY NOM_SERVEUR;"
        DataTableServeurETEBAC3 = Nothing
        DataTableServeurETEBAC3 = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleTransmission.BDD, True)
        LookUpEditServeurETEBAC3.Properties.DataSource = DataTableServeurETEBAC3
    End Sub

    ''' <summary>
    ''' The RIGHT JOIN keeps EBICS servers that have no SERV_EBICS row, and their PAYS is null;
    ''' results are grouped by country.
    ''' </summary>
    Private Sub RemplirComboNomsServeurEBICS()
        Dim strSql As String
        strSql = ""
        strSql += " SELECT DISTINCT (SERVEUR.ID_SERVEUR) AS ID_SERVEUR, " & _
                  " SERVEUR.TYPE_SERVEUR AS TYPE_SERVEUR, " & _
                  " SERVEUR.NOM_SERVEUR AS NOM_SERVEUR, " & _
                  " SERV_EBICS.PAYS AS PAYS, " & _
                  " SERVEUR.CODE_BANQUE AS CODE_BANQUE " & _
                  " FROM SERV_EBICS RIGHT JOIN SERVEUR ON SERV_EBICS.ID_SERVEUR = SERVEUR.ID_SERVEUR " & _
                  " WHERE SERVEUR.TYPE_SERVEUR='EBICS' " & _
                  " ORDER BY SERV_EBICS.PAYS, SERVEUR.TYPE_SERVEUR DESC ;"
        DataTableServeurEBICS = Nothing
        DataTableServeurEBICS = BaseDeDonnees.RecupererDonneesBase(strSql, ListeModule.ModuleTransmission.BDD, True)
        LookUpEditServeurEBICS.Properties.DataSource = DataTableServeurEBICS
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        ' Both lookups need a value and a positive ID_SERVEUR, and DirectCast expects each cell to
        ' hold a boxed Integer.
        If Not IsNothing(LookUpEditServeurETEBAC3.EditValue) AndAlso Not IsNothing(LookUpEditServeurEBICS.EditValue) AndAlso _
        DirectCast(LookUpEditServeurETEBAC3.GetColumnValue("ID_SERVEUR"), Integer) > 0 AndAlso DirectCast(LookUpEditServeurEBICS.GetColumnValue("ID_SERVEUR"), Integer) > 0 Then
            Dim dtOperationsEtebac As DataTable = Nothing
            Dim strsql As String = ""
            strsql = " SELECT * FROM OPERATION " & _
                     " WHERE OPERATION.ID_SERVEUR= " & LookUpEditServeurETEBAC3.GetColumnValue("ID_SERVEUR").ToString & ";"
            dtOperationsEtebac = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleTransmission.BDD, True)
            Dim FrmOperasSansErr As Integer = 0
            Dim FrmOperasAvecErr As Integer = 0
            For Each row As DataRow In dtOperationsEtebac.Rows
                ' Each operation goes to FormOperation with the target EBICS id, and the modal
                ' dialog makes the operations run one at a time.
                Dim FrmOperation As New FormOperation(DirectCast(row.Item("ID_OPERATION"), Integer), DirectCast(LookUpEditServeurEBICS.GetColumnValue("ID_SERVEUR"), Integer))
                FrmOperation.ShowDialog()
                ' Any result other than OK counts as a failure; for example, 5 operations with 3
                ' OK dialogs give "3 conversions sur 5".
                If FrmOperation.DialogResult = DialogResult.OK Then
                    FrmOperasSansErr += 1
                Else
                    FrmOperasAvecErr += 1
                End If
                FrmOperation.Close()
                FrmOperation.Dispose()
            Next
            Alerte1.AlerteAfficherMessage(11175, FrmOperasSansErr & " conversions sur " & (FrmOperasSansErr + FrmOperasAvecErr) & _
                                                 " ont été effectuées avec succès.")
        Else
            'Message -> Veuillez choisir le serveur ETEBAC duquel vous voulez convertir les opérations et le serveur EBICS 
            'vers lequel vous voulez convertir vos opérations.
            Alerte1.AlerteAfficherMessage(8155)
            ' This value makes FormClosing cancel the close, so the form stays on screen.
            Me.DialogResult = Windows.Forms.DialogResult.Ignore
        End If
    End Sub

    '22/10/2015 : calcul et affiche du nombre d'opé à convertir à chaque sélection de serveur
    Private Sub LookUpEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditServeurETEBAC3.EditValueChanged, LookUpEditServeurEBICS.EditValueChanged
        ' Only the ETEBAC3 selection drives the count, so changing the EBICS lookup reruns the
        ' same query; if ETEBAC3 is cleared, the label keeps its previous number.
        If Not IsNothing(LookUpEditServeurETEBAC3.EditValue) AndAlso DirectCast(LookUpEditServeurETEBAC3.GetColumnValue("ID_SERVEUR"), Integer) > 0 Then
            Dim dtOperationsEtebac As DataTable = Nothing
            Dim strsql As String = " SELECT * FROM OPERATION " & _
                     " WHERE OPERATION.ID_SERVEUR= " & LookUpEditServeurETEBAC3.GetColumnValue("ID_SERVEUR").ToString & ";"
            dtOperationsEtebac = BaseDeDonnees.RecupererDonneesBase(strsql, ListeModule.ModuleTransmission.BDD, True)
            lblNombreOpeAConvertir.Text = dtOperationsEtebac.Rows.Count
        End If
    End Sub
End Class
