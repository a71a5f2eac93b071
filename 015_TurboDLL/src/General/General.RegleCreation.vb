Imports System.Xml.Serialization

Partial Public Module General

    ''' <summary>
    ''' One part of a personalised mandate reference: a fixed text (TexteFixe, "#" for a space), a
    ''' slice of the 06 or 07 record (DebutSelection to FinSelection, 1-based and inclusive, trimmed
    ''' unless TailleFixe), or a predefined value (SelectionPred). The unused parts keep Nothing /
    ''' -1 / Aucun.
    ''' </summary>
    Public Class RegleCreation

        ''' <summary>
        ''' The predefined values, in the order of the choices of the rule form (its index is cast
        ''' to this enum). The callers name each value in three ways; the second and third names
        ''' are the same values, left out of the XML so that the stored settings keep one name.
        ''' </summary>
        Public Enum SelectionPredefinie
            Aucun = -1
            ''' <summary>Day of the year on 3 digits.</summary>
            Julien = 0
            ''' <summary>Day of the month on 2 digits.</summary>
            Jour = 1
            ''' <summary>Month on 2 digits.</summary>
            Mois = 2
            ''' <summary>Year on 4 digits.</summary>
            AnneeLongue = 3
            ''' <summary>Year on 2 digits.</summary>
            AnneeCourte = 4
            ''' <summary>Date as day-month-year.</summary>
            DateUsuelle = 5
            ''' <summary>Date as month-day-year.</summary>
            DateAmer = 6
            ''' <summary>The automatic increment on 6 digits.</summary>
            Increment = 7
            <XmlIgnore()> JourDeAnnee = Julien
            <XmlIgnore()> NUMERO_SEQUENTIEL = Julien
            <XmlIgnore()> JourDuMois = Jour
            <XmlIgnore()> MoisCourant = Mois
            <XmlIgnore()> AnneeCourante4 = AnneeLongue
            <XmlIgnore()> ANNEE_4CARACTERES = AnneeLongue
            <XmlIgnore()> AnneeCourante2 = AnneeCourte
            <XmlIgnore()> ANNEE_2CARACTERES = AnneeCourte
            <XmlIgnore()> JMA = DateUsuelle
            <XmlIgnore()> DATE_SIGNATURE = DateUsuelle
            <XmlIgnore()> AMJ = DateAmer
            <XmlIgnore()> DATE_SIGNATURE_TRAITEMENT = DateAmer
            <XmlIgnore()> IncrementationEnregistrement = Increment
            <XmlIgnore()> INCREMENT_AUTOMATIQUE = Increment
        End Enum

        Public Property TexteFixe As String = Nothing
        Public Property DebutSelection As Integer = -1
        Public Property FinSelection As Integer = -1
        Public Property TailleFixe As Boolean = False
        ''' <summary>The record the slice is taken from: 6 or 7.</summary>
        Public Property CodeEnregistrement As Integer = 6
        Public Property SelectionPred As SelectionPredefinie = SelectionPredefinie.Aucun

        Public Sub New()
        End Sub

        Public Sub New(ByVal selection As SelectionPredefinie)
            SelectionPred = selection
        End Sub

        Public Sub New(ByVal strTexteFixe As String)
            TexteFixe = strTexteFixe
        End Sub

        Public Sub New(ByVal intDebut As Integer, ByVal intFin As Integer, ByVal blnTailleFixe As Boolean, ByVal intCodeEnregistrement As Integer)
            DebutSelection = intDebut
            FinSelection = intFin
            TailleFixe = blnTailleFixe
            CodeEnregistrement = intCodeEnregistrement
        End Sub

    End Class

End Module
