' Pivot loads one input file into an in-memory Fichier model and records a timestamped conversion
' log while doing so. Each constructor first creates the report and temporary-line lists, then
' picks a filling routine from the input format, either given by the caller or detected by
' GetFileType. Every call to AddEntreeRapportPivot stamps the entry with the current remise and
' operation indices. GenererRapport then appends the raw log and a semicolon-separated
' per-transaction summary of FichierPivot to files in a "log" folder, and copies both to the
' configured paths when those are set.
Imports System.Drawing
Imports System.IO
Imports System.Linq

Imports TurboDLL

Partial Public Class Pivot
    Implements IDisposable

    Private strMessageErreur As String = String.Empty
    Private gblnCheckPositionSur20 As Boolean? = Nothing
    Private gblnCheckCoherenceRaisonSociale As Boolean? = Nothing
    Private _strFileNameEntree As String
    Private _fichier As Fichier
    Private _fichierErreur As Fichier
    Private _rapport As List(Of EntreeRapport)
    Private _strLignesFichierTemporaire As List(Of String)
    Private _dblTotalRemise As Double = 0
    Private _intNbTransactionErreur As Integer = 0
    ''' <summary>
    ''' Remise and operation indices are zero-based, and -1 means no remise or operation is in
    ''' progress; GenererRapport reads these stamped values to decide which header prefix a log line
    ''' gets.
    ''' </summary>
    Private _intIndiceRemiseCourante As Integer = -1
    Private _intIndiceOperationCourante As Integer = -1
    Private _intNbOperationTotal As Integer = -1
    Private _intIndiceOperation As Integer = -1
    Private _intNbMandatCree As Integer = 0
    Private intMaxMandat As Integer = 0
    Private _lstRefMandatUsed As New List(Of Object)
    Private transactionCourante As TransactionInformation = Nothing
    Private remiseCourante As Remise = Nothing
    Private lstRemiseCouranteDecalee As New List(Of SDD.PaymentInstructionInformation4)
    Private _intModeGestionCompteDest As Integer = 0
    Private intCreationMandat As Integer = 0
    Private lstMandatUtilise As New List(Of TurboDLL.DebitDirect.MandatUtilise)
    Private gstrReferenceCourante As String = Nothing
    Private gintIncrementAuto As Integer = -1
    Private gintNumeroSequencement As Integer = -1
    Private dvMotifRejet As DataView = Nothing
    Private lstReferenceRemise As New List(Of String)

#Region "INITIALISATEUR VIDE OU AVEC PARAMETRES"
    ''' <summary>
    ''' Only creates the empty lists. FichierPivot stays Nothing until it is assigned, and it must
    ''' be set before GenererRapport can write the formatted report.
    ''' </summary>
    Public Sub New()
        InitilisateurVide()
    End Sub
    ''' <summary>
    ''' InitilisateurVide must run before the first AddEntreeRapportPivot, because that method adds
    ''' to _rapport, which InitilisateurVide creates. Both CFONB 160 variants share one filling
    ''' routine, and the format is passed through so that routine receives the variant.
    ''' </summary>
    Public Sub New(ByVal strFileNameEntree As String, formatDuFichier As General.FormatDeFichierEnEntree)
        _strFileNameEntree = strFileNameEntree

        InitilisateurVide()

        Select Case formatDuFichier
            Case General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier CFONB_160 de virements")
                RemplirPivotCFONB_160(_strFileNameEntree, formatDuFichier)

            Case General.FormatDeFichierEnEntree.SEPA_SCTv3
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier SCT")
                RemplirPivotSCTv3(_strFileNameEntree)

            Case General.FormatDeFichierEnEntree.SEPA_SCTv4
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier SCT")
                RemplirPivotSCTv4(_strFileNameEntree)

            Case General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens

        End Select

    End Sub
    ''' <summary>
    ''' Same dispatch as the two-argument constructor, except that the format comes from GetFileType
    ''' on the given path rather than from the caller.
    ''' </summary>
    Public Sub New(ByVal strFileName As String)
        _strFileNameEntree = strFileName

        InitilisateurVide()
        Dim formatDuFichier As General.FormatDeFichierEnEntree = GetFileType(strFileName)
        Select Case formatDuFichier
            Case General.FormatDeFichierEnEntree.CFONB_160_Virements_Ordinaires, General.FormatDeFichierEnEntree.CFONB_160_Virements_Tresorerie
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier CFONB_160 de virements")
                RemplirPivotCFONB_160(_strFileNameEntree, formatDuFichier)

            Case General.FormatDeFichierEnEntree.SEPA_SCTv3
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier SCT")
                RemplirPivotSCTv3(_strFileNameEntree)

            Case General.FormatDeFichierEnEntree.SEPA_SCTv4
                AddEntreeRapportPivot("Initialisation d'un pivot depuis un fichier SCT")
                RemplirPivotSCTv4(_strFileNameEntree)

            Case General.FormatDeFichierEnEntree.CFONB_320_VirementEuropéens

        End Select

    End Sub
    ''' <summary>
    ''' Assigns new list instances rather than clearing the old ones, so a list obtained earlier
    ''' through Rapport keeps its old entries and no longer receives new ones.
    ''' </summary>
    Public Sub InitilisateurVide()
        _rapport = New List(Of EntreeRapport)
        _strLignesFichierTemporaire = New List(Of String)
    End Sub

#End Region

#Region "PROPRIETEs"
    Public Property CheminFichierEntree() As String
        Get
            Return _strFileNameEntree
        End Get
        Set(value As String)
            _strFileNameEntree = value
        End Set
    End Property
    Public Property CheminFichierBak() As String
        Get
            Return gstrFileBak
        End Get
        Set(value As String)
            gstrFileBak = value
        End Set
    End Property
    Public Property CheminFichierErreur() As String
        Get
            Return gstrFileErr
        End Get
        Set(value As String)
            gstrFileErr = value
        End Set
    End Property
    Public Property FichierPivot() As Fichier
        Get
            Return _fichier
        End Get
        Set(value As Fichier)
            _fichier = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the live list, not a copy, so entries a caller adds or removes appear in the next
    ''' GenererRapport.
    ''' </summary>
    Public ReadOnly Property Rapport() As List(Of EntreeRapport)
        Get
            Return _rapport
        End Get
    End Property
    Public Property FichierErreur() As Fichier
        Get
            Return _fichierErreur
        End Get
        Set(value As Fichier)
            _fichierErreur = value
        End Set
    End Property
    Public ReadOnly Property ListeReferenceRemise() As List(Of String)
        Get
            Return lstReferenceRemise
        End Get
    End Property
#End Region

#Region "RAPPORT DU FICHIER" 'utilisé pour la generation du rapport de conversion sous forme de fichier 
    ''' <summary>
    ''' Captures the indices as they are at the moment of the call. The filling routines therefore
    ''' need to update the current remise and operation before logging, or the entry is grouped
    ''' under the wrong header.
    ''' </summary>
    Public Sub AddEntreeRapportPivot(ByVal strTexte As String)
        Dim entree As New EntreeRapport()
        entree.DateEntree = Now()
        entree.Contenu = strTexte
        entree.NumRemiseCourante = _intIndiceRemiseCourante
        entree.NumOperationCourante = _intIndiceOperationCourante
        _rapport.Add(entree)
    End Sub
    Public Sub ResetRapport()
        _rapport.Clear()
    End Sub
    ''' <summary>
    ''' Runs three independent stages in order: the raw log, the formatted report, then the optional
    ''' copies. Each stage has its own error handling, so a failure in one does not stop the next.
    ''' </summary>
    Public Sub GenererRapport()

        Dim strLigne As String

        ' Any exception while writing the raw log is caught and ignored, and the formatted report
        ' is still attempted.
        Try

            ' StreamWriter does not create missing folders, so the "log" folder beside the
            ' executable is created first.
            If Not IO.Directory.Exists(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log")) Then
                IO.Directory.CreateDirectory(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log"))
            End If

            Dim numRemise As Integer = -1
            Dim numOperation As Integer = -1

            ' Opened in append mode, so the file accumulates the entries of every conversion run
            ' rather than only the current one.
            Using sw As New StreamWriter(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log\RapportDeConversion.txt"), True)
                For Each entreePivot As EntreeRapport In _rapport

                    strLigne = entreePivot.DateEntree.ToString() + " : "

                    ' A header is written only when the remise or operation differs from the
                    ' previous entry's, and numbers are shown one-based. For example, entries
                    ' stamped (0,-1), (0,-1), (0,2) give "** Remise : 1 : ", then no prefix, then
                    ' "** Remise : 1 : Opération : 3 : ". Entries with remise -1 get no prefix.
                    If entreePivot.NumRemiseCourante >= 0 AndAlso entreePivot.NumOperationCourante = -1 Then
                        If numRemise <> entreePivot.NumRemiseCourante Then
                            strLigne += "** Remise : " & entreePivot.NumRemiseCourante + 1 & " : "
                            ' Resetting numOperation to -1 here makes the next entry that has an
                            ' operation print its header again, even for the same remise.
                            numOperation = entreePivot.NumOperationCourante
                            numRemise = entreePivot.NumRemiseCourante
                        End If
                    ElseIf entreePivot.NumRemiseCourante >= 0 AndAlso entreePivot.NumOperationCourante >= 0 Then
                        If (numOperation <> entreePivot.NumOperationCourante) OrElse (numRemise <> entreePivot.NumRemiseCourante) Then
                            strLigne += "** Remise : " & entreePivot.NumRemiseCourante + 1 & " : Opération : " & entreePivot.NumOperationCourante + 1 & " : "
                            numOperation = entreePivot.NumOperationCourante
                            numRemise = entreePivot.NumRemiseCourante
                        End If
                    End If
                    strLigne += entreePivot.Contenu

                    sw.WriteLine(strLigne)

                Next
                sw.Close()
            End Using
        Catch ex As Exception

        End Try


        ' Generation du rapport formaté 
        Try
            Using sw As New StreamWriter(My.Application.Info.DirectoryPath + "\log\RapportFormate.txt", True)

                Dim strLigneFormatee As String

                Dim numRemise As Integer = 1
                ' Without As, this loop and the inner one reuse the class fields remiseCourante
                ' and transactionCourante, so after the method those fields hold the last remise
                ' and transaction visited. Remises and operations are numbered from 1, and
                ' operations restart at 1 in each remise.
                For Each remiseCourante In FichierPivot.ListOfRemise

                    Dim numOp As Integer = 1
                    Dim bAddMsgRemise As Boolean = False

                    For Each transactionCourante In remiseCourante.ListOfTransaction
                        ' Fields are the origin path, remise number, emitter name, emitter IBAN,
                        ' operation number, recipient name, recipient IBAN and Convertit as 1 or
                        ' 0. Next comes the mandate column: empty for MandatCree -1, "non (mandat
                        ' existant)" for 0, and "oui" for any other value. The messages follow.
                        strLigneFormatee = FichierPivot.Entete.CheminFichierOrigine + ";" + _
                                            CStr(numRemise) + ";" + _
                                            TurboDLL.General.TransformeCStr(remiseCourante.Emetteur.Nom, False, True) + ";" + _
                                            remiseCourante.DomiciliationBancaireEmetteur.IBAN + ";" + _
                                            CStr(numOp) + ";" + _
                                            TurboDLL.General.TransformeCStr(transactionCourante.Destinataire.Nom, False, True) + ";" + _
                                            transactionCourante.DomiciliationBancaireDestinataire.IBAN + ";" + _
                                            CStr(If(transactionCourante.Convertit, 1, 0)) + ";" & If(transactionCourante.MandatCree = -1, "", If(transactionCourante.MandatCree = 0, "non (mandat existant)", "oui")) + ";"

                        Dim bFirstError As Boolean = True

                        ' Remise-level messages are written only on the first transaction line of
                        ' that remise. bFirstError is shared with the loop below, so remise and
                        ' transaction messages form one "|"-separated list with no leading
                        ' separator.
                        If remiseCourante.Messages.Count > 0 AndAlso bAddMsgRemise = False Then
                            For Each strMessage In remiseCourante.Messages
                                If bFirstError = False Then
                                    strLigneFormatee += "|"
                                End If
                                strLigneFormatee += strMessage
                                bFirstError = False
                            Next
                            bAddMsgRemise = True
                        End If

                        For Each strMessage In transactionCourante.Messages
                            If bFirstError = False Then
                                strLigneFormatee += "|"
                            End If
                            strLigneFormatee += strMessage
                            bFirstError = False
                        Next

                        sw.WriteLine(strLigneFormatee)

                        numOp += 1
                    Next

                    ' A remise with no transactions still gets exactly one line. That line has
                    ' operation number "0", empty recipient fields, the remise's own Convertit
                    ' flag and all of its messages.
                    If remiseCourante.ListOfTransaction.Count = 0 Then
                        strLigneFormatee = FichierPivot.Entete.CheminFichierOrigine + ";" + _
                                                    CStr(numRemise) + ";" + _
                                                    TurboDLL.General.TransformeCStr(remiseCourante.Emetteur.Nom, False, True) + ";" + _
                                                    remiseCourante.DomiciliationBancaireEmetteur.IBAN + ";" + _
                                                    "0" + ";" + _
                                                    ";" + _
                                                    ";" + _
                                                    CStr(If(remiseCourante.Convertit, 1, 0)) + ";" + _
                                                    ";"

                        Dim bFirstError As Boolean = True

                        For Each strMessage In remiseCourante.Messages
                            If bFirstError = False Then
                                strLigneFormatee += "|"
                            End If
                            strLigneFormatee += strMessage
                            bFirstError = False
                        Next

                        sw.WriteLine(strLigneFormatee)
                    End If

                    numRemise += 1
                Next

            End Using
        Catch ex As Exception
            ' A failure in the formatted report is recorded in the raw log rather than thrown, and
            ' the copy stage below still runs.
            Using sw As New IO.StreamWriter(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log\RapportDeConversion.txt"), True)
                sw.WriteLine(Now.ToString() + ": Impossible de generer le rapport formate : " + ex.Message)
            End Using
        End Try

        ' The copy overwrites the target file. Because the source file is appended to on every
        ' run, the copy carries the content of all previous runs too. A copy failure is logged to
        ' the raw log.
        If Not TurboDLL.General.IsEmpty(gstrFileRapportFormate, True) Then
            If File.Exists(My.Application.Info.DirectoryPath + "\log\RapportFormate.txt") Then

                Try
                    File.Copy(My.Application.Info.DirectoryPath + "\log\RapportFormate.txt", gstrFileRapportFormate, True)
                Catch ex As Exception
                    Using sw As New IO.StreamWriter(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log\RapportDeConversion.txt"), True)
                        sw.WriteLine(Now.ToString() + ": Impossible de copier le rapport formate sur le chemin '" + gstrFileRapportFormate + "' : " + ex.Message)
                    End Using
                End Try
            End If
        End If

        ' Same copy rule for the raw log. It is skipped when the configured path is empty or only
        ' whitespace, or when the source file does not exist.
        If Not TurboDLL.General.IsEmpty(gstrFileRapportConversion, True) Then

            If File.Exists(My.Application.Info.DirectoryPath + "\log\RapportDeConversion.txt") Then
                Try
                    File.Copy(My.Application.Info.DirectoryPath + "\log\RapportDeConversion.txt", gstrFileRapportConversion, True)
                Catch ex As Exception
                    Using sw As New IO.StreamWriter(Path.Combine(IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath), "log\RapportDeConversion.txt"), True)
                        sw.WriteLine(Now.ToString() + ": Impossible de copier le rapport de conversion sur le chemin '" + gstrFileRapportConversion + "' : " + ex.Message)
                    End Using
                End Try

            End If
        End If
    End Sub
#End Region

End Class
