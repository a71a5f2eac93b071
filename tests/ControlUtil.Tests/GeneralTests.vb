' Calls shared helpers of General on plain objects (a TextBox that is never shown, an in-memory
' DataTable and an ini file in the temp folder) and checks the formats of a DateEditSuite, with no
' form involved.
Imports System.Data
Imports System.IO
Imports ControlUtil

Public Class GeneralTests

    ''' <summary>
    ''' Only digits are allowed, with a limit of 3. "1a23" is expected to give "12", not "123", so
    ''' the "a" counts toward the limit before it is dropped.
    ''' </summary>
    <Fact>
    Public Sub TesterChaineAlphaNum_garde_les_caracteres_autorises_dans_la_longueur_max()
        Dim controle As Control = New TextBox()
        Dim blnTester = True
        Dim chiffres = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
        General.GeneralTesterChaineAlphaNum("1a23", blnTester, chiffres, controle, 3)
        Assert.Equal("12", controle.Text)
        Assert.True(blnTester)
    End Sub

    ''' <summary>
    ''' An empty string leaves the earlier text "avant" in place instead of clearing the control.
    ''' </summary>
    <Fact>
    Public Sub TesterChaineAlphaNum_texte_vide_laisse_le_controle_tel_quel()
        Dim controle As Control = New TextBox With {.Text = "avant"}
        Dim blnTester = True
        General.GeneralTesterChaineAlphaNum("", blnTester, {"a"}, controle, 3)
        Assert.Equal("avant", controle.Text)
    End Sub

    <Fact>
    Public Sub TesterChaineMontant_nettoie_le_montant_saisi()
        Dim controle As Control = New TextBox()
        Dim blnTester = True
        ' Negatives are allowed, "," is the separator and two decimals are kept. The "a" and the
        ' second "," are removed and the decimals are cut to two, giving "-12,34".
        General.GeneralTesterChaineMontant("-1a2,345,6", blnTester, True, ",", controle, 2)
        Assert.Equal("-12,34", controle.Text)
        ' On the same control, negatives are refused and no decimals are allowed. The sign and the
        ' separator are dropped but the digits are kept, so "-12,5" becomes "125", not 12 or 13.
        General.GeneralTesterChaineMontant("-12,5", blnTester, False, ",", controle, 0)
        Assert.Equal("125", controle.Text)
    End Sub

    <Fact>
    Public Sub SelectionTable_filtre_et_trie_les_lignes()
        Dim dt As New DataTable()
        dt.Columns.Add("CODE", GetType(String))
        dt.Columns.Add("MONTANT", GetType(Integer))
        dt.Rows.Add("A", 30)
        dt.Rows.Add("B", 10)
        dt.Rows.Add("C", 20)
        ' "MONTANT >= 20" keeps A (30) and C (20), and sorting on MONTANT puts them in ascending
        ' order, C then A. The second call has no sort and matches no row, so it gives an empty
        ' result.
        Dim lignes = General.SelectionTable(dt, "MONTANT >= 20", "MONTANT")
        Assert.Equal({"C", "A"}, lignes.Select(Function(r) CStr(r("CODE"))).ToArray())
        Assert.Empty(General.SelectionTable(dt, "MONTANT > 100"))
    End Sub

    <Fact>
    Public Sub GestionFichierIni_ecrit_puis_relit_une_valeur()
        ' The GUID name gives each run its own file, and Finally removes it even when an assertion
        ' fails.
        Dim fichier = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")
        Try
            Dim ini As New General.GestionFichierIni(fichier)
            ini.EcrireINI("GENERAL", "Profil", "_DEFAULT_")
            ini.EcrireINI("GENERAL", "CheminDonnees", "C:\Donnees")
            Assert.Equal("_DEFAULT_", ini.LireINI("GENERAL", "Profil"))
            ' Section and key are found whatever their case.
            Assert.Equal("C:\Donnees", ini.LireINI("general", "chemindonnees"))
            ' A missing key, or a key in a missing section, reads as "-1", not as an empty string
            ' or Nothing.
            Assert.Equal("-1", ini.LireINI("GENERAL", "Absente"))
            Assert.Equal("-1", ini.LireINI("AUTRE", "Profil"))
        Finally
            File.Delete(fichier)
        End Try
    End Sub

    <Fact>
    Public Sub DateEditSuite_ouvre_sur_aujourdhui_et_suit_le_masque()
        Using de As New DateEditSuite()
            ' A new control opens on today's date, shown as dd/MM/yyyy.
            Assert.Equal(Today, de.DateTime)
            Assert.Equal(Today.ToString("dd/MM/yyyy"), de.Text)
            ' "MM/yyyy" is copied to the display format, the edit format and the edit mask.
            de.Masque = "MM/yyyy"
            Assert.Equal("MM/yyyy", de.Properties.DisplayFormat.FormatString)
            Assert.Equal("MM/yyyy", de.Properties.EditFormat.FormatString)
            Assert.Equal("MM/yyyy", de.Properties.Mask.EditMask)
            ' "yyyy" is not kept: the display format and the mask go back to dd/MM/yyyy.
            de.Masque = "yyyy"
            Assert.Equal("dd/MM/yyyy", de.Properties.DisplayFormat.FormatString)
            Assert.Equal("dd/MM/yyyy", de.Properties.Mask.EditMask)
        End Using
    End Sub
End Class
