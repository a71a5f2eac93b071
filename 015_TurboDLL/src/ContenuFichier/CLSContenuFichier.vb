''' <summary>
''' The contents of a bank file that the suite sends or receives. This part holds its type
''' (Type_Fichier), read when the object is made: for a CFONB file (160, 240 or 320 characters) the
''' operation code of its first line (02, 27, 28, 73, 76, 77, 78: VIR; 08, 85, 86: AVP; 60, 62:
''' LCR; PI: ETR; RF: MT101), for a SEPA XML file its message (pain.001: SCT, pain.008: SDD);
''' "INCONNU" otherwise.
''' </summary>
Partial Public Class CLSContenuFichier

    Public Property Type_Fichier As String = "INCONNU"
    Public Property CheminFichier As String = String.Empty

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Reads the file strCheminFichier. The three flags ask for the batches, the operations and
    ''' the checks of the file, which this part of the class doesn't read.
    ''' </summary>
    Public Sub New(ByVal strCheminFichier As String, ByVal blnLireRemises As Boolean, ByVal blnLireOperations As Boolean, ByVal blnControler As Boolean)
        CheminFichier = strCheminFichier
        Type_Fichier = LireTypeFichier(strCheminFichier)
    End Sub

    Private Shared Function LireTypeFichier(ByVal strCheminFichier As String) As String
        Try
            If Transmission.isXML(strCheminFichier) Then
                Dim strTexte As String = File.ReadAllText(strCheminFichier)
                If strTexte.Contains("CstmrCdtTrfInitn") OrElse strTexte.Contains("pain.001.001") Then Return "SCT"
                If strTexte.Contains("CstmrDrctDbtInitn") OrElse strTexte.Contains("pain.008.001") Then Return "SDD"
                Return "INCONNU"
            End If
            Using sr As New StreamReader(strCheminFichier, System.Text.Encoding.Default, True)
                Dim strLigne As String = sr.ReadLine()
                If strLigne Is Nothing OrElse strLigne.Length <= 6 Then Return "INCONNU"
                Select Case Mid(strLigne, 3, 2).Trim.ToUpper
                    Case "02", "27", "28", "73", "76", "77", "78" : Return "VIR"
                    Case "08", "85", "86" : Return "AVP"
                    Case "60", "62" : Return "LCR"
                    Case "PI" : Return "ETR"
                    Case "RF" : Return "MT101"
                End Select
            End Using
        Catch ex As Exception
            General.AddErreurSev2ToLog("CLSContenuFichier " & strCheminFichier & " : " & ex.Message)
        End Try
        Return "INCONNU"
    End Function

End Class
