' Runs the database maintenance routine of each banking module in a fixed order, and every routine
' writes into one shared StringBuilder report. ThreadLoop is the work routine. While it runs,
' EtapeCourante names the current step and NbModuleFait counts finished steps against the fixed
' NbModule of 8, so another thread can follow progress through these properties and read the
' report through Rapport. The constructor only decides whether the optional deletion of entries
' not linked to a statement runs.
Imports ADODB

Public Class ThreadMaintenanceBases

    Private intNbModuleFait As Integer = 0
    Private strEtapeCourante As String = Nothing
    Private blnSupprEcritureSansReleve As Boolean = False

    Private lstRapport As New System.Text.StringBuilder

    ReadOnly Property NbModule() As Integer
        Get
            ' Fixed at 8, the number of increments ThreadLoop makes to intNbModuleFait.
            Return 8
        End Get
    End Property

    ReadOnly Property NbModuleFait() As Integer
        Get
            Return intNbModuleFait
        End Get
    End Property

    ReadOnly Property EtapeCourante() As String
        Get
            Return strEtapeCourante
        End Get
    End Property

    ReadOnly Property Rapport() As System.Text.StringBuilder
        Get
            ' Returns the live builder, so a reader sees entries as they are appended.
            Return lstRapport
        End Get
    End Property

    Sub New(ByVal blnSupprEcritureSansRelevePP As Boolean)
        strEtapeCourante = "Initialisation"
        blnSupprEcritureSansReleve = blnSupprEcritureSansRelevePP
    End Sub

    Sub ThreadLoop()
        strEtapeCourante = "Maintenance des bases du Module de Prélèvement"
        Prelevements.MaintenancePrelevement(lstRapport)
        ' Passing "" adds a blank line that separates one module's entries from the next.
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases du Module de Virement"
        Virements.MaintenanceVirement(lstRapport)
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases du Module de Prelevement SEPA"
        DebitDirect.MaintenancePrelevementSepa(lstRapport, False)
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases du Module de Prelevement SEPA B2B"
        ' Same routine as the previous step; the True flag selects the B2B variant.
        DebitDirect.MaintenancePrelevementSepa(lstRapport, True)
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases du Module de Virement SEPA"
        CreditTransfert.MaintenanceVirementSepa(lstRapport)
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases du Module de Virement Internationaux"
        VirementsInternationaux.MaintenanceVirementInternationaux(lstRapport)
        AddEntreeRapport("")
        intNbModuleFait += 1

        strEtapeCourante = "Maintenance des bases Relevé"
        Releves.MaintenanceReleves(lstRapport)
        AddEntreeRapport("")
        intNbModuleFait += 1

        If blnSupprEcritureSansReleve = True Then
            strEtapeCourante = "Suppression des écritures non liées à un relevé"
            Releves.ReleveSuppressionEcrituresSansReleve(lstRapport)
            AddEntreeRapport("")
        End If
        ' Incremented whether or not the deletion ran, so the count reaches 8 either way.
        intNbModuleFait += 1

        ' Runs after the count has already reached 8, so progress reads complete while this step
        ' is still running.
        strEtapeCourante = "Ajout des ID de mandats manquants"
        Releves.AjouterIdMandatsManquants(lstRapport)
        AddEntreeRapport("")

    End Sub

    Private Sub AddEntreeRapport(ByVal strText As String)
        ' Empty text gives a bare blank line; otherwise the trimmed text is prefixed with the
        ' current date and time and " - ", e.g. " Fin " becomes "<date heure> - Fin".
        If TurboDLL.General.IsEmpty(strText, True) = True Then
            lstRapport.AppendLine("")
        Else
            lstRapport.AppendLine(Now.ToString & " - " & strText.Trim)
        End If
    End Sub

End Class
