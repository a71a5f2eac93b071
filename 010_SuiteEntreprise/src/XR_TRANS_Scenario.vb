' Prints the list of operations attached to a scenario, taking the rows from a DataTable and the
' scenario name, scheduling flag, start time and operation count as strings. The constructor
' stores these values. The report's BeforePrint then chooses between a "no operation" header and
' the detail bands, and sets how many times the detail band repeats. Each detail print reads the
' next DataView row through a shared counter, so the count passed in must not exceed the number of
' rows.
Imports TurboDLL.General

Public Class XR_TRANS_Scenario


    '*****************************************************************************************************
    '* Nom                 : XR_TRANS_Scenario
    '* Date de création    : Février 2009
    '+---------------------------------------------------------------------------------------------------+
    '* Description         : Permet de lister les operations rattachees au scénario 
    '*                          passage de la DataTable du TreeView pour feuille
    '*****************************************************************************************************

    Dim viewDataView As DataView = Nothing
    ''' <summary>
    ''' These strings are kept as passed to the constructor and are only read later by the
    ''' BeforePrint handlers.
    ''' </summary>
    Dim strNomScenario As String = ""
    Dim strProgram As String = ""
    Dim strHeure_lance As String = ""
    Dim strNbTotalOperations As String = ""
    ''' <summary>
    ''' This is the index of the next DataView row to show. Detail_BeforePrint increases it after
    ''' each detail band is printed.
    ''' </summary>
    Private intCompteurLigne As Integer = 0


    ''' <summary>
    ''' If a language administration session is running, the constructor returns right after
    ''' InitializeComponent, leaving the DataView Nothing and the strings empty.
    ''' </summary>
    Public Sub New(ByVal dTablePP As DataTable, ByVal strNomScenarioPP As String, ByVal strProgramPP As String, ByVal strHeure_lancePP As String, ByVal strNbTotalOperationsPP As String)
        Try

            ' On ajoute l'appel requis par le concepteur.
            InitializeComponent()

            ' On effectue une initialisation quelconque.
            If gblnAdministrationDesLanguesEnCours = True Then Exit Sub

            'ajout du dataTable dans le viewDataView
            viewDataView = New System.Data.DataView(dTablePP)
            strNomScenario = strNomScenarioPP
            strProgram = strProgramPP
            strHeure_lance = strHeure_lancePP
            strNbTotalOperations = strNbTotalOperationsPP

            'nomme le report
            Me.Name = "XR_TRANS_Scenario"
            'Alimenter le nom de l’application dans la zone prévue à cet effet
            Text26.Text = gstrNomProduit
            GeneralRechercherControlATraduireEtat(Me)

        Catch ex As Exception
            ' The last character of the original message is dropped and the class name is
            ' appended. For example, "Erreur." becomes "Erreur dans la création de
            ' XR_TRANS_Scenario", taking the text after the last dot of Me.ToString.
            Throw New Exception(ex.Message.Remove(ex.Message.Length - 1) & " dans la création de " & Me.ToString.Substring(Me.ToString.LastIndexOf(".") + 1))
        End Try

    End Sub

    Private Sub Me_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint

        lblDate.Text = Format(Now, "dd/MM/yyyy HH:mm")
        lblTitre.Text = Traduire("Liste des opérations rattachées au scénario") & vbCrLf & strNomScenario

        ' A count of zero shows only the "no operation" header and hides the group header, detail
        ' and footer bands.
        If TransformeCInt(strNbTotalOperations, 0D) = 0 Then
            'affiche la GroupHeader s'il n'existe aucune opération
            GroupHeaderAucuneOperation.Visible = True
            GroupHeader1.Visible = False
            Detail.Visible = False
            GroupFooter1.Visible = False
        Else
            'n'affiche pas la GroupHeader s'il existe des enregistrements
            GroupHeaderAucuneOperation.Visible = False
            GroupHeader1.Visible = True
            Detail.Visible = True
            GroupFooter1.Visible = True
        End If

        ' The detail band has no bound data source and is repeated this many times instead, which
        ' drives Detail_BeforePrint once per operation.
        Detail.RepeatCountOnEmptyDataSource = TransformeCInt(strNbTotalOperations, 0D)
        Detail.PrintOnEmptyDataSource = True

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        ' Each field is read from the row at the current counter position, not from a bound data
        ' row.
        lblNOM_SERVEUR.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("NOM_SERVEUR"), False, True)
        lblNOM_OPERATION.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("NOM_OPERATION"), False, True)

        ' "A" is shown as ALLER and "R" as RETOUR. Any other value, including an empty one, leaves
        ' the label blank.
        If TransformeCStr(viewDataView.Item(intCompteurLigne)("SENS_TRANSFERT"), False, True) = "A" Then
            lblSENS_TRANSFERT.Text = "ALLER"
        ElseIf TransformeCStr(viewDataView.Item(intCompteurLigne)("SENS_TRANSFERT"), False, True) = "R" Then
            lblSENS_TRANSFERT.Text = "RETOUR"
        Else
            lblSENS_TRANSFERT.Text = ""
        End If

        lblNOM_FICHIER.Text = TransformeCStr(viewDataView.Item(intCompteurLigne)("NOM_FICHIER"), False, True)

        ' The counter moves to the next row, so the next repetition of the band shows the next
        ' operation.
        intCompteurLigne = intCompteurLigne + 1
    End Sub

    Private Sub lblProgrammation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblProgrammation.BeforePrint

        ' The check is case-insensitive for "OUI". The time is added only when it is not empty and
        ' is shown as HH:mm, for example "14:30:00" gives "14:30", after a tab.
        If strProgram.ToUpper = "OUI" And strHeure_lance <> "" Then
            lblProgrammation.Text = Traduire("Programmation :") & " " & strProgram & ControlChars.Tab & Traduire("Heure de lancement :") & " " & Format(CDate(strHeure_lance), "HH:mm")
        Else
            lblProgrammation.Text = Traduire("Programmation :") & " " & strProgram
        End If

    End Sub

    Private Sub lblOperation_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblOperation.BeforePrint

        ' The count is printed exactly as the string that was received.
        lblOperation.Text = Traduire("Nombre d'opérations paramétrées :") & " " & strNbTotalOperations

    End Sub

End Class
