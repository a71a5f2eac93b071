' Keeps user preferences (splitter positions, checkbox states, hidden flags and last-used folders)
' in small serializable key/value classes, and updates the DevExpress status bar items of
' gfrmMainForm: profile, connection count, date, information text and a progress item. TurboKey
' holds one pair, TurboDico holds an array of them, and ConfigurationPreferences keeps two
' TurboDico instances and adds default values on first read. The status bar routines write
' captions, SuperTip contents and progress values straight onto the main form's items. For a
' progress run, set the range first, then advance it, then report it as finished or cancelled.
#Region " Imports " 

Imports System
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.Utils

Imports TurboDLL.General

#End Region

#Region " Class Preference "

Public Module Preference
    ''' <summary>
    ''' One key/value pair of strings. The parameterless constructor leaves both fields Nothing so
    ''' that a serializer can create the object and then fill it through the properties.
    ''' </summary>
    <Serializable(), Configuration.SettingsSerializeAs(Configuration.SettingsSerializeAs.Xml)> Public Class TurboKey
    Private strKey As String
    Private strValue As String
    Public Sub New()
        End Sub
    Public Sub New(ByVal strKeyPP As String, ByVal strValuePP As String)
    strKey = strKeyPP
    strValue = strValuePP
        End Sub
    Public Property Key() As String
    Get
        Return (Me.strKey)
        End Get
    Set(ByVal value As String)
        Me.strKey = value
        End Set
    End Property

    Public Property Valeur() As String
    Get
        Return (Me.strValue)
        End Get
    Set(ByVal value As String)
        Me.strValue = value
        End Set
    End Property
    ''' <summary>
    ''' Gives text such as "Width (300)", which is handy when the pair appears in a list or the
    ''' debugger.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return strKey & " (" & strValue & ")"
        End Function
    End Class
    ''' <summary>
    ''' Small dictionary built on a plain array of TurboKey. ListPair exposes the array so the whole
    ''' content can be serialized and restored. Each lookup is a linear Array.Find.
    ''' </summary>
    <Serializable(), Configuration.SettingsSerializeAs(Configuration.SettingsSerializeAs.Binary)> Public Class TurboDico

    Private lstPair() As TurboKey
    ''' <summary>
    ''' Key that FindKey compares against. Add, Contains, Item and SetItem set it just before
    ''' calling Array.Find, because the predicate can only read it from here.
    ''' </summary>
    Private currentKey As String = Nothing
    Public Sub New()
    If lstPair Is Nothing Then
        ' Starts with an empty array rather than Nothing, so Array.Find and lstPair.Length work on
        ' a new instance.
        ReDim lstPair(-1)
    End If
    End Sub

    Public Property ListPair() As TurboKey()
        Get
            Return lstPair
        End Get
        Set(value As TurboKey())
            lstPair = value
        End Set
    End Property

    ''' <summary>
    ''' Adds the pair, or overwrites the value if the key is already there, so a key is never stored
    ''' twice.
    ''' </summary>
    Public Sub Add(ByVal strKey As String , ByVal strValue As String )
    currentKey = strKey
    Dim t As TurboKey = Array.Find(lstPair, AddressOf Me.FindKey)

    If (t Is Nothing) Then
        ' Grows the array by one slot and keeps the existing pairs. For example, a length of 3
        ' becomes indices 0 to 3, and the new pair goes in slot 3.
        ReDim Preserve lstPair(lstPair.Length)
        lstPair(lstPair.Length - 1) = New TurboKey(strKey, strValue)
    Else
        t.Valeur = strValue
        End If
    End Sub
    Public Function Contains(ByVal strKey) As Boolean
    currentKey = strKey
    Dim t As TurboKey = Array.Find(lstPair, AddressOf Me.FindKey)
        Return Not (t Is Nothing)
        End Function
    ''' <summary>
    ''' Returns the stored string typed as Object. Array.Find returns Nothing for an unknown key, so
    ''' callers check Contains first, as SplitterPositions and ValeurCoche do.
    ''' </summary>
    Public Function Item(ByVal strKey As String) As Object
    currentKey = strKey
    Dim t As TurboKey = Array.Find(lstPair, AddressOf Me.FindKey)
        Return t.Valeur
        End Function
    ''' <summary>
    ''' Replaces the value of a key that already exists. The Object is stored through the String
    ''' property Valeur, so a number or Boolean is saved as its text.
    ''' </summary>
    Public Sub SetItem(ByVal strKey As String, ByVal objValue As Object)
    currentKey = strKey
    Dim t As TurboKey = Array.Find(lstPair, AddressOf Me.FindKey)
        t.Valeur = objValue
        End Sub
    Public Function FindKey(ByVal tk As TurboKey) As Boolean
        Return tk.Key = currentKey
        End Function
    End Class
    ''' <summary>
    ''' Preference object for the application. Its two dictionaries store splitter positions by node
    ''' name and checkbox states by control name. The other fields are flags and last-used folder
    ''' paths.
    ''' </summary>
    <Serializable(), Configuration.SettingsSerializeAs(Configuration.SettingsSerializeAs.Binary)> Public Class ConfigurationPreferences
    Private _dicSplitterPosition As Preference.TurboDico
    Private _dicCoches As Preference.TurboDico
    Private _blnCacherMandatConnu As Boolean
    Private _blnCacherPJ_SMRConnu As Boolean
    Private _strLastPathMandatTurboBrowser As String
    Private _strLastPathPJ_SMRTurboBrowser As String

    Private _blnCacherPieceJointeConnue As Boolean
    Private _strLastPathPieceJointeTurboBrowser As String

    ''' <summary>
    ''' Starts at 0. No other code in this file reads or changes it except through its property.
    ''' </summary>
    Private _intComptabilisationGlobaleVirementSCT As Integer = 0

    Public Sub New()
    _blnCacherMandatConnu = False
    _blnCacherPJ_SMRConnu = False
    ' The three browser paths start at the application's install folder until a folder is chosen.
    _strLastPathMandatTurboBrowser = My.Application.Info.DirectoryPath
    _strLastPathPJ_SMRTurboBrowser = My.Application.Info.DirectoryPath
    _blnCacherPieceJointeConnue = False
    _strLastPathPieceJointeTurboBrowser = My.Application.Info.DirectoryPath
    If _dicSplitterPosition Is Nothing Then
        _dicSplitterPosition = New TurboDico
    End If
    If _dicCoches Is Nothing Then
        _dicCoches = New TurboDico
    End If
    End Sub
    Public Property DicSplitterPosition() As TurboDico
        Get
            Return (Me._dicSplitterPosition)
        End Get
        Set(ByVal value As TurboDico)
            Me._dicSplitterPosition = value
        End Set
    End Property

    Public Property DicCoches() As TurboDico
        Get
            Return (Me._dicCoches)
        End Get
        Set(ByVal value As TurboDico)
            Me._dicCoches = value
        End Set
    End Property
    Public Property CacherMandatConnu() As Boolean
        Get
            Return (_blnCacherMandatConnu)
        End Get
        Set(ByVal value As Boolean)
            _blnCacherMandatConnu = value
        End Set
    End Property
    Public Property CacherPJ_SMRConnu() As Boolean
        Get
            Return (_blnCacherPJ_SMRConnu)
        End Get
        Set(ByVal value As Boolean)
            _blnCacherPJ_SMRConnu = value
        End Set
    End Property

    Public Property LastPathMandatTurboBrowser() As String
        Get
            Return (_strLastPathMandatTurboBrowser)
        End Get
        Set(ByVal value As String)
            _strLastPathMandatTurboBrowser = value
        End Set
    End Property
    Public Property LastPathPJ_SMRTurboBrowser() As String
        Get
            Return (_strLastPathPJ_SMRTurboBrowser)
        End Get
        Set(ByVal value As String)
            _strLastPathPJ_SMRTurboBrowser = value
        End Set
    End Property

    Public Property CacherPieceJointeConnue() As Boolean
        Get
            Return (_blnCacherPieceJointeConnue)
        End Get
        Set(ByVal value As Boolean)
            _blnCacherPieceJointeConnue = value
        End Set
    End Property

    Public Property LastPathPieceJointeTurboBrowser() As String
        Get
            Return (_strLastPathPieceJointeTurboBrowser)
        End Get
        Set(ByVal value As String)
            _strLastPathPieceJointeTurboBrowser = value
        End Set
    End Property
    Public Property ComptabilisationGlobaleVirementSCT() As Integer
        Get
            Return (_intComptabilisationGlobaleVirementSCT)
        End Get
        Set(ByVal value As Integer)
            _intComptabilisationGlobaleVirementSCT = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the splitter position saved for a node. If none is saved, it first stores half the
    ''' current height of SplitContainerControl2 as the default. For example, a height of 600 stores
    ''' 300, and 300 is returned.
    ''' </summary>
    Public Function SplitterPositions(ByVal strNoeud As String) As Integer

        If Not DicSplitterPosition.Contains(strNoeud) Then
            ' The number is stored as text through TurboDico.Add and converted back to Integer
            ' when the function returns.
            DicSplitterPosition.Add(strNoeud, gfrmMainForm.SplitContainerControl2.Height / 2)
        End If

        Return DicSplitterPosition.Item(strNoeud)

    End Function

    ''' <summary>
    ''' Saves a splitter position: Add for a new node, SetItem for a known one.
    ''' </summary>
    Public Sub SetSplitterPositions(ByVal strNoeud As String, ByVal intSplitPosition As Integer)
        If Not DicSplitterPosition.Contains(strNoeud) Then
            DicSplitterPosition.Add(strNoeud, intSplitPosition)
        Else
            DicSplitterPosition.SetItem(strNoeud, intSplitPosition)
        End If
    End Sub

    ''' <summary>
    ''' Returns a checkbox's saved state. The first time a name is asked for, it stores a default:
    ''' True for ceselectionReleveTabTresoSoldeValeur and False for every other name. The value then
    ''' stays stored, so later calls return it unchanged.
    ''' </summary>
    Public Function ValeurCoche(ByVal strName As String) As Boolean

        If Not DicCoches.Contains(strName) Then
            If strName = "ceselectionReleveTabTresoSoldeValeur" Then
                DicCoches.Add(strName, True)
            Else
                DicCoches.Add(strName, False)
            End If

        End If

        ' The Boolean was stored as the text "True" or "False". This line turns it back into a
        ' Boolean.
        Return DicCoches.Item(strName)

    End Function

    ''' <summary>
    ''' Saves a checkbox state. Like SetSplitterPositions, it adds a new name and overwrites a known
    ''' one.
    ''' </summary>
    Public Sub SetValeurCoche(ByVal strNomComposant As String, ByVal blnValeur As Boolean)

        If Not DicCoches.Contains(strNomComposant) Then
            DicCoches.Add(strNomComposant, blnValeur)
        Else
            DicCoches.SetItem(strNomComposant, blnValeur)
        End If

    End Sub


    End Class

End Module

#End Region

#Region " Class StatusBar "

Friend Module StatusBar


#Region " Declaration "

    Private WithEvents stbStatusBar As New System.Windows.Forms.StatusBar
    Private WithEvents StatusBarPanelDate As New StatusBarPanel
    Private WithEvents StatusBarPanelConnectesBase As New StatusBarPanel
    Private WithEvents StatusBarPanelStatus As New StatusBarPanel
    Private WithEvents StatusBarPanelProfil As New StatusBarPanel
    Private WithEvents TimerTextStatusBar As New Timer
    Private WithEvents TimerTextCoface As New Timer
    Private strContenuSave As String
    Private PanelCoface As New Panel
    Private PanelEvolutionCoface As New Panel
    Private FontStatus As Font
    Private CouleurStatus As Brush
    Private lblEvolutionCoface As New Label
    Private sngCompteurTimer As Single = 0
    Private sngCompteurTimerCoface As Single = 0
    Private blnAlignerAuCentre As Boolean
    Private WithEvents pgbEvolutionCoface As New ProgressBar
    Private blnTimerCofaceActif As Boolean = False
    Private sttContenu As SuperToolTip
    Private sttsaArgsTurboRating As SuperToolTipSetupArgs

#End Region

#Region " Methods StatusBar "

    ''' <summary>
    ''' Sets up the status bar once. It passes the main form whether gintActiverCofaceRating equals
    ''' 1, refreshes the profile item and writes today's date in the short date format.
    ''' </summary>
    Public Sub StatusBarInitialiserStatusBar()

        If gintActiverCofaceRating = 1 Then
            gfrmMainForm.MainFormCacherTurboRatinStatusBar(True)
        Else
            gfrmMainForm.MainFormCacherTurboRatinStatusBar(False)
        End If

        StatusBarChangerNomProfil()

        gfrmMainForm.bsiStatusBarDate.Caption = Format(Now, "Short Date")

    End Sub

    ''' <summary>
    ''' Puts the connected count into the {0} slot of the translated title and lists the connected
    ''' names in the body of the SuperTip.
    ''' </summary>
    Public Sub StatusBarChangerNBConnectes(ByVal intNBConnectes As Integer, ByVal strNomDesConnectes As String)

        Dim sttsaArgs As New SuperToolTipSetupArgs
        sttsaArgs.Title.Text = String.Format(Traduire("Il y a actuellement") & " {0} " & Traduire("profil(s) connecté(s) aux bases de données de la " & gstrNomProduit & " :") & " ", intNBConnectes)
        sttsaArgs.Title.Image = My.Resources.users2
        sttsaArgs.Contents.Text = strNomDesConnectes

        gfrmMainForm.bsiStatusBarNBConnectes.SuperTip.Setup(sttsaArgs)

    End Sub

    ''' <summary>
    ''' Shows strContenu both as the caption and as SuperTip content, so long text can still be read
    ''' when the item is too narrow. A font is applied only when one is passed. Otherwise the
    ''' current font stays.
    ''' </summary>
    Public Sub StatusBarChangerTexte(ByVal strContenu As String, Optional ByVal Couleur As Brush = Nothing, Optional ByVal Font As Font = Nothing, Optional ByVal blnClignoter As Boolean = False, Optional ByVal blnAlignement As Boolean = False)

        ' BeginUpdate and EndUpdate group the tooltip, font and caption changes into one repaint.
        gfrmMainForm.bsiStatusBarInformations.BeginUpdate()

        ' Setup needs a SuperToolTip to already exist on the item. One is created and attached on
        ' the first call only.
        If gfrmMainForm.bsiStatusBarInformations.SuperTip Is Nothing Then
            sttContenu = New SuperToolTip
            gfrmMainForm.bsiStatusBarInformations.SuperTip = sttContenu
        End If

        Dim sttsaArgs As New SuperToolTipSetupArgs
        sttsaArgs.Contents.Text = strContenu
        gfrmMainForm.bsiStatusBarInformations.SuperTip.Setup(sttsaArgs)

        If Font IsNot Nothing Then gfrmMainForm.bsiStatusBarInformations.Appearance.Font = Font
        gfrmMainForm.bsiStatusBarInformations.Caption = strContenu
        gfrmMainForm.bsiStatusBarInformations.EndUpdate()

    End Sub

    ''' <summary>
    ''' Shows the current profile when gstrNomUtilisateurProfilEnCours is not empty. When it is
    ''' empty, the item is disabled, the caption is set to "Inactif" and the tooltip says profile
    ''' management is off.
    ''' </summary>
    Public Sub StatusBarChangerNomProfil()

        If gstrNomUtilisateurProfilEnCours <> "" Then

            gfrmMainForm.bsiStatusBarProfil.Enabled = True
            gfrmMainForm.bsiStatusBarProfil.Caption = " : " & gstrNomUtilisateurProfilEnCours
            Dim sttsaArgs As New SuperToolTipSetupArgs
            sttsaArgs.Title.Text = Traduire("Gestion des profils active")
            sttsaArgs.Title.Image = My.Resources.user1_information
            sttsaArgs.Contents.Text = Traduire("Le profil actuellement connecté est : ") & gstrNomUtilisateurProfilEnCours
            gfrmMainForm.bsiStatusBarProfil.SuperTip.Setup(sttsaArgs)

        Else

            gfrmMainForm.bsiStatusBarProfil.Enabled = False
            gfrmMainForm.bsiStatusBarProfil.Caption = Traduire(" Inactif")
            Dim sttsaArgs As New SuperToolTipSetupArgs
            sttsaArgs.Title.Text = Traduire("La gestion des profils n'est pas activée.")
            sttsaArgs.Title.Image = My.Resources.user1_information
            gfrmMainForm.bsiStatusBarProfil.SuperTip.Setup(sttsaArgs)

        End If

    End Sub

#Region " Gestion des progressions "

    ''' <summary>
    ''' Starts a progress run: resets the value to 0, sets the range and step, and shows the
    ''' "initialising" tooltip. A negative bound is changed to 0, so (-5, 100, 1) gives a range of 0
    ''' to 100. Call it before StatusBarProgressionCoface.
    ''' </summary>
    Public Sub StatusBarDefinirParametreProgressionCoface(ByVal intPalierMinimum As Integer, ByVal intPalierMaximum As Integer, ByVal intPas As Integer)

        gfrmMainForm.beiStatusBarTurboRating.BeginUpdate()

        gfrmMainForm.beiStatusBarTurboRating.EditValue = 0

        If intPalierMinimum >= 0 Then
            gfrmMainForm.ripgStatusBarTurboRatingProgress.Minimum = intPalierMinimum
        Else
            gfrmMainForm.ripgStatusBarTurboRatingProgress.Minimum = 0
        End If

        If intPalierMaximum >= 0 Then
            gfrmMainForm.ripgStatusBarTurboRatingProgress.Maximum = intPalierMaximum
        Else
            gfrmMainForm.ripgStatusBarTurboRatingProgress.Maximum = 0
        End If

        ' The step is not checked. Each call to StatusBarProgressionCoface adds this amount.
        gfrmMainForm.ripgStatusBarTurboRatingProgress.Step = intPas


        Dim sttsaArgs As New SuperToolTipSetupArgs

        sttsaArgs.Title.Text = Traduire("Synchro Ellisphere en cours")
        sttsaArgs.Contents.Text = Traduire("Initialisation...")

        gfrmMainForm.beiStatusBarTurboRating.SuperTip.Setup(sttsaArgs)
        gfrmMainForm.beiStatusBarTurboRating.EndUpdate()

    End Sub

    ''' <summary>
    ''' Moves the bar forward by one step. For example, a value of 10 with a step of 5 becomes 15.
    ''' The sum is not capped at Maximum.
    ''' </summary>
    Public Sub StatusBarProgressionCoface()

        gfrmMainForm.beiStatusBarTurboRating.BeginUpdate()
        gfrmMainForm.beiStatusBarTurboRating.EditValue = DirectCast(gfrmMainForm.beiStatusBarTurboRating.EditValue, Integer) + gfrmMainForm.ripgStatusBarTurboRatingProgress.Step
        gfrmMainForm.beiStatusBarTurboRating.EndUpdate()

    End Sub

    ''' <summary>
    ''' Changes only the tooltip to the finished text. The bar value stays where the last step left
    ''' it.
    ''' </summary>
    Public Sub StatusBarProgressionCofaceTerminee()

        gfrmMainForm.beiStatusBarTurboRating.BeginUpdate()

        Dim sttsaArgs As New SuperToolTipSetupArgs
        sttsaArgs.Title.Text = Traduire("Synchro Ellisphere terminée")
        sttsaArgs.Contents.Text = Traduire("Traitement terminé")

        gfrmMainForm.beiStatusBarTurboRating.SuperTip.Setup(sttsaArgs)
        gfrmMainForm.beiStatusBarTurboRating.EndUpdate()

    End Sub

    ''' <summary>
    ''' Changes the tooltip to the cancelling text. The bar value is left as it is.
    ''' </summary>
    Public Sub StatusBarProgressionCofaceAnnulee()

        gfrmMainForm.beiStatusBarTurboRating.BeginUpdate()

        Dim sttsaArgs As New SuperToolTipSetupArgs
        sttsaArgs.Title.Text = Traduire("Synchro Ellisphere en cours d'annulation")
        sttsaArgs.Contents.Text = Traduire("Annulation en cours")

        gfrmMainForm.beiStatusBarTurboRating.SuperTip.Setup(sttsaArgs)
        gfrmMainForm.beiStatusBarTurboRating.EndUpdate()

    End Sub

    ''' <summary>
    ''' Adds the percentage done to the text. The value divided by Maximum gives a fraction that is
    ''' scaled to 100 and then cut down to a whole number. For example, 37 out of 120 gives 30.83,
    ''' which shows as "30%".
    ''' </summary>
    Public Sub StatusBarChangerTextCoface(ByVal strContenu As String, Optional ByVal Couleur As Brush = Nothing, Optional ByVal Font As Font = Nothing)

        gfrmMainForm.beiStatusBarTurboRating.BeginUpdate()

        Dim sttsaArgs2 As New SuperToolTipSetupArgs
        sttsaArgs2.Title.Text = Traduire("Synchro Ellisphere en cours")
        sttsaArgs2.Contents.Text = strContenu & " : " & Fix(DirectCast(gfrmMainForm.beiStatusBarTurboRating.EditValue, Integer) / gfrmMainForm.ripgStatusBarTurboRatingProgress.Maximum * 100).ToString & "%"
        gfrmMainForm.beiStatusBarTurboRating.SuperTip.Setup(sttsaArgs2)

        gfrmMainForm.beiStatusBarTurboRating.EndUpdate()

    End Sub

#End Region

#End Region

End Module
#End Region
