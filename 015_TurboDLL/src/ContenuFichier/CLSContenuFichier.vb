Imports System.Xml
Imports System.Security.Cryptography

''' <summary>
''' The contents of a bank file that the suite sends, read when the object is made: its kind
''' (Type_Fichier: SCT, SDD, VIR, AVP, LCR, ETR, MT101, SMRP13; CodeOperation, the kind of file
''' in detail, from which ParapheurValideur.TypeFichierToOperationParapheur gives the operation of
''' the signing book; Type_Fichier_Complet, its label), its batches (RemiseCollection) with their issuing account and operations, its amount,
''' its issuing account among the company accounts, and what is wrong with it (Commentaire: the
''' control sum or the number of operations that its headers announce and its operations don't
''' give). SEPA files (pain.001, pain.008) are read by their XML, CFONB files (160 characters:
''' transfers, direct debits, LCR; 320 characters: international transfers) by their records;
''' another file is "INCONNU". The object can be kept as XML (XmlSerializer), as the log keeps the
''' files that were analysed.
''' </summary>
Partial Public Class CLSContenuFichier

    Public Property Type_Fichier As String = "INCONNU"
    Public Property Type_Fichier_Complet As String = "Inconnu"
    Public Property CodeOperation As General.TypeFichier = General.TypeFichier.Inconnu
    Public Property CheminFichier As String = String.Empty
    ''' <summary>The operation code of a CFONB file (02, 76, 08...); 0 for another file.</summary>
    Public Property CodeOperationCFONB As Integer
    ''' <summary>The message id of a SEPA file (GrpHdr/MsgId), the reference of the first batch of a CFONB file.</summary>
    Public Property Reference As String = ""
    Public Property Date_Creation As Date
    Public Property Date_Analyse As Date
    Public Property Compte_Emetteur As New Compte_Emetteur
    Public Property RemiseCollection As New List(Of Remise)
    Public Property Montant_Global As New MontantDevise
    ''' <summary>The largest amount of one operation of the file.</summary>
    Public Property MontantMax As Decimal
    ''' <summary>The countries of the accounts that the operations pay or debit (from their IBAN), joined by ", ".</summary>
    Public Property CodesPays As String = ""
    Public Property Devise_Fichier As String = ""
    Public Property Category_Purpose As String = ""
    Public Property LclInstrm As String = ""
    ''' <summary>What is wrong with the file; empty when nothing is.</summary>
    Public Property Commentaire As String = ""
    ''' <summary>The SHA-1 of the file in Base64: its key in the log (LOG.HASH_FICHIER, PIECE_JOINTE).</summary>
    Public Property Hash_Fichier As String = ""
    ''' <summary>The hash of the file that the validation by the smartphones uses (SYNC_FILE_TSS.HASH_B64).</summary>
    Public Property Hash_Fichier_Valide As String = ""
    ''' <summary>The quick hash of the file (GestionDesFichiers.CalculHashRapideFichier).</summary>
    Public Property Hash_Rapide As String = ""

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads the file strCheminFichier. The batches and the operations are always read (the
    ''' amounts and the checks rest on them); blnControler adds the check of the accounts of the
    ''' operations (their IBAN key) to the comment.
    ''' </summary>
    Public Sub New(ByVal strCheminFichier As String, ByVal blnLireRemises As Boolean, ByVal blnLireOperations As Boolean, ByVal blnControler As Boolean)
        CheminFichier = strCheminFichier
        Date_Analyse = Now
        Try
            If Not File.Exists(strCheminFichier) Then
                Commentaire = "Le fichier n'existe pas"
                Return
            End If
            Dim octets As Byte() = File.ReadAllBytes(strCheminFichier)
            Using sha As SHA1 = SHA1.Create()
                Hash_Fichier = Convert.ToBase64String(sha.ComputeHash(octets))
            End Using
            Hash_Fichier_Valide = Convert.ToBase64String(TSS.CalculHashFichierAValider(strCheminFichier))
            Hash_Rapide = TransformeCStr(GestionDesFichiers.CalculHashRapideFichier(strCheminFichier))
            Date_Creation = File.GetLastWriteTime(strCheminFichier)
            If Transmission.isXML(strCheminFichier) Then
                LireXML(strCheminFichier)
            Else
                LireCFONB(strCheminFichier)
            End If
            Completer(blnControler)
        Catch ex As Exception
            Commentaire = "Fichier illisible : " & ex.Message
            General.AddErreurSev2ToLog("CLSContenuFichier " & strCheminFichier & " : " & ex.Message)
        End Try
    End Sub

    Public ReadOnly Property Chemin_Fichier As String
        Get
            Return CheminFichier
        End Get
    End Property

    Public ReadOnly Property Societe_Nom As String
        Get
            Return Compte_Emetteur.Societe_Nom
        End Get
    End Property

    ''' <summary>
    ''' True when the file is one the suite knows how to send: its kind is recognised, it holds
    ''' at least one batch and nothing is wrong with it.
    ''' </summary>
    Public ReadOnly Property isFichierCorresponParametreImplementation As Boolean
        Get
            Return CodeOperation <> General.TypeFichier.Inconnu AndAlso RemiseCollection.Count > 0 AndAlso IsEmpty(Commentaire)
        End Get
    End Property

    ''' <summary>
    ''' What the batches give the file: its issuing account (the first batch's), amount and
    ''' currency, largest operation, countries; the checks of what the batches announce.
    ''' </summary>
    Private Sub Completer(ByVal blnControler As Boolean)
        Dim lstPays As New List(Of String)
        Dim lstErreurs As New List(Of String)
        Dim decTotal As Decimal = 0
        For Each objRemise As Remise In RemiseCollection
            ContenuFichier.CompleterCompteEmetteur(objRemise.Compte_Emetteur)
            Dim decRemise As Decimal = 0
            For Each ope As TSS.Operation In objRemise.Operations
                decRemise += ope.Montant.Value
                If ope.Montant.Value > MontantMax Then MontantMax = ope.Montant.Value
                If ope.Compte_Destinataire IsNot Nothing Then
                    Dim strCompte As String = TransformeCStr(ope.Compte_Destinataire.Numero_Compte)
                    Dim strPays As String = If(strCompte.Length > 2 AndAlso Char.IsLetter(strCompte(0)), strCompte.Substring(0, 2).ToUpperInvariant(), If(strCompte <> "", "FR", ""))
                    If strPays <> "" AndAlso Not lstPays.Contains(strPays) Then lstPays.Add(strPays)
                    If blnControler AndAlso strCompte.Length > 2 AndAlso Char.IsLetter(strCompte(0)) AndAlso TransformeCInt(General.CalculerClefIban(strCompte)) <> 97 Then
                        lstErreurs.Add("Clé IBAN incorrecte pour " & strCompte)
                    End If
                End If
            Next
            objRemise.Montant_Remise.Value = decRemise
            If objRemise.Nombre_Operations_Annonce >= 0 AndAlso objRemise.Nombre_Operations_Annonce <> objRemise.Nombre_Operations Then
                lstErreurs.Add("Nombre d'opération incohérent dans la remise " & objRemise.Reference_Remise & " (" & objRemise.Nombre_Operations_Annonce & " annoncées, " & objRemise.Nombre_Operations & " lues)")
            End If
            If objRemise.Montant_Annonce >= 0 AndAlso objRemise.Montant_Annonce <> decRemise Then
                lstErreurs.Add("Somme de contrôle incohérente dans la remise " & objRemise.Reference_Remise & " (" & objRemise.Montant_Annonce.ToString("0.00", CultureInfo.InvariantCulture) & " annoncé, " & decRemise.ToString("0.00", CultureInfo.InvariantCulture) & " lu)")
            End If
            decTotal += decRemise
            If IsEmpty(Devise_Fichier) Then Devise_Fichier = objRemise.Montant_Remise.Currency
        Next
        If RemiseCollection.Count > 0 Then
            Compte_Emetteur = RemiseCollection(0).Compte_Emetteur
            If IsEmpty(Category_Purpose) Then Category_Purpose = RemiseCollection(0).Category_Purpose
            If IsEmpty(LclInstrm) Then LclInstrm = RemiseCollection(0).LclInstrm
            If IsEmpty(Reference) Then Reference = RemiseCollection(0).Reference_Remise
        End If
        Montant_Global = New MontantDevise(decTotal, Devise_Fichier)
        CodesPays = String.Join(", ", lstPays)
        If lstErreurs.Count > 0 Then Commentaire = String.Join(" ; ", If(IsEmpty(Commentaire), lstErreurs, New List(Of String)({Commentaire}).Concat(lstErreurs)))
    End Sub

    ''' <summary>Sets the kind of the file: its operation code, its kind and its label.</summary>
    Private Sub DefinirType(ByVal strTypeFichier As String, ByVal code As General.TypeFichier, ByVal strLibelle As String)
        Type_Fichier = strTypeFichier
        CodeOperation = code
        Type_Fichier_Complet = strLibelle
    End Sub

End Class
