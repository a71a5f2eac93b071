' Wraps create, delete, read and list operations on HKEY_LOCAL_MACHINE keys and named values. Each
' helper opens its own handle on a parent path, acts on one subkey or value, and closes the handle
' again. Failures inside its Try go to Alerte1.AlerteAfficherMessage with the failing path or
' name, so the caller receives no exception. GestionBaseRegistreCreerCle chains these helpers to
' build the product key and its first values. RecupererBaseCleRegistreSE2005 chooses which of two
' LocalMachine paths callers should treat as that key.
Imports Microsoft.Win32
Module GestionBaseRegistre

#Region "Méthodes de gestion de la Base de Registre"

    '*******************************************************************************************************************************************

    Sub AjoutCle(ByVal strClePP As String, ByVal strChemin As String)

        Dim keyMonRegistre As RegistryKey

        ' OpenSubKey with True asks for write access and returns Nothing when the path is absent.
        ' Because the open happens before the Try, an exception from the open itself reaches the
        ' caller instead of producing an alert.
        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try

            If Not (keyMonRegistre Is Nothing) Then
                ' CreateSubKey opens the subkey if it already exists, so adding a duplicate is not
                ' an error. The returned handle is closed at once because only the key's existence
                ' matters here.
                keyMonRegistre.CreateSubKey(strClePP).Close()
                keyMonRegistre.Close()
            Else
                ' When the parent path is missing, the helper raises alert 8315 with that path and
                ' creates nothing.
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Exit Sub
            End If

        Catch ex As Exception

            ' The exception may come after the open succeeded, so the handle is released here
            ' before the alert.
            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()
            Alerte1.AlerteAfficherMessage(8309, strClePP, "", "")
            Exit Sub

        End Try

    End Sub

    '*******************************************************************************************************************************************

    Sub SupprCle(ByVal strClePP As String, ByVal strChemin As String)

        Dim keyMonRegistre As RegistryKey

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try

            If Not (keyMonRegistre Is Nothing) Then
                ' DeleteSubKey throws when the subkey has children or does not exist, and both
                ' cases end in alert 8310. Use SupprCleEtEnfants when the subkey can have
                ' children.
                keyMonRegistre.DeleteSubKey(strClePP)
                keyMonRegistre.Close()
            Else
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Exit Sub
            End If

        Catch ex As Exception

            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()

            Alerte1.AlerteAfficherMessage(8310, strClePP, "", "")

            Exit Sub

        End Try

    End Sub

    '*******************************************************************************************************************************************

    Sub SupprCleEtEnfants(ByVal strClePP As String, ByVal strChemin As String)

        Dim keyMonRegistre As RegistryKey

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try

            If Not (keyMonRegistre Is Nothing) Then
                ' DeleteSubKeyTree removes the subkey together with everything beneath it. A
                ' missing subkey still throws and ends in alert 8310.
                keyMonRegistre.DeleteSubKeyTree(strClePP)
                keyMonRegistre.Close()
            Else
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Exit Sub
            End If

        Catch ex As Exception

            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()

            Alerte1.AlerteAfficherMessage(8310, strClePP, "", "")

            Exit Sub

        End Try

    End Sub

    '*******************************************************************************************************************************************

    Sub CreerValue(ByVal strChemin As String, ByVal strValue As String, ByVal strDonnees As String)

        Dim keyMonRegistre As RegistryKey

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not (keyMonRegistre Is Nothing) Then
                ' SetValue with a String writes a string value and replaces any existing value of
                ' the same name.
                keyMonRegistre.SetValue(strValue, strDonnees)
                keyMonRegistre.Close()
            Else
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Exit Sub
            End If
        Catch ex As Exception
            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()
            Alerte1.AlerteAfficherMessage(8311, strValue, "", "")
            Exit Sub
        End Try

    End Sub

    '*******************************************************************************************************************************************

    Function LireValue(ByVal strChemin As String, ByVal strValue As String _
     , Optional ByVal blnAfficherMsgErreur As Boolean = True) As String

        Dim keyMonRegistre As RegistryKey
        Dim strDonnees As String

        ' No write flag is passed, so reading needs only read access.
        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin)
        Try

            If Not (keyMonRegistre Is Nothing) Then

                ' GetValue returns Nothing without an exception when the value name is absent. An
                ' absent value therefore returns Nothing silently, while an absent key raises
                ' alert 8315.
                strDonnees = keyMonRegistre.GetValue(strValue)
                keyMonRegistre.Close()
                Return strDonnees

            Else

                ' Passing False lets callers probe for a key or value without any message on
                ' screen.
                If blnAfficherMsgErreur Then
                    Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                End If
                Return Nothing

            End If

        Catch ex As Exception

            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()
            If blnAfficherMsgErreur Then
                Alerte1.AlerteAfficherMessage(8312, strValue, "", "")
            End If

            Return Nothing
        End Try

    End Function

    '*******************************************************************************************************************************************

    Function TestPresenceValue(ByVal strChemin As String, ByVal strValue As String) As Boolean

        Dim intCompteur As Integer = 0
        Dim strIterationValues As String
        Dim strNomValues() As String
        Dim keyMonRegistre As RegistryKey

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin)

        Try
            If Not (keyMonRegistre Is Nothing) Then
                ' The names are copied before the handle is closed, so the loop that follows no
                ' longer touches the registry.
                strNomValues = keyMonRegistre.GetValueNames()
                keyMonRegistre.Close()
                For Each strIterationValues In strNomValues
                    ' intCompteur moves in step with the For Each, so it indexes the same name.
                    ' For example, with names {"idUtilisateur", "NumSerie"} and strValue
                    ' "NumSerie", index 0 differs and index 1 matches, giving True. A key with no
                    ' values gives False.
                    If strValue = strNomValues(intCompteur) Then
                        Return True
                    End If
                    intCompteur = intCompteur + 1
                Next
                Return False
            Else
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Return False
            End If
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8312, strValue, "", "")
            Return False
        End Try

    End Function

    '*******************************************************************************************************************************************

    Sub SupprValue(ByVal strChemin As String, ByVal strValue As String)

        Dim keyMonRegistre As RegistryKey

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strChemin, True)
        Try
            If Not (keyMonRegistre Is Nothing) Then
                ' DeleteValue throws when the value does not exist, so deleting a missing value
                ' raises alert 8313.
                keyMonRegistre.DeleteValue(strValue)
                keyMonRegistre.Close()
            Else
                Alerte1.AlerteAfficherMessage(8315, strChemin, "", "")
                Exit Sub
            End If
        Catch ex As Exception
            If keyMonRegistre IsNot Nothing Then keyMonRegistre.Close()
            Alerte1.AlerteAfficherMessage(8313, strValue, "", "")
            Exit Sub
        End Try

    End Sub

    '*******************************************************************************************************************************************

    Function ListerValuesDuneCle(ByVal strCheminClePP As String) As String()

        Dim keyMonRegistre As RegistryKey
        Dim strListeDesValues() As String

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strCheminClePP)
        Try

            If Not (keyMonRegistre Is Nothing) Then

                ' A key with no values returns an empty array.
                strListeDesValues = keyMonRegistre.GetValueNames()
                keyMonRegistre.Close()
                Return strListeDesValues
            Else

                Alerte1.AlerteAfficherMessage(8315, strCheminClePP, "", "")
                ' Exit Function here and in the Catch returns Nothing. Callers must therefore tell
                ' Nothing (missing key or error) apart from an empty array.
                Exit Function

            End If

        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8310, strCheminClePP, "", "")
            Exit Function

        End Try

    End Function


    '*******************************************************************************************************************************************

#Region "Gestion de la Base de Registre - SUITE ENTREPRISE 2005"

    ''' <summary>
    ''' First-run setup. Returns False when serial entry gives nothing or an exception escapes.
    ''' Order matters: the old product tree goes first, then JALMERA and the product key are
    ''' created, then the values are written.
    ''' </summary>
    Public Function GestionBaseRegistreCreerCle() As Boolean

        Dim keyMonRegistre As RegistryKey
        Dim intAlea As Integer = 0
        Dim strCleAFermer As String
        Dim strClesPP As String
        Dim strCle As String = "SOFTWARE\CLASSES"
        Dim strNumSerie As String

        ' The result stays False unless every step up to the end of the Try runs.
        GestionBaseRegistreCreerCle = False

        strNumSerie = LanceurGeneralSaisieNumSerie()

        'vérifier si le numéro de clé de protection est valide avant de le créer, pour ne pas fausser l'idutilisateur en rentrant plusieurs fois antomatiquement
        If strNumSerie = Nothing Then
            Exit Function
        End If

        'si la clé existe déjà, c'est que le programme a déjà été utilisé : on supprime donc cette clé.
        keyMonRegistre = Registry.LocalMachine.OpenSubKey(gstrCleRegistreSuiteEntreprise2005, True)
        ' The existence test uses the global path, but the tree that is removed is always the one
        ' under SOFTWARE\CLASSES.
        If Not (keyMonRegistre Is Nothing) Then
            keyMonRegistre.Close()
            strCleAFermer = strCle & "\" & "JALMERA"
            SupprCleEtEnfants("SUITE ENTREPRISE 2005", strCleAFermer)
        End If

        keyMonRegistre = Registry.LocalMachine.OpenSubKey(strCle, True)
        Try
            ' The value drawn here becomes idUtilisateur, written further down.
            Randomize()
            intAlea = TurboDLL.General.rnd.Next(1, 1000000000)
            ' The handle from the open just above is only closed again. If SOFTWARE\CLASSES could
            ' not be opened, this Close on Nothing throws, and the Catch then returns False with
            ' alert 8314.
            keyMonRegistre.Close()

            ' AjoutCle reports its own errors instead of throwing. If it fails, the open at the
            ' next step returns Nothing, and the following Close throws into the Catch.
            AjoutCle("JALMERA", strCle)
            keyMonRegistre = Registry.LocalMachine.OpenSubKey(strCle, True)
            keyMonRegistre.Close()

            strCleAFermer = strCle & "\" & "JALMERA"
            keyMonRegistre = Registry.LocalMachine.OpenSubKey(strCleAFermer, True)
            AjoutCle("SUITE ENTREPRISE 2005", strCleAFermer)
            keyMonRegistre.Close()

            ' The Integer is converted to a String by CreerValue's parameter, so idUtilisateur is
            ' stored as a string value.
            CreerValue(gstrCleRegistreSuiteEntreprise2005, "idUtilisateur", intAlea)
            CreerValue(gstrCleRegistreSuiteEntreprise2005, "NumSerie", strNumSerie)
            ' Both flags are stored in the form returned by TurboDLL.General.Crypter, not as the
            ' plain text "non".
            CreerValue(gstrCleRegistreSuiteEntreprise2005, "Gestion des Profils", TurboDLL.General.Crypter("non"))
            CreerValue(gstrCleRegistreSuiteEntreprise2005, "Parametrage par Administrateur", TurboDLL.General.Crypter("non"))
            ' PROFILS is created under the product key, so it exists only after the product key
            ' above was created.
            AjoutCle("PROFILS", gstrCleRegistreSuiteEntreprise2005)
            strClesPP = gstrCleRegistreSuiteEntreprise2005 & "\" & "PROFILS"
            ' CreerValue and AjoutCle alert without throwing, so True is reached even if one of
            ' those writes failed.
            GestionBaseRegistreCreerCle = True
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8314, "", "", "")
            GestionBaseRegistreCreerCle = False
        End Try

    End Function

    '******************************************************************************************************************************************
    Function RecupererBaseCleRegistreSE2005() As String

        Dim keyMonRegistre As RegistryKey

        'sur Windows XP, la clé de registre est SOFTWARE\CLASSES\JALMERA\SUITE ENTREPRISE 2005, donc dans HKEY_LOCAL_MACHINE (lors d'une installation par un administrateur)
        'sur Windows Vista, la clé de registre est SOFTWARE\JALMERA\SUITE ENTREPRISE 2005, donc dans HKEY_LOCAL_USER (lors d'une installation par un utilisateur sans droits administrateur),  l'administrateur doit être informé de n'installer que non par des utilisateurs ayant des droits administrateur car dans ce cas la bonne clé ne sera pas trouvée.
        'il a donc été mis en place un installateur capable d'installer les clés dans HKEY_LOCAL_MACHINE mais c'est une méthode moins stable car créer la Value SUITE_ENTREPRISE_2005 dans un directory JALMERA dans SOFTWARE\CLASSES dans HKEY_CURRENT_USER

        'on cherche donc d'abord la clé dans \SOFTWARE\CLASSES...
        Dim strCheminCleRegistreSEDansClassesEtUtilisateur As String = "SOFTWARE\CLASSES\JALMERA\SUITE ENTREPRISE 2005"
        'puis, si la clé n'est pas trouvée, dans \SOFTWARE\ à partir de HKEY_LOCAL_USER
        Dim strCheminCleRegistreSEDansUtilisateur As String = "SOFTWARE\JALMERA\SUITE ENTREPRISE 2005"
        Try
            ' Both candidate paths are looked up under LocalMachine only, opened read-only.
            keyMonRegistre = Registry.LocalMachine.OpenSubKey(strCheminCleRegistreSEDansClassesEtUtilisateur, False)
            If Not (keyMonRegistre Is Nothing) Then
                keyMonRegistre.Close()
                ' The handle is needed only to prove the key exists, so it is closed before the
                ' path is returned.
                Return strCheminCleRegistreSEDansClassesEtUtilisateur
            Else
                'Si la clé n'a pas été trouvée dans \SOFTWARE\CLASSES, on retourne le chemin dans \SOFTWARE
                Return strCheminCleRegistreSEDansUtilisateur
            End If
        Catch
            ' Any exception gives the same fallback path as a missing key, and the existence of
            ' that fallback path is never checked.
            Return strCheminCleRegistreSEDansUtilisateur
        End Try

    End Function

#End Region

#End Region

End Module
