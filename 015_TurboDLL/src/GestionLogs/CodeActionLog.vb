' Defines the action codes that the journal stores as integers and maps each one to the label the
' journals show, with many codes sharing one label through the grouped cases of GetLibelleAction.
Partial Public Module GestionLogs

    ''' <summary>
    ''' The actions that the journal records (CODE_ACTION of the LOG table). 10, 11 and 12 are the
    ''' attachment and comment codes, 5, 13 and 15 the ones the teletransmission journal lists.
    ''' </summary>
    Public Enum CodeActionLog
        ''' <summary>
        ''' InsertLog stores these numbers with CInt in CODE_ACTION, so renumbering a member changes
        ''' the meaning of rows already written.
        ''' </summary>
        Creation = 1
        Modification = 2
        Suppression = 3
        Connexion = 4
        ''' <summary>
        ''' GetLibelleAction labels 5 as "Connexion", the same as 4.
        ''' </summary>
        Action5 = 5
        Signature = 6
        Deconnexion = 7
        Parametrage = 8
        Annulation = 9
        PieceJointe = 10
        Commentaire = 11
        CommentairePieceJointe = 12
        TEC = 13
        Start = 14
        Execution = 15
        ''' <summary>
        ''' Codes 16 to 42 are alternate codes that fall into the creation, modification, deletion
        ''' and correction labels. For example, 29 (ACTION_INSERT) shows as "Création", just as 1
        ''' does.
        ''' </summary>
        CodeActionCreation = 16
        CodeActionModification = 17
        CodeLogSuppression = 18
        CodeLogCorrection = 19
        LogSuppression = 20
        LogCorrection = 21
        LogCorrectionRemise = 22
        LOG_CREATE = 23
        LOG_MODIF = 24
        LOG_SUPPRESSION = 25
        log_action_creer = 26
        log_action_modifier = 27
        action_modif = 28
        ACTION_INSERT = 29
        ACTION_UPDATE = 30
        ACODEPRES_Modification = 31
        ACODEPRES_Suppression = 32
        Create = 33
        CRER = 34
        Insertion = 35
        INSERT = 36
        Update = 37
        MODIF = 38
        MISEAJOUR = 39
        MODIFICATION_ELEMENT = 40
        SUPPRESSION_ELEMENT = 41
        CORRECTION = 42
        ''' <summary>
        ''' 43 and 44 both show as "Conversion".
        ''' </summary>
        ConversionComplete = 43
        ConversionCompleteSDD = 44
        CreationFichierSortie = 45
        ActionMetierEnCours = 46
        ActionRealise = 47
        ''' <summary>
        ''' 48 shows as "Annulation", the same as 9.
        ''' </summary>
        ActionLogReversed = 48
    End Enum

    ''' <summary>The label of an action as the journals show it (translated with blnTraduire).</summary>
    Public Function GetLibelleAction(ByVal intCodeAction As CodeActionLog, Optional ByVal blnTraduire As Boolean = False) As String
        Dim strLibelle As String
        ' Several codes share one case, so 31 gives "Modification" and 32 gives "Suppression" even
        ' though both carry the ACODEPRES prefix.
        Select Case intCodeAction
            Case CodeActionLog.Creation, CodeActionLog.CodeActionCreation, CodeActionLog.LOG_CREATE, CodeActionLog.log_action_creer, CodeActionLog.ACTION_INSERT, CodeActionLog.Create, CodeActionLog.CRER, CodeActionLog.Insertion, CodeActionLog.INSERT
                strLibelle = "Création"
            Case CodeActionLog.Modification, CodeActionLog.CodeActionModification, CodeActionLog.LOG_MODIF, CodeActionLog.log_action_modifier, CodeActionLog.action_modif, CodeActionLog.ACTION_UPDATE, CodeActionLog.ACODEPRES_Modification, CodeActionLog.Update, CodeActionLog.MODIF, CodeActionLog.MISEAJOUR, CodeActionLog.MODIFICATION_ELEMENT
                strLibelle = "Modification"
            Case CodeActionLog.Suppression, CodeActionLog.CodeLogSuppression, CodeActionLog.LogSuppression, CodeActionLog.LOG_SUPPRESSION, CodeActionLog.ACODEPRES_Suppression, CodeActionLog.SUPPRESSION_ELEMENT
                strLibelle = "Suppression"
            ' Correction has no code below 16, only 19, 21, 22 and 42.
            Case CodeActionLog.CodeLogCorrection, CodeActionLog.LogCorrection, CodeActionLog.LogCorrectionRemise, CodeActionLog.CORRECTION
                strLibelle = "Correction"
            Case CodeActionLog.Connexion, CodeActionLog.Action5 : strLibelle = "Connexion"
            Case CodeActionLog.Signature : strLibelle = "Signature"
            Case CodeActionLog.Deconnexion : strLibelle = "Déconnexion"
            Case CodeActionLog.Parametrage : strLibelle = "Paramétrage"
            Case CodeActionLog.Annulation, CodeActionLog.ActionLogReversed : strLibelle = "Annulation"
            Case CodeActionLog.PieceJointe : strLibelle = "Pièce jointe"
            Case CodeActionLog.Commentaire : strLibelle = "Commentaire"
            Case CodeActionLog.CommentairePieceJointe : strLibelle = "Commentaire et pièce jointe"
            Case CodeActionLog.TEC : strLibelle = "Télétransmission"
            Case CodeActionLog.Start : strLibelle = "Démarrage"
            Case CodeActionLog.Execution : strLibelle = "Exécution"
            Case CodeActionLog.ConversionComplete, CodeActionLog.ConversionCompleteSDD : strLibelle = "Conversion"
            Case CodeActionLog.CreationFichierSortie : strLibelle = "Création du fichier de sortie"
            Case CodeActionLog.ActionMetierEnCours : strLibelle = "Action en cours"
            Case CodeActionLog.ActionRealise : strLibelle = "Action réalisée"
            ' Any integer cast to the enum without a member, such as 0 or 49, lands here.
            Case Else : strLibelle = "Action inconnue"
        End Select
        ' The label is chosen in French first, and only that French text goes to Traduire when
        ' blnTraduire is set.
        Return If(blnTraduire, Traduire(strLibelle), strLibelle)
    End Function

End Module
