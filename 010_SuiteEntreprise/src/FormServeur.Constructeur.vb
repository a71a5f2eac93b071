' Sets up the form for adding or editing a server, and releases its designer components when it is
' disposed. The constructor chooses a mode from blnModif. In modify mode it copies the selected
' element id from General and sets an edit title; otherwise it sets a new-server title. It then
' keeps the operation flag, sets the icon and passes the form to the shared translation routine.
' The fields hold protocol labels and state used by the rest of the class.
#Region "Imports"
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Popup
Imports TurboDLL

#End Region

Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables"
    Dim objTableTemp As DataTable = New DataTable
    Dim _strFTP As String = "FTP, FTPS, SFTP"
    Dim _ServiceBureauSFTP As String = "via Service Bureau (SFTP)"
    Dim _ServiceBureauFTPSImpliciteTLS As String = "via Service Bureau (FTPS TLS-implicite)"
    Dim _ServiceBureauFTPSExpliciteTLS As String = "via Service Bureau (FTPS TLS-explicite)"
    Dim _ServiceBureauFTP As String = "via Service Bureau (FTP)"
    Dim _ServiceBureauSAL As String = "via Swift Alliance Light"
    Dim _strSWIFTNet As String = "SWIFTNet"
    Dim _strFTP_FTP As String = "FTP"
    Dim _strFTP_FTPS_TLSImplicite As String = "FTPS (TLS-implicite)"
    Dim _strFTP_FTPS_TLSExplicite As String = "FTPS (TLS-explicite)"
    Dim _strFTP_SFTP As String = "SFTP"
    ''' <summary>
    ''' Starts at -1 and is replaced by the constructor only in modify mode.
    ''' </summary>
    Dim intIdServeur As Integer = -1
    Dim intIdEbicsProfil As Integer = -1
    Dim blnNouveau As Boolean = False
    Dim strCodeBanqueInitial As String = ""
    Dim blnAfficherMessage As Boolean = False
    Dim intRowHandle2 As Integer = -1
    Dim intHauteurForm As Integer = 737
    Dim blnListeExhaustive As Boolean = False
    Dim intHauteurPanelInfos As Integer = 587
    Dim blnOperation As Boolean = False
#End Region

#Region "Méthodes propres"
    ''' <summary>
    ''' Both parameters are optional, so New() opens in add mode with the operation flag False; they
    ''' are only read here, although passed ByRef.
    ''' </summary>
    Public Sub New(Optional ByRef blnModif As Boolean = False, Optional ByRef blOperation As Boolean = False)
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()


        If blnModif Then
            '*** Modification ***
            intIdServeur = General.gintIdElementSelectionne
            Me.Text = Traduire("Modification de serveur")
        Else
            '*** Ajout ***
            Me.Text = Traduire("Nouveau serveur")
        End If
        blnOperation = blOperation

        Me.Icon = General.IconeSuiteEntreprise

        ' Called after InitializeComponent so the form's controls already exist when Me is passed.
        Call GeneralRechercherControlATraduire(Me)

    End Sub


    ''' <summary>
    ''' Components are released only on an explicit dispose, while the base Dispose runs in every
    ''' case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
