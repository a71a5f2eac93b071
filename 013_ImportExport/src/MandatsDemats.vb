' Holds one mandate's reference, recipient, identifiers, signature date and Base64 content, and
' writes that content out as a PDF file. ConvertMandatToPdf decodes the content into a
' per-timestamp "mandats" folder under the given path and appends a success or failure entry to
' the shared Main.gRapport list. NettoyageNomFichier strips characters that Windows forbids in
' file names before the file is created.
Option Strict Off
Imports System.IO


Public Class MandatsDemats

    Public Sub New()
    End Sub

    Private _Rum As String
    Property Rum() As String
        Get
            Return Me._Rum
        End Get
        Set(ByVal value As String)
            Me._Rum = value
        End Set
    End Property

    Private _oldNomFichier As String
    Property oldNomFichier() As String
        Get
            Return Me._oldNomFichier
        End Get
        Set(ByVal value As String)
            Me._oldNomFichier = value
        End Set
    End Property

    Private _Destinataire As Destinataire
    Property Destinataire() As Destinataire
        Get
            Return Me._Destinataire
        End Get
        Set(ByVal value As Destinataire)
            Me._Destinataire = value
        End Set
    End Property

    Private _idMandats As Integer
    Property idMandats() As Integer
        Get
            Return Me._idMandats
        End Get
        Set(ByVal value As Integer)
            Me._idMandats = value
        End Set
    End Property

    Private _idBase As Integer
    Property idBase() As Integer
        Get
            Return Me._idBase
        End Get
        Set(ByVal value As Integer)
            Me._idBase = value
        End Set
    End Property

    Private _dateSignature As Date
    Property DateSignature() As Date
        Get
            Return Me._dateSignature
        End Get
        Set(ByVal value As Date)
            Me._dateSignature = value
        End Set
    End Property

    ''' <summary>
    ''' Expected to hold Base64 text; ConvertMandatToPdf decodes it into the PDF bytes.
    ''' </summary>
    Private _contenu As String
    Property contenu() As String
        Get
            Return Me._contenu
        End Get
        Set(ByVal value As String)
            Me._contenu = value
        End Set
    End Property


    Function ConvertMandatToPdf(ByVal chemin As String, Optional ByVal timestamp As Long = Nothing) As Boolean
        Try
            Dim nomFichier As String = ""
            'on cré un dossier mandats dans le dossier chemin
            Dim dossierCreeFinal As String = chemin & "\mandats" & timestamp & "\"
            ' An omitted timestamp is 0, so the folder is "mandats0"; for example, chemin "C:\out"
            ' with timestamp 5 gives "C:\out\mandats5\".
            If Not Directory.Exists(dossierCreeFinal) Then
                Directory.CreateDirectory(dossierCreeFinal)
            End If

            ' A string that is not valid Base64 throws here, which lands in the Catch and records
            ' a failed entry.
            Dim b As Byte() = Convert.FromBase64String(Me._contenu)

            nomFichier = Me._Rum & "-" & Me._Destinataire.RaisonSociale & ".pdf"
            ' CreateNew throws if the file already exists, so a second mandate with the same
            ' reference and company name in the same folder is reported as failed.
            Using fs As New FileStream(dossierCreeFinal & NettoyageNomFichier(nomFichier), System.IO.FileMode.CreateNew)
                Dim s As New BinaryWriter(fs)
                s.Write(b, 0, b.Length)
                s.Close()
            End Using
            'ajouter la ligne dans le rapport
            Dim rapp As New EntreeRapport
            ' The report's IBAN field receives the mandate reference.
            rapp.IBAN = Me._Rum
            rapp.raisonSociale = Me._Destinataire.RaisonSociale
            rapp.listeMessages.Add("Traitement correct")
            rapp.isCorrect = True
            rapp.nomFichier = dossierCreeFinal & NettoyageNomFichier(nomFichier)
            Main.gRapport.Add(rapp)
            Return True
        Catch ex As Exception

            ' The failure entry carries no file name, only the reference, company and message.
            Dim rapp As New EntreeRapport
            rapp.IBAN = Me._Rum
            rapp.raisonSociale = Me._Destinataire.RaisonSociale
            rapp.listeMessages.Add("Traitement incorrect")
            rapp.isCorrect = False
            Main.gRapport.Add(rapp)

            Return False
        End Try
    End Function


    Function NettoyageNomFichier(ByVal strNomFichier As String) As String
        ' Each backslash, slash, colon, asterisk, question mark, angle bracket, pipe or double
        ' quote becomes "_", e.g. "R1-A/B.pdf" becomes "R1-A_B.pdf".
        strNomFichier = System.Text.RegularExpressions.Regex.Replace(strNomFichier, "[\\*/:*?<>|""]", "_")
        Return strNomFichier
    End Function

End Class
