Imports System.IO
Imports System.Xml

Namespace Pivot

    ''' <summary>
    ''' The kinds of operation that the suite's own entries take (their CFONB operation code, which
    ''' becomes ECR_CODEOPE): the transfers of funds between the accounts of the treasury (76).
    ''' </summary>
    Public Enum Nature
        VirementDeFondParDefaut = 76
    End Enum

    ''' <summary>
    ''' A file of operations held as a pivot (FichierPivot: its batches and their transactions).
    ''' It is read from a transfer file (SEPA SCT pain.001 v3 or v4, CFONB 160 transfers) or a CFONB
    ''' 240 file of unpaid direct debits, or built in code. From it the suite writes forecast
    ''' entries (ToEcrituresPrevisionelles), writes a file read back in its format once transactions
    ''' were purged from it (ToTypeOrigine), or turns unpaid items into waiting direct debits and
    ''' transfers again (ToPrelevementEnAttente, ToVirementEnAttente). What is done is written to
    ''' the conversion report (log\RapportDeConversion.txt, which Convertisseur.AfficherRapport
    ''' shows).
    ''' </summary>
    Partial Public Class Pivot

        Private _fichier As Fichier
        Private _strCheminFichier As String = ""

        ' What was read, so that ToTypeOrigine writes the same file less what was purged: the XML
        ' document of a SEPA file with the node of each batch and transaction, or the lines of a
        ' CFONB file with those of each batch (its header and total) and of each transaction.
        Private _xmlSource As XmlDocument
        Private ReadOnly _noeudsRemise As New Dictionary(Of Remise, XmlNode)
        Private ReadOnly _noeudsTransaction As New Dictionary(Of TransactionInformation, XmlNode)
        Private ReadOnly _lignesRemise As New Dictionary(Of Remise, String())
        Private ReadOnly _lignesTransaction As New Dictionary(Of TransactionInformation, List(Of String))

        Public Sub New()
        End Sub

        ''' <summary>Reads the file in the format that its first characters show (GetFileType).</summary>
        Public Sub New(ByVal strFichier As String)
            Me.New(strFichier, PivotGeneral.GetFileType(strFichier))
        End Sub

        Public Sub New(ByVal strFichier As String, ByVal format As PivotGeneral.FormatDeFichierEnEntree)
            _strCheminFichier = strFichier
            AddEntreeRapport("**** Lecture du fichier : " & strFichier)
            Select Case format
                Case PivotGeneral.FormatDeFichierEnEntree.SEPA_SCTv3, PivotGeneral.FormatDeFichierEnEntree.SEPA_SCTv4
                    RemplirPivotSCT(strFichier, format)
                Case PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, PivotGeneral.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                    RemplirPivotCFONB_160(strFichier, format)
                Case PivotGeneral.FormatDeFichierEnEntree.CFONB_240_Impaye_De_Prelevement
                    RemplirPivotCFONB_240_Impayes(strFichier)
                Case Else
                    AddEntreeRapport("Format de fichier non reconnu : " & strFichier)
            End Select
        End Sub

        Public Property FichierPivot() As Fichier
            Get
                Return _fichier
            End Get
            Set(ByVal value As Fichier)
                _fichier = value
            End Set
        End Property

        ''' <summary>
        ''' A line of the conversion report: the time, then the text (the lines of one file start
        ''' with a "****" line that names it).
        ''' </summary>
        Friend Shared Sub AddEntreeRapport(ByVal strTexte As String)
            Try
                Dim strDossier As String = Path.Combine(My.Application.Info.DirectoryPath, "log")
                If Not Directory.Exists(strDossier) Then Directory.CreateDirectory(strDossier)
                File.AppendAllText(Path.Combine(strDossier, "RapportDeConversion.txt"), Now.ToString() & " : " & strTexte & Environment.NewLine)
            Catch ex As Exception
                TurboDLL.General.AddErreurSev2ToLog("Rapport de conversion : " & ex.Message)
            End Try
        End Sub

    End Class

End Namespace
