' Puts ControlUtil controls on a real, shown Form, drives them as a user would, and checks their
' text, selection, focus or bound data. Taper sends each character through the inner ComboBox's
' protected OnKeyPress, reached by reflection, so the list's own key handling runs before the
' character is written. NouvelleListeBanques gives every list test the same settings. The focus
' tests call Application.DoEvents after each Focus or click, so the form has processed the change
' before ActiveControl or ContainsFocus is read. The grid test binds a DataTable and reads the
' effect of each edit back from its rows.
Imports System.Data
Imports System.Reflection
Imports ControlUtil

' La liste deroulante, le bouton d'aide et la grille, places sur une fiche comme dans la suite.
Public Class ControlesTests

    ' Frappe dans la liste deroulante : KeyPress puis le caractere (eventuellement change par le
    ' controle) a la place de la selection
    Private Shared Sub Taper(ByVal cbo As ComboAlphaNum, ByVal strTexte As String)
        ' OnKeyPress is protected, hence the reflection. Invoke dispatches virtually, so any
        ' override and the KeyPress handlers run, and they may set Handled or replace KeyChar
        ' before the loop uses e.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c As Char In strTexte
            Dim e As New KeyPressEventArgs(c)
            onKeyPress.Invoke(cbo.ComboBox, New Object() {e})
            ' Le caractere remplace la selection
            If Not e.Handled Then cbo.ComboBox.SelectedText = e.KeyChar
        Next
    End Sub

    ' cbosBanque de FormBanque : liste saisissable
    Private Shared Function NouvelleListeBanques() As ComboAlphaNum
        Dim cbo As New ComboAlphaNum
        CType(cbo, System.ComponentModel.ISupportInitialize).BeginInit()
        cbo.AutoriserAutoCompletion = True
        cbo.AutoriserCaractAlpha = True
        cbo.AutoriserCaractEspace = True
        cbo.AutoriserCaractNonAlphaNum = False
        cbo.AutoriserCaractNonAlphaNumSEPA = False
        cbo.AutoriserCaractSpeciaux = New String() {Nothing}
        cbo.CausesValidation = False
        cbo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        cbo.DropDownStyle = ComboBoxStyle.DropDown
        ' Upper casing and the order of these three items are what the completion assertions rely
        ' on: "cr" matches both CREDIT items, and the first one, CREDIT AGRICOLE, is expected.
        cbo.Items.AddRange(New Object() {"BNP PARIBAS", "CREDIT AGRICOLE", "CREDIT DU NORD"})
        cbo.MaxLength = 24
        cbo.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        CType(cbo, System.ComponentModel.ISupportInitialize).EndInit()
        Return cbo
    End Function

    ''' <summary>
    ''' "b" is upper-cased to "B" and completed to BNP PARIBAS, its only match. The caret stays
    ''' after the typed letter, so the completed tail is selected and the next key replaces it.
    ''' </summary>
    <Fact>
    Public Sub ComboAlphaNum_saisie_en_majuscules_nettoyee_et_completee()
        Using frm As New Form
            Dim cbo = NouvelleListeBanques()
            frm.Controls.Add(cbo)
            frm.Show()
            cbo.Focus()

            Taper(cbo, "b")
            Assert.Equal("BNP PARIBAS", cbo.Text)
            Assert.Equal(1, cbo.SelectionStart)
            ' "$" remplace la partie completee puis est refuse
            Taper(cbo, "$")
            Assert.Equal("B", cbo.Text)

            cbo.Text = ""
            ' "cr" matches both CREDIT items, and the first in list order wins. SelectionStart 2
            ' with SelectionLength 13, the length of "EDIT AGRICOLE", shows that only the typed
            ' "CR" lies outside the selection.
            Taper(cbo, "cr")
            Assert.Equal("CREDIT AGRICOLE", cbo.Text)
            Assert.Equal(2, cbo.SelectionStart)
            Assert.Equal("EDIT AGRICOLE".Length, cbo.SelectionLength)

            ' With completion off nothing is proposed. The space is kept and the "!" is dropped,
            ' with spaces allowed and non-alphanumeric characters not, giving "LA POSTE".
            cbo.AutoriserAutoCompletion = False
            cbo.Text = ""
            Taper(cbo, "la poste!")
            Assert.Equal("LA POSTE", cbo.Text)
        End Using
    End Sub

    ''' <summary>
    ''' An item chosen by SelectedIndex keeps its text as is: the lower-case letters and the dots of
    ''' "Nouveau....." survive, although typed input would be upper-cased and filtered. Index 3 is
    ''' the added item, after the three banks; this list is never put on a form.
    ''' </summary>
    <Fact>
    Public Sub ComboAlphaNum_le_texte_d_un_element_choisi_n_est_pas_filtre()
        Using cbo = NouvelleListeBanques()
            cbo.Items.Add("Nouveau.....")
            cbo.SelectedIndex = 3
            Assert.Equal("Nouveau.....", cbo.Text)
            Assert.Equal(3, cbo.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub ComboAlphaNum_la_fiche_reconnait_la_liste_deroulante_active()
        ' FormBanque.Form_KeyDown : Me.ActiveControl.GetType.BaseType.Name = "ComboBox"
        Using frm As New Form
            ' Top 40 keeps the text box clear of the list, so each can take the focus.
            Dim txt As New TextboxAlphaNum With {.Top = 40}
            Dim cbo = NouvelleListeBanques()
            frm.Controls.Add(cbo)
            frm.Controls.Add(txt)
            frm.Show()
            cbo.Focus()
            Application.DoEvents()
            ' This passes only if the control the form reports as active while the list has focus
            ' has a direct base type named ComboBox. With the text box focused, the name must
            ' differ.
            Assert.Equal("ComboBox", frm.ActiveControl.GetType.BaseType.Name)
            txt.Focus()
            Application.DoEvents()
            Assert.NotEqual("ComboBox", frm.ActiveControl.GetType.BaseType.Name)
        End Using
    End Sub

    <Fact>
    Public Sub BoutonTooltip_rend_le_focus_a_la_zone_de_saisie()
        ' BoutonTooltip1 de FormBanque
        Using frm As New Form
            Dim components As New System.ComponentModel.Container
            ' Left 90 and Top 40 keep both text boxes clear of the 20 by 22 button.
            Dim txtCodeBic As New TextboxAlphaNum With {.Left = 90}
            Dim txtAutre As New TextboxAlphaNum With {.Top = 40}
            Dim bouton As New BoutonTooltip(components)
            bouton.ControlSuivant = txtCodeBic
            bouton.Size = New System.Drawing.Size(20, 22)
            bouton.TabIndex = 999
            bouton.TabStop = False
            bouton.Texte = "BIC"
            bouton.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra automatiquement."
            frm.Controls.AddRange(New Control() {bouton, txtCodeBic, txtAutre})
            frm.Show()
            ' Focus starts on the other box, so the click has to move it for the assertions to
            ' pass.
            txtAutre.Focus()
            Application.DoEvents()

            bouton.PerformClick()
            Application.DoEvents()
            Assert.True(txtCodeBic.ContainsFocus)
            Assert.False(txtAutre.ContainsFocus)
            ' The Container is not one of the form's controls, so Using frm does not dispose it.
            components.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub TurboGridView_la_valeur_donnee_a_une_ligne_va_a_toutes_les_lignes_selectionnees()
        ' GridViewComptes de FormParametrageVirementEquilibrage
        Dim dt As New DataTable
        dt.Columns.Add("DOS_CODE", GetType(Integer))
        dt.Columns.Add("DOS_A_EQUILIBRER", GetType(Boolean))
        For i As Integer = 1 To 3
            dt.Rows.Add(i, False)
        Next
        Using frm As New Form
            Dim grid As New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill}
            Dim gv As New TurboGridView
            Dim colAEqui As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "DOS_A_EQUILIBRER", .Visible = True}
            grid.MainView = gv
            grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gv})
            gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colAEqui})
            gv.GridControl = grid
            ' Set so that rows 0 and 2 can both be selected for the first assertion.
            gv.OptionsSelection.MultiSelect = True
            frm.Controls.Add(grid)
            grid.DataSource = dt
            frm.Show()
            Application.DoEvents()

            gv.AllowMultiEdit = True
            gv.ClearSelection()
            gv.SelectRow(0)
            gv.SelectRow(2)
            ' With AllowMultiEdit, setting row 0 while rows 0 and 2 are selected writes True to
            ' both. Row 1 is not selected and stays False, giving {True, False, True}.
            gv.SetRowCellValue(0, colAEqui, True)
            Assert.Equal({True, False, True}, dt.Rows.Cast(Of DataRow).Select(Function(r) CBool(r("DOS_A_EQUILIBRER"))).ToArray)

            gv.AllowMultiEdit = False
            ' With it off, only row 0 goes back to False. Row 2, still selected, keeps True,
            ' giving {False, False, True}.
            gv.SetRowCellValue(0, colAEqui, False)
            Assert.Equal({False, False, True}, dt.Rows.Cast(Of DataRow).Select(Function(r) CBool(r("DOS_A_EQUILIBRER"))).ToArray)
        End Using
    End Sub

End Class
