''' <summary>
''' The state of the integration of a return file that the suite's integration jobs share
''' (ThreadIntegrationRetourSepa for camt.054 and acmt.022/02z, ThreadIntegrationSEPAmail for
''' the SEPAmail missives, ThreadIntegrationPSR for the status reports) and that the wait window
''' follows: the kinds of operations the user chose to integrate, what each kind counted (found,
''' integrated, matched, third parties created), the position in the file that prefixes the
''' report lines, the text report (lstRapport), and the line of the formatted report being built
''' for the current operation with its messages.
''' </summary>
Partial Public Module Releve

    ''' <summary>The number of entries of the file to integrate (the wait window's maximum).</summary>
    Public intNbEcrituresTotal As Integer = 0

    ''' <summary>The text report of the integration, one line each (AddEntreeRapport of the jobs).</summary>
    Public lstRapport As New System.Text.StringBuilder
    ''' <summary>The line of the formatted report of the current operation ("result;;message|message").</summary>
    Public strLigneCouranteRapport As String = Nothing
    ''' <summary>The messages of the current operation, joined into its formatted report line.</summary>
    Public lstMessagesCourant As New List(Of String)

    ''' <summary>The notification, the entry and the transaction being integrated (the report lines' prefix).</summary>
    Public intIndiceNotif As Integer = 0
    Public intIndiceEntry As Integer = 0
    Public intIndiceTransaction As Integer = 0

    ''' <summary>The kinds of operations of a camt.054 that the user chose to integrate.</summary>
    Public blnIntegrerPrelevement As Boolean = False
    Public blnIntegrerSct As Boolean = False
    Public blnIntegrerSdd As Boolean = False
    Public blnIntegrerB2B As Boolean = False
    Public blnIntegrerVirement As Boolean = False
    Public blnIntegrerVirementRecu As Boolean = False

    ''' <summary>The kinds of SEPAmail missives that the user chose to integrate.</summary>
    Public blnIntegrerSmr_P14 As Boolean = False
    Public blnIntegrerSmr_P13 As Boolean = False
    Public blnIntegrerSmr_Enroll As Boolean = False
    Public blnIntegrerSmr_ACK As Boolean = False

    ''' <summary>The rejected SEPA direct debits (CORE and B2B) and credit transfers found, made waiting again, and the payers and beneficiaries created.</summary>
    Public intNbSDDTotal As Integer = 0
    Public intNbSDDFait As Integer = 0
    Public intNbCreationDestSDD As Integer = 0
    Public intNbB2BTotal As Integer = 0
    Public intNbB2BFait As Integer = 0
    Public intNbCreationDestB2B As Integer = 0
    Public intNbSCTTotal As Integer = 0
    Public intNbSCTFait As Integer = 0
    Public intNbCreationBenefSCT As Integer = 0

    ''' <summary>What the integration of a rejected direct debit asks once for all: an error met, add the payer always, never.</summary>
    Public blnErreurSDD As Boolean = False
    Public blnToujoursAjouterSDD As Boolean = False
    Public blnJamaisAjouterSDD As Boolean = False
    Public blnErreurB2B As Boolean = False
    Public blnToujoursAjouterB2B As Boolean = False
    Public blnJamaisAjouterB2B As Boolean = False

    ''' <summary>The credit transfers received found, integrated, and matched with a payment request.</summary>
    Public intNbVirementRecuTotal As Integer = 0
    Public intNbVirementRecuFait As Integer = 0
    Public intNbVirementRecuRapproche As Integer = 0

    ''' <summary>The SEPAmail missives found and integrated (reports matched, requests, enrolments, acknowledgements matched) and the payers created.</summary>
    Public intNbSMR_P14Total As Integer = 0
    Public intNbSMR_P14_Rapproches As Integer = 0
    Public intNbSMR_P13Total As Integer = 0
    Public intNbSMR_P13Fait As Integer = 0
    Public intNbSMR_EnrollFait As Integer = 0
    Public intNbSMR_ACKTotal As Integer = 0
    Public intNbSMR_ACK_Rapproches As Integer = 0
    Public intNbCreationDestSMR_P13 As Integer = 0
    Public intNbCreationDestSMR_Enroll As Integer = 0

End Module
