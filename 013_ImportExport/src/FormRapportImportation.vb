' Shows the result report of an import or export run, read from the text file at
' Main.gstrCheminRapportImportation in code page 1252, in the GridControlRapport grid, with a
' summary grid beside it. The load handler reads the first line: if it starts with "dyn__", it is
' a tab-separated column header, and the table is built from it (dynamic report). Otherwise the
' file is read again as fixed 10 or 11 field records. The table filled by the load
' (dtEnregistrements), the dynamic flag and the shared ParametresRapportDynamique column names are
' then used by the filter, save and open-file handlers. When the fixed format yields no rows, the
' grid is swapped for a memo filled from the application's conversion log.
Imports System.Text

Public Class FormRapportImportation

#Region "Déclaration des variables"
  ''' <summary>
  ''' Indique si le rapport en cours d'affichage est un rapport dynamique (vrai) ou non (faux)
  ''' </summary>
  Dim isRapportDynamique As Boolean = False
  ''' <summary>
  ''' Chaine contenant le ou les premiers fichiers traités
  ''' </summary>
  Dim strFirstFile As String = Nothing
  ''' <summary>
  ''' Lignes de résultat
  ''' </summary>
  ''' <remarks>Ces lignes sont stockées en mémoire avant d'être affectées aux différentes EGrid</remarks>
  Dim listeResultats As List(Of String)
  Dim hsRecap As New Hashtable
  Dim hsRapport As New Hashtable
  ''' <summary>
  ''' Table contenant les informations à importer
  ''' </summary>
  Dim dtEnregistrements As DataTable = Nothing

#End Region

  ''' <summary>
  ''' Charger le repositoryItemImagecombo pour afficher l'image OK ou KO
  ''' </summary>
  Private Sub chargerRII()
    ' Sets up the editor that the load handler gives to every Integer grid column. Item values 0
    ' and 1 map to image indices 0 and 1 of ImageCollectionConvertit, so CONVERTIT or "[bln]"
    ' cells show an image. Any exception here is swallowed.
    Try
      ' Modif du 22 08 2007
      'add horzAlignement properties
      Me.RepositoryItemImageComboBoxOkKo.AutoHeight = False
      Me.RepositoryItemImageComboBoxOkKo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.RepositoryItemImageComboBoxOkKo.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
      Me.RepositoryItemImageComboBoxOkKo.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("0", 0, 0), _
                                                                                                                New DevExpress.XtraEditors.Controls.ImageComboBoxItem("1", 1, 1)})
      Me.RepositoryItemImageComboBoxOkKo.LargeImages = Me.ImageCollectionConvertit
      Me.RepositoryItemImageComboBoxOkKo.Name = "RepositoryItemImageComboBoxOkKo"
      Me.RepositoryItemImageComboBoxOkKo.SmallImages = Me.ImageCollectionConvertit
    Catch ex As Exception
      ' pas d'action
    End Try

  End Sub

  ''' <summary>
  ''' Shared column names, set while a dynamic header is parsed and read by the filter and open-file
  ''' handlers. Being Shared, they outlive the form and are never reset. A later header without a
  ''' matching column keeps the previous value. When several header fields match, the last one wins.
  ''' </summary>
  Public Class ParametresRapportDynamique
    Private Shared _Colonne_OK As String
    Public Shared Property Colonne_OK() As String
      Get
        Return _Colonne_OK
      End Get
      Set(ByVal value As String)
        _Colonne_OK = value
      End Set
    End Property

    Private Shared _Colonne_NomFichier As String
    Public Shared Property Colonne_NomFichier() As String
      Get
        Return _Colonne_NomFichier
      End Get
      Set(ByVal value As String)
        _Colonne_NomFichier = value
      End Set
    End Property

  End Class

#Region "Chargement de la fiche"

  ''' <summary>
  ''' The optional default is an empty string, so strFirstFile is Nothing only when Nothing is
  ''' passed explicitly. That case switches the load to the per-data layout, without the file column
  ''' or technical-report button. Skins are registered here and again in the load handler.
  ''' </summary>
  Public Sub New(Optional ByVal strFirstFilePP As String = "")

    Try
      ' Cet appel est requis par le concepteur.
      InitializeComponent()
    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try

    ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
    Try
      Me.Icon = Main.IconeSuiteEntreprise

      DevExpress.UserSkins.OfficeSkins.Register()
      DevExpress.UserSkins.BonusSkins.Register()

      DevExpress.Skins.SkinManager.EnableFormSkins()

      DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
      DevExpress.Skins.SkinManager.EnableMdiFormSkins()

      strFirstFile = strFirstFilePP
    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try
  End Sub
  ''' <summary>
  ''' Loader de la fiche
  ''' </summary>
  Private Sub FormRapportMigration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Ajoutez tout code d'initialisation dans Sub New après l'appel InitializeComponent().
    Try

      chargerRII()

      ' Modification du 28 avril 2009
      Select Case Main.gstrModuleSelec
        ' Only "Export" and "Import" change the title; any other module keeps the designer
        ' caption.
        Case "Export"
          Me.Text = "Rapport d'exportation"
        Case "Import"
          Me.Text = "Rapport d'importation"
      End Select


      DevExpress.UserSkins.OfficeSkins.Register()
      DevExpress.UserSkins.BonusSkins.Register()

      DevExpress.Skins.SkinManager.EnableFormSkins()

      DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
      DevExpress.Skins.SkinManager.EnableMdiFormSkins()

      Me.LookAndFeel.SkinName = "Office 2007 Blue"
      Me.LookAndFeel.SetSkinStyle("Office 2007 Blue")
      Me.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin

      ' Created only here, so listeResultats stays Nothing until the form has loaded. Only the
      ' fixed-format pass adds lines to it.
      listeResultats = New List(Of String)

    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try

    ' 16 O7 2008 : Chargement du rapport dynamique
    dtEnregistrements = New DataTable()

    ' First pass: the header line goes into strParametres and every later line into
    ' listeLignesRapport. Both passes must use the same 1252 encoding.
    Dim loadDynamique As Boolean = False
    Dim strParametres As String = String.Empty
    Dim listeLignesRapport As New List(Of String)
    Using sr As New System.IO.StreamReader(Main.gstrCheminRapportImportation, System.Text.Encoding.GetEncoding(1252))
      strParametres = sr.ReadLine()
      ' A blank first line ends the load before any table is built, after setting DialogResult so
      ' that a modal display closes.
      If General.IsEmpty(strParametres, True) = True Then
        MessageBox.Show("Aucun rapport à éditer", "Pas de rapport disponible", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Exit Sub
      End If

      If strParametres.StartsWith("dyn__") Then
        isRapportDynamique = True
      End If

      ' Do...Loop Until reads at least one line after the header, even when the header was the
      ' last line.
      Do
        listeLignesRapport.Add(sr.ReadLine())

      Loop Until sr.EndOfStream

    End Using

    ' Dynamic format, for example a header
    ' "dyn__NomFichier<TAB>Ligne<TAB>Statut[bln]<TAB>Message". This gives string columns
    ' NomFichier, Ligne and Message and an Integer column Statut, with Colonne_NomFichier =
    ' "NomFichier" (matched case-insensitively) and Colonne_OK = "Statut". The last data line is
    ' taken out as the summary before the rows are built.
    If isRapportDynamique Then
      ' Créer la table
      dtEnregistrements.Columns.Clear()

      ' 01 03 2011
      ' S'il y a des résultats, les extraire
      Dim lblResult As String = If(listeLignesRapport IsNot Nothing AndAlso listeLignesRapport.Count > 0, listeLignesRapport(listeLignesRapport.Count - 1), "")
      ' Puis les supprimer des lignes du rapport 
      listeLignesRapport.RemoveAt(listeLignesRapport.Count - 1)


      ' Replace removes every occurrence of "dyn__", not only the prefix, so a column name
      ' containing it loses that part too.
      strParametres = strParametres.Replace("dyn__", "")
      Dim split As String() = strParametres.Split(ControlChars.Tab)


      For i As Integer = 0 To split.Length - 1
        If split(i).ToLower().Contains("nomfichier") Then
          ParametresRapportDynamique.Colonne_NomFichier = split(i)
        End If
        If split(i).Contains("[bln]") Then
          ' type int
          dtEnregistrements.Columns.Add(split(i).Replace("[bln]", ""), GetType(Integer))
          ParametresRapportDynamique.Colonne_OK = split(i).Replace("[bln]", "")
        Else
          dtEnregistrements.Columns.Add(split(i))
        End If

      Next

      ' Fields are matched to columns by position and split on tabs only. Integer columns get 1 or
      ' 0 from TransformeCBool; all others go through TransformeCStr.
      For i As Integer = 0 To listeLignesRapport.Count - 1

        Dim data() As String = listeLignesRapport(i).Split(ControlChars.Tab)
        Dim dr As DataRow = dtEnregistrements.NewRow()
        For y As Integer = 0 To data.Length - 1
          If dr.Table.Columns(y).DataType.ToString = GetType(Integer).ToString Then
            If TurboDLL.General.TransformeCBool(data(y)) Then
              dr(y) = 1
            Else
              dr(y) = 0
            End If

          Else
            dr(y) = General.TransformeCStr(data(y), False, True)

          End If
        Next
        dtEnregistrements.Rows.Add(dr)
      Next

      ' PopulateColumns creates grid columns from the table. The editor and width changes that
      ' follow are made inside BeginDataUpdate/EndDataUpdate so the view refreshes once.
      Me.GridControlRapport.DataSource = dtEnregistrements
      Me.GridViewRapport.PopulateColumns()

      Me.GridViewRapport.BeginDataUpdate()

      For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.GridViewRapport.Columns
        If col.ColumnType Is GetType(Integer) Then
          col.ColumnEdit = Me.RepositoryItemImageComboBoxOkKo
          col.Width = 60
        End If
      Next

      ' Groups on the first header column, the file name in the example above; ExpandAllGroups
      ' below opens every group.
      Me.GridViewRapport.Columns(0).Group()

      Try
        ' The last column gets the memo editor for multi-line text. The Try covers a view with no
        ' columns.
        GridViewRapport.Columns(Me.GridViewRapport.Columns.Count - 1).ColumnEdit = Me.RepositoryItemMemoEdit1
      Catch ex As Exception

      End Try
      GridViewRapport.EndDataUpdate()

      Me.GridViewRapport.ExpandAllGroups()

      ' Counts through the view's DataView, so the label matches what the grid shows.
      Dim nb As Integer = CType(Me.GridViewRapport.DataSource, DataView).Count
      Me.lblNbInfo.Text = nb & " information" + General.Pluriel(nb, False)
      Me.GridViewRapport.BestFitColumns()
      Me.GridViewRapport.RefreshData()

      ' Summary line format, for example "Importés:12#Rejetés:3", gives two rows (Importés, 12)
      ' and (Rejetés, 3). A piece without a colon, or with an empty side, is skipped.
      Dim dt As New DataTable
      dt.Columns.Add("LIGNE_RESULT")
      dt.Columns.Add("NB_RESULT")
      Dim lignesResultat() As String = lblResult.Trim().Split("#"c)
      For Each ligneResultat As String In lignesResultat
        Dim lignesplit() As String = ligneResultat.Split(":"c)
        If lignesplit.Length > 1 AndAlso lignesplit(0) <> String.Empty AndAlso lignesplit(1) <> String.Empty Then
          Dim dr As DataRow = dt.NewRow()
          dr("LIGNE_RESULT") = lignesplit(0)
          dr("NB_RESULT") = lignesplit(1)
          dt.Rows.Add(dr)
        End If
      Next

      GridControl1.DataSource = dt

      ' A dynamic report never reaches the fixed-format code below.
      Exit Sub
    End If

    ' =============================================================================================================

    Try
      ' Per-data mode: the file column is hidden and ungrouped, and the operation column is
      ' relabelled as a number.
      If strFirstFile Is Nothing Then
        ' Donc mode par donnée, on peut passer en pas plage
        ' virer le bouton rapport technique
        Me.sbRapportTechnique.Visible = False

        Me.GridColumnFichier.Visible = False
        Me.GridColumnFichier.GroupIndex = -1

        Me.GridColumnOperation.Caption = "N°"
      End If

      ' Fixed schema. INDICE_OPE and CONVERTIT are Integer, so the "CONVERTIT = 0" filter and the
      ' OK/KO image editor apply to them.
      dtEnregistrements.Columns.Add("NOM_FICHIER")
      dtEnregistrements.Columns.Add("REMISE")
      dtEnregistrements.Columns.Add("INDICE_OPE", GetType(Integer))
      dtEnregistrements.Columns.Add("NOM_DEST")
      dtEnregistrements.Columns.Add("DOM_DEST")
      dtEnregistrements.Columns.Add("CONVERTIT", GetType(Integer))
      dtEnregistrements.Columns.Add("MANDAT_CREE")
      dtEnregistrements.Columns.Add("MESSAGES")
    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try

    ' For the "Ecritures" module, the designer columns bound to NOM_DEST and DOM_DEST are
    ' relabelled RIB and Montant.
    If Main.gstrModuleImp = "Ecritures" Then
      Me.GridViewRapport.Columns("NOM_DEST").Caption = "RIB"
      Me.GridViewRapport.Columns("DOM_DEST").Caption = "Montant"
    End If

    Dim ModifMATCREE As Boolean = False
    Try
      ' Second pass over the same file, from its first line.
      Using rapport As New System.IO.StreamReader(Main.gstrCheminRapportImportation, System.Text.Encoding.GetEncoding(1252))

        While Not rapport.EndOfStream
          Try
            Dim strLigneRapport As String = rapport.ReadLine()
            Dim strSplit() As String = strLigneRapport.Split(ControlChars.Tab)


            ' Record lines need 10 or 11 fields. A line with 2 to 9 fields, or a non-numeric
            ' INDICE_OPE or CONVERTIT, throws inside the inner Try. It is logged and its row is
            ' not added, although the line was already put into listeResultats.
            If strSplit.Length > 1 Then
              Me.listeResultats.Add(strLigneRapport)
              Dim rd As DataRow = dtEnregistrements.NewRow()
              rd("NOM_FICHIER") = strSplit(0)
              ' Fields "12", "E1" and "C3" give: N°12 : Emetteur "E1" (C3).
              rd("REMISE") = "N°" + strSplit(1) + " : Emetteur " + """" + strSplit(2) + """" + " (" + strSplit(3) + ")"
              rd("INDICE_OPE") = strSplit(4)
              rd("NOM_DEST") = strSplit(5)
              rd("DOM_DEST") = strSplit(6)
              rd("CONVERTIT") = strSplit(7)

              rd("MANDAT_CREE") = strSplit(8)

              ' Column visibility depends on field 8 being non-blank on any line, while the stored
              ' value ends up as field 9 because the next line overwrites it.
              If strSplit(8) IsNot Nothing AndAlso strSplit(8).Trim.Length > 0 Then ModifMATCREE = True
              rd("MANDAT_CREE") = strSplit(9)

              ' With 11 fields, MESSAGES comes from field 10 split on "|", with blank pieces
              ' dropped. "A||B|" becomes "A" and "B" on two lines. With 10 fields, field 9 is
              ' copied into MESSAGES as well.
              If strSplit.Length = 11 Then

                Dim strMess1 As String = General.TransformeCStr(strSplit(10), False, True)
                Dim data() As String = strMess1.Split("|"c)

                Dim sb As New StringBuilder
                For Each line As String In data
                  If line.Trim() <> String.Empty Then
                    sb.Append(line)
                    sb.Append(ControlChars.NewLine)
                  End If
                Next
                If sb.Length > 0 Then
                  ' Removes the newline appended after the last kept piece.
                  sb.Remove(sb.Length - ControlChars.NewLine.Length, ControlChars.NewLine.Length)
                End If

                rd("MESSAGES") = sb.ToString()
              Else
                rd("MESSAGES") = strSplit(9)
              End If

              dtEnregistrements.Rows.Add(rd)
            ElseIf strSplit.Length = 1 Then
              ' Cas particulier des résultats de migration/intégration
              Me.listeResultats.Add(strSplit(0))

              ' Summary line, parsed as in the dynamic case. Each such line rebuilds the table, so
              ' only the last one is shown.
              Dim dt As New DataTable
              dt.Columns.Add("LIGNE_RESULT")
              dt.Columns.Add("NB_RESULT")
              Dim lignesResultat() As String = strSplit(0).Trim().Split("#"c)
              For Each ligneResultat As String In lignesResultat
                Dim lignesplit() As String = ligneResultat.Split(":"c)
                If lignesplit.Length > 1 AndAlso lignesplit(0) <> String.Empty AndAlso lignesplit(1) <> String.Empty Then
                  Dim dr As DataRow = dt.NewRow()
                  dr("LIGNE_RESULT") = lignesplit(0)
                  dr("NB_RESULT") = lignesplit(1)
                  dt.Rows.Add(dr)
                End If
              Next

              GridControl1.DataSource = dt
            End If

          Catch ex As Exception
            General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
          End Try
        End While
      End Using
    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try


    Try
      Me.GridControlRapport.DataSource = Me.dtEnregistrements
      Me.GridViewRapport.ExpandAllGroups()
      Me.GridColumnMandatCree.Visible = ModifMATCREE
      ' No record rows: the count label, filter box and grid are hidden, and the memo shows the
      ' technical report instead.
      If Me.GridViewRapport.RowCount = 0 Then
        Me.lblNbInfo.Text = ""

        Me.ceQueIncorrect.Visible = False
        Me.sbRapportTechnique.Visible = False
        Me.MemoEditRapportTech.Visible = True
        Me.GridControlRapport.Visible = False

        LoadRapportTechnique()
      Else
        Me.lblNbInfo.Text = dtEnregistrements.Rows.Count & " information" + General.Pluriel(dtEnregistrements.Rows.Count, False)
      End If

    Catch ex As Exception
      General.wLog("Erreur bloquante dans " + Reflection.MethodBase.GetCurrentMethod.Name + ex.Message + ex.StackTrace)
    End Try

  End Sub
#End Region

  Private Sub sbSauvegarder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSauvegarder.Click

    Using dialogue As New SaveFileDialog
      ' Day and month are not zero-padded in the default name.
      Dim strFichierExp As String = "Rapport_importation_" & Date.Now.Day & "-" & Date.Now.Month & "-" & Date.Now.Year & ".txt"
      dialogue.FileName = strFichierExp
      dialogue.Filter = "Fichier Texte|*.TXT"
      dialogue.DefaultExt = "TXT"

      Dim dlrSave As DialogResult = dialogue.ShowDialog

      If dlrSave <> Windows.Forms.DialogResult.OK Then
        Exit Sub
      End If

      If Not General.IsEmpty(dialogue.FileName, True) Then
        Try
          ' With the memo shown, the text is appended (append flag True) to the chosen file
          ' instead of replacing it. GoTo then skips the copy and goes straight to the open
          ' prompt.
          If Me.MemoEditRapportTech.Visible = True Then
            Using writer As New System.IO.StreamWriter(dialogue.FileName, True, System.Text.Encoding.GetEncoding(1252))
              writer.WriteLine(Me.MemoEditRapportTech.Text)
            End Using
            GoTo L
          End If

          ' Both branches replace any existing target with a byte copy of the report file.
          If isRapportDynamique Then ' "clone" du fichier de rapport
            If IO.File.Exists(dialogue.FileName) Then System.IO.File.Delete(dialogue.FileName)
            IO.File.Copy(Main.gstrCheminRapportImportation, dialogue.FileName)
          Else
            If IO.File.Exists(dialogue.FileName) Then System.IO.File.Delete(dialogue.FileName)
            IO.File.Copy(Main.gstrCheminRapportImportation, dialogue.FileName)
          End If

' Opens the saved file with excel.exe, quoting the path so spaces survive. If that process cannot
' start, Process.Start on the file falls back to the shell's file association.
L:        If DevExpress.XtraEditors.XtraMessageBox.Show("Fichier correctement enregistré, ouvrir le fichier ?", "Ouvrir le fichier", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim pProcessWork As New Process
            Try
              pProcessWork.StartInfo.FileName = "excel.exe"
              ' Modif du 21 11 2012 : prise en compte des fichiers dont le chemin comporte un ESPACE
              pProcessWork.StartInfo.Arguments = Chr(34) & dialogue.FileName & Chr(34)
              pProcessWork.Start()
            Catch
              Process.Start(dialogue.FileName)
            End Try
          End If
        Catch ex As Exception
          AlerteAfficherMessage(9999, ex.Message, "")

        End Try
      End If
    End Using

  End Sub

  ''' <summary>
  ''' Afficher les enregistrements qui n'ont pas migré
  ''' </summary>
  Private Sub ceQueIncorrect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ceQueIncorrect.CheckedChanged

    If isRapportDynamique Then
      ' In dynamic mode, filtering needs a Colonne_OK that exists in the current table. Otherwise,
      ' or when unchecked, the filter is cleared.
      If ceQueIncorrect.Checked AndAlso Not String.IsNullOrEmpty(ParametresRapportDynamique.Colonne_OK) AndAlso dtEnregistrements.Columns.Contains(ParametresRapportDynamique.Colonne_OK) Then
        ' Column "Statut" gives "[Statut] = 0". A "]" in the name is escaped with a backslash, as
        ' DataColumn expressions require inside brackets.
        CType(Me.GridViewRapport.DataSource, DataView).RowFilter = "[" & ParametresRapportDynamique.Colonne_OK.Replace("]", "\]") & "] = 0"
      Else
        CType(Me.GridViewRapport.DataSource, DataView).RowFilter = Nothing
      End If
      Me.lblNbInfo.Text = CType(Me.GridViewRapport.DataSource, DataView).Count & " information" + General.Pluriel(CType(Me.GridViewRapport.DataSource, DataView).Count, False)
      Me.GridViewRapport.ExpandAllGroups()
    Else
      If ceQueIncorrect.Checked Then
        ' Keeps only rows whose CONVERTIT integer is 0.
        CType(Me.GridViewRapport.DataSource, DataView).RowFilter = "CONVERTIT = 0"
      Else
        CType(Me.GridViewRapport.DataSource, DataView).RowFilter = Nothing
      End If
      Me.lblNbInfo.Text = CType(Me.GridViewRapport.DataSource, DataView).Count & " information" + General.Pluriel(CType(Me.GridViewRapport.DataSource, DataView).Count, False)
      Me.GridViewRapport.ExpandAllGroups()
    End If

  End Sub

  Private Sub sbRapportTechnique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbRapportTechnique.Click

  End Sub

  ''' <summary>
  ''' Fills the memo from log\RapportDeConversion.txt under the application folder. strFirstFile
  ''' must not be Nothing, because Trim would throw. The only caller runs inside a Try.
  ''' </summary>
  Private Sub LoadRapportTechnique()
    If strFirstFile.Trim <> "" Then
      Dim strRapportTechnique As New StringBuilder
      Try
        Dim bTrouve As Boolean = False
        Using sr As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\log\" & "RapportDeConversion.txt")
          While Not sr.EndOfStream
            Dim strLigne As String = sr.ReadLine()
            ' A section header is a line holding "****", strFirstFile and today's short date
            ' string.
            If strLigne.Contains("****") AndAlso strLigne.Contains(strFirstFile) Then
              If strLigne.Contains(Now.ToShortDateString) Then
                ' A later matching header restarts the buffer, so only the last matching section
                ' is kept.
                If bTrouve Then
                  strRapportTechnique = New StringBuilder
                End If
                bTrouve = True
              End If
            End If
            ' Once a header has matched, every following line is copied to the end of the file,
            ' including later non-matching sections. Each "****" line is preceded by a blank line.
            If bTrouve Then
              If strLigne.Contains("****") Then
                strRapportTechnique.AppendLine()
              End If
              strRapportTechnique.AppendLine(strLigne)
            End If
          End While
        End Using

        ' With no match, or on any read error, which is swallowed, the memo keeps its current
        ' text.
        If bTrouve Then
          MemoEditRapportTech.Text = strRapportTechnique.ToString
        End If

      Catch
      End Try
    End If
  End Sub

  Private Sub FormRapportImportation_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    ' Setting DialogResult closes the form when it was shown with ShowDialog.
    If e.KeyCode = Keys.Escape Then
      Me.DialogResult = Windows.Forms.DialogResult.OK
    End If
  End Sub

  Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
    Dim strFolder As String = String.Empty
    Dim strFichierSource As String = String.Empty
    Try
      If isRapportDynamique Then
        ' Extraire le path du fichier importé
        If dtEnregistrements.Rows.Count > 0 Then
          ' Only the first row's file is opened. If Colonne_NomFichier is empty or absent from the
          ' table, Item throws before strFolder is set, so the Catch shows the plain error.
          strFichierSource = General.TransformeCStr(dtEnregistrements.Rows(0)(ParametresRapportDynamique.Colonne_NomFichier), False, True)
          strFolder = IO.Path.GetDirectoryName(strFichierSource)
          Process.Start(strFichierSource)
        End If
      Else
        If dtEnregistrements.Rows.Count > 0 Then
          strFichierSource = General.TransformeCStr(dtEnregistrements.Rows(0).Item("NOM_FICHIER"), False, True)
          strFolder = IO.Path.GetDirectoryName(strFichierSource)

          ' Si le fichier n'existe pas - 07 03 2017
          If (System.IO.File.Exists(strFichierSource) = False) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Fichier " & strFichierSource & " absent", "Fichier absent", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
          Else
            Process.Start(strFichierSource)
          End If

        End If
      End If

    Catch ex As Exception
      General.wLog("Erreur lors de la tentative d'ouverture du fichier " & strFichierSource & " : " & ex.Message & ex.StackTrace)
      ' The folder offer appears only when GetDirectoryName returned a non-empty directory for the
      ' failing path.
      If Not String.IsNullOrEmpty(strFolder) Then
        If MessageBox.Show(String.Format("Erreur lors de la tentative d'ouverture du fichier '{0}' : ", strFichierSource) + ControlChars.NewLine + ex.Message + ControlChars.NewLine + "Ouvrir le dossier conteneur ?", "Erreur lors de l'ouverture du fichier", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          Try
            Process.Start(strFolder)
          Catch ex2 As Exception
            General.wLog("Erreur lors de la tentative d'ouverture du dossier conteneur " & strFolder & " : " & ex2.Message & ex2.StackTrace)
            MessageBox.Show("Impossible d'ouvrir le dossier '" & strFolder & "' : " & ex2.Message, "Erreur lors de l'ouverture du dossier", MessageBoxButtons.OK, MessageBoxIcon.Information)
          End Try

        End If
      Else
        MessageBox.Show(String.Format("Erreur lors de la tentative d'ouverture du fichier '{0}' : ", strFichierSource) + ControlChars.NewLine + ex.Message, "Erreur lors de l'ouverture du fichier", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If

    End Try
  End Sub

End Class
