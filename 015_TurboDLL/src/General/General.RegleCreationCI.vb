Partial Public Module General

    ''' <summary>
    ''' One part of a mandate reference made from the recipients (conversion interne): a field of
    ''' the recipient (SelectionDepuisDest, cut to DebutSelection..FinSelection when TailleFixe), a
    ''' predefined value (SelectionPred) or a fixed text.
    ''' </summary>
    Public Class RegleCreationCI

        ''' <summary>The predefined values, in the order of the choices of the rule form.</summary>
        Public Enum SelectionPredefinieCI
            Aucun = -1
            Julien = 0
            Jour = 1
            Mois = 2
            AnneeLongue = 3
            AnneeCourte = 4
            DateUsuelle = 5
            DateAmer = 6
            Increment = 7
            ' The same choices under the names of the conversion of the recipients (010,
            ' DebitDirect): the value that each one writes.
            Aucune = -1
            NumeroDuJour = 0
            NumeroDuJourDuMois = 1
            NumeroMois = 2
            AnneeAAAA = 3
            AnneeAA = 4
            DateJJMMAAAA = 5
            DateAAAAMMJJ = 6
            Increment000 = 7
        End Enum

        ''' <summary>The fields of the recipient, in the order of the choices of the rule form.</summary>
        Public Enum SelectionDepuisDestinataire
            Aucun = -1
            Code = 0
            RaisonSociale
            Adresse
            Complement
            CodePostal
            Ville
            Telephone
            Mail
            IntituleGroupe
            ReferenceGroupe
            LibelleGroupe
            Domiciliation
            CodeBanque
            CodeGuichet
            NumeroCompte
            CleRIB
            RIB
            Groupe_créanciers
            Groupe_débiteur
            Groupe_CI
            ''' <summary>The identification of the recipient (its reference).</summary>
            Identifiant
            ' The same fields under the names of the conversion of the recipients (010, DebitDirect).
            Aucune = -1
            Cle_RIB = CleRIB
        End Enum

        ''' <summary>The texts of the rule form's field list, each with its field.</summary>
        Private Shared ReadOnly dicChamps As New Dictionary(Of String, SelectionDepuisDestinataire)(StringComparer.OrdinalIgnoreCase) From {
            {"Code", SelectionDepuisDestinataire.Code}, {"Raison Sociale", SelectionDepuisDestinataire.RaisonSociale},
            {"Adresse", SelectionDepuisDestinataire.Adresse}, {"Complément d'adresse", SelectionDepuisDestinataire.Complement},
            {"Code Postal", SelectionDepuisDestinataire.CodePostal}, {"Ville", SelectionDepuisDestinataire.Ville},
            {"Téléphone", SelectionDepuisDestinataire.Telephone}, {"E-Mail", SelectionDepuisDestinataire.Mail},
            {"Intitulé du groupe", SelectionDepuisDestinataire.IntituleGroupe}, {"Référence du groupe", SelectionDepuisDestinataire.ReferenceGroupe},
            {"Libellé du groupe", SelectionDepuisDestinataire.LibelleGroupe}, {"Domiciliation", SelectionDepuisDestinataire.Domiciliation},
            {"Code Banque", SelectionDepuisDestinataire.CodeBanque}, {"Code Guichet", SelectionDepuisDestinataire.CodeGuichet},
            {"Numéro de Compte", SelectionDepuisDestinataire.NumeroCompte}, {"Clé RIB", SelectionDepuisDestinataire.CleRIB}}

        Public Property TexteFixe As String = Nothing
        Public Property DebutSelection As Integer = -1
        Public Property FinSelection As Integer = -1
        Public Property TailleFixe As Boolean = False
        Public Property SelectionPred As SelectionPredefinieCI = SelectionPredefinieCI.Aucun
        Public Property SelectionDepuisDest As SelectionDepuisDestinataire = SelectionDepuisDestinataire.Aucun

        Public Sub New()
        End Sub

        Public Sub New(ByVal selection As SelectionPredefinieCI)
            SelectionPred = selection
        End Sub

        Public Sub New(ByVal strTexteFixe As String)
            TexteFixe = strTexteFixe
        End Sub

        ''' <summary>A field of the recipient named as in the rule form, cut to intDebut..intFin.</summary>
        Public Sub New(ByVal strChamp As String, ByVal intDebut As Integer, ByVal intFin As Integer)
            If Not dicChamps.TryGetValue(strChamp, SelectionDepuisDest) Then
                [Enum].TryParse(strChamp, True, SelectionDepuisDest)
            End If
            DebutSelection = intDebut
            FinSelection = intFin
            TailleFixe = (intDebut > 0)
        End Sub

    End Class

End Module
