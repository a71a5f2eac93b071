' Turns the values of selection controls into filters for four lists: the transmission send box,
' the transmission action journal, the teletransmission journal and the parapheur history log. The
' first three build a DataView row-filter expression and apply it to the data source of the
' matching grid in DataGrid1. The history routine returns a SQL SELECT string instead, for its
' caller to run. Change events on the journal controls re-run their filter builders, so the grids
' follow each edit. In every builder, clauses are joined with " AND ", and text values are put
' inside single quotes with any embedded quote doubled.
Imports TurboDLL

Partial Module Recherche

#Region "Variables Trans Boite Envoi"

#End Region

#Region "Variables Trans Journal Action"

#End Region

#Region "Variables Trans Journal Teletransmission"

#End Region

#Region "Variables Paraph Historique"

#End Region

#Region "Recherche RechercheTRANS_BOITE_ENVOI"
    ''' <summary>
    ''' Traitement recherche TRANS_BOITE_ENVOI
    ''' </summary>
    Public Sub RechercheTraitementRechercheTRANS_BOITE_ENVOI(Optional ByRef strFiltre As String = Nothing)

        ' Nothing happens unless the grid exists and already has a data source, and that includes
        ' the status bar update. The grid test is repeated on the next line.
        If Not DataGrid1.gcFrame2TransmissionBoiteEnvoi Is Nothing Then
            If Not DataGrid1.gcFrame2TransmissionBoiteEnvoi Is Nothing Then
                If Not DataGrid1.gcFrame2TransmissionBoiteEnvoi.DataSource Is Nothing Then
                    ' An exception while building or applying the expression resets RowFilter to
                    ' an empty string, so every row shows again.
                    Try
                        Dim strFiltre1 As String = ""
                        If cbeSelectionTransmissionBoiteEnvoiNomFichier.Text.Trim <> "" Then
                            ' Wildcards on both sides give a "contains" match, so typed abc
                            ' becomes NOM_FICHIER LIKE '*abc*'. Trim only serves the emptiness
                            ' test, and the untrimmed text is what goes into the pattern. A typed
                            ' O'Neil becomes 'O''Neil' so the expression parser accepts it.
                            strFiltre1 = "NOM_FICHIER LIKE '*" & cbeSelectionTransmissionBoiteEnvoiNomFichier.Text.Replace("'", "''") & "*'"
                        End If
                        If Not cbeSelectionTransmissionBoiteEnvoiTypeOperation.EditValue Is Nothing Then
                            If cbeSelectionTransmissionBoiteEnvoiTypeOperation.Text.Trim <> "" Then
                                If strFiltre1.Length > 0 Then strFiltre1 &= " AND "
                                ' Only a trailing wildcard is used, so this is a prefix match: ENV
                                ' becomes TYPE_OPERATION LIKE 'ENV*'.
                                strFiltre1 &= "TYPE_OPERATION LIKE '" & cbeSelectionTransmissionBoiteEnvoiTypeOperation.Text.Replace("'", "''") & "*'"
                            End If
                        End If

                        ' Index 0 adds no clause. Index 2 selects FLUX_SIGNE = 1, and any other
                        ' positive index selects FLUX_SIGNE = 0.
                        If cbeSelectionTransmissionBoiteEnvoiSignature.SelectedIndex > 0 Then
                            If strFiltre1.Length > 0 Then strFiltre1 &= " AND "
                            If cbeSelectionTransmissionBoiteEnvoiSignature.SelectedIndex = 2 Then
                                strFiltre1 &= "FLUX_SIGNE = 1"
                            Else
                                strFiltre1 &= "FLUX_SIGNE = 0"
                            End If
                        End If

                        ' Index 0 adds no clause. Each other choice matches a pair of FLUX_VALIDE
                        ' codes: index 1 gives 0 or 3, index 2 gives 1 or 4, and any higher index
                        ' gives 2 or 5.
                        If cbeSelectionTransmissionBoiteEnvoiValidation.SelectedIndex > 0 Then
                            If strFiltre1.Length > 0 Then strFiltre1 &= " AND "
                            If cbeSelectionTransmissionBoiteEnvoiValidation.SelectedIndex = 1 Then
                                strFiltre1 &= "(FLUX_VALIDE = 0 OR FLUX_VALIDE = 3)"
                            ElseIf cbeSelectionTransmissionBoiteEnvoiValidation.SelectedIndex = 2 Then
                                strFiltre1 &= "(FLUX_VALIDE = 1 OR FLUX_VALIDE = 4)"
                            Else
                                strFiltre1 &= "(FLUX_VALIDE = 2 OR FLUX_VALIDE = 5)"
                            End If
                        End If

                        ' If no criterion was set, strFiltre1 is empty and the filter is cleared.
                        TryCast(DataGrid1.gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).RowFilter = strFiltre1

                        ' The caller's ByRef variable is updated only after the filter was applied
                        ' without error, because an exception skips this line.
                        strFiltre = strFiltre1

                    Catch ex As Exception
                        TryCast(DataGrid1.gcFrame2TransmissionBoiteEnvoi.DataSource, DataView).RowFilter = ""
                    End Try

                    ' RowCount is read after filtering, so the message and the detail panel
                    ' reflect the filtered rows. The detail panel is hidden when no rows remain.
                    If DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount = 0 Then
                        StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun fichier en attente."), Nothing, Nothing, False, False)
                        DetailCacherDetail(True)
                    Else
                        StatusBarChangerTexte(DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount & " " & TurboDLL.General.Traduire("fichier(s)") & " " & TurboDLL.General.Traduire("en attente d'être remis"), Nothing, Nothing, False, False)
                        DetailCacherDetail(False)
                    End If

                    ' The toolbar is refreshed last so that button states match the new row count.
                    DataGrid1.DataGridGestionBoutonsToolbar()
                End If
            End If
        End If

    End Sub


#End Region

#Region "Recherche RechercheTRANS_JOURNAL_ACTION"

    ''' <summary>
    ''' Traitement recherche TRANS_JOURNAL_ACTION
    ''' </summary>
    Public Sub UpdateEventJournalAction(ByVal sender As Object, ByVal e As System.EventArgs) Handles deSelectionTransmissionJournalActionDateActionMax.EditValueChanged, deSelectionTransmissionJournalActionDateActionMin.EditValueChanged, ceSelectionTransmissionJournalActionActionEffectueeDu.CheckedChanged, lueSelectionTransmissionJournalActionActionEffectuee.EditValueChanged, lueSelectionTransmissionJournalActionProfilUtilise.EditValueChanged, cbeSelectionTransmissionJournalActionActionEffectuee.EditValueChanged
        ' Any change to one of the six handled controls rebuilds the whole filter from the current
        ' values of all of them.
        RechercheTraitementRechercheTRANS_JOURNAL_ACTION()
    End Sub

    ''' <summary>
    ''' The filter is applied only when the grid exists, is placed in a parent control and its view
    ''' has a data source.
    ''' </summary>
    Public Sub RechercheTraitementRechercheTRANS_JOURNAL_ACTION()

        If Not DataGrid1.gcFrame2TransmissionJournalAction Is Nothing Then
            If Not DataGrid1.gcFrame2TransmissionJournalAction.Parent Is Nothing Then

                If Not DataGrid1.gvFrame2TransmissionJournalAction.DataSource Is Nothing Then
                    ' The date pickers are enabled only while the date checkbox is ticked. This
                    ' runs on every rebuild, so toggling the checkbox updates them at once.
                    deSelectionTransmissionJournalActionDateActionMax.Enabled = ceSelectionTransmissionJournalActionActionEffectueeDu.Checked
                    deSelectionTransmissionJournalActionDateActionMin.Enabled = ceSelectionTransmissionJournalActionActionEffectueeDu.Checked

                    ' strFiltre starts as Nothing. Visual Basic's & treats Nothing as an empty
                    ' string, so the first clause appends cleanly.
                    Dim strFiltre As String = Nothing
                    Dim originalCriteria As String = Nothing
                    Dim originalCriteria2 As String = Nothing
                    originalCriteria2 = Nothing

                    '| On sauvegarde les critères de filtre sur les lignes
                    If Not DataGrid1.gvFrame2TransmissionJournalAction.DataSource Is Nothing Then
                        ' This saved row filter is restored if the new expression is rejected
                        ' below.
                        originalCriteria = TryCast(DataGrid1.gvFrame2TransmissionJournalAction.DataSource, DataView).RowFilter
                    End If
                    '| On sauvegarde les critères de filtre sur les colonnes
                    originalCriteria2 = DataGrid1.gvFrame2TransmissionJournalAction.ActiveFilterString

                    ' The profile clause is skipped when the value is empty or equals TOUS,
                    ' ignoring case.
                    If IsEmpty(lueSelectionTransmissionJournalActionProfilUtilise.EditValue, True) = False Then
                        If TransformeCStr(lueSelectionTransmissionJournalActionProfilUtilise.EditValue, False, True).ToUpper <> "TOUS" Then
                            strFiltre &= "NOM_PROFIL='" & lueSelectionTransmissionJournalActionProfilUtilise.EditValue.ToString.Replace("'", "''") & "'"
                        End If
                    End If

                    If IsEmpty(lueSelectionTransmissionJournalActionActionEffectuee.EditValue, True) = False Then
                        ' The value -1 means no action filter. Any other value must be numeric for
                        ' CInt. It is converted to CodeActionLog, and GetLibelleAction turns it
                        ' into the label that TYPE_ACTION is compared against, so rows are matched
                        ' on text, not on the code.
                        If TransformeCStr(lueSelectionTransmissionJournalActionActionEffectuee.EditValue, False, True).ToUpper <> "-1" Then
                            If IsEmpty(strFiltre, True) = False Then
                                strFiltre &= " AND "
                            End If
                            strFiltre &= "TYPE_ACTION='" & GetLibelleAction(CType(CInt(lueSelectionTransmissionJournalActionActionEffectuee.EditValue), CodeActionLog), True) & "'"
                        End If
                    End If

                    ' When both are set, both bounds are used and both are inclusive. Otherwise only
                    ' whichever single bound is set is used.
                    If ceSelectionTransmissionJournalActionActionEffectueeDu.Checked = True Then
                        ' With both dates set, the clause reads "DATEHEURE >= min AND DATEHEURE
                        ' <=max", each side produced by FormaterDate. If the checkbox is ticked
                        ' but both pickers are empty, no date clause is added. Each date goes
                        ' through ToString and back through CDate, so the conversion relies on the
                        ' current culture's date format.
                        If Not IsDBNull(deSelectionTransmissionJournalActionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMax.EditValue) AndAlso Not IsDBNull(deSelectionTransmissionJournalActionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMin.EditValue) Then
                            If Not IsDBNull(deSelectionTransmissionJournalActionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMax.EditValue) Then
                                If IsEmpty(strFiltre, True) = False Then
                                    strFiltre &= " AND "
                                End If
                                strFiltre &= "DATEHEURE >= " & FormaterDate(CDate(deSelectionTransmissionJournalActionDateActionMin.EditValue.ToString), False) & " AND DATEHEURE <=" & FormaterDate(CDate(deSelectionTransmissionJournalActionDateActionMax.EditValue.ToString), False)
                            End If
                        ElseIf Not IsDBNull(deSelectionTransmissionJournalActionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMin.EditValue) Then
                            If Not IsDBNull(deSelectionTransmissionJournalActionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMin.EditValue) Then
                                If IsEmpty(strFiltre, True) = False Then
                                    strFiltre &= " AND "
                                End If
                                strFiltre &= "DATEHEURE>=" & FormaterDate(CDate(deSelectionTransmissionJournalActionDateActionMin.EditValue.ToString), False)
                            End If
                        ElseIf Not IsDBNull(deSelectionTransmissionJournalActionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMax.EditValue) Then
                            If Not IsDBNull(deSelectionTransmissionJournalActionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalActionDateActionMax.EditValue) Then
                                If IsEmpty(strFiltre, True) = False Then
                                    strFiltre &= " AND "
                                End If
                                strFiltre &= "DATEHEURE<=" & FormaterDate(CDate(deSelectionTransmissionJournalActionDateActionMax.EditValue.ToString), False)
                            End If
                        End If
                    End If

                    If IsEmpty(strFiltre, True) = False Then
                        strFiltre &= " AND "
                    End If
                    ' This clause is always added, so the final expression is never empty. From
                    ' here on, every IsEmpty test returns False and only decides that a separator
                    ' is needed.
                    strFiltre &= "PRIORITAIRE = True"

                    If Trim(TransformeCStr(cbeSelectionTransmissionJournalActionActionEffectuee.Text, False, True)).Length > 0 Then
                        If IsEmpty(strFiltre, True) = False Then
                            strFiltre &= " AND "
                        End If
                        ' The free-text action is a "contains" match on ACTION_EFFECTUEE, with
                        ' embedded quotes doubled.
                        strFiltre &= "ACTION_EFFECTUEE LIKE '*" & cbeSelectionTransmissionJournalActionActionEffectuee.Text.Replace("'", "''") & "*'"
                    End If

                    Try
                        ' If the expression is rejected, the grid goes back to the filter it had
                        ' before this call. The send box routine instead clears the filter in that
                        ' case.
                        TryCast(DataGrid1.gvFrame2TransmissionJournalAction.DataSource, DataView).RowFilter = strFiltre
                    Catch ex As Exception
                        If Not DataGrid1.gvFrame2TransmissionJournalAction.DataSource Is Nothing Then
                            TryCast(DataGrid1.gvFrame2TransmissionJournalAction.DataSource, DataView).RowFilter = originalCriteria
                        End If
                    End Try
                End If

            End If
        End If

    End Sub

#End Region

#Region "Recherche RechercheTRANS_JOURNAL_TELETRANSMISSION"
    ''' <summary>
    ''' Traitement recherche TRANS_JOURNAL_TELETRANSMISSION
    ''' </summary>
    Public Sub UpdateEventJournalTeletransmission(ByVal sender As Object, ByVal e As System.EventArgs) Handles deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValueChanged, deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValueChanged, ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.CheckedChanged, lueSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValueChanged, lueSelectionTransmissionJournalTeletransmissionProfilUtilise.EditValueChanged, cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValueChanged
        ' Any change to one of the six handled controls rebuilds the teletransmission filter from
        ' all of them.
        RechercheTraitementRechercheTRANS_JOURNAL_TELETRANSMISSION()
    End Sub

    ''' <summary>
    ''' Same steps as the action journal builder, but there is no data source check before the
    ''' pickers are toggled and the filter is built.
    ''' </summary>
    Public Sub RechercheTraitementRechercheTRANS_JOURNAL_TELETRANSMISSION()

        If Not DataGrid1.gcFrame2TransmissionJournalTeletransmission Is Nothing Then
            If Not DataGrid1.gcFrame2TransmissionJournalTeletransmission.Parent Is Nothing Then

                ' As in the action journal, the date pickers follow the checkbox on every rebuild.
                deSelectionTransmissionJournalTeletransmissionDateActionMax.Enabled = ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Checked
                deSelectionTransmissionJournalTeletransmissionDateActionMin.Enabled = ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Checked

                Dim strFiltre As String = Nothing
                Dim originalCriteria As String = Nothing
                Dim originalCriteria2 As String = Nothing
                originalCriteria2 = Nothing

                '| On sauvegarde les critères de filtre sur les lignes
                If Not DataGrid1.gvFrame2TransmissionJournalTeletransmission.DataSource Is Nothing Then
                    ' This saved row filter is restored if the new expression is rejected below.
                    originalCriteria = TryCast(DataGrid1.gvFrame2TransmissionJournalTeletransmission.DataSource, DataView).RowFilter
                End If
                '| On sauvegarde les critères de filtre sur les colonnes
                originalCriteria2 = DataGrid1.gvFrame2TransmissionJournalTeletransmission.ActiveFilterString

                ' The profile clause is skipped when the value is empty or equals TOUS, ignoring
                ' case.
                If IsEmpty(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.EditValue, True) = False Then
                    If TransformeCStr(lueSelectionTransmissionJournalTeletransmissionProfilUtilise.EditValue, False, True).ToUpper <> "TOUS" Then
                        strFiltre &= "NOM_PROFIL='" & lueSelectionTransmissionJournalTeletransmissionProfilUtilise.EditValue.ToString.Replace("'", "''") & "'"
                    End If
                End If

                If IsEmpty(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValue, True) = False Then
                    ' The value -1 skips the action clause. Otherwise the numeric code is mapped
                    ' through GetLibelleAction to the TYPE_ACTION label.
                    If TransformeCStr(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValue, False, True).ToUpper <> "-1" Then
                        If IsEmpty(strFiltre, True) = False Then
                            strFiltre &= " AND "
                        End If
                        strFiltre &= "TYPE_ACTION='" & GetLibelleAction(CType(CInt(lueSelectionTransmissionJournalTeletransmissionActionEffectuee.EditValue), CodeActionLog), True) & "'"
                    End If
                End If

                ' When both are set, both bounds are used and both are inclusive. Otherwise only
                ' whichever single bound is set is used.
                If ceSelectionTransmissionJournalTeletransmissionActionEffectueeDu.Checked = True Then
                    ' The date logic is the same as in the action journal: both bounds inclusive
                    ' when both are set, otherwise the single set bound, and nothing when neither
                    ' is set.
                    If Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) AndAlso Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) Then
                        If Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) Then
                            If IsEmpty(strFiltre, True) = False Then
                                strFiltre &= " AND "
                            End If
                            strFiltre &= "DATEHEURE >= " & FormaterDate(CDate(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue.ToString), False) & " AND DATEHEURE <=" & FormaterDate(CDate(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue.ToString), False)
                        End If
                    ElseIf Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) Then
                        If Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue) Then
                            If IsEmpty(strFiltre, True) = False Then
                                strFiltre &= " AND "
                            End If
                            strFiltre &= "DATEHEURE>=" & FormaterDate(CDate(deSelectionTransmissionJournalTeletransmissionDateActionMin.EditValue.ToString), False)
                        End If
                    ElseIf Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) Then
                        If Not IsDBNull(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) AndAlso Not IsNothing(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue) Then
                            If IsEmpty(strFiltre, True) = False Then
                                strFiltre &= " AND "
                            End If
                            strFiltre &= "DATEHEURE<=" & FormaterDate(CDate(deSelectionTransmissionJournalTeletransmissionDateActionMax.EditValue.ToString), False)
                        End If
                    End If
                End If

                If IsEmpty(strFiltre, True) = False Then
                    strFiltre &= " AND "
                End If
                ' This clause is always appended, so the expression is never empty when it is
                ' applied.
                strFiltre &= "PRIORITAIRE = True"

                ' Trim is applied only for the emptiness test, and the untrimmed text is used in
                ' the LIKE pattern.
                If Trim(TransformeCStr(cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Text, False, True)).Length > 0 Then
                    If IsEmpty(strFiltre, True) = False Then
                        strFiltre &= " AND "
                    End If
                    strFiltre &= "ACTION_EFFECTUEE LIKE '*" & cbeSelectionTransmissionJournalTeletransmissionActionEffectuee.Text.Replace("'", "''") & "*'"
                End If

                Try
                    ' With no data source, TryCast yields Nothing and this assignment throws. The
                    ' catch then does nothing, because its own data source check fails.
                    TryCast(DataGrid1.gvFrame2TransmissionJournalTeletransmission.DataSource, DataView).RowFilter = strFiltre
                Catch ex As Exception
                    If Not DataGrid1.gvFrame2TransmissionJournalTeletransmission.DataSource Is Nothing Then
                        TryCast(DataGrid1.gvFrame2TransmissionJournalTeletransmission.DataSource, DataView).RowFilter = originalCriteria
                    End If
                End Try

            End If
        End If

    End Sub

#End Region

#Region "Recherche Paraph historique"

    ''' <summary>
    ''' Builds SQL for the LOG table and returns it without running it. "WHERE 1=1" lets every
    ''' optional clause start with " AND " without tracking whether it is the first one.
    ''' </summary>
    Private Function RechercheTraitementRecherchePARAPH_HISTORIQUE() As String
        Dim strRequete As String = Nothing

        strRequete = "SELECT * FROM LOG WHERE 1=1 "
        ' ToString is called on EditValue directly, so the profile control must hold a value. The
        ' journal builders use IsEmpty for this check instead.
        If lueselectionParapheurHistoriqueProfilUtilise.EditValue.ToString.ToUpper <> "TOUS" Then
            strRequete &= " AND PROFIL='" & lueselectionParapheurHistoriqueProfilUtilise.EditValue.ToString.Replace("'", "''") & "'"
        End If

        If lueselectionParapheurHistoriqueActionEffectuee.EditValue.ToString.ToUpper <> "-1" Then
            ' Unlike the journals, the action is compared as a numeric CODE_ACTION. CInt makes
            ' sure only an integer reaches the SQL text.
            strRequete &= " AND CODE_ACTION=" & CInt(lueselectionParapheurHistoriqueActionEffectuee.EditValue.ToString) & ""
        End If

        If ceselectionParapheurHistoriqueActionEffectueeDu.Checked = True Then
            ' BETWEEN includes both ends. As in the journals, a single set bound becomes >= or <=,
            ' and no clause is added when neither date is set.
            If Not IsDBNull(deselectionParapheurHistoriqueDateActionMax.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMax.EditValue) AndAlso Not IsDBNull(deselectionParapheurHistoriqueDateActionMin.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMin.EditValue) Then
                If Not IsDBNull(deselectionParapheurHistoriqueDateActionMax.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMax.EditValue) Then
                    strRequete &= " AND DATE_ACTION BETWEEN " & FormaterDate(CDate(deselectionParapheurHistoriqueDateActionMin.EditValue.ToString), False) & " AND " & FormaterDate(CDate(deselectionParapheurHistoriqueDateActionMax.EditValue.ToString), False)
                End If
            ElseIf Not IsDBNull(deselectionParapheurHistoriqueDateActionMin.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMin.EditValue) Then
                If Not IsDBNull(deselectionParapheurHistoriqueDateActionMin.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMin.EditValue) Then
                    strRequete &= " AND DATE_ACTION>=" & FormaterDate(CDate(deselectionParapheurHistoriqueDateActionMin.EditValue.ToString), False)
                End If
            ElseIf Not IsDBNull(deselectionParapheurHistoriqueDateActionMax.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMax.EditValue) Then
                If Not IsDBNull(deselectionParapheurHistoriqueDateActionMax.EditValue) AndAlso Not IsNothing(deselectionParapheurHistoriqueDateActionMax.EditValue) Then
                    strRequete &= " AND DATE_ACTION<=" & FormaterDate(CDate(deselectionParapheurHistoriqueDateActionMax.EditValue.ToString), False)
                End If
            End If
        End If

        ' Always added. With profile TOUS, action -1 and no dates, the result is "SELECT * FROM
        ' LOG WHERE 1=1  AND PRIORITAIRE = True ORDER BY DATE_ACTION DESC,ID_ACTION DESC".
        strRequete &= " AND PRIORITAIRE = True"

        ' Newest actions come first, and ID_ACTION DESC orders rows that share the same
        ' DATE_ACTION.
        strRequete &= " ORDER BY DATE_ACTION DESC,ID_ACTION DESC"

        Return strRequete

    End Function

#End Region

End Module
