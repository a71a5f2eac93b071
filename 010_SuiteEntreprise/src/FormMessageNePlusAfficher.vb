' Message dialog whose caller reads the choice from Tag once it closes: Load and Annuler leave the
' code at 4, while OK sets 3 and first opens the BIC/IBAN coherence check modally. A checkbox can
' switch off the obsolete-code display setting in an INI file.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Imports SuiteEntreprise.TAB_PARAM_COLE
Imports SuiteEntreprise.Databases
Imports SuiteEntreprise.Parametres
Imports TurboDLL
Imports TurboDLL.Exp_Imp
Imports SuiteEntreprise.Formulaire
Imports SuiteEntreprise.Rapport
Imports System.IO


Public Class FormMessageNePlusAfficher

    Public Sub New()
        InitializeComponent()

        Me.Icon = General.IconeSuiteEntreprise
        Me.Text = gstrNomProduit
        'Traduction automatique des libellés du formulaire.
        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Copied into Tag on closing, so it stays 4 unless OK was clicked.
    ''' </summary>
    Private intRetour As Integer = 4

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        intRetour = 4
    End Sub

    Private Sub FormMessage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Tag = intRetour
    End Sub

    Private Sub FormMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reset here so each showing of the form starts from the cancel code.
        intRetour = 4
        btnAnnuler.Focus()
    End Sub

    Private Sub chkNePlusproposer_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNePlusproposer.CheckStateChanged
        Dim bln_valeur_controle_obsolete As Boolean
        Dim gfiConfigIni As GestionDesFichiersIni.GestionFichierIni
        ' The INI file is looked up in the application's startup folder.
        Dim str_fichier_ini As String = Path.Combine(Application.StartupPath, "RalreRex.ini")

        gfiConfigIni = New GestionDesFichiersIni.GestionFichierIni(str_fichier_ini)
        bln_valeur_controle_obsolete = TransformeCBool(gfiConfigIni.LireINI("GENERAL", "AFFICHAGE_CODE_OBSOLETE", "TRUE"))
        ' Only checking the box writes FALSE; unchecking it leaves the stored value as it is.
        If chkNePlusproposer.Checked Then
            gfiConfigIni.EcrireINI("GENERAL", "AFFICHAGE_CODE_OBSOLETE", "FALSE")
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' 3 as FormMessage's answer to go ahead with this one, beside Annuler's 4.
        intRetour = 3
        ' ShowDialog is modal, so the handler waits here until the check form closes, and Using
        ' then disposes it.
        Using frmObsolete As New FormControleCoherenceBicIban(Nothing)
            frmObsolete.ShowDialog()
        End Using
    End Sub

    Private Sub lblMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMessage.Click

    End Sub
End Class
