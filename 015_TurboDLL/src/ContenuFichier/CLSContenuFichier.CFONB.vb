' Parses a CFONB text file line by line into batches (Remise) holding their operations, each batch
' added to RemiseCollection as its header is met. LireCFONB takes the first two characters as the
' record kind and the next two as the operation code; every line is skipped until a header with a
' known code sets the file type through DefinirTypeCFONB. Fields are then cut at fixed one-based
' positions with Mid, in the 160-character layout or, for the codes PI and RF, the 320-character
' one, and the amount and date helpers turn them into values, giving 0 or Date.MinValue instead of
' an error when a field does not parse.
Partial Public Class CLSContenuFichier

    ''' <summary>
    ''' Reads a CFONB file: a batch from each header record (03) to its total record (08), an
    ''' operation for each detail record (06; 04 for the 320-character international transfers and MT101).
    ''' The operation code of the first header gives the kind of the file: 02, 27, 28, 73, 77, 78
    ''' transfers, 76 treasury transfers, 08, 86 direct debits, 85 accelerated direct debits, 60,
    ''' 62 LCR, PI international transfers (320 characters), RF MT101.
    ''' </summary>
    Private Sub LireCFONB(ByVal strCheminFichier As String)
        Dim objRemise As Remise = Nothing
        Dim intLigne As Integer = 0
        ' The True argument lets a byte order mark, when present, override the system code page of
        ' Encoding.Default.
        Using sr As New StreamReader(strCheminFichier, System.Text.Encoding.Default, True)
            While sr.Peek >= 0
                Dim strLigne As String = sr.ReadLine()
                intLigne += 1
                ' Blank lines and lines of six characters or fewer once trimmed are skipped, but
                ' intLigne has already counted them, so the line numbers kept on batches and
                ' operations stay those of the file.
                If strLigne Is Nothing OrElse strLigne.Trim().Length <= 6 Then Continue While
                Dim strEnregistrement As String = Left(strLigne, 2)
                Dim strCode As String = Mid(strLigne, 3, 2).Trim().ToUpperInvariant()
                ' Only a header record can set the type, and it is tried on each header while
                ' Type_Fichier still reads INCONNU; DefinirTypeCFONB returns without a call for an
                ' unknown code.
                If Type_Fichier = "INCONNU" AndAlso strEnregistrement = "03" Then DefinirTypeCFONB(strCode)
                If Type_Fichier = "INCONNU" Then Continue While
                ' Judged on each line from that line's own code, not from the file type.
                Dim blnLong As Boolean = strCode = "PI" OrElse strCode = "RF"
                Select Case strEnregistrement
                    Case "03"
                        objRemise = If(blnLong, EnteteCFONB320(strLigne), EnteteCFONB160(strLigne, strCode))
                        objRemise.Numero_Ligne_Debut = intLigne
                        objRemise.Numero_Ligne_Fin = intLigne
                        RemiseCollection.Add(objRemise)
                    Case "04", "06"
                        ' A detail before any header or after a total is dropped, as is one whose
                        ' record kind does not match the layout: a 06 line carrying PI gives True
                        ' <> False and is skipped.
                        If objRemise Is Nothing OrElse (blnLong <> (strEnregistrement = "04")) Then Continue While
                        Dim ope As TSS.Operation = If(blnLong, OperationCFONB320(strLigne, objRemise), OperationCFONB160(strLigne, strCode, objRemise))
                        ope.Numero_Ligne = intLigne
                        objRemise.Operations.Add(ope)
                        objRemise.Numero_Ligne_Fin = intLigne
                    Case "05", "07"
                        ' These records only stretch the line range of the open batch.
                        If objRemise IsNot Nothing Then objRemise.Numero_Ligne_Fin = intLigne
                    Case "08"
                        If objRemise Is Nothing Then Continue While
                        objRemise.Numero_Ligne_Fin = intLigne
                        ' Only the 160-character layout gets an announced total; clearing
                        ' objRemise makes details up to the next header be dropped.
                        If Not blnLong Then objRemise.Montant_Annonce = MontantCFONB(strLigne, strCode)
                        objRemise = Nothing
                End Select
            End While
        End Using
    End Sub

    Private Sub DefinirTypeCFONB(ByVal strCode As String)
        Select Case strCode
            Case "02", "27", "28", "73", "77", "78" : DefinirType("VIR", General.TypeFichier.Virement160, "Virements Domestiques")
            Case "76" : DefinirType("VIR", General.TypeFichier.VirementTresorerie, "Virements de Trésorerie")
            Case "08", "86" : DefinirType("AVP", General.TypeFichier.SDD, "Avis de prélèvements")
            Case "85" : DefinirType("AVP", General.TypeFichier.PrelevementAccelere, "Avis de prélèvements accélérés")
            Case "60", "62" : DefinirType("LCR", General.TypeFichier.LCR, "Remise de LCR")
            Case "PI" : DefinirType("ETR", General.TypeFichier.Virement320, "Virements Européens / Internationaux")
            Case "RF" : DefinirType("MT101", General.TypeFichier.MT101, "Virements MT101")
            Case Else : Return
        End Select
        Dim intCode As Integer
        ' Only numeric codes reach CodeOperationCFONB, so PI and RF leave it as it was.
        If Integer.TryParse(strCode, intCode) Then CodeOperationCFONB = intCode
    End Sub

    ''' <summary>The amount of a detail or total record, in cents: 16 digits from 103 (12 for LCR).</summary>
    Private Shared Function MontantCFONB(ByVal strLigne As String, ByVal strCode As String) As Decimal
        ' The field is 12 characters for the LCR codes 60 and 62, 16 otherwise; "000000012345"
        ' parses to 12345 and gives 123.45.
        Dim strMontant As String = Mid(strLigne, 103, If(strCode = "60" OrElse strCode = "62", 12, 16)).Trim()
        Dim decMontant As Decimal
        ' NumberStyles.Integer allows surrounding spaces and a sign but no separator, so any other
        ' character makes the amount 0.
        If Not Decimal.TryParse(strMontant, NumberStyles.Integer, CultureInfo.InvariantCulture, decMontant) Then Return 0
        Return decMontant / 100D
    End Function

    ''' <summary>A date JJMMA of a CFONB header: the year digit taken in the decade nearest today.</summary>
    Private Shared Function DateCFONB(ByVal strDate As String) As Date
        strDate = strDate.Trim()
        Dim intJour, intMois, intAnnee As Integer
        If strDate.Length <> 5 OrElse Not Integer.TryParse(strDate.Substring(0, 2), intJour) OrElse Not Integer.TryParse(strDate.Substring(2, 2), intMois) OrElse Not Integer.TryParse(strDate.Substring(4, 1), intAnnee) Then Return Date.MinValue
        ' The digit is first placed in the current decade, then moved by ten years when that lands
        ' more than five years away: in a year ending in 1, digit 9 would be eight years ahead, so
        ' the previous decade's year 9 is taken.
        Dim intAnneeComplete As Integer = (Today.Year \ 10) * 10 + intAnnee
        If intAnneeComplete > Today.Year + 5 Then intAnneeComplete -= 10
        If intAnneeComplete < Today.Year - 5 Then intAnneeComplete += 10
        Try
            ' A day or month out of range throws here, and the catch turns it into Date.MinValue.
            Return New Date(intAnneeComplete, intMois, intJour)
        Catch
            Return Date.MinValue
        End Try
    End Function

    Private Function EnteteCFONB160(ByVal strLigne As String, ByVal strCode As String) As Remise
        Dim objRemise As New Remise With {
            .Type_Remise = Type_Fichier,
            .Reference_Remise = Mid(strLigne, 55, 7).Trim(),
            .DateExecution = DateCFONB(Mid(strLigne, 26, 5))}
        Dim strMonnaie As String = Mid(strLigne, 80, 1).Trim()
        ' Any flag other than F, blank included, gives EUR.
        Dim strDevise As String = If(strMonnaie = "F", "FRF", "EUR")
        ' The account number joins, in this order, the trimmed fields at 150 (5 characters), 87
        ' (5) and 92 (11).
        objRemise.Compte_Emetteur = New Compte_Emetteur(Mid(strLigne, 150, 5).Trim() & Mid(strLigne, 87, 5).Trim() & Mid(strLigne, 92, 11).Trim(), "", strDevise) With {
            .Numero_Emetteur = Mid(strLigne, 13, 6).Trim(),
            .Nom_Emetteur = Mid(strLigne, 31, 24).Trim()}
        ' Each detail of the batch takes this currency for its amount.
        objRemise.Montant_Remise.Currency = strDevise
        Return objRemise
    End Function

    Private Function OperationCFONB160(ByVal strLigne As String, ByVal strCode As String, ByVal objRemise As Remise) As TSS.Operation
        Dim ope As New TSS.Operation With {
            .Reference = Mid(strLigne, 19, 12).Trim(),
            .Nom_Operant = Mid(strLigne, 31, 24).Trim(),
            .Libelle = Mid(strLigne, 119, 31).Trim(),
            .Montant = New MontantDevise(MontantCFONB(strLigne, strCode), objRemise.Montant_Remise.Currency)}
        ope.Compte_Destinataire = New Compte_Destinataire With {
            .Numero_Compte = Mid(strLigne, 150, 5).Trim() & Mid(strLigne, 87, 5).Trim() & Mid(strLigne, 92, 11).Trim(),
            .Nom = ope.Nom_Operant,
            .Libelle_Banque = Mid(strLigne, 55, 24).Trim()}
        Return ope
    End Function

    ''' <summary>The header of a 320-character international transfer batch (the converter's layout).</summary>
    Private Function EnteteCFONB320(ByVal strLigne As String) As Remise
        ' The issuing account at 200 (type), 201 (number) and 235 (currency); an MT101 (RF) file names
        ' there the account to debit abroad and the company's own account at 254, 255 and 289.
        ' An account of type 2 (not an IBAN) starts after four characters.
        Dim intCompte As Integer = If(Mid(strLigne, 3, 2) = "RF", 254, 200)
        Dim blnBban As Boolean = Mid(strLigne, intCompte, 1) = "2"
        ' With intCompte 200, a type 2 account is read as 30 characters from 205, any other as 34
        ' from 201.
        Dim strIban As String = Mid(strLigne, If(blnBban, intCompte + 5, intCompte + 1), If(blnBban, 30, 34)).Trim().ToUpperInvariant()
        Dim strDevise As String = Mid(strLigne, 318, 3).Trim()
        Dim objRemise As New Remise With {
            .Type_Remise = Type_Fichier,
            .Reference_Remise = Mid(strLigne, 173, 16).Trim(),
            .DateExecution = DateAAAAMMJJ(Mid(strLigne, 310, 8))}
        ' The account's currency sits 35 characters after its type: 235, or 289 for RF.
        objRemise.Compte_Emetteur = New Compte_Emetteur(strIban, "", Mid(strLigne, intCompte + 35, 3).Trim()) With {
            .Numero_Emetteur = Mid(strLigne, 238, 16).Trim(),
            .Nom_Emetteur = Mid(strLigne, 19, 35).Trim()}
        ' A blank currency at 318 falls back to the issuing account's.
        objRemise.Montant_Remise.Currency = If(strDevise = "", objRemise.Compte_Emetteur.Devise, strDevise)
        Return objRemise
    End Function

    Private Function OperationCFONB320(ByVal strLigne As String, ByVal objRemise As Remise) As TSS.Operation
        ' The same type rule as the header, with the type at 11.
        Dim blnBban As Boolean = Mid(strLigne, 11, 1) = "2"
        Dim strIban As String = Mid(strLigne, If(blnBban, 16, 12), If(blnBban, 30, 34)).Trim().ToUpperInvariant()
        Dim decMontant As Decimal
        ' A field that does not parse leaves the amount at 0.
        Decimal.TryParse(Mid(strLigne, 226, 14).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, decMontant)
        ' The amount's number of decimals follows it (0 for the yen, 2 for the euro...).
        Dim intDecimales As Integer
        ' The amount is divided by ten to this power: 12345 with digit 2 gives 123.45, with 0
        ' gives 12345; a non-digit counts as 2.
        If Not Integer.TryParse(Mid(strLigne, 240, 1), intDecimales) Then intDecimales = 2
        Dim ope As New TSS.Operation With {
            .Nom_Operant = Mid(strLigne, 46, 35).Trim(),
            .Reference = Mid(strLigne, 205, 16).Trim(),
            .Montant = New MontantDevise(decMontant / CDec(10 ^ intDecimales), objRemise.Montant_Remise.Currency)}
        ope.Compte_Destinataire = New Compte_Destinataire With {.Numero_Compte = strIban, .Nom = ope.Nom_Operant}
        Return ope
    End Function

    Private Shared Function DateAAAAMMJJ(ByVal strDate As String) As Date
        Dim dt As Date
        ' Only exactly eight digits in year, month, day order are accepted; anything else gives
        ' Date.MinValue.
        If Date.TryParseExact(strDate.Trim(), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return dt
        Return Date.MinValue
    End Function

End Class
