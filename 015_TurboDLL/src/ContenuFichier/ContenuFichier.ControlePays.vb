Partial Public Module ContenuFichier

    ''' <summary>The countries whose transfers the amount control watches: Italy, San Marino, Malta.</summary>
    Private ReadOnly PaysControles As String() = {"IT", "SM", "MT"}

    ''' <summary>
    ''' True when the control of the amounts sent to Italy, San Marino and Malta is on (bpeuro.ini
    ''' [TRANSMISSION] ControlePaysMontant = 1).
    ''' </summary>
    Public Function isControlePaysMontantActive() As Boolean
        Return TransformeCStr(GestionDesFichiersIni.LireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "TRANSMISSION", "ControlePaysMontant", "0")) = "1"
    End Function

    ''' <summary>
    ''' True when the file may be signed and sent: with the control of the countries on, none of
    ''' its operations to Italy, San Marino or Malta is above the amount allowed (bpeuro.ini
    ''' [TRANSMISSION] MontantMaxPaysControles, 50000 by default). strRaison says why it may not.
    ''' </summary>
    Public Function isFichierAutorise(ByVal contenu As CLSContenuFichier, Optional ByRef strRaison As String = Nothing) As Boolean
        strRaison = ""
        If contenu Is Nothing Then
            strRaison = "Le contenu du fichier n'a pas pu être lu"
            Return False
        End If
        If Not isControlePaysMontantActive() Then Return True
        Dim decMaximum As Decimal = TransformeCDec(GestionDesFichiersIni.LireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "TRANSMISSION", "MontantMaxPaysControles", "50000"), 50000D)
        For Each objRemise As Remise In contenu.RemiseCollection
            For Each ope As TSS.Operation In objRemise.Operations
                Dim strCompte As String = If(ope.Compte_Destinataire Is Nothing, "", TransformeCStr(ope.Compte_Destinataire.Numero_Compte))
                If strCompte.Length > 2 AndAlso PaysControles.Contains(strCompte.Substring(0, 2).ToUpperInvariant()) AndAlso ope.Montant.Value > decMaximum Then
                    strRaison = "Le fichier contient une opération de " & ope.Montant.Value.ToString("N2", CultureInfo.GetCultureInfo("fr-FR")) & " " & ope.Montant.Currency & " vers " & strCompte.Substring(0, 2).ToUpperInvariant() &
                                " au-delà du montant maximum autorisé (" & decMaximum.ToString("N2", CultureInfo.GetCultureInfo("fr-FR")) & ")"
                    Return False
                End If
            Next
        Next
        Return True
    End Function

End Module
