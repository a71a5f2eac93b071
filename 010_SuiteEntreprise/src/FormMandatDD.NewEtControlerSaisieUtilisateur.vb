' Builds the direct-debit mandate entry form and checks the user's input before it is accepted.
' The constructor stores the B2B flag and the indices of the mandates being edited, then applies
' the skin and translation. ControlerSaisieUtilisateur reads the values gathered in
' objSaisieMandat in a fixed order. At the first failure it shows an alert, focuses the related
' control and returns False. It ends with a database lookup for a duplicate mandate reference.
#Region "Imports"


Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing
Imports TurboDLL.General
Imports TurboDLL.XML
Imports TurboDLL.BaseDeDonnees
Imports System.IO.File
Imports Microsoft.Win32
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesDonnees
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports ControlUtil
Imports SuiteEntreprise.Dialogues

#End Region

Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Formulaire"

    ''' <summary>
    ''' Selects which module's database the duplicate-reference query runs against: the B2B direct
    ''' debit module or the standard one.
    ''' </summary>
    Private blnIsB2b As Boolean = False
    ''' <summary>
    ''' Stays at -1 when the constructor is given no mandate index.
    ''' </summary>
    Private intMandatAModifier As Integer = -1
    Private blnActiverEvent As Boolean = False
    Private blnMandatIssuDuneMigration As Boolean = False
    Private objTypeMandat As New clsTypeMandat
    Private objEtatMandat As clsGestionEtatMandat = clsGestionEtatMandat.getInstance
    Private blnCodeInjecte As Boolean = False
    Private btFile() As Byte = New Byte() {}
    Private blnIsMandatDematModifie As Boolean = False
    Private strCurrentPath As String = ""
    Private dicHashRapide As New Generic.Dictionary(Of String, Integer)
    Private strSelectedFile As String = ""
    Private intNbDir As Integer = 0
    Private blnChargement As Boolean = True
    Private intNbFile As Integer = 0
    Private blnLoadEnCours As Boolean = False

#End Region

    Public Sub InitializeComponentExterne()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A Nothing index list is treated by the validation as editing a single mandate, and it also
    ''' skips the signature-date prompt.
    ''' </summary>
    Public Sub New(ByVal blnisB2bPP As Boolean, Optional ByVal intMandatAModifierPP As Integer = -1, Optional ByVal lstIndicesMandatAModifierPP As List(Of Integer) = Nothing)

        InitializeComponent()
        blnIsB2b = blnisB2bPP

        Me.Icon = IconeSuiteEntreprise

        intMandatAModifier = intMandatAModifierPP

        lstIndicesMandatAModifier = lstIndicesMandatAModifierPP


        ' Runs after InitializeComponent so the controls already exist when they are skinned and
        ' translated.
        DefautLookAndFeel = New UserLookAndFeel(Nothing)
        DefautLookAndFeel.SetSkinStyle("Office 2007 Blue")
        DefautLookAndFeel.Style = LookAndFeelStyle.Skin
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes; each failing check exits at once, so later checks
    ''' never run.
    ''' </summary>
    Private Function ControlerSaisieUtilisateur() As Boolean

        ' Destination, account and reference are required only when the list is Nothing or holds
        ' at most one index, so multi-mandate edits may leave them empty.
        If lstIndicesMandatAModifier Is Nothing OrElse lstIndicesMandatAModifier.Count <= 1 Then
            If IsNothing(objSaisieMandat.IdentifiantDestinataire) Then
                Alerte1.AlerteAfficherMessage(5302, "", "", "")
                lueCodeDestinataire.Focus()
                Return False

            End If
        End If

        If lstIndicesMandatAModifier Is Nothing OrElse lstIndicesMandatAModifier.Count <= 1 Then
            If IsNothing(objSaisieMandat.IdentifiantCompteDestinataire) Then
                Alerte1.AlerteAfficherMessage(5304, "", "", "")
                lueCompteDestinataire.Focus()
                Return False
            End If
        End If

        If lstIndicesMandatAModifier Is Nothing OrElse lstIndicesMandatAModifier.Count <= 1 Then
            If IsNothing(objSaisieMandat.ReferenceMandat) Then
                Alerte1.AlerteAfficherMessage(5383, "", "", "")
                teRefMandat.Focus()
                Return False
            End If
        End If

        ' ICS and mandate type are required in every case.
        If IsNothing(objSaisieMandat.ICSMandat) Then
            Alerte1.AlerteAfficherMessage(5388, "", "", "")
            lueICSMandat.Focus()
            Return False
        End If


        If IsNothing(objSaisieMandat.TypeMandat) Then
            Alerte1.AlerteAfficherMessage(53880, "", "", "")
            lueTypeMandat.Focus()
            Return False
        End If

        ' A missing signature date only asks for confirmation; answering Yes lets validation
        ' continue.
        If Not lstIndicesMandatAModifier Is Nothing AndAlso lstIndicesMandatAModifier.Count >= 1 Then

            If objSaisieMandat.DateSignatureMandat = Nothing Then

                If Alerte1.AlerteAfficherMessage(69685, "", "", "") <> MsgBoxResult.Yes Then
                    deDateSignature.Focus()
                    Return False
                End If

            End If

        End If

        ' Checks the raw text box rather than objSaisieMandat.ReferenceMandat.
        If TurboDLL.General.isIdentifiantInvalide(teRefMandat.Text) Then
            Alerte1.AlerteAfficherMessage(5619, "", "", "")
            teRefMandat.Focus()
            Return False
        End If

        ' The uniqueness query runs only for a Nothing list or exactly one index; a non-Nothing
        ' empty list skips it.
        If lstIndicesMandatAModifier Is Nothing OrElse lstIndicesMandatAModifier.Count = 1 Then

            Dim drResultat As System.Data.DataTable
            Dim dtMandatAModifier As New DataTable

            ' Single quotes are doubled, so a reference AB'12 becomes 'AB''12'. When one mandate
            ' is edited, its own ID is excluded so that keeping its current reference does not
            ' count as a duplicate.
            Dim strSQL As String = "SELECT ID_MANDAT from MANDAT WHERE MANDAT_REF = '" & Strings.Replace(objSaisieMandat.ReferenceMandat, "'", "''") & "'" & If(lstIndicesMandatAModifier Is Nothing, "", " AND ID_MANDAT <> " & lstIndicesMandatAModifier(0))

            drResultat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, If(blnIsB2b, ListeModule.ModuleSEPADebitDirectB2B.BDD, ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, -1, Nothing, Nothing)

            ' Any returned row means another mandate already uses this reference.
            If Not (IsNothing(drResultat)) AndAlso drResultat.Rows.Count > 0 Then
                teRefMandat.Focus()
                Alerte1.AlerteAfficherMessage(8159, objSaisieMandat.ReferenceMandat, "", "")
                Return False
            End If
        End If

        Return True
    End Function

End Class
