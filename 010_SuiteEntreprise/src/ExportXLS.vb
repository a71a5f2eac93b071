' Turns a flat table of coded bank-file records into the table to export. ReformaterColonnes
' constructs a FormatsExportXLS for the chosen type, which fills class-level dictionaries of
' columns, record codes and column groups that are then read back. Header records are held and
' copied under each following detail record, so every output row is one detail record carrying its
' header's values. Grouped columns are then concatenated through DataTableHelper.MergeColumns,
' bank fields are completed, midnight dates are reformatted and display labels are applied before
' dt is replaced.
Imports System.Text
Imports DevExpress.XtraEditors

Module ExportXLS

    ''' <summary>
    ''' These must equal the prefixes FormatsExportXLS builds its keys with, because its
    ''' LignesExport values are matched against them in the Select Case and in the StartsWith test
    ''' below.
    ''' </summary>
    Public Header As String = "HEADER_"
    Public Contenu As String = "CONTENU_"
    Public footer As String = "FOOTER_"

    ''' <summary>
    ''' Replaces dt with a table that holds only the columns of the chosen format, with one row per
    ''' detail record. Each row also carries the values of the last header record. blnAllOK is only
    ''' ever set to False, when the format is unknown or the transformation fails.
    ''' </summary>
    Public Sub ReformaterColonnes(ByRef dt As DataTable, ByVal typeExport As EnumTypeExportXLS, ByRef blnAllOK As Boolean, ByRef strTypeExport As String)

        'On créé un nouveau datatable
        Dim dtExport As New DataTable
        'On créer un nouveau dictionnaire qui contiendra les colonnes à exporter
        Dim dicColonnes As New Dictionary(Of String, String)
        Dim dicLignes As New Dictionary(Of String, String)
        Dim dicGroupes As New Dictionary(Of String, String)
        Dim isFormatConnu As Boolean = False
        'Le paramètre essaie de créer une instance du type de format correspondant
        Dim formatsExport As New FormatsExportXLS(typeExport, isFormatConnu)
        If Not isFormatConnu Then
            XtraMessageBox.Show("Format de fichier '" & strTypeExport & "' non supporté par ce type d'exportation", "Format non supporté", MessageBoxButtons.OK, MessageBoxIcon.Information)
            blnAllOK = False
            Exit Sub
        End If

        dicColonnes = FormatsExportXLS.ColonnesExport
        dicLignes = FormatsExportXLS.LignesExport
        ' GroupesExport keeps an earlier format's value when the current format does not assign
        ' it. It is read only for group ids found in column labels.
        dicGroupes = FormatsExportXLS.GroupesExport

        Try

            For Each kvp As KeyValuePair(Of String, String) In dicColonnes
                dtExport.Columns.Add(kvp.Key)
            Next

            '// Post traitement //

            Dim headerRow As DataRow = dtExport.NewRow()

            For i As Integer = 0 To dt.Rows.Count - 1

                Dim row As DataRow = dtExport.NewRow()
                Dim typeEnregistrement As String = TurboDLL.General.TransformeCStr(dt.Rows(i)("CODE_ENREGISTREMENT"), False, True)
                If Not dicLignes.ContainsKey(typeEnregistrement) Then
                    Continue For
                End If

                Dim ligneSelect As String = dicLignes(typeEnregistrement)
                ' For a detail record, row becomes the headerRow object itself, so the detail
                ' values are written into it on top of the header values. Other records fill the
                ' fresh row from above, and the row made here for a header is discarded when row
                ' replaces it below.
                Select Case ligneSelect
                    Case Header
                        headerRow = dtExport.NewRow()
                    Case Contenu
                        row = headerRow
                End Select

                For j As Integer = 0 To dt.Columns.Count - 1
                    Dim name As String = dt.Columns(j).ColumnName
                    For k As Integer = 0 To dtExport.Columns.Count - 1
                        ' An output name must start with the record's prefix and end with the
                        ' source name, so ECR_LIBELLE2 on a detail record fills
                        ' CONTENU_ECR_LIBELLE2 and not HEADER_ECR_LIBELLE2. When several source
                        ' names end the same output name, the last one in dt's column order wins.
                        If dtExport.Columns(k).ColumnName.EndsWith(name) AndAlso dtExport.Columns(k).ColumnName.StartsWith(ligneSelect) Then
                            row(k) = dt.Rows(i)(j)
                        End If
                    Next
                Next

                ' A copy is added because row is the shared headerRow, which the next detail
                ' record changes again and which can be added to the table only once.
                If ligneSelect = Contenu Then
                    Dim newRow As DataRow = dtExport.NewRow()
                    newRow.ItemArray = CType(row.ItemArray.Clone(), Object())
                    dtExport.Rows.Add(newRow)
                Else
                    ' Any non-detail record, footer included, becomes the header of the detail
                    ' records that follow it.
                    headerRow = row
                End If
            Next


            Dim dtColonnes As New DataTable()
            Dim listGroupes As New List(Of Integer)()

            dtColonnes.Columns.Add("ID_GROUPE")
            dtColonnes.Columns.Add("NOM_COLONNE")

            ' Only labels of exactly the form "id|label" are grouped. A non-numeric id makes CInt
            ' throw and fails the export.
            For v As Integer = 0 To dtExport.Columns.Count - 1
                Dim k As String = dtExport.Columns(v).ColumnName
                Dim s As String = dicColonnes(k)

                Dim ss() As String = s.Split("|")

                If ss.Length = 2 Then
                    Dim idGroupe As Integer = CInt(ss(0))

                    Dim nR As DataRow = dtColonnes.NewRow()
                    nR.Item("ID_GROUPE") = idGroupe
                    nR.Item("NOM_COLONNE") = k
                    dtColonnes.Rows.Add(nR)

                    If Not listGroupes.Contains(idGroupe) Then
                        listGroupes.Add(idGroupe)
                    End If
                End If
            Next

            For Each idGroupe As Integer In listGroupes
                Dim lignesColonnes() As DataRow = dtColonnes.Select("ID_GROUPE = " & idGroupe)
                Dim listinterneGroupe As New List(Of String)()

                For p As Integer = 0 To lignesColonnes.Length - 1
                    listinterneGroupe.Add(CStr(lignesColonnes(p).Item("NOM_COLONNE")))
                Next

                ' The Integer id is converted to text for the lookup, and a missing entry throws.
                ' "9|RIB Emetteur" names the merged column and moves it to ordinal 9, while "RIB"
                ' alone leaves it last. Members keep dtExport's column order, which is also their
                ' concatenation order.
                Dim s As String = dicGroupes(idGroupe)

                Dim ss() As String = s.Split("|")

                Dim nomMerge As String = ""
                Dim indexPosition As Integer = -1

                If ss.Length = 1 Then
                    nomMerge = ss(0)

                ElseIf ss.Length = 2 Then
                    indexPosition = CInt(ss(0))
                    nomMerge = ss(1)
                End If

                ' This runs before the key is computed below, so a key filled in there shows in
                ' its own column but not in the merged value.
                DataTableHelper.MergeColumns(dtExport, nomMerge, listinterneGroupe.ToArray())
                If indexPosition > -1 Then
                    dtExport.Columns(nomMerge).SetOrdinal(indexPosition)
                End If

            Next


            ' -------------------- transformations diverses -------------------------
            For r As Integer = 0 To dtExport.Rows.Count - 1


                'TFS 11690, si BIC null mais composant dos_cb de type iban, on essaie de retrouver le BIC
                If dtExport.Columns.Contains(Header & "BIC") Then
                    ' These steps read prefixed names, so they must come before the renaming at
                    ' the end. A HEADER_BIC or HEADER_AGENCE column requires a HEADER_DOS_CB
                    ' column as well, since reading a missing column throws.
                    Dim bic As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "BIC"), False, True)
                    Dim dos_cb As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "DOS_CB"), False, True)
                    If TurboDLL.General.IsEmpty(bic, True) AndAlso Not TurboDLL.General.IsEmpty(dos_cb, True) Then
                        bic = TurboDLL.General.GetBicFromIban(dos_cb)
                        If Not TurboDLL.General.IsEmpty(bic, True) Then
                            dtExport.Rows(r)(Header & "BIC") = bic
                        End If
                    End If
                End If


                'TFS 11690, si agence null mais composant dos_cb de type iban, on essaie de re-trouver l'agence
                If dtExport.Columns.Contains(Header & "AGENCE") Then
                    Dim agence As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "AGENCE"), False, True)
                    Dim dos_cb As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "DOS_CB"), False, True)
                    If TurboDLL.General.IsEmpty(agence, True) AndAlso Not TurboDLL.General.IsEmpty(dos_cb, True) Then
                        agence = TurboDLL.General.GetNomBankFromIban(dos_cb)
                        If Not TurboDLL.General.IsEmpty(agence, True) Then
                            dtExport.Rows(r)(Header & "AGENCE") = agence
                        End If
                    End If
                End If


                ' rib is filled when the row has a key, given or computed. Otherwise the bank name
                ' lookup below receives "FR76" alone.
                Dim rib As String = String.Empty

                ' Only HEADER_ columns are tested, so bank fields kept under CONTENU_ get no
                ' completion.
                If dtExport.Columns.Contains(Header & "DOS_CLERIB") Then

                    Dim dosClerib As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "DOS_CLERIB"), False, True)
                    If TurboDLL.General.IsEmpty(dosClerib, True) Then

                        'Par précaution, si le compte n'est pas vide, on essaie de calculer la clé RIB
                        If Not TurboDLL.General.IsEmpty(dtExport.Rows(r)(Header & "DOS_COMPTE"), True) Then

                            ' The key is computed from bank code, branch code and account, with
                            ' "00" in the key's place. It is then written back to the row and
                            ' appended to rib.
                            rib = String.Concat(dtExport.Rows(r)(Header & "DOS_CB"), dtExport.Rows(r)(Header & "DOS_CG"), dtExport.Rows(r)(Header & "DOS_COMPTE"))
                            dosClerib = TurboDLL.General.GeneralControlerRib(rib & "00")
                            dtExport.Rows(r)(Header & "DOS_CLERIB") = dosClerib
                            rib = rib & dosClerib

                        End If
                    Else
                        rib = String.Concat(dtExport.Rows(r)(Header & "DOS_CB"), dtExport.Rows(r)(Header & "DOS_CG"), dtExport.Rows(r)(Header & "DOS_COMPTE"), dosClerib)
                    End If

                End If

                'On essaie de retrouver le nom de la banque
                If dtExport.Columns.Contains(Header & "DOS_BANQUE") Then
                    Dim dosBanque As String = TurboDLL.General.TransformeCStr(dtExport.Rows(r)(Header & "DOS_BANQUE"), False, True)
                    If TurboDLL.General.IsEmpty(dosBanque, True) Then
                        'On essaie de retrouver le nom (par reconstitution de l'iban)
                        If Not TurboDLL.General.IsEmpty(dtExport.Rows(r)(Header & "DOS_CB"), True) Then
                            Dim nomBanque As String = TurboDLL.General.GetNomBankFromIban("FR76" & rib)
                            If Not TurboDLL.General.IsEmpty(nomBanque, True) Then
                                dtExport.Rows(r)(Header & "DOS_BANQUE") = nomBanque
                            End If
                        End If
                    End If
                End If


                'On formate les dates (dd/MM/yyyy). obligatoire (TFS 12565)
                For j As Integer = 0 To dtExport.Columns.Count - 1
                    ' The test runs on prefixed names, so any column containing DATE qualifies. A
                    ' value whose hour, minute and second are zero becomes dd/MM/yyyy text. A
                    ' value with a time of day, or one converting to DateTime.MinValue, is left
                    ' unchanged.
                    If (dtExport.Columns(j).ColumnName.Contains("DATE")) Then
                        Dim bkCol As DateTime = TurboDLL.General.TransformeCDateTime(dtExport.Rows(r)(j))
                        If bkCol > DateTime.MinValue AndAlso bkCol.Hour = 0 AndAlso bkCol.Minute = 0 AndAlso bkCol.Second = 0 Then
                            dtExport.Rows(r)(j) = Format(bkCol, "dd/MM/yyyy")
                        End If
                    End If
                Next


            Next

            'Remplacer les intitulés des colonnes
            For j As Integer = 0 To dtExport.Columns.Count - 1
                ' Merged columns are not keys and keep their name, while a label such as "1|Compte
                ' Emetteur" becomes "Compte Emetteur". A label already used by another column
                ' makes the rename throw and fails the export.
                If dicColonnes.ContainsKey(dtExport.Columns(j).ColumnName) Then
                    Dim newNomColonne As String = dicColonnes(dtExport.Columns(j).ColumnName)

                    If newNomColonne.Contains("|") Then
                        newNomColonne = newNomColonne.Split("|")(1)
                    End If

                    dtExport.Columns(j).ColumnName = newNomColonne
                End If
            Next

            ' dt is replaced only here. An exception anywhere above leaves dt as it was passed in
            ' and sets blnAllOK to False.
            dt = dtExport.Copy()


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Erreur d'exportation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            blnAllOK = False
        End Try

    End Sub

    ''' <summary>
    ''' Class to do DataTable transformations
    ''' </summary>
    Public Class DataTableHelper

        Private Sub New()
        End Sub
        ''' <summary>
        ''' Appends newColumn and fills each row with the listed columns' text joined without a
        ''' separator, so A, B, C and D give ABCD. DBNull adds nothing. The listed columns remain,
        ''' and a newColumn name already present throws.
        ''' </summary>
        Public Shared Sub MergeColumns(ByVal t As DataTable, ByVal newColumn As String, ByVal ParamArray columnsToMerge() As String)

            t.Columns.Add(newColumn)
            For row As Integer = 0 To t.Rows.Count - 1
                Dim sb As New StringBuilder()

                For i As Integer = 0 To columnsToMerge.Length - 1
                    sb.Append(t.Rows(row)(columnsToMerge(i)))
                Next

                t.Rows(row)(newColumn) = sb.ToString()
            Next
        End Sub

    End Class


End Module
