' Checks TextboxMontant and TextboxMontantEq under the fr-FR culture, each set up as in the forms.
' Input arrives either through setMontantFormate or as typed text written into MaskBox.Text. The
' tests compare the text shown with getMontant, which gives the amount with a point and without
' trailing zeros. xUnit builds a new instance for each test and disposes it afterwards, so the
' constructor's fr-FR setting holds for every test and Dispose puts the earlier culture back.
Imports System.Globalization
Imports System.Threading
Imports ControlUtil

' Les zones de saisie de montant, reglees comme dans les fiches (culture francaise).
Public Class MontantTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the culture that was in
    ''' place before fr-FR replaces it.
    ''' </summary>
    Private ReadOnly mCulture As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = mCulture
    End Sub

    ' txtMontant de FormReleveCreerEcriture
    Private Shared Function NouveauMontant(ByVal blnNegatif As Boolean) As TextboxMontant
        Dim txt As New TextboxMontant
        txt.AutoriserNegatif = blnNegatif
        txt.AutoriserNegatifUniquement = False
        txt.CharacterCasing = CType(1, Short)
        txt.EditValue = "0,00"
        txt.longueurPartieEntiereDuMontant = 10
        txt.MaxLength = 0
        txt.NbDecimales = 2
        txt.Properties.Mask.EditMask = "#,###,###,##0.00"
        txt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        txt.Properties.Mask.UseMaskAsDisplayFormat = True
        txt.ReadOnlyTexte = False
        Return txt
    End Function

    <Fact>
    Public Sub TextboxMontant_saisie_formatage_et_montant_pour_la_requete()
        ' The starting EditValue "0,00" reads as "0".
        Using txt = NouveauMontant(False)
            Assert.Equal("0", txt.getMontant)

            ' "1234,5" is shown padded to two decimals, "1234,50", with no group separators.
            ' getMontant gives the point form without the trailing zero, "1234.5".
            txt.setMontantFormate("1234,5", txt.longueurPartieEntiereDuMontant, txt.NbDecimales)
            Assert.Equal("1234,50", txt.Text)
            Assert.Equal("1234.5", txt.getMontant)
            Assert.Equal(1234.5, txt.getMontantBrutDouble)

            ' Saisie avec le point du pave numerique, un signe refuse et une decimale de trop
            txt.MaskBox.Text = "-12.345"
            ' The sign is dropped, the "." is read as the "," separator and the third decimal is
            ' cut. So "-12.345" shows "12,34" and EditValue holds the Decimal 12.34.
            Assert.Equal("12,34", txt.Text)
            Assert.Equal("12.34", txt.getMontant)
            Assert.Equal(12.34D, txt.EditValue)

            ' init puts back "0,00", which again reads as "0".
            txt.init()
            Assert.Equal("0,00", txt.Text)
            Assert.Equal("0", txt.getMontant)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxMontant_montant_negatif_autorise()
        Using txt = NouveauMontant(True)
            ' With negatives allowed, the leading minus is kept: getMontant gives "-150.5".
            txt.MaskBox.Text = "-150,5"
            Assert.Equal("-150.5", txt.getMontant)
            ' Le signe n'est garde qu'en tete
            txt.MaskBox.Text = "15-0"
            Assert.Equal("150", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxMontant_debit_uniquement_le_signe_reste_en_tete()
        Using txt = NouveauMontant(False)
            ' Debit-only mode puts a minus in front of the typed "125,5" even though
            ' AutoriserNegatif is False. Typed text is not padded to two decimals, unlike
            ' setMontantFormate above.
            txt.AutoriserNegatifUniquement = True
            txt.MaskBox.Text = "125,5"
            Assert.Equal("-125,5", txt.Text)
            Assert.Equal("-125.5", txt.getMontant)
            ' Emptying the box leaves "", not a lone "-".
            txt.MaskBox.Text = ""
            Assert.Equal("", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxMontant_partie_entiere_et_decimales_limitees()
        Using txt = NouveauMontant(False)
            ' With nine integer digits, "12345678901,999" keeps "123456789" and two decimals,
            ' "99". The extra "01" and the last "9" are dropped.
            txt.longueurPartieEntiereDuMontant = 9
            txt.MaskBox.Text = "12345678901,999"
            Assert.Equal("123456789,99", txt.Text)
            ' Sans decimales, le separateur est refuse
            txt.NbDecimales = 0
            txt.MaskBox.Text = "12,5"
            Assert.Equal("125", txt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextboxMontantEq_affiche_l_equivalent_du_montant()
        ' txtMontant de FormVirementEuropeen
        Using txt As New TextboxMontantEq
            txt.CharacterCasing = "Upper"
            txt.CouleurEquivalent = System.Drawing.Color.Black
            txt.devise = "EUR"
            txt.deviseEq = "FRF"
            txt.equivalent = True
            txt.longueurPartieEntiereDuMontant = 10
            txt.NbDecimales = 2
            txt.negatif = False
            ' 100 × 6.55957 = 655.957, shown rounded to two decimals as "655,96", between
            ' TextEquivalent and deviseEq.
            txt.taux = 6.55957
            txt.TextEquivalent = "Equivalent à"

            ' The label is found by name among the control's own children.
            Dim lblEquivalent = txt.Controls("lblEquivalent")
            txt.setMontantFormate("100", txt.longueurPartieEntiereDuMontant, txt.NbDecimales)
            Assert.Equal("100,00", txt.getTextbox.Text)
            Assert.Equal("100", txt.getMontant)
            Assert.True(lblEquivalent.Visible)
            Assert.Equal("Equivalent à 655,96 FRF", lblEquivalent.Text)

            ' La saisie passe par la zone de montant
            txt.getTextbox.MaskBox.Text = "-20,5"
            ' negatif is False, so the sign is dropped. 20.5 × 6.55957 = 134.471185, shown as
            ' "134,47".
            Assert.Equal("20.5", txt.getMontant)
            Assert.Equal("Equivalent à 134,47 FRF", lblEquivalent.Text)

            ' Turning equivalent off hides the label.
            txt.equivalent = False
            Assert.False(lblEquivalent.Visible)
        End Using
    End Sub

End Class
