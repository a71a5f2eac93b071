' Lets a user assign a start and end date to receive-direction EBICS operations, save them, and
' launch an external process on the chosen files. Load fills the server lookup and then the
' operations grid. The grid reads from a single DataView, dvOpe, which the server filter,
' selection, date and launch handlers all share. The launch button writes each dated row's dates
' back into OPE_EBICS._PARAMETERS and serializes the selected file names to XML. It then starts
' the program whose path is read from bpeuro.ini, and reloads and refilters the grid.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.ListeFichier
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules.ListeModule

Public Class FormRemiseDisposition

    ''' <summary>
    ''' Rebuilt by each RemplirOperations call; stays Nothing if the query returns no table, which
    ''' UpdateFiltreOperations checks for.
    ''' </summary>
    Dim dvOpe As DataView = Nothing
    ''' <summary>
    ''' Set while Load fills both date editors, so their change handlers do not correct each other
    ''' against a still-empty editor.
    ''' </summary>
    Dim blnLoading As Boolean = False
    ''' <summary>
    ''' Set when at least one row with a start date was written, which is the only case that starts
    ''' the external process.
    ''' </summary>
    Dim blnNewDate As Boolean = False
    Dim DataTableRecuperee As DataTable = Nothing

    Public Sub New()

        InitializeComponent()
        Icon = IconeSuiteEntreprise
        LogoGroupeBP.Image = LogoBandeau
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Servers are filled first, and setting their value to -1 fires the filter handler; that
    ''' handler exits because dvOpe is still Nothing. The default range is yesterday to now.
    ''' </summary>
    Private Sub FormRemiseDisposition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemplirServer()
        RemplirOperations()
        blnLoading = True
        DateEditDebut.EditValue = Now.AddDays(-1)
        DateEditFin.EditValue = Now
        blnLoading = False
    End Sub

    Private Sub LookUpEditServer_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEditServer.EditValueChanged
        UpdateFiltreOperations()
    End Sub

    ''' <summary>
    ''' Only rows visible under the current server filter are enumerated, so hidden selected rows
    ''' keep their old dates.
    ''' </summary>
    Private Sub spAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles spAdd.Click
        For Each drv As DataRowView In dvOpe
            If CType(drv("SELECTED"), Boolean) = True Then
                drv("DATE_DEBUT") = DateEditDebut.EditValue
                drv("DATE_FIN") = DateEditFin.EditValue
            End If
        Next

        gcListeOpe.RefreshDataSource()

    End Sub

    Private Sub DateEditFin_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateEditFin.EditValueChanged
        ' Keeps end at or after start by moving start back one day. For example, if end is changed
        ' to three days before start, start becomes end minus one day.
        If blnLoading = False AndAlso CType(DateEditFin.EditValue, Date) < CType(DateEditDebut.EditValue, Date) Then
            DateEditDebut.EditValue = CType(DateEditFin.EditValue, Date).AddDays(-1)
        End If
    End Sub

    Private Sub DateEditDebut_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateEditDebut.EditValueChanged
        ' Mirror of the end-date rule: a start set after the end pushes the end to start plus one
        ' day.
        If blnLoading = False AndAlso CType(DateEditFin.EditValue, Date) < CType(DateEditDebut.EditValue, Date) Then
            DateEditFin.EditValue = CType(DateEditDebut.EditValue, Date).AddDays(1)
        End If
    End Sub

    Private Sub SimpleButtonLancerComm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonLancerComm.Click

        Dim strRequeteDB As String
        Dim strRequetes() As String = {}
        strRequeteDB = ""
        blnNewDate = False
        ' Every visible row with a start date is written, whether or not it is selected, and the
        ' dates are stored in short date format.
        For Each drv As DataRowView In dvOpe
            If Not drv("DATE_DEBUT") Is DBNull.Value Then
                strRequeteDB = "UPDATE OPE_EBICS SET _PARAMETERS = '" & "DATE DE DEBUT;" & CType(drv("DATE_DEBUT"), Date).ToShortDateString & ";#" & _
                                "DATE DE FIN;" & CType(drv("DATE_FIN"), Date).ToShortDateString & ";#' WHERE ID_OPERATION = " & drv("ID_OPERATION").ToString
                ' Grows the array by one slot per statement, so the last index always takes the
                ' new query.
                ReDim Preserve strRequetes(strRequetes.Length)
                strRequetes(strRequetes.Length - 1) = strRequeteDB
                blnNewDate = True
            End If
        Next
        ExecuterTransaction(strRequetes, ModuleTransmission.BDD)

        'Lancer consolidation force
        If blnNewDate = True Then
            Dim listeFichier As New Liste_Fichier
            ' Only selected visible rows are written to the XML list, even though unselected dated
            ' rows were saved above.
            For Each drv As DataRowView In dvOpe
                If CType(drv("SELECTED"), Boolean) = True Then
                    Dim fichier As New Fichier
                    fichier.Value = drv("NOM_FICHIER").ToString
                    listeFichier.Add(fichier)
                End If
            Next

            Dim strConso As String = ""
            Dim strEtebac As String = ""
            Dim EbicsIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bp_etew.ini")
            Dim EtebacIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            ' The XML goes in the technical log folder from bp_etew.ini, defaulting to a log
            ' folder under the startup path. The program to launch comes from the ETEBAC key in
            ' bpeuro.ini.
            strConso = EbicsIni.LireINI("LOG", "PATH_LOG_TECHNIQUE", IO.Path.Combine(Application.StartupPath, "log"))
            strEtebac = EtebacIni.LireINI("GENERAL", "ETEBAC", "-1")

            If Not System.IO.Directory.Exists(strConso) Then
                System.IO.Directory.CreateDirectory(strConso)
            End If
            SerializeObjectToFileXML(IO.Path.Combine(strConso, gstrNomFichierXMLToutEnvoyer), listeFichier, GetType(Liste_Fichier))
            Dim strDateParam As String = ""
            ' The profile name is appended in quotes only when profiles are enabled and a user
            ' profile is active.
            If gblnGestionDesProfilsActivee = True Then
                If gstrNomUtilisateurProfilEnCours <> "" Then
                    strDateParam = " /profils+""" & gstrNomUtilisateurProfilEnCours & """"
                End If
            End If
            LancerProcessus(strEtebac, gfrmMainForm, "/MOPE+" & strDateParam)
        End If

        ' Reloading replaces dvOpe with an unfiltered view, so the server filter has to be applied
        ' again.
        RemplirOperations()
        UpdateFiltreOperations()

    End Sub

    Private Sub SimpleButtonToutCocher_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonToutCocher.Click

        ' The button text holds the toggle state. "Tout cocher" selects every visible row, and
        ' then the text flips to "Tout décocher".
        For Each drv As DataRowView In dvOpe
            drv("SELECTED") = (SimpleButtonToutCocher.Text = "Tout cocher")
        Next

        gcListeOpe.RefreshDataSource()

        If SimpleButtonToutCocher.Text = "Tout cocher" Then
            SimpleButtonToutCocher.Text = "Tout décocher"
        Else
            SimpleButtonToutCocher.Text = "Tout cocher"
        End If

    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click

        ' Any exception from clearing the grid is ignored, so Cancel still closes the dialog.
        Try
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        Catch ex As Exception

        End Try

        Me.DialogResult = DialogResult.Cancel

    End Sub

#Region "Méthodes privées"

    Private Sub RemplirServer()

        Dim tblDonneesServer As DataTable = RecupererDonneesBase("SELECT ID_SERVEUR, NOM_SERVEUR FROM SERVEUR ORDER BY NOM_SERVEUR ASC", ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If Not tblDonneesServer Is Nothing Then

            ' Adds a pseudo-row with ID -1 at the top, meaning no server filter, and selects it by
            ' default.
            Dim rowServeur As DataRow = tblDonneesServer.NewRow
            rowServeur("ID_SERVEUR") = -1
            rowServeur("NOM_SERVEUR") = "- TOUS SERVEURS -"

            tblDonneesServer.Rows.InsertAt(rowServeur, 0)

            LookUpEditServer.Properties.DataSource = tblDonneesServer
            LookUpEditServer.EditValue = -1

        End If

    End Sub

    Private Sub RemplirOperations()

        Dim tblDonnees As DataTable = RecupererDonneesBase("SELECT OPE.ID_OPERATION, SERV.NOM_SERVEUR, SERV.ID_SERVEUR, OPE.NOM_OPERATION, OPE.NOM_FICHIER, OPE.SENS_TRANSFERT, " & _
                                                           "OPE_EBICS.[_PARAMETERS] FROM OPERATION AS OPE, SERVEUR AS SERV, OPE_EBICS WHERE OPE_EBICS.ID_OPERATION = OPE.ID_OPERATION AND SERV.ID_SERVEUR = OPE.ID_SERVEUR " & _
                                                           "AND OPE.SENS_TRANSFERT = 'R' AND OPE.TYPE_SERVEUR = 'EBICS' ORDER BY NOM_OPERATION ASC", ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
        If Not tblDonnees Is Nothing Then

            ' These columns live only in memory. SELECTED starts False for every row, and the
            ' dates stay DBNull unless they are parsed from _PARAMETERS.
            tblDonnees.Columns.Add(New DataColumn("DATE_DEBUT", GetType(DateTime)))
            tblDonnees.Columns.Add(New DataColumn("DATE_FIN", GetType(DateTime)))
            tblDonnees.Columns.Add(New DataColumn("SELECTED", GetType(Boolean)))

            For Each dRow As DataRow In tblDonnees.Rows
                dRow("SELECTED") = False
                If Not dRow("_PARAMETERS") Is DBNull.Value AndAlso dRow("_PARAMETERS").ToString.Contains("DATE DE DEBUT") AndAlso dRow("_PARAMETERS").ToString.Contains("DATE DE FIN") Then
                    Dim strParametres As String = dRow("_PARAMETERS").ToString
                    ' Reads the text between the label plus its ';' and the next ';'. For "DATE DE
                    ' DEBUT;d1;#", the label sits at index 0, its length is 13, and the value
                    ' starts at 14. The substring runs up to the next ';', giving d1.
                    dRow("DATE_DEBUT") = Date.Parse(strParametres.Substring(strParametres.IndexOf("DATE DE DEBUT") + "DATE DE DEBUT".Length + 1, (strParametres.IndexOf(";", strParametres.IndexOf("DATE DE DEBUT") + "DATE DE DEBUT".Length + 1) - strParametres.IndexOf("DATE DE DEBUT") - "DATE DE DEBUT".Length - 1)))
                    dRow("DATE_FIN") = Date.Parse(strParametres.Substring(strParametres.IndexOf("DATE DE FIN") + "DATE DE FIN".Length + 1, (strParametres.IndexOf(";", strParametres.IndexOf("DATE DE FIN") + "DATE DE FIN".Length + 1) - strParametres.IndexOf("DATE DE FIN") - "DATE DE FIN".Length - 1)))
                End If
            Next

            dvOpe = New DataView(tblDonnees)
            gcListeOpe.DataSource = dvOpe
            gcListeOpe.RefreshDataSource()
        End If
    End Sub

    Private Sub UpdateFiltreOperations()

        If dvOpe Is Nothing Then Exit Sub

        Dim strFiltre As String = ""

        ' An ID of -1, or no value, yields an empty filter, which shows all rows.
        If Not LookUpEditServer.EditValue Is Nothing AndAlso CDbl(LookUpEditServer.EditValue.ToString) <> -1 Then
            strFiltre = "ID_SERVEUR = " & LookUpEditServer.EditValue.ToString
        End If

        dvOpe.RowFilter = strFiltre

        ' The "no operation" label is shown when the filter leaves zero rows.
        lblAucuneOpe.Visible = (dvOpe.Count = 0)

    End Sub

#End Region

End Class
