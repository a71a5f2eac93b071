' Partial form logic for the Coface access dialog: the trackbar and check boxes keep the score
' display and the enabled amount fields in step with the user's choices, and the delete button
' removes a TurboRating account along with what is tied to it. Deletion first finds each society
' linked to the login's account. For each society it queues an Ellisphere modification for every
' client, detaches the society, and deletes its risk rows and forcing contexts. Only after that
' loop is the account row deleted, and the form closes with DialogResult.Yes.
Imports TurboDLL
Imports TurboDLL.General

Partial Public Class FormAjoutModifAccesCoface
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the slider position as a score with two decimals (for example 550 becomes 5.50) and
    ''' colours it by band: 0–399, 400–699 and 700–1000, with a fallback colour for any other value.
    ''' Nothing changes unless the weighted Coface index setting equals 1.
    ''' </summary>
    Private Sub TrackBar5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.ValueChanged

        If General.gintIndicePondereCoface = 1 Then
            Label20.Text = CDbl(FormaterMontant((TrackBar5.Value / 100), 2))

            Select Case TrackBar5.Value
                Case 0 To 399
                    Label20.ForeColor = ColorTranslator.FromHtml(CStr("#D61818"))
                Case 400 To 699
                    Label20.ForeColor = ColorTranslator.FromHtml(CStr("#94422A"))
                Case 700 To 1000
                    Label20.ForeColor = ColorTranslator.FromHtml(CStr("#108C4D"))
                Case Else
                    Label20.ForeColor = ColorTranslator.FromHtml(CStr("#000000"))
            End Select

            ' The slider takes the band colour only while risk management is active, so it mirrors
            ' the label.
            If chkActiverGestionRisque.Checked Then
                TrackBar5.BackColor = Label20.ForeColor
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each of the four check boxes enables its amount field and two labels; unchecking disables
    ''' them without clearing the typed amount.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextboxMontant1.Enabled = CheckBox1.Checked
        Label5.Enabled = CheckBox1.Checked
        Label22.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextboxMontant2.Enabled = CheckBox2.Checked
        Label6.Enabled = CheckBox2.Checked
        Label23.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TextboxMontant3.Enabled = CheckBox3.Checked
        Label7.Enabled = CheckBox3.Checked
        Label24.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TextboxMontant4.Enabled = CheckBox4.Checked
        Label13.Enabled = CheckBox4.Checked
        Label25.Enabled = CheckBox4.Checked
    End Sub

#Region "Routines Click"


    ''' <summary>
    ''' Runs only when the user answers Yes to confirmation message 6437; any other answer leaves
    ''' the database and the form untouched.
    ''' </summary>
    Private Sub btnSupprimerCompteTurboRating_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSupprimerCompteTurboRating.Click

        Dim strSQL As String
        Dim drValue As MsgBoxResult = Nothing
        Dim tabObjetEnBase_Client As DataTable
        Dim tabObjetEnBase As DataTable
        Dim intI As Integer = 0
        Dim intJ As Integer = 0
        Dim tabStrSqlAjout_ContratClient() As String
        Dim tabStrSqlAjoutEffet() As String

        drValue = AlerteAfficherMessage(6437)

        If drValue = MsgBoxResult.Yes Then

            ' Quotes in the login are doubled so it stays one SQL string literal; the join yields
            ' every society attached to that account.
            strSQL = " select SOCIETE.SOC_CODE as SOC_CODE " & _
                " from COMPTE_COFACE, SOCIETE " & _
                " where COMPTE_COFACE.LOGIN = '" & Replace(cbosLogin.Text, "'", "''") & "' and COMPTE_COFACE.ID_COFACE = SOCIETE.ID_COFACE  ; "

            tabObjetEnBase = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSociete.BDD)

            ' With no linked society the loop is skipped, but the account itself is still deleted
            ' below.
            If Not tabObjetEnBase Is Nothing AndAlso tabObjetEnBase.Rows.Count > 0 Then
                Dim strSQLClient As String
                Dim strSQL2 As String
                Dim strSQLRisque As String
                Dim strSQLSelecteffet As String
                Dim tabObjetEnBase_Contexte_Forcage As DataTable

                For intJ = 0 To tabObjetEnBase.Rows.Count - 1

                    ' désauthoriser l'ensemble des clients rattachés aux différentes sociétés
                    strSQLClient = "SELECT DISTINCTROW CLIENT.ID_CLIENT, CLIENT.CLI_SIREN " & _
                        "FROM CLIENT INNER JOIN SOCIETE_CLIENT ON CLIENT.ID_CLIENT = SOCIETE_CLIENT.ID_CLIENT " & _
                        "WHERE SOCIETE_CLIENT.SOC_CODE = " & tabObjetEnBase.Rows(intJ).Item("SOC_CODE").ToString & ";"

                    tabObjetEnBase_Client = BaseDeDonnees.RecupererDonneesBase(strSQLClient, AccesModules.ListeModule.ModulePortefeuille.BDD)
                    If Not tabObjetEnBase_Client Is Nothing AndAlso tabObjetEnBase_Client.Rows.Count > 0 Then

                        ReDim tabStrSqlAjout_ContratClient(tabObjetEnBase_Client.Rows.Count - 1)

                        ' Each client of the society gets a mode 2 (modification) Ellisphere
                        ' operation keyed by its SIREN, carrying the login, password and contract
                        ' number currently in the form.
                        For intI = 0 To tabObjetEnBase_Client.Rows.Count - 1

                            ' tableau de la transaction
                            ModuleEllisphere.EllisphereAjoutOperationListe(2, tabObjetEnBase_Client.Rows(intI).Item("CLI_SIREN"), intIdSociete, cbosLogin.Text, txtMDPCoface.Text, txtNumContrat.Text, "GEOCOM") 'Mode 2 : modification

                        Next

                        BaseDeDonnees.ExecuterTransaction(tabStrSqlAjout_ContratClient, AccesModules.ListeModule.ModulePortefeuille.BDD)

                    End If

                    ' on supprime cette information sur les différentes sociétés
                    strSQL2 = "UPDATE SOCIETE SET ID_COFACE = NULL WHERE SOC_CODE = " & tabObjetEnBase.Rows(intJ).Item("SOC_CODE").ToString & ";"
                    ' Clearing ID_COFACE detaches the society before the account row is deleted,
                    ' so no society keeps pointing at the removed account.
                    BaseDeDonnees.ExecuterRequete(strSQL2, AccesModules.ListeModule.ModuleSociete.BDD)

                    'on supprime les risque Turborating
                    strSQLRisque = "DELETE * FROM RISQUE WHERE SOC_CODE = " & tabObjetEnBase.Rows(intJ).Item("SOC_CODE").ToString & ";"
                    BaseDeDonnees.ExecuterRequete(strSQLRisque, AccesModules.ListeModule.ModuleSociete.BDD)


                    ' Finds forcing contexts whose effect belongs to this society; filtering on
                    ' EFFET.SOC_CODE drops contexts without a matching effect despite the left
                    ' join.
                    strSQLSelecteffet = "SELECT CONTEXTE_FORCAGE.EFF_NUM FROM CONTEXTE_FORCAGE LEFT JOIN EFFET ON CONTEXTE_FORCAGE.EFF_NUM = EFFET.EFF_NUM WHERE EFFET.SOC_CODE = " & tabObjetEnBase.Rows(intJ).Item("SOC_CODE").ToString & ";"
                    tabObjetEnBase_Contexte_Forcage = BaseDeDonnees.RecupererDonneesBase(strSQLSelecteffet, AccesModules.ListeModule.ModulePortefeuille.BDD)
                    If Not tabObjetEnBase_Contexte_Forcage Is Nothing Then
                        ' With zero rows, ReDim to -1 gives an empty array, so the transaction
                        ' receives no statements; otherwise one DELETE per effect number runs in a
                        ' single transaction.
                        ReDim tabStrSqlAjoutEffet(tabObjetEnBase_Contexte_Forcage.Rows.Count - 1)
                        For intI = 0 To tabObjetEnBase_Contexte_Forcage.Rows.Count - 1
                            tabStrSqlAjoutEffet(intI) = "DELETE * FROM CONTEXTE_FORCAGE WHERE EFF_NUM = " & tabObjetEnBase_Contexte_Forcage.Rows(intI).Item(0).ToString & ";"
                        Next
                        BaseDeDonnees.ExecuterTransaction(tabStrSqlAjoutEffet, AccesModules.ListeModule.ModulePortefeuille.BDD)
                    End If

                Next

            End If

            ' Deleted last, after every linked society has been detached and cleaned.
            strSQL = "DELETE * FROM COMPTE_COFACE WHERE LOGIN = '" & Replace(cbosLogin.Text, "'", "''") & "' ; "

            BaseDeDonnees.ExecuterRequete(strSQL, AccesModules.ListeModule.ModuleSociete.BDD)

            ' Emptying the cached Coface table and returning Yes tells the caller the account is
            ' gone.
            objTableCoface.Rows.Clear()
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
            Me.Close()

        End If
    End Sub

#End Region


End Class
