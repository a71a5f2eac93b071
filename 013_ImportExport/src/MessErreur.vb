''' <summary>
''' The messages of the import/export program by number: MessageErreur for the faults (the text
''' of the exceptions and of the report lines), MessageInfo for the titles of the wait window.
''' strParam1 and strParam2 fill {0} and {1}: the base, the line number, the field, the reason...
''' </summary>
Public Module MessErreur

    ''' <summary>
    ''' Picks the template by number, then String.Format fills {0} and {1}. A template without
    ''' placeholders ignores both parameters.
    ''' </summary>
    Public Function MessageErreur(ByVal intNumero As Integer, Optional ByVal strParam1 As String = "", Optional ByVal strParam2 As String = "") As String
        Dim strMessage As String
        Select Case intNumero
            Case 1001 : strMessage = "La base de données source {0} est introuvable dans le répertoire indiqué."
            Case 1002 : strMessage = "Veuillez indiquer le nom et l'extension du fichier d'exportation."
            Case 1003 : strMessage = "Veuillez indiquer le répertoire du fichier d'exportation."
            Case 1004 : strMessage = "La base de données cible {0} est introuvable dans le répertoire indiqué."
            Case 1005 : strMessage = "Le fichier à importer est introuvable."
            ' {1} goes on its own line. If strParam2 is empty, the final Trim also removes the
            ' dangling CR LF.
            Case 1006 : strMessage = "L'en-tête du fichier ne correspond pas au format attendu : {0}" & vbCrLf & "{1}"
            Case 1007 : strMessage = "Ligne n° {0} : l'enregistrement est vide."
            Case 1008 : strMessage = "Ligne n° {0} : le nombre de champs de l'enregistrement est incorrect."
            Case 1009 : strMessage = "Erreur sur la donnée {0} (ligne n° {1})."
            Case 1010 : strMessage = "Veuillez sélectionner un compte."
            Case 1012 : strMessage = "Le fichier n'est pas au format attendu : {0}"
            Case 1014 : strMessage = "Impossible de créer le fichier de log de l'importation."
            Case 1015 : strMessage = "{0} : coordonnée déjà présente dans la base, elle n'est pas importée."
            Case 1020 : strMessage = "Erreur de lecture du fichier XML : {0}"
            Case 1023 : strMessage = "Veuillez indiquer le répertoire des bases de données exportées."
            Case 2002 : strMessage = "Le type de données à exporter n'est pas reconnu."
            Case 2003 : strMessage = "Veuillez sélectionner une société."
            Case 2004 : strMessage = "Veuillez indiquer la période des écritures à exporter."
            Case 2005 : strMessage = "Le type de données à exporter n'est pas reconnu."
            Case 2006 : strMessage = "Le type de données à importer n'est pas reconnu."
            Case 2007 : strMessage = "Veuillez sélectionner la société dans laquelle importer les données."
            Case 2009 : strMessage = "L'intégration des données dans la base a échoué : {0}"
            Case 2010 : strMessage = "Le format du fichier {0} n'est pas reconnu."
            Case 10071 : strMessage = "Un enregistrement 05 est manquant."
            ' An unknown number still yields a readable message. For example, MessageErreur(42,
            ' "x") gives "Erreur n° 42 : x " and, once trimmed, "Erreur n° 42 : x". With no
            ' parameters it gives "Erreur n° 42 :".
            Case Else : strMessage = "Erreur n° " & intNumero & " : {0} {1}"
        End Select
        ' Braces inside strParam1 or strParam2 are inserted literally and are not read as
        ' placeholders. Trim removes the spaces left by empty parameters, so callers can omit
        ' them.
        Return String.Format(strMessage, strParam1, strParam2).Trim
    End Function

    ''' <summary>
    ''' Works in the same way as MessageErreur, but for the texts of the wait window.
    ''' </summary>
    Public Function MessageInfo(ByVal intNumero As Integer, Optional ByVal strParam1 As String = "", Optional ByVal strParam2 As String = "") As String
        Dim strMessage As String
        Select Case intNumero
            Case 11000 : strMessage = "Exportation en cours ..."
            Case 11100 : strMessage = "Traitement en cours, veuillez patienter ..."
            Case 11101 : strMessage = "Traitement terminé"
            ' An unknown number just joins the two parameters with a space. MessageInfo(0,
            ' "Import", "3/10") gives "Import 3/10", and with both parameters empty the result is
            ' "".
            Case Else : strMessage = "{0} {1}"
        End Select
        ' Trim removes the lone space when only one parameter is given.
        Return String.Format(strMessage, strParam1, strParam2).Trim
    End Function

End Module
