''' <summary>
''' Gives the whole program one shared clsEtatMandat, created on the first getInstance call, and
''' turns a state code into its label.
''' </summary>
Friend Class clsGestionEtatMandat

    Private Shared instance As clsGestionEtatMandat
    Private objEtatMandat As clsEtatMandat

    Private Sub New()
        objEtatMandat = New clsEtatMandat
    End Sub

    Public Shared Function getInstance() As clsGestionEtatMandat
        If IsNothing(instance) Then
            instance = New clsGestionEtatMandat()
        End If

        Return instance
    End Function

    ''' <summary>
    ''' Compares the code with every state's code and keeps the label of a match, returning Nothing
    ''' when none matches; e.g. "RCUR" gives "Mandat en cours d'utilisation (RCUR)".
    ''' </summary>
    Public Function GetLibelleEtatMandat(ByVal strCodeEtatMandat As String) As String
        Dim strLibelleEtatMandat As String = Nothing
        For Each objBaseEtatMandat As clsBaseEtatMandat In objEtatMandat.ListeEtatMandat
            If objBaseEtatMandat.Code = strCodeEtatMandat Then
                strLibelleEtatMandat = objBaseEtatMandat.Libelle
            End If
        Next
        Return strLibelleEtatMandat
    End Function

    Public ReadOnly Property EtatMandat() As clsEtatMandat
        Get
            Return objEtatMandat
        End Get
    End Property

End Class
