#Region "Imports"
Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Imports System.Runtime.InteropServices.Marshal
Imports System.Reflection
Imports TurboDLL.General
Imports TurboDLL.GestionDesFichiersIni
Imports ImportExport.Importation
#End Region

Namespace ImportSMR

#Region "Blocage Param"
''' <summary>
''' Each property creates a new reader on every access. Nothing is kept between calls, so callers
''' read the file each time.
''' </summary>
Public Class Parametrage

    Public Shared ReadOnly Property Nb_Jours_Avant_Expirations() As Integer
        Get
            Dim InitFilePath As String = "RalreRex.ini"
            ' The file is looked up in the executable's folder, not the current working directory.
            InitFilePath = IO.Path.Combine(Application.StartupPath, InitFilePath)
            Dim fichierIni As New GestionFichierIni(InitFilePath)

            ' The key is read from the SEPAmail section with "-1" passed as the default text. The
            ' result then goes through TransformeCInt with 0 as its second argument.
            Return General.TransformeCInt(fichierIni.LireINI("SEPAmail", "DateExpiration", "-1"), 0D)
        End Get
    End Property

    Public Shared ReadOnly Property Paiement_Immediat_Accepte() As Boolean
        Get
            Dim InitFilePath As String = "RalreRex.ini"
            InitFilePath = IO.Path.Combine(Application.StartupPath, InitFilePath)
            Dim fichierIni As New GestionFichierIni(InitFilePath)

            ' The key is read with "False" passed as the default text.
            Return TransformeCBool(fichierIni.LireINI("SEPAmail", "PaiementImmAccepte", "False"))
        End Get
    End Property

    Public Shared ReadOnly Property Modification_Paiement_Acceptee() As Boolean
        Get
            Dim InitFilePath As String = "RalreRex.ini"
            InitFilePath = IO.Path.Combine(Application.StartupPath, InitFilePath)
            Dim fichierIni As New GestionFichierIni(InitFilePath)

            Return TransformeCBool(fichierIni.LireINI("SEPAmail", "ModifPaiementAcceptee", "False"))
        End Get
    End Property
End Class
#End Region

#Region "Flags"
Public Class Formats

#Region "ProprietesFormats"
    'renvoie la version RAW d'une propriété en version clean et inversément

    Public Shared ReadOnly Property getRaw(ByVal Clean As String) As String
        Get
            ' récupérer le nom RAW d'une propriété
            Clean = Clean.ToUpper
            ' The variable names are crossed: the uppercased search list is the clean one and the
            ' returned list is the raw one. Both lists come from the same property filter with
            ' isSimplifie False, so each property gives one entry to each list and equal positions
            ' match.
            Dim separateurRaw As String = DRE_Clean_Full.ToUpper
            Dim separateurclean As String = DRE_RAW_Full
            Dim tbRaw() As String = separateurRaw.Split(";".ToCharArray)
            Dim tbClean() As String = separateurclean.Split(";".ToCharArray)
            Dim position As Integer = Array.IndexOf(tbRaw, Clean)
            If position = -1 Then position = Array.IndexOf(tbRaw, Clean & "*")
            If position <> -1 Then Return tbClean(position)
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Matching ignores case, but the clean label keeps its own case. Returns Nothing when the raw
    ''' name is not a DRE property. Raw must not be Nothing, since ToUpper is called on it.
    ''' </summary>
    Public Shared ReadOnly Property getClean(ByVal Raw As String) As String
        Get
            ' récupérer le nom Clean d'une propriété
            Raw = Raw.ToUpper
            Dim separateurRaw As String = DRE_RAW_Full.ToUpper
            Dim separateurclean As String = DRE_Clean_Full
            Dim tbRaw() As String = separateurRaw.Split(";".ToCharArray)
            Dim tbClean() As String = separateurclean.Split(";".ToCharArray)
            Dim position As Integer = Array.IndexOf(tbRaw, Raw)
            If position <> -1 Then Return tbClean(position)
            Return Nothing
        End Get
    End Property

    'Destinataires - RAW Full
    Public Shared ReadOnly Property Destinataires_Raw_Full() As String
        Get
            Return get_FormatSMR(False, True)
        End Get
    End Property

    'Destinataires - Clean Full
    Public Shared ReadOnly Property Destinataires_Clean_Full() As String
        Get
            Return get_FormatSMR(False, False)
        End Get
    End Property

    'DRE - RAW Full
    Public Shared ReadOnly Property DRE_RAW_Full() As String
        Get
            Return get_FormatSMR(True, True)
        End Get
    End Property

    'DRE - Clean Full
    Public Shared ReadOnly Property DRE_Clean_Full() As String
        Get
            Return get_FormatSMR(True, False)
        End Get
    End Property

    'Destinataires - RAW Mini (collection d'erreurś)
    Public Shared ReadOnly Property Destinataires_Raw_Mini() As String
        Get
            Return get_FormatSMR(False, True, True)
        End Get
    End Property

    'Destinataires  - Clean Mini (Aide à l'import)
    Public Shared ReadOnly Property Destinataires_Clean_Mini() As String
        Get
            Return get_FormatSMR(False, False, True)
        End Get
    End Property

    'DRE - RAW Mini (collection d'erreurś)
    Public Shared ReadOnly Property DRE_RAW_Mini() As String
        Get
            Return get_FormatSMR(True, True, True)
        End Get
    End Property

    'DRE - Clean Mini (aide à la saisie et prérequis technique)
    Public Shared ReadOnly Property DRE_Clean_Mini() As String
        Get
            Return get_FormatSMR(True, False, True)
        End Get
    End Property

    ''' <summary>
    ''' Raw mode yields property names and clean mode yields labels, both in the order GetProperties
    ''' returns them. getRaw and getClean rely on these two lists lining up entry for entry.
    ''' </summary>
    Public Shared ReadOnly Property get_FormatSMR(Optional ByVal isDestinatairesEtDRE As Boolean = False, Optional ByVal isRaw As Boolean = False, Optional ByVal isSimplifie As Boolean = False) As String
        Get

            'parametre isDestinatairesEtDRE
            ' -> Si true, affiche les infos destinataire et DRE
            ' -> Si false affiche uniquement les infos destinataire.
            'parametre isRaw
            ' -> Si true retourne les désignations RAW
            ' -> Si false retourne les désignations cleans
            'parametre isSimplifie
            ' -> Si true : 
            '        -> Si isRaw --> retourne uniquement les champs obligatoires, sans les etoiles
            '        -> Si NON isRaw : ie tjrs Clean (ajoute des blancs entre les mots - si existants)  
            '            -> Retourne uniquement les champs obligatoires, sans les étoiles
            ' -> Si false : 
            '     -> Si isRaw --> retourne tous les champs mais pas les etoiles (* declaration obligatoire)
            '     -> Si NON isRaw : ie tjrs Clean (ajoute des blancs entre les mots - si existants)  
            '     -> Retourne tous les champs AVEC les blancs, sans les étoiles. 

            Dim text As New Text.StringBuilder

            Dim importagesSMR As New Importation.EntrySepaMail


            'récupère les noms des propriétés
            Dim infos As PropertyInfo() = importagesSMR.GetType.GetProperties
            Dim laSeparation As String = ""

            'boucle sur les propriétés
            For i As Integer = 0 To infos.Length - 1

                Dim isPropriete As Boolean = False

                If isDestinatairesEtDRE Then
                    isPropriete = (Not infos(i).Name = "isValid" AndAlso Not infos(i).Name = "lstErreurs")
                Else
                    ' Recipient lists drop properties whose names start with "DRE_". Both modes
                    ' drop isValid and lstErreurs. These comparisons are case-sensitive.
                    isPropriete = (Not infos(i).Name.StartsWith("DRE_") AndAlso Not infos(i).Name = "isValid" AndAlso Not infos(i).Name = "lstErreurs")
                End If

                If isPropriete Then

                    Dim NomPropriete As String = infos(i).Name
                    ' Labels are the values of a freshly created EntrySepaMail. Every property
                    ' other than isValid and lstErreurs must return a non-Nothing string there, or
                    ' EndsWith or CStr throws.
                    Dim Raw_Str As String = CStr(infos(i).GetValue(importagesSMR, Nothing))
                    Dim isChampObligatoire As String = CStr(Raw_Str.EndsWith("*"))
                    ' A trailing asterisk marks a mandatory field. It is removed, so clean labels
                    ' never carry it.
                    If CBool(isChampObligatoire) Then Raw_Str = CutString(Raw_Str, Raw_Str.Length - 1)

                    If isRaw Then
                        ' --> mode RAW (les erreurs et description d'export )
                        If isSimplifie Then
                            ' -> Mode Simplifié selon RAW
                            ' Dans ce cas, il n'y pas de séparateurs blancs ajoutés entre les mots s'il y en a (informations)
                            If CBool(isChampObligatoire) Then
                                ' Dans ce cas, aucun séparateurs entre les mots sont présents
                                ' et les étoiles ne sont pas ajoutées
                                text.Append(laSeparation).Append(NomPropriete)
                            End If

                        Else
                            ' -> Mode Complet selon RAW
                            text.Append(laSeparation).Append(NomPropriete)
                        End If
                    Else
                        ' -> Mode Clean (les erreurs et descriptifs de l'aide à la saisie ou prérequis techniques)
                        If isSimplifie Then
                            ' Ajout d'un seprateur entre les mots s'il y en a (informations)
                            If CBool(isChampObligatoire) Then
                                'Dans ce cas, seuls les champs obligatoires sont ajoutés.
                                text.Append(laSeparation).Append(Raw_Str)
                            End If
                        Else
                            'Dans ce cas, tous les champs sont ajoutés.
                            text.Append(laSeparation).Append(Raw_Str)
                        End If
                    End If

                    ' This is set after every property that was appended to the list.
                    If Not isSimplifie OrElse CBool(isChampObligatoire) Then laSeparation = ";"

                End If

            Next
            Return text.ToString

        End Get
    End Property

#End Region

End Class
#End Region


End Namespace
