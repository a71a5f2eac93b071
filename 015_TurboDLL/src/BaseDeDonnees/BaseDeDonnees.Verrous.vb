Imports System.Data.SqlClient

Partial Public Module BaseDeDonnees

    ' The locks of the workstations sharing a data folder are rows of the CONNEXION table of
    ' SE_CONNEXION: the session that holds it (idUtilisateur, the gintIdUtilisateur of the session),
    ' the module shown then (idModule), the company (idSociete) and either
    '  - a company lock: AccesSociete 1 (the company for this session alone) or 0 (the company in
    '    use), idElement and TypeElement 0;
    '  - an element lock: AccesSociete -1, the element (idElement) and its kind (TypeElement, a
    '    ListeTypeElement), or a group lock (idElement 0 and the kind of the group), with its state
    '    (EtatVerrou).
    ' idUtilModif is the session asking the holder to let the element go; Heure the time of the lock.

    Private Function ParametresVerrou(ByVal ParamArray valeurs() As Object) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), valeurs(i)))
        Next
        Return lst
    End Function

    Private Function LireVerrous(ByVal strCondition As String, ByVal ParamArray valeurs() As Object) As DataTable
        Return RecupererDonneesBase("SELECT * FROM CONNEXION WHERE " & strCondition, ListeBDD.CONNEXION, False, Nothing, -1, Nothing, ParametresVerrou(valeurs))
    End Function

    Private Function EcrireVerrous(ByVal strRequete As String, ByVal ParamArray valeurs() As Object) As Boolean
        Return ExecuterRequete(strRequete, ListeBDD.CONNEXION, False, Nothing, True, -1, ParametresVerrou(valeurs)) >= 0
    End Function

    ''' <summary>
    ''' Takes a lock for the session: a company lock (no element and no kind: AccesSociete 1 for
    ''' the company alone, refused while another session uses it; 0 to use it, refused while
    ''' another session has it alone), an element lock (idElement and its kind, refused while
    ''' another session holds the same element) or a group lock (no element, the kind of the group
    ''' in intTypeGroupe, refused while another session holds that group for the company). A lock
    ''' the session already holds is kept. False when refused or when the base can't be read.
    ''' intPortee is accepted as the callers give it and changes nothing.
    ''' </summary>
    Public Function ConnexionVerouiller(ByVal intIdUtilisateur As Integer, Optional ByVal intIdElement As Integer = 0, Optional ByVal intEtat As Integer = 0, Optional ByVal intIdSociete As Integer = 0, Optional ByVal intAccesSociete As Integer = -1, Optional ByVal intTypeElement As Integer = 0, Optional ByVal intTypeGroupe As Integer = 0, Optional ByVal intPortee As Integer = -1) As Boolean
        SyncLock _verrouConnexions
            Dim strUtilisateur As String = CStr(intIdUtilisateur)
            Dim intType As Integer = If(intTypeElement <> 0, intTypeElement, intTypeGroupe)
            Dim dtAutres As DataTable
            Dim dtMiens As DataTable
            If intIdElement = 0 AndAlso intType = 0 Then
                If intIdSociete = 0 Then Return True
                Dim intAcces As Integer = If(intAccesSociete = 1, 1, 0)
                dtAutres = LireVerrous("idUtilisateur <> @P1 AND idSociete = @P2 AND AccesSociete >= 0 AND (AccesSociete = 1 OR @P3 = 1)", strUtilisateur, intIdSociete, intAcces)
                If dtAutres Is Nothing OrElse dtAutres.Rows.Count > 0 Then Return False
                dtMiens = LireVerrous("idUtilisateur = @P1 AND idSociete = @P2 AND AccesSociete >= 0", strUtilisateur, intIdSociete)
                If dtMiens Is Nothing Then Return False
                If dtMiens.Rows.Count > 0 Then
                    Return EcrireVerrous("UPDATE CONNEXION SET AccesSociete = iif(AccesSociete > @P1, AccesSociete, @P2), idModule = @P3, Heure = @P4 WHERE idUtilisateur = @P5 AND idSociete = @P6 AND AccesSociete >= 0",
                                         intAcces, intAcces, gstrModuleSelectionne, Now, strUtilisateur, intIdSociete)
                End If
                Return EcrireVerrous("INSERT INTO CONNEXION (idUtilisateur, idModule, idSociete, AccesSociete, idElement, TypeElement, EtatVerrou, Heure) VALUES (@P1, @P2, @P3, @P4, 0, 0, 0, @P5)",
                                     strUtilisateur, gstrModuleSelectionne, intIdSociete, intAcces, Now)
            End If

            If intIdElement <> 0 Then
                dtAutres = LireVerrous("idUtilisateur <> @P1 AND AccesSociete < 0 AND idElement = @P2 AND TypeElement = @P3", strUtilisateur, intIdElement, intType)
            Else
                dtAutres = LireVerrous("idUtilisateur <> @P1 AND AccesSociete < 0 AND idElement = 0 AND TypeElement = @P2 AND (idSociete = @P3 OR idSociete = 0 OR @P4 = 0)", strUtilisateur, intType, intIdSociete, intIdSociete)
            End If
            If dtAutres Is Nothing OrElse dtAutres.Rows.Count > 0 Then Return False
            dtMiens = LireVerrous("idUtilisateur = @P1 AND AccesSociete < 0 AND idElement = @P2 AND TypeElement = @P3 AND idSociete = @P4", strUtilisateur, intIdElement, intType, intIdSociete)
            If dtMiens Is Nothing Then Return False
            If dtMiens.Rows.Count > 0 Then
                Return EcrireVerrous("UPDATE CONNEXION SET EtatVerrou = @P1, Heure = @P2 WHERE idUtilisateur = @P3 AND AccesSociete < 0 AND idElement = @P4 AND TypeElement = @P5 AND idSociete = @P6",
                                     intEtat, Now, strUtilisateur, intIdElement, intType, intIdSociete)
            End If
            Return EcrireVerrous("INSERT INTO CONNEXION (idUtilisateur, idModule, idSociete, AccesSociete, idElement, TypeElement, EtatVerrou, Heure) VALUES (@P1, @P2, @P3, -1, @P4, @P5, @P6, @P7)",
                                 strUtilisateur, gstrModuleSelectionne, intIdSociete, intIdElement, intType, intEtat, Now)
        End SyncLock
    End Function

    ''' <summary>
    ''' Moves an element lock of the session from one element to another of the same kind: takes
    ''' the new one, then lets the old one go. False, with the old one kept, when the new one is
    ''' held by another session.
    ''' </summary>
    Public Function ConnexionVerouillerDeverouillerElement(ByVal intIdUtilisateur As Integer, ByVal intIdElementAVerrouiller As Integer, ByVal intIdElementADeverrouiller As Integer, Optional ByVal intEtat As Integer = 0, Optional ByVal intAccesSociete As Integer = -1, Optional ByVal intIdSociete As Integer = 0, Optional ByVal intTypeGroupe As Integer = 0, Optional ByVal intPortee As Integer = -1, Optional ByVal intTypeElement As Integer = 0, Optional ByVal intPorteeVerrou As Integer = -1, Optional ByVal intPorteeDeverrou As Integer = -1) As Boolean
        If Not ConnexionVerouiller(intIdUtilisateur, intIdElementAVerrouiller, intEtat, intIdSociete, -1, intTypeElement, intTypeGroupe) Then Return False
        If intIdElementADeverrouiller <> 0 AndAlso intIdElementADeverrouiller <> intIdElementAVerrouiller Then
            ConnexionDeverrouillerElement(intIdElementADeverrouiller, intTypeElement, intIdUtilisateur)
        End If
        Return True
    End Function

    ''' <summary>Lets one element lock of the session go.</summary>
    Public Function ConnexionDeverrouillerElement(ByVal intIdElement As Integer, ByVal intTypeElement As Integer, ByVal intIdUtilisateur As Integer) As Boolean
        Return EcrireVerrous("DELETE FROM CONNEXION WHERE idUtilisateur = @P1 AND AccesSociete < 0 AND idElement = @P2 AND TypeElement = @P3", CStr(intIdUtilisateur), intIdElement, intTypeElement)
    End Function

    ''' <summary>
    ''' Lets the element and group locks of the session go (with blnElementsSeulement, the element
    ''' locks only); its company locks stay.
    ''' </summary>
    Public Function ConnexionLiberrerElements(ByVal intIdUtilisateur As Integer, Optional ByVal blnElementsSeulement As Boolean = False) As Boolean
        Return EcrireVerrous("DELETE FROM CONNEXION WHERE idUtilisateur = @P1 AND AccesSociete < 0" & If(blnElementsSeulement, " AND idElement <> 0", ""), CStr(intIdUtilisateur))
    End Function

    ''' <summary>Lets the company locks of the session go.</summary>
    Public Function ConnexionLiberrerSociete(ByVal intIdUtilisateur As Integer) As Boolean
        Return EcrireVerrous("DELETE FROM CONNEXION WHERE idUtilisateur = @P1 AND AccesSociete >= 0", CStr(intIdUtilisateur))
    End Function

    ''' <summary>Lets every lock of the session go.</summary>
    Public Function ConnexionDeverrouillerUtilisateur(ByVal intIdUtilisateur As Integer) As Boolean
        Return EcrireVerrous("DELETE FROM CONNEXION WHERE idUtilisateur = @P1", CStr(intIdUtilisateur))
    End Function

    ''' <summary>Clears the requests to let an element go that the session made.</summary>
    Public Function ConnexionRAZDemandeModification(ByVal intIdUtilisateur As Integer) As Boolean
        Return EcrireVerrous("UPDATE CONNEXION SET idUtilModif = NULL WHERE idUtilModif = @P1", CStr(intIdUtilisateur))
    End Function

    ''' <summary>
    ''' True when no element of the table (its field strChamp) is held, with that kind, by another
    ''' session; False when one is, or when the base can't be read.
    ''' </summary>
    Public Function ConnexionVerifierVerrouillageElements(ByVal intTypeElement As Integer, ByVal dtElements As DataTable, ByVal strChamp As String, Optional ByVal intIdSociete As Integer = 0) As Boolean
        Dim dtAutres As DataTable = LireVerrous("idUtilisateur <> @P1 AND AccesSociete < 0 AND idElement <> 0 AND TypeElement = @P2", CStr(gintIdUtilisateur), intTypeElement)
        If dtAutres Is Nothing Then Return False
        If dtElements Is Nothing OrElse dtAutres.Rows.Count = 0 Then Return True
        Dim tenus As New HashSet(Of Integer)(dtAutres.Rows.Cast(Of DataRow)().Select(Function(dr) CInt(dr("idElement"))))
        For Each dr As DataRow In dtElements.Rows
            If dr.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(dr(strChamp)) AndAlso tenus.Contains(CInt(dr(strChamp))) Then Return False
        Next
        Return True
    End Function

End Module
