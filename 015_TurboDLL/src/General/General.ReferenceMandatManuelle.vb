Partial Public Module General

    ''' <summary>
    ''' The settings of the personalised mandate references (RUM), kept in PARAM_DIVERS as the
    ''' Base64 of this object serialised in XML: CONVERSION_EXTERNE for the converter of CFONB
    ''' direct debits (the rules, the signature date and the indicators read in the 06/07 records),
    ''' CONVERSION_INTERNE for the references made from the recipients (ReglesCreationCI).
    ''' </summary>
    Public Class ReferenceMandatManuelle

        ''' <summary>The parts of the reference, joined in list order.</summary>
        Public Property ReglesCreation As List(Of RegleCreation)

        ''' <summary>The parts of the reference made from the recipients.</summary>
        Public Property ReglesCreationCI As List(Of RegleCreationCI)

        ''' <summary>Where the signature date of the mandate is read in the record, and its format.</summary>
        Public Property DateDeSignature As FormatDateSignatureMandat

        ''' <summary>Where the state of the mandate (FRST, RCUR...) is read.</summary>
        Public Property IndicateurEtat As LectureColonneMandat

        ''' <summary>Where the migration indicator of the mandate is read.</summary>
        Public Property IndicateurMigration As LectureColonneMandat

        ''' <summary>Where the code of the recipient is read, and its length.</summary>
        Public Property IndicateurCodeDestinataire As LectureColonneMandat

        Public Sub New()
            ReglesCreation = New List(Of RegleCreation)
            ReglesCreationCI = New List(Of RegleCreationCI)
            DateDeSignature = New FormatDateSignatureMandat()
            IndicateurEtat = New LectureColonneMandat()
            IndicateurMigration = New LectureColonneMandat()
            IndicateurCodeDestinataire = New LectureColonneMandat()
        End Sub

        ''' <summary>
        ''' The signature date in the 06 or 07 record: from column IndiceColonne (1-based), written
        ''' as Format (a date pattern such as "ddMMyy").
        ''' </summary>
        Public Class FormatDateSignatureMandat
            Public Property IsDateSignatureRenseignee As Boolean = False
            Public Property IndiceColonne As Integer = -1
            Public Property Format As String = Nothing
            Public Property CodeEnregistrement As Integer = 6

            Public Sub New()
            End Sub

            Public Sub New(ByVal blnRenseignee As Boolean, ByVal intIndiceColonne As Integer, ByVal strFormat As String, ByVal intCodeEnregistrement As Integer)
                IsDateSignatureRenseignee = blnRenseignee
                IndiceColonne = intIndiceColonne
                Format = strFormat
                CodeEnregistrement = intCodeEnregistrement
            End Sub
        End Class

        ''' <summary>
        ''' A value read in the 06 or 07 record from column IndiceColonne (1-based), Taille
        ''' characters long (-1 where the length is fixed by the value itself).
        ''' </summary>
        Public Class LectureColonneMandat
            Public Property IsInfoRenseignee As Boolean = False
            Public Property IndiceColonne As Integer = -1
            Public Property CodeEnregistrement As Integer = 6
            Public Property Taille As Integer = -1

            Public Sub New()
            End Sub

            Public Sub New(ByVal blnRenseignee As Boolean, ByVal intIndiceColonne As Integer, ByVal intCodeEnregistrement As Integer, ByVal intTaille As Integer)
                IsInfoRenseignee = blnRenseignee
                IndiceColonne = intIndiceColonne
                CodeEnregistrement = intCodeEnregistrement
                Taille = intTaille
            End Sub
        End Class

    End Class

End Module
