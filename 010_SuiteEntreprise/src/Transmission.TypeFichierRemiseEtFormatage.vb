Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports System.Net.Mail
Imports Microsoft.Win32
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports TurboDLL
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography


Partial Module Transmission

#Region "PREREMISE FICHIER"

    ''' <summary>
    ''' Cette fonction permet de renvoyer un message d'erreur suite à un plantage de lecture de remise
    ''' </summary>
    ''' <param name="strMsgErreur">le message d'erreur</param>
    ''' <param name="strCodeEnregristement">le code enregistrement</param>
    Public Sub TransmissionErreurFichierRemise(ByVal strMsgErreur As String, ByVal strCodeEnregristement As String, ByVal intNumLigneFichier As Integer, ByVal intCompteurRemise As Integer, ByVal FichierDeRemise As FileInfo, Optional ByVal strTypeFichier As String = Nothing)
        ' Runs before the error row is added and is keyed on the file name only, not the full
        ' path.
        TransmissionSupprimerEnregistrementLiesAuFichier(FichierDeRemise.Name)
        Dim drdRowAdd As DataRow = Nothing

        drdRowAdd = TableDetailFichierDeRemise.NewRow
        drdRowAdd("CODE_ENREGISTREMENT") = strCodeEnregristement
        drdRowAdd("ID_REMISE") = intCompteurRemise
        drdRowAdd("NOM_FICHIER") = FichierDeRemise.Name
        drdRowAdd("CHEMIN_COMPLET_FICHIER") = FichierDeRemise.FullName
        ' Stored as text in the current culture's date format.
        drdRowAdd("DATE_CREATION_FICHIER") = FichierDeRemise.CreationTime.ToString
        drdRowAdd("RAPPORT_CONFORMITE_REMISE") = strMsgErreur
        drdRowAdd("NUM_LIGNE") = intNumLigneFichier
        ' With no file type given, TYPE_FICHIER and TYPE_REMISE are left unset on the row.
        If Not IsNothing(strTypeFichier) Then
            drdRowAdd("TYPE_FICHIER") = strTypeFichier
            drdRowAdd("TYPE_REMISE") = strTypeFichier
        End If
        TableDetailFichierDeRemise.Rows.Add(drdRowAdd)
    End Sub

    '****fonction de contrôle de l'alternance des types d'enregistrement****
    Private Function TransmissionControlerEnregistrementsRemises(ByVal strLigneRemise As String, ByRef strCodeOperation As String, ByVal strEnregistrementAttendu As String, ByVal strFichierRemise As String) As String
        'strCodeOperation = le code opération lu dans la ligne de remise
        'strEnregistrementAttendu = "03" : on contrôle l'alternance des enregistrements
        '                           ("01" pour le code opération 20, "H " pour les avis de virement VC)

        Dim strEnregistrementsAttendu As String = "" 'chaine au contrôle des enregistrements
        Dim strAlternance As String = "" 'contrôle de l'altern des enregistrements
        'contrôle que les lignes contiennent 160, 240, 320 ou 400 caractères
        Select Case Len(strLigneRemise)
            Case 160, 240, 320, 400
            Case Else
                ' A single-character line is accepted, with no error, only when the caller expects
                ' "03", "01" or "H ". This covers the SWIFT cheque list layout.
                If Len(Trim(strLigneRemise)) = 1 Then
                    ' 06/01/2011 - Correction du traitement pour mutualiser avec les fichiers format SWIFT
                    ' gestion du fichier de liste de chèques (EN) format SWIFT(HS normalement sur une seule ligne)
                    If strEnregistrementAttendu = "03" OrElse strEnregistrementAttendu = "01" OrElse strEnregistrementAttendu = "H " Then
                        Return strEnregistrementsAttendu
                    End If
                End If
                strEnregistrementsAttendu = "50102 : Longueur des enregistrements incorrecte."
                Return strEnregistrementsAttendu
        End Select

        ' The operation code sits at positions 9-10 in 240-character detail lines and at 3-4 in
        ' every other length. 400-character lines are always transfer advices ("VC").
        Select Case Len(strLigneRemise)
            Case 240
                'Informations sur le détail d'une présentation (Détail du lot)
                strCodeOperation = Trim(Mid(strLigneRemise, 9, 2))
            Case 400             'Remise d'avis de virement
                strCodeOperation = "VC"
            Case Else 'Code opération (équivalent au type de lot) présenté sur les enregistrements d'en-tête de pré-remise et d'opération
                strCodeOperation = Trim(Mid(strLigneRemise, 3, 2))
        End Select
        If strEnregistrementAttendu = "03" Then
            ' strEnregistrementAttendu is ByVal, so this switch to "01" or "H " only affects this
            ' call.
            If strCodeOperation = "20" And Len(strLigneRemise) = 240 Then strEnregistrementAttendu = "01" 'contrôle de l'alterance des enregistrements en incorporant la notion ent-tete 01 c'est un bug connu
            If strCodeOperation = "VC" And Len(strLigneRemise) = 400 Then strEnregistrementAttendu = "H " 'Remise d'avis de virement

            If InStr(strEnregistrementAttendu, Left(strLigneRemise, 2)) = 0 Then
                If strEnregistrementAttendu = "01" Then
                    strEnregistrementsAttendu = "50200 : Alternance des enregistrements 01 et 08 incorrecte."
                ElseIf strEnregistrementAttendu = "H " Then
                    strEnregistrementsAttendu = "50201 : Alternance des enregistrements H et T incorrecte."
                Else
                    strEnregistrementsAttendu = "50201 : Alternance des enregistrements 03 et 08 incorrecte."
                End If
                Return strEnregistrementsAttendu
            End If
        End If

        Select Case strCodeOperation
            Case "60" 'LPO DAILLY
                strAlternance = "03/06/07/16/08"
            Case "62"
                strAlternance = "03/06/08"
            Case "20"
                strAlternance = "01/04/09"
            Case "02", "27", "28", "73", "76", "77", "78" 'VIREMENTS (EUROPEEN et NATIONAL COURANT ou DIFFERE)
                strAlternance = "03/06/07/08"
            Case "PI", "RF" ' LES VIREMENTS INTERNATIONAUX
                strAlternance = "03/04/05/06/07/08"
            Case "CH" ' LES VIREMENTS INTERNATIONAUX EN EUROS
                strAlternance = "03/04/08"
            Case "VC" 'Avis de virement
                ' Advice record codes are padded to two characters, hence "H " and "T ".
                strAlternance = "H /FO/FC/EC/FA/T "
            Case "08", "85", "86" 'PRELEVEMENT (NATIONAL ou PAIEMENT EN 1 FOIS)
                strAlternance = "03/06/07/08"
            Case Else ' PRELEVEMENT, TELEREGLEMENT 
                strAlternance = "03/06/08"
        End Select
        If InStr(strAlternance, Left(strLigneRemise, 2)) = 0 Then
            strEnregistrementsAttendu = "50202 : Alternance des enregistrements incorrecte."
            Return strEnregistrementsAttendu
        Else
            ' The record code must be allowed for the operation code and also appear in the
            ' expected list. An empty expected list makes every line fail here, because InStr on
            ' an empty string returns 0.
            If InStr(strEnregistrementAttendu, Left(strLigneRemise, 2)) = 0 Then
                strEnregistrementsAttendu = "50202 : Alternance des enregistrements incorrecte."
                Return strEnregistrementsAttendu
            End If
        End If

        Return strEnregistrementsAttendu
    End Function

    Private Function TransmissionRecupTypeXML(ByVal StrPathFile As String) As String
        Dim StreamReader As StreamReader = New StreamReader(StrPathFile)
        ' The array holds 1001 characters; the last one is never filled by ReadBlock.
        Dim ChTampon(1000) As Char
        ' Only the first 1000 characters are searched, so the root markers must appear early in
        ' the file.
        StreamReader.ReadBlock(ChTampon, 0, 1000)
        StreamReader.Close()
        Dim i As Integer
        Dim Ch As String = ""
        For i = 0 To ChTampon.Length - 1
            Ch = Ch & ChTampon(i)
        Next

        ' Credit transfer markers are tested before direct debit ones.
        If InStr(Ch, "<pain.001.001.02>") <> 0 Or InStr(Ch, "<CstmrCdtTrfInitn>") <> 0 Then
            Return "Virement SEPA"
        ElseIf InStr(Ch, "<CstmrDrctDbtInitn>") <> 0 Then
            Return "Prélèvement SEPA"
        Else
            Return "Type de fichier inconnu"
        End If
    End Function

    Private Function TransmissionRecupTypeFichierRemise(ByVal strFichierRemise As String) As String
        Dim FileTemp As FileInfo
        FileTemp = Nothing
        Dim StreamReaderRemise As StreamReader = Nothing
        Dim StrLigne As String = ""
        Dim strCodeOperation As String = ""
        Dim strCodeEnregistrement As String = "" 'code enregistrement
        Dim strTypeFichierRemise As String = ""

        Try
            If File.Exists(strFichierRemise) Then
                'on enlève l'attribut lecture seule s'il est présent
                If File.GetAttributes(strFichierRemise) = (FileAttributes.ReadOnly Or FileAttributes.Archive) Or File.GetAttributes(strFichierRemise) = FileAttributes.ReadOnly Then
                    File.SetAttributes(strFichierRemise, FileAttributes.Archive)
                End If

                If isXML(strFichierRemise) Then
                    strTypeFichierRemise = TransmissionRecupTypeXML(strFichierRemise)
                Else
                    ' Uses the system ANSI code page unless a byte order mark says otherwise.
                    StreamReaderRemise = New StreamReader(strFichierRemise, System.Text.Encoding.Default, True)
                    ' Every branch below exits, so only the first line decides the type. A first
                    ' line of 6 characters or fewer leaves the result empty.
                    While StreamReaderRemise.Peek >= 0

                        StrLigne = StreamReaderRemise.ReadLine
                        If Len(StrLigne) > 6 Then
                            'Informations sur le détail d'une présentation (Détail du lot)
                            strCodeOperation = Trim(Mid(StrLigne, 3, 2))
                            strCodeEnregistrement = Trim(Mid(StrLigne, 1, 2))

                            Select Case UCase(strCodeOperation)
                                Case "PI"
                                    strTypeFichierRemise = "Virement international ou européen"
                                    Exit While
                                Case "RF"
                                    strTypeFichierRemise = "MT101 (SWIFT)"
                                    Exit While
                                Case "CH"
                                    strTypeFichierRemise = "Image Chèques"
                                    Exit While
                                Case "02", "27", "28", "73", "77", "78"
                                    'VIREMENTS (EUROPEEN et NATIONAL COURANT ou DIFFERE, au crédit ou au débit)
                                    strTypeFichierRemise = "Virement normal"
                                    Exit While
                                Case "76" ' LES VIREMENTS DE TRESORERIE
                                    strTypeFichierRemise = "Virement de trésorerie"
                                    Exit While
                                Case "08", "85"
                                    strTypeFichierRemise = "Prélèvement"
                                    Exit While
                                Case "86"
                                    strTypeFichierRemise = "Téléreglement"
                                    Exit While
                                Case "60"
                                    strTypeFichierRemise = "LCR"
                                    Exit While
                                Case "62"
                                    strTypeFichierRemise = "Réponse aux LCR"
                                    Exit While
                                Case Else 'si c'est une remise de lote de TRT ou LCR non payés 
                                    ' Lines with no known operation code can still be commercial
                                    ' transfer advices: "H " followed by "REMFAC" at positions
                                    ' 3-8.
                                    If UCase(Left(StrLigne, 2)) = "H " AndAlso UCase(Mid(StrLigne, 3, 6)) = "REMFAC" Then
                                        strTypeFichierRemise = "Virement commercial"
                                    Else
                                        strTypeFichierRemise = "Type de fichier inconnu"
                                    End If
                                    Exit While
                            End Select
                        Else
                            Exit While
                        End If
                    End While

                    StreamReaderRemise.Close()
                    FileTemp = Nothing
                End If
            End If
        Catch ex As Exception
            If StreamReaderRemise IsNot Nothing Then StreamReaderRemise.Close()
            Return "Type de fichier inconnu"
        End Try
        ' Returns an empty string when the file does not exist.
        Return strTypeFichierRemise
    End Function

    Public Function isXML(ByVal StrPathFile As String) As Boolean
        Try
            Using StreamReader As StreamReader = New StreamReader(StrPathFile)
                Dim ChTampon(10) As Char
                ' Only the first 10 characters are read, so "<?xml" must start within them. A byte
                ' order mark is consumed by the reader and does not count. Read errors return
                ' False.
                StreamReader.ReadBlock(ChTampon, 0, 10)
                StreamReader.Close()
                Dim i As Integer
                Dim Ch As String = ""
                For i = 0 To ChTampon.Length - 1
                    Ch = Ch & ChTampon(i)
                Next
                If InStr(Ch, "<?xml") <> 0 Then
                    Return True
                End If

                Return False
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only means the file is XML and nothing threw; schema errors are left in strMsgErreur,
    ''' so callers must check it as well as the result. An unrecognised SEPA type leaves
    ''' strCodeOperation unchanged.
    ''' </summary>
    Private Function TransmissionTestFichierXML(ByVal strFichierRemise As String _
                                                      , ByRef strMsgErreur As String _
                                                      , ByRef strCodeOperation As String) As Boolean
        Dim FileTemp As TurboDLL.GestionFichierXML.XMLFile = Nothing
        Try
            If isXML(strFichierRemise) = False Then
                Return False
            End If
            Select Case TurboDLL.Transmission.GetFileTypeXMLSepa(strFichierRemise)
                Case "SCTv3"
                    strCodeOperation = "SCT"
                    ' Each schema file is read from the application folder and must match the
                    ' namespace passed with it.
                    CreditTransfert.ValiderXML_SCT(strFichierRemise, IO.Path.Combine(My.Application.Info.DirectoryPath, "pain.001.001.02.xsd"), "urn:iso:std:iso:20022:tech:xsd:pain.001.001.02", False, strMsgErreur)

                Case "SCTv4"
                    strCodeOperation = "SCTv4"
                    CreditTransfert.ValiderXML_SCT(strFichierRemise, IO.Path.Combine(My.Application.Info.DirectoryPath, "pain.001.001.03.xsd"), "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03", False, strMsgErreur)

                Case "SDD"
                    strCodeOperation = "SDD"
                    DebitDirect.ValiderXML_SDD(strFichierRemise, IO.Path.Combine(My.Application.Info.DirectoryPath, "pain.008.001.02.xsd"), "urn:iso:std:iso:20022:tech:xsd:pain.008.001.02", False, strMsgErreur)

                ' SMR files get an operation code but no schema validation.
                Case "SMR"
                    strCodeOperation = "SMR"
            End Select
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "FONCTIONS UTILITAIRES"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Transmission formater dates
    ''' </summary>
    ''' <param name="strDateAFormater">Date de type jjmma, jjmmaa ou aaaammjj</param>
    ''' <remarks>La date retournée correspond à la date la plus proche de la date système</remarks>
    ''' -----------------------------------------------------------------------------
    Public Function TransmissionFormaterDates(ByVal strDateAFormater As String) As Date
        Dim dtFormatDate As Date = Nothing
        Dim dtConteneurTraitement As Date = Nothing
        Dim dtDateSav As Date = Nothing
        Dim dtDatePlus As Date = Nothing
        'on vérifie qu'il y a bien un cas à traiter---

        If strDateAFormater.Length = 5 And IsNumeric(strDateAFormater) Then
            Dim lngAnn As Long
            Dim lngAnnSav As Long
            Dim lngAnnPlus As Long
            'on détermine le numéro de la date à traiter en fonction de l'année en cours
            Dim intAn As Integer = CInt(Mid(strDateAFormater, 5, 1))
            Dim intjour As Integer
            Dim intMois As Integer = CInt(Mid(strDateAFormater, 3, 2))
            intjour = CInt(Mid(strDateAFormater, 1, 2))

            'on calcule la date la plus proche
            'on ajoute 10 ans pour permettre à la fonction DateDiff de calculer
            dtConteneurTraitement = DateSerial(intAn + 10, intMois, intjour)
            dtDateSav = DateSerial(intAn + 20, intMois, intjour)
            dtDatePlus = DateSerial(intAn + 2030, intMois, intjour)

            'on évalue l'écart d'année entre chaque date candidate
            'et la date système
            lngAnn = Math.Abs(DateDiff(DateInterval.Year, dtConteneurTraitement, Now))
            lngAnnSav = Math.Abs(DateDiff(DateInterval.Year, dtDateSav, Now))
            lngAnnPlus = Math.Abs(DateDiff(DateInterval.Year, dtDatePlus, Now))

            '---La date d'écart le plus court est la plus proche de l'année en cours
            dtFormatDate = dtConteneurTraitement
            If lngAnnSav < lngAnn Then
                dtFormatDate = dtDateSav
                If lngAnnPlus < lngAnnSav Then
                    dtFormatDate = dtDatePlus
                End If
            ElseIf lngAnnPlus < lngAnn Then
                dtFormatDate = dtDatePlus
                If lngAnnSav < lngAnnPlus Then
                    dtFormatDate = dtDateSav
                End If
            End If
            '---Reconversion de la date en jour, mois, année
            dtFormatDate = DateSerial(dtFormatDate.Year, intMois, intjour)

        ElseIf strDateAFormater.Length = 6 And IsNumeric(strDateAFormater) Then

            ' jjmmaa is always placed in the 2000s: "150624" gives 15/06/2024.
            dtFormatDate = DateSerial(CInt("20" & Mid(strDateAFormater, 5, 2)), CInt(Mid(strDateAFormater, 3, 2)), CInt(Mid(strDateAFormater, 1, 2)))

        ElseIf strDateAFormater.Length = 8 And IsNumeric(strDateAFormater) Then

            ' aaaammjj: "20240615" gives 15/06/2024.
            dtFormatDate = DateSerial(CInt(Mid(strDateAFormater, 1, 4)), CInt(Mid(strDateAFormater, 5, 2)), CInt(Mid(strDateAFormater, 7, 2)))

        End If

        ' Any other length, or a non-numeric string, returns Nothing, i.e. Date.MinValue.
        Return dtFormatDate

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' transmission formater montant
    ''' </summary>
    ''' <param name="dblMontant">le montant à formater</param>
    ''' <param name="intDecimal">Le nombre de décimale (Défaut : 2)</param>
    ''' <remarks>Cette fonction renvoie un montant suivant un nombre de décimale défini</remarks>
    ''' -----------------------------------------------------------------------------
    Public Function TransmissionFormaterMontant(ByVal dblMontant As Double, Optional ByVal intDecimal As Integer = 2) As Double
        ' Converts a whole amount in minor units: 12345 with 2 decimals gives 123.45, and 0
        ' decimals returns it unchanged. The result is a Double, so it is not an exact decimal.
        TransmissionFormaterMontant = dblMontant / (10 ^ intDecimal)
    End Function

#End Region

End Module
