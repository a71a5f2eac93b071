' Tests the filtering input controls of ControlUtil by setting them up as their forms do. Each
' test then puts text into the inner MaskBox and asserts on the editor's Text and related
' properties. Most tests go through Saisir. The caret test instead replaces a selection, to check
' where the caret lands after a refused character. Casing and length are often given both on the
' control and on Properties, copying designer code. The expected strings show which character
' classes, lengths and line breaks are kept. The decimal test forces the fr-FR culture and puts
' the previous one back afterwards.
Imports System.Globalization
Imports System.Threading
Imports ControlUtil
Imports DevExpress.Utils

' Les zones de saisie etanches, reglees comme dans les fiches de la suite (code du concepteur),
' puis saisies par leur zone de texte.
Public Class SaisieTests

    ' Saisie de l'utilisateur : le texte de la zone de saisie change
    Private Shared Sub Saisir(ByVal txt As DevExpress.XtraEditors.TextEdit, ByVal strTexte As String)
        ' The filters react to a change in the inner edit box itself, and the assertions then read
        ' the editor's Text.
        txt.MaskBox.Text = strTexte
    End Sub

    <Fact>
    Public Sub TextboxAlphaNum_code_BIC_en_majuscules_sans_espace_ni_signe()
        ' txtCodeBic de FormBanque
        Using txt As New TextboxAlphaNum
            txt.AutoriserCaractEspace = False
            txt.AutoriserCaractNonAlphaNum = False
            txt.AutoriserCaractNonAlphaNumSEPA = False
            ' The expected result shows the hyphen is still dropped, so an array holding only
            ' Nothing adds no allowed character.
            txt.AutoriserCaractSpeciaux = New String() {Nothing}
            txt.CharacterCasing = "Upper"
            txt.EditValue = ""
            txt.MaxLength = 11
            txt.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            txt.Properties.MaxLength = 11
            txt.TextAlign = ""

            ' Worked case: 'bnpa-frpp' loses its hyphen and is upper-cased. The 8 letters left are
            ' under the 11 limit, so nothing is cut.
            Saisir(txt, "bnpa-frpp")
            Assert.Equal("BNPAFRPP", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxAlphaNum_motif_au_jeu_de_caracteres_SEPA()
        Using txt As New TextboxAlphaNum
            txt.AutoriserCaractEspace = True
            txt.AutoriserCaractNonAlphaNum = False
            txt.AutoriserCaractNonAlphaNumSEPA = True
            txt.AutoriserCaractSpeciaux = New String(-1) {}
            txt.CharacterCasing = "Upper"
            txt.Properties.MaxLength = 35

            ' Worked case: '°' and '&' are removed. '/', the brackets and the apostrophe are in
            ' the SEPA set and stay. The spaces on both sides of '&' are kept, which gives two
            ' spaces. The 32 input characters fit under 35.
            Saisir(txt, "Facture n°12 & co/2024 (d'avril)")
            Assert.Equal("FACTURE N12  CO/2024 (D'AVRIL)", txt.Text)
            ' strDoubleApostrophe is the same filtered text with each apostrophe doubled, while
            ' Text keeps the single one.
            Assert.Equal("FACTURE N12  CO/2024 (D''AVRIL)", txt.strDoubleApostrophe)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxAlphaNum_adresse_mail_minuscules_donnees_en_caracteres_speciaux()
        Using txt As New TextboxAlphaNum
            txt.AutoriserCaractEspace = False
            txt.AutoriserCaractNonAlphaNum = False
            txt.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
            txt.CharacterCasing = "Normal"

            ' Worked case: '; é!' disappears entirely, and Normal casing keeps the capitals 'J'
            ' and 'D' as typed.
            Saisir(txt, "Jean.Dupont@banque.fr; é!")
            Assert.Equal("Jean.Dupont@banque.fr", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxAlphaNum_casse_et_alignement_donnes_par_enumeration_ou_en_texte()
        ' tesearchPrelDestinatairesNomMax de Recherche.RechercheCreerPanelRecherchePREL_DESTINATAIRES.vb
        Using txt As New TextboxAlphaNum
            txt.AutoriserCaractEspace = True
            txt.AutoriserCaractNonAlphaNum = True
            ' Enumeration values are mapped onto both libraries. UpperCase becomes
            ' CharacterCasing.Upper. Left becomes HorzAlignment.Near on the appearance and
            ' HorizontalAlignment.Left on the MaskBox.
            txt.CharacterCasing = Global.ControlUtil.ControlUtil.ChCasing.UpperCase
            txt.TextAlign = Global.ControlUtil.ControlUtil.TextAlignmnt.Left
            Assert.Equal(System.Windows.Forms.CharacterCasing.Upper, txt.Properties.CharacterCasing)
            Assert.Equal(HorzAlignment.Near, txt.Properties.Appearance.TextOptions.HAlignment)
            Assert.Equal(HorizontalAlignment.Left, txt.MaskBox.TextAlign)

            Saisir(txt, "dupont & fils")
            Assert.Equal("DUPONT & FILS", txt.Text)

            ' TextAlign also takes text, or the nested OptionDroite value. Each form must reach
            ' the MaskBox alignment.
            txt.TextAlign = "Center"
            Assert.Equal(HorizontalAlignment.Center, txt.MaskBox.TextAlign)
            txt.TextAlign = TextboxAlphaNum.HorizontalAlignment.OptionDroite
            Assert.Equal(HorizontalAlignment.Right, txt.MaskBox.TextAlign)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxAlphaNum_texte_en_lecture_seule()
        Using txt As New TextboxAlphaNum
            ' One property drives both Properties.ReadOnly and the MaskBox. Only the MaskBox is
            ' checked after switching it back off.
            txt.ReadOnlyTexte = True
            Assert.True(txt.Properties.ReadOnly)
            Assert.True(txt.MaskBox.ReadOnly)
            txt.ReadOnlyTexte = False
            Assert.False(txt.MaskBox.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxUtil_partie_d_IBAN_de_quatre_caracteres()
        ' txtIban3 de FormBeneficiaireCT
        Using txt As New TextboxUtil
            txt.AutoriserCaractAlphaMaj = True
            txt.AutoriserCaractEspace = False
            txt.AutoriserCaractNonAlphaNum = False
            txt.AutoriserCaractNum = True
            txt.AutoriserCaractSpeciaux = New String() {Nothing}
            ' With casing given as Nothing, only Properties.CharacterCasing below asks for
            ' capitals. The expected 'FR76' shows 'fr' is upper-cased rather than dropped.
            txt.CharacterCasing = Nothing
            txt.Properties.Appearance.Options.UseTextOptions = True
            txt.Properties.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            txt.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            txt.Properties.MaxLength = 4
            txt.TextAlign = "Center"

            ' Worked case: 'fr7630' has six characters, all capitals or digits once upper-cased.
            ' MaxLength 4 keeps the first four, 'FR76'.
            Saisir(txt, "fr7630")
            Assert.Equal("FR76", txt.Text)
            Assert.Equal(HorizontalAlignment.Center, txt.MaskBox.TextAlign)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxAlpha_lettre_de_lecteur()
        ' txtCheminDisquette de FormParametrage
        Using txt As New TextboxAlpha
            txt.AutoriserCaractEspace = True
            txt.AutoriserCaractSpeciaux = New String() {":"}
            txt.CharacterCasing = "Upper"
            txt.MaxLength = 2
            txt.Properties.MaxLength = 2

            ' '1a' loses the digit and becomes 'A'. 'a:' keeps the colon because it is listed as
            ' special, and its two characters fit MaxLength 2.
            Saisir(txt, "1a")
            Assert.Equal("A", txt.Text)
            Saisir(txt, "a:")
            Assert.Equal("A:", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxNum_chiffres_seuls_et_nombre_pour_la_requete()
        Using txt As New TextboxNum
            txt.AutoriserCaractEspace = False
            txt.AutoriserDecimales = False
            txt.CharacterCasing = "Upper"
            ' LongPartieEntiere 0 sets no limit here, since the three digits of '125' pass whole.
            txt.LongPartieEntiere = 0
            txt.MaxLength = 5
            txt.NbDecimales = 0
            txt.Properties.MaxLength = 5

            ' Worked case: the letter and the comma are dropped because decimals are off.
            ' getNombre returns '125', and an empty box gives '0' rather than an empty string.
            Saisir(txt, "1a2,5")
            Assert.Equal("125", txt.Text)
            Assert.Equal("125", txt.getNombre)
            Saisir(txt, "")
            Assert.Equal("0", txt.getNombre)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxNum_cours_avec_decimales_et_partie_entiere_limitees()
        ' fr-FR makes the comma the culture's decimal separator for this input. Finally restores
        ' the caller's culture even when an assert fails.
        Dim culture = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            Using txt As New TextboxNum
                txt.AutoriserDecimales = True
                txt.LongPartieEntiere = 3
                txt.NbDecimales = 2

                ' Worked case: '1234,567' keeps three integer digits and two decimals, '123,56'.
                ' The extra digits are cut, not rounded. getNombre writes the same value with a
                ' point.
                Saisir(txt, "1234,567")
                Assert.Equal("123,56", txt.Text)
                Assert.Equal("123.56", txt.getNombre)
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub Longueur_maximale_nulle_ne_coupe_pas_le_texte()
        ' Recherche.RechercheCreerPanelRecherchePREL_DESTINATAIRES.vb : MaxLength = 0 et aucune limite dans Properties
        Using txt As New TextboxAlphaNum
            txt.AutoriserCaractEspace = True
            txt.MaxLength = 0

            Saisir(txt, "DUPONT ET FILS")
            ' The 14 characters come back unchanged, so 0 is not read as a length of zero.
            Assert.Equal("DUPONT ET FILS", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Caractere_refuse_le_curseur_reste_a_la_place_de_la_frappe()
        Using txt As New TextboxAlphaNum
            txt.CharacterCasing = "Upper"
            Saisir(txt, "ABCD")
            ' "-" tape entre B et C
            txt.MaskBox.SelectionStart = 2
            ' Replacing the empty selection at index 2 inserts '-' between B and C. The hyphen is
            ' refused, and the caret must stay at 2 instead of moving to the end.
            txt.MaskBox.SelectedText = "-"
            Assert.Equal("ABCD", txt.Text)
            Assert.Equal(2, txt.SelectionStart)
        End Using
    End Sub

    <Fact>
    Public Sub MemoEditSuite_motif_sur_plusieurs_lignes()
        Using memo As New MemoEditSuite
            memo.AutoriserCaractEspace = True
            memo.AutoriserCaractNonAlphaNum = False
            memo.AutoriserCaractNonAlphaNumSEPA = True
            memo.AutoriserCaractSpeciaux = New String(-1) {}
            memo.CharacterCasing = "Upper"
            memo.MaxLength = 140
            memo.Properties.MaxLength = 140

            ' Worked case: the CR LF pair stays, 'é' and '#' are removed, and the apostrophe and
            ' period stay.
            Saisir(memo, "Loyer d'avril" & vbCrLf & "réf. 12 #3")
            Assert.Equal("LOYER D'AVRIL" & vbCrLf & "RF. 12 3", memo.Text)

            ' With AcceptsReturn off, the same input loses its CR LF and the two lines are joined
            ' with nothing between them.
            memo.Properties.AcceptsReturn = False
            Saisir(memo, "LIGNE 1" & vbCrLf & "LIGNE 2")
            Assert.Equal("LIGNE 1LIGNE 2", memo.Text)
        End Using
    End Sub

End Class
