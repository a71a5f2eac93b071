Partial Class FormBeneficiaireEuropeen

    ''' <summary>
    ''' The heights the form's parts are shown and hidden from (Afficher): taken from the form as
    ''' InitializeComponent builds it (the form, the beneficiary frame that is the reference of the
    ''' ratio, the account and bank frames, the scrolling panel), so that the layout follows the
    ''' fonts and borders of the machine rather than those the form was drawn with.
    ''' </summary>
    Private Sub MiseEnPageLocale()
        intHauteurFormLocale = Me.Height
        intHauteurGbxReference = gbxBenef.Height
        intHauteurGbxCompteLocale = gbxCompte.Height
        intHauteurGbxBanqueLocale = gbxBanque.Height
        intHauteurPanelControl1 = PanelControl1.Height
    End Sub

End Class
