' Keeps three placement percentages (Dat, Epargne, Sicav) from adding up to more than 100, and
' manages the SICAV grid: loading it from the database, checking it before the form closes and
' removing incomplete rows. The percentage adjustment uses the form's blnLoading flag to avoid
' reacting to its own writes. The data view dvSICAV is created by LoadSicav and is then read by
' the validation and cleanup methods.
Imports DevExpress.XtraEditors
Imports TurboDLL

Partial Public Class FormParametrageOPCVM
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub AjusterPourcentagePlacement(ByVal sender As SpinEdit)

        ' blnLoading stays True while the two other spin edits are written below, so a call made
        ' during that write returns at once.
        If blnLoading = True Then Exit Sub
        ' Only a total above 100 triggers an adjustment; a total at or below 100 is left
        ' unchanged.
        If SpinEditPrcDat.Value + SpinEditPrcEpargne.Value + SpinEditPrcSicav.Value <= 100 Then Exit Sub

        blnLoading = True

        Dim DValeur1 As Decimal
        DValeur1 = 0

        Dim DValeur2 As Decimal
        DValeur2 = 0

        Dim DValeurAt As Decimal
        DValeurAt = 0

        Dim DPrct As Decimal

        ' The sender's name picks the two other shares, which absorb the excess over 100. For
        ' example, 50 + 40 + 30 gives DValeurAt 20. If the sender matches no spin edit, all values
        ' stay 0 and nothing is written back.
        Select Case CType(sender, Control).Name
            Case CType(SpinEditPrcDat, Control).Name
                DValeur1 = SpinEditPrcEpargne.Value
                DValeur2 = SpinEditPrcSicav.Value
                DValeurAt = SpinEditPrcDat.Value + SpinEditPrcEpargne.Value + SpinEditPrcSicav.Value - 100

            Case CType(SpinEditPrcEpargne, Control).Name
                DValeur1 = SpinEditPrcDat.Value
                DValeur2 = SpinEditPrcSicav.Value
                DValeurAt = SpinEditPrcDat.Value + SpinEditPrcEpargne.Value + SpinEditPrcSicav.Value - 100

            Case CType(SpinEditPrcSicav, Control).Name
                DValeur1 = SpinEditPrcDat.Value
                DValeur2 = SpinEditPrcEpargne.Value
                DValeurAt = SpinEditPrcDat.Value + SpinEditPrcEpargne.Value + SpinEditPrcSicav.Value - 100

        End Select

        ' When one of the other shares is zero, the whole excess is taken from the other one. For
        ' example, Dat 90, Epargne 0 and Sicav 30 give an excess of 20, so Sicav becomes 10.
        If DValeur1 = 0 Then
            DValeur2 = DValeur2 - DValeurAt

        ElseIf DValeur2 = 0 Then
            DValeur1 = DValeur1 - DValeurAt

        Else
            ' The excess is split between the two other shares in proportion to their values.
            ' Example: Dat set to 70 with Epargne 10 and Sicav 40 gives an excess of 20 and DPrct
            ' 0.2; Epargne loses 4 and Sicav 16, ending at 6 and 24 for a total of 100.
            DPrct = DValeur1 / (DValeur1 + DValeur2)
            DValeur1 = DValeur1 - (DPrct * DValeurAt)
            ' DValeur2 takes the rest of the excess.
            DValeur2 = DValeur2 - ((1 - DPrct) * DValeurAt)

        End If

        ' Writes back to the same pair that was read in the first Select, in the same order.
        Select Case CType(sender, Control).Name
            Case CType(SpinEditPrcDat, Control).Name
                SpinEditPrcEpargne.Value = DValeur1
                SpinEditPrcSicav.Value = DValeur2

            Case CType(SpinEditPrcEpargne, Control).Name
                SpinEditPrcDat.Value = DValeur1
                SpinEditPrcSicav.Value = DValeur2

            Case CType(SpinEditPrcSicav, Control).Name
                SpinEditPrcDat.Value = DValeur1
                SpinEditPrcEpargne.Value = DValeur2

        End Select

        ' The flag is cleared only after both values have been written.
        blnLoading = False

    End Sub

    Private Sub LoadSicav()

        ' Reads every PORTEFEUILLE_SOLUTION row through the releve module's database and wraps the
        ' rows in PortefeuilleExcedent. The grid is bound to a DataView over its table, which
        ' IsInformationsSICAVRemplies and CleanUncompleteSicav both read.
        portefeuille = New PortefeuilleExcedent(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PORTEFEUILLE_SOLUTION", AccesModules.ListeModule.ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing))
        dvSICAV = New DataView(portefeuille.ToTable())
        GridControlSicav.DataSource = dvSICAV

    End Sub

    Private Sub RemplirGrilleEpargne()
        GridControlEpargne.DataSource = dvEpargne
    End Sub

    Private Sub RemplirGrilleDAT()

    End Sub

    ''' <summary>
    ''' Refuses closing while a SICAV row is incomplete: it shows alert 8966, switches to the SICAV
    ''' tab and focuses its grid.
    ''' </summary>
    Private Function FermetureAutorisee() As Boolean

        If IsInformationsSICAVRemplies() = False Then
            Alerte1.AlerteAfficherMessage(8966, "", "", "")

            XtraTabControl.SelectedTabPage = XtraTabPageSicav
            GridControlSicav.Focus()

            Return False
        End If

        Return True

    End Function

    Private Function IsInformationsSICAVRemplies() As Boolean

        ' A row is incomplete when it has a name but its code, price or available count is blank
        ' after trimming. Rows with a blank name are never flagged.
        For Each row As DataRowView In dvSICAV
            If Trim(TurboDLL.General.TransformeCStr(row("NOM_SICAV"), False, True)) <> "" _
                AndAlso (Trim(TurboDLL.General.TransformeCStr(row("CODE_VALEUR"), False, True)) = "" _
                OrElse Trim(TurboDLL.General.TransformeCStr(row("PRIX"), False, True)) = "" _
                OrElse Trim(TurboDLL.General.TransformeCStr(row("NB_DISPO"), False, True)) = "") Then
                Return False
            End If
        Next

        Return True

    End Function

    Private Sub CleanUncompleteSicav()

        ' Rows are collected first and removed after the loop, because removing them from the
        ' table during the loop would change the view being enumerated.
        Dim datarowToDelete As New List(Of DataRow)
        Dim index As Integer = 0
        For Each row As DataRowView In dvSICAV
            If Trim(TurboDLL.General.TransformeCStr(row("NOM_SICAV"), False, True)) <> "" AndAlso (Trim(TurboDLL.General.TransformeCStr(row("CODE_VALEUR"), False, True)) = "" OrElse Trim(TurboDLL.General.TransformeCStr(row("PRIX"), False, True)) = "" OrElse Trim(TurboDLL.General.TransformeCStr(row("NB_DISPO"), False, True)) = "") Then
                datarowToDelete.Add(row.Row)
            End If
            index += 1
        Next

        For Each d As DataRow In datarowToDelete
            dvSICAV.Table.Rows.Remove(d)
        Next

    End Sub

End Class
