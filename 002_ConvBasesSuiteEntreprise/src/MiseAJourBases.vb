' Brings the older module databases up to the schema versions this converter expects, then can
' merge the European transfer base into the international one. MiseAJourBasesDeDonnees is the only
' entry point. It opens the bases and reads each base's VERSION row through RecupererNumVersion.
' It then steps each base up one version at a time through the MAJ_* functions, which change
' schemas with TransfererDonnees, RechercherTable and RechercherColonne and record progress with
' MajNumVersion. The Ajouter* functions copy VIREUR rows into SE_VIRINT1, building SQL literals
' with RecupererDonneesLigne, while module fields hold the per-base counters, the shared query
' text, the row buffer and the id offset.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Windows.Forms

''' <summary>
''' Every member except MiseAJourBasesDeDonnees is Private, so that function is the only way in, and
''' the module fields below are read and written only during one of its runs.
''' </summary>
Friend Module MiseAJourBases

    ''' <summary>
    ''' Each of these counters holds the version read from one base. During that base's upgrade loop
    ''' it goes up by one after each successful step. MiseAJourBasesDeDonnees first resets it to the
    ''' target, so a base that is absent or unreadable never enters its loop.
    ''' </summary>
    Private intNumVersionClientPORT As Integer
    Private intNumVersionClientVIR As Integer
    Private intNumVersionClientVIREUR As Integer
    Private intNumVersionClientPREL As Integer
    Private intNumVersionClientREL As Integer
    Private intNumVersionClientTRANS As Integer
    Private intNumVersionClientSOC As Integer
    Private intNumVersionClientVIRINT As Integer
    ''' <summary>
    ''' Target for the SE_SCT1 base, and the only target declared as a constant. Its loop runs
    ''' MAJ_SEPA_CT_1 to MAJ_SEPA_CT_3 to reach 3.
    ''' </summary>
    Private Const NUM_VERSION_SEPA_CT As Integer = 3
    Private intNumVersionClientRELEVELCR As Integer
    Private intNumVersionClientSEPACT As Integer
    Private intNumVersionClientCOFACERATING As Integer
    ''' <summary>
    ''' Shared SQL buffer. Every schema step writes its statement here just before calling
    ''' ExecuterRequete, so its content only matters for the statement being run at that moment.
    ''' </summary>
    Private strRequete As String

    ' Version des tables des bases de la version 4.0.4.xxxx
    Private NUM_VERSION_PORT As Integer = 2
    ''' <summary>
    ''' Each target is the highest version its loop can produce. For example, REL = 3 matches loop
    ''' cases 0 to 2, which call MAJ_REL_1 to MAJ_REL_3, and SOC = 7 ends with MAJ_SOC_7. Raising a
    ''' target without adding a matching Case and MAJ_* step leaves that loop without a step for the
    ''' new value.
    ''' </summary>
    Private NUM_VERSION_VIR As Integer = 2
    Private NUM_VERSION_VIREUR As Integer = 2
    Private NUM_VERSION_PREL As Integer = 2
    Private NUM_VERSION_REL As Integer = 3
    Private NUM_VERSION_TRANS As Integer = 1
    Private NUM_VERSION_SOC As Integer = 7
    Private NUM_VERSION_CONNEXION As Integer = 0
    Private NUM_VERSION_VIRINT As Integer = 5
    Private NUM_VERSION_COFACERATING As Integer = 1

    ' Table de récupération des données
    Private objTableRecupDonnees As New DataTable
    ' Table de copie des données 
    Private objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Offset that RecupererDonneesLigne adds to ids when called with blnAugmenterId. It is set to
    ''' 10000 only when the user accepts the merge while both bases hold data, so id 42 becomes
    ''' 10042. Nothing in this module sets it back to 0, so it keeps the value from an earlier call.
    ''' </summary>
    Private intAugmenterId As Integer = 0

    '*******************************************************************************************************************************
    '*** Nom de la fonction : MiseAJourBasesDeDonnees()                                                                               *
    '***********************************************************************************************************                        *
    '*** Description :                                                                                                                   *
    '***********************************************************************************************************                        *
    '*** Paramètres d'entrée :                                                                                                           *
    '*** Nom                                - Type & InOut    - Description & valeur possibles                                           *
    '***********************************************************************************************************                        *
    '*** Retour :                                                                                                                        *
    '***********************************************************************************************************                        *
    '*** Version dans laquelle se trouve la dernière modification apportée à cette fonction : 8.00                                       *
    '*******************************************************************************************************************************
    Public Function MiseAJourBasesDeDonnees() As Boolean
        Dim intIdInitial As Integer = 1
        ' Raised when any base is below its target. Only then do the upgrade loops run; otherwise
        ' the progress bar is simply set to 8.
        Dim blnNecessiteMAJBase As Boolean = False
        ' Raised when VIREUR is below version 2 and both the European and international bases are
        ' present. Only then are the Ajouter* copies considered.
        Dim blnNecessiteMAJBaseVIREUR As Boolean = False
        ' Raised when both VIREUR and VIRINT already hold rows. It leads to the confirmation
        ' dialog, whose text warns that beneficiaries and banks may end up duplicated.
        Dim blnMotifSeparatifVIREUR As Boolean = False

        ' Every Return below goes through Finally, so FermetureBasesSE runs on each exit path,
        ' including after the explicit closes made just before a failing Return.
        Try

            frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005...", -1)

            ' On initialise à nouveau les numéros de version.
            intNumVersionClientPORT = NUM_VERSION_PORT
            ' Starting each counter at its target means a base that is absent, or whose version
            ' read gives -2, counts as current and is skipped by its loop.
            intNumVersionClientVIR = NUM_VERSION_VIR
            intNumVersionClientVIREUR = NUM_VERSION_VIREUR
            intNumVersionClientPREL = NUM_VERSION_PREL
            intNumVersionClientREL = NUM_VERSION_REL
            intNumVersionClientTRANS = NUM_VERSION_TRANS
            intNumVersionClientSOC = NUM_VERSION_SOC
            intNumVersionClientVIRINT = NUM_VERSION_VIRINT
            intNumVersionClientSEPACT = NUM_VERSION_SEPA_CT
            intNumVersionClientCOFACERATING = NUM_VERSION_COFACERATING

            ' On ouvre les bases en exclusif.
            If OuvertureBasesPourMajSE() = False Then
                ' If opening fails, the run stops before any version is read; Finally still calls
                ' FermetureBasesSE.
                Return False
            End If

            ' Récupération du numéro de version des bases : PORTFEUILLE
            If objBasesDeDonneesSE.BasesInitiales.BasePortefeuilleInitiale.BasePresente Then
                ' The -2 test and the stored value each query the base separately. A -2 means the
                ' VERSION query failed and keeps the target value, so this base's loop never runs.
                ' A -1 is stored, and the loop then starts by creating the VERSION table.
                If RecupererNumVersion("SE_PORT1") <> -2 Then
                    intNumVersionClientPORT = RecupererNumVersion("SE_PORT1")
                End If
            End If

            ' Récupération du numéro de version des bases : VIREMENT
            If objBasesDeDonneesSE.BasesInitiales.BaseVirementInitiale.BasePresente Then
                ' VIR, PREL, REL, TRANS, VIRINT, SCT, SOC and TURBORATING all follow this same
                ' read rule; only VIREUR further down differs.
                If RecupererNumVersion("SE_VIR1") <> -2 Then
                    intNumVersionClientVIR = RecupererNumVersion("SE_VIR1")
                End If
            End If

            ' Récupération du numéro de version des bases : PRELEVEMENT
            If objBasesDeDonneesSE.BasesInitiales.BasePrelevementInitiale.BasePresente Then
                If RecupererNumVersion("SE_PREL1") <> -2 Then
                    intNumVersionClientPREL = RecupererNumVersion("SE_PREL1")
                End If
            End If

            ' Récupération du numéro de version des bases : RELEVE
            If objBasesDeDonneesSE.BasesInitiales.BaseReleveInitiale.BasePresente Then
                If RecupererNumVersion("SE_REL1") <> -2 Then
                    intNumVersionClientREL = RecupererNumVersion("SE_REL1")
                End If
            End If

            ' Récupération du numéro de version des bases : TRANSMISSION
            If objBasesDeDonneesSE.BasesInitiales.BaseTransmissionInitiale.BasePresente Then
                If RecupererNumVersion("SE_TRANS1") <> -2 Then
                    intNumVersionClientTRANS = RecupererNumVersion("SE_TRANS1")
                End If
            End If

            ' Récupération du numéro de version des bases : VIREMENT INTERNATIONAL
            If objBasesDeDonneesSE.BasesInitiales.BaseVirInternationalInitiale.BasePresente Then
                If RecupererNumVersion("SE_VIRINT1") <> -2 Then
                    intNumVersionClientVIRINT = RecupererNumVersion("SE_VIRINT1")
                End If
            End If

            ' Récupération du numéro de version des bases : SEPA SCT
            ' ********************************************************************************************
            ' ***** Activation d'une nouvelle Version BD 2009 ********************************************
            ' ********************************************************************************************
            If objBasesDeDonneesSE.BasesInitiales.BaseSCTInitiale.BasePresente Then
                If RecupererNumVersion("SE_SCT1") <> -2 Then
                    ' A -1 read here starts the SE_SCT1 loop at AjouterTableVersion, then
                    ' MAJ_SEPA_CT_1 to MAJ_SEPA_CT_3 follow.
                    intNumVersionClientSEPACT = RecupererNumVersion("SE_SCT1")
                End If
            End If

            ' Récupération du numéro de version des bases : SOCIETE
            If objBasesDeDonneesSE.BasesInitiales.BaseSocieteInitiale.BasePresente Then
                If RecupererNumVersion("SE_SOC1") <> -2 Then
                    ' SOC is read near the end but upgraded first below; the read order does not
                    ' affect the upgrade order.
                    intNumVersionClientSOC = RecupererNumVersion("SE_SOC1")
                End If
            End If

            ' Récupération du numéro de version des bases : COFACERATING
            If objBasesDeDonneesSE.BasesInitiales.BaseTurboRatingInitiale.BasePresente Then
                If RecupererNumVersion("SE_TURBORATING1") <> -2 Then
                    ' The COFACERATING counter is read from SE_TURBORATING1. Its loop has a single
                    ' real step, MAJ_COFACERATING_1.
                    intNumVersionClientCOFACERATING = RecupererNumVersion("SE_TURBORATING1")
                End If
            End If

            ' Récupération du numéro de version des bases : VIREUR
            If System.IO.File.Exists(IO.Path.Combine(gstrRepAnciennesBases, "BPVIREURW.mdb")) AndAlso _
                objBasesDeDonneesSE.BasesInitiales.BaseVirEuropeenInitiale.BasePresente Then
                ' VIREUR is read only when BPVIREURW.mdb exists in gstrRepAnciennesBases and the
                ' base is present; otherwise it keeps 2 and no merge is attempted. Unlike the
                ' other bases, the value is taken without the -2 check.
                intNumVersionClientVIREUR = RecupererNumVersion("SE_VIREUR1")
            End If

            ' Vérification de la nécessité de mettre à jour les bases
            If intNumVersionClientPORT < NUM_VERSION_PORT Then
                ' Each test only raises the flag. A base at or above its target never enters its
                ' loop and is never lowered. Example: PORT read as 0 against a target of 2 raises
                ' the flag and later runs MAJ_PORT_1, then MAJ_PORT_2.
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientVIR < NUM_VERSION_VIR Then
                blnNecessiteMAJBase = True
            End If
            ' VIREUR has no upgrade loop below. A VIREUR version under 2 therefore only forces the
            ' upgrade pass over the other bases and leads on to the merge section.
            If intNumVersionClientVIREUR < NUM_VERSION_VIREUR Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientPREL < NUM_VERSION_PREL Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientREL < NUM_VERSION_REL Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientTRANS < NUM_VERSION_TRANS Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientSOC < NUM_VERSION_SOC Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientVIRINT < NUM_VERSION_VIRINT Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientSEPACT < NUM_VERSION_SEPA_CT Then
                blnNecessiteMAJBase = True
            End If
            If intNumVersionClientCOFACERATING < NUM_VERSION_COFACERATING Then
                blnNecessiteMAJBase = True
            End If
            ' The literal 2 equals NUM_VERSION_VIREUR. The merge needs both the European and the
            ' international base present, because rows move from SE_VIREUR1 into SE_VIRINT1.
            If intNumVersionClientVIREUR < 2 Then
                If objBasesDeDonneesSE.BasesInitiales.BaseVirEuropeenInitiale.BasePresente AndAlso _
                    objBasesDeDonneesSE.BasesInitiales.BaseVirInternationalInitiale.BasePresente Then
                    blnNecessiteMAJBaseVIREUR = True
                    ' On vérifie si il existe des données dans la base VIREUR pour la conversion motifs séparatifs
                    If VerifierPresenceDonnees("SE_VIREUR1") = True AndAlso VerifierPresenceDonnees("SE_VIRINT1") = True Then
                        blnMotifSeparatifVIREUR = True
                    End If
                End If
            End If

            If blnNecessiteMAJBase = True Then

                ' One flag serves all loops below. Each Case assigns it, so a counter value that
                ' matches no Case is judged by the last value stored, which is False on the very
                ' first iteration.
                Dim blnMiseAJour As Boolean = False

                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE SOCIETE", -1)

                ' Mise à jour de la base SOCIETE
                ' ------------------------------
                While intNumVersionClientSOC < NUM_VERSION_SOC
                    ' Each iteration performs one version step: the MAJ_* function changes the
                    ' schema and writes the new number into VERSION itself, while the loop only
                    ' increments the counter. Example: SOC read as -1 runs AjouterTableVersion,
                    ' which writes 0; cases 0 and 1 then pass without work, and MAJ_SOC_3 to
                    ' MAJ_SOC_7 bring it to 7.
                    Select Case intNumVersionClientSOC

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_SOC1")

                        ' Cases 0 and 1 make no schema change, so the stored NUM_VERSION stays at
                        ' 0 or 1 until MAJ_SOC_3 writes 3.
                        Case 0
                            blnMiseAJour = True

                        Case 1
                            blnMiseAJour = True

                        Case 2
                            blnMiseAJour = MAJ_SOC_3()

                        Case 3
                            blnMiseAJour = MAJ_SOC_4()

                        Case 4
                            blnMiseAJour = MAJ_SOC_5()

                        Case 5
                            blnMiseAJour = MAJ_SOC_6()

                        Case 6
                            blnMiseAJour = MAJ_SOC_7()

                    End Select

                    ' On failure the bases are closed and the run stops with the counter not
                    ' advanced, so the message names the version being built: a failure while at 4
                    ' reports version 5. Bases already upgraded in this call keep their new
                    ' versions.
                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors de la mise à jour de la base SOCIETE (version " & intNumVersionClientSOC + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientSOC += 1
                    End If

                End While

                ' VIR follows SOC. Each block after this repeats the same loop pattern with its
                ' own counter, target and steps.
                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE VIREMENT", -1)

                ' Mise à jour de la base VIREMENT
                ' -------------------------------
                While intNumVersionClientVIR < NUM_VERSION_VIR
                    ' From -1 or 0 the base reaches 1 with no change. MAJ_VIR_2 then retypes the
                    ' two mail columns and writes 2.
                    Select Case intNumVersionClientVIR

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_VIR1")

                        Case 0
                            blnMiseAJour = True

                        Case 1
                            blnMiseAJour = MAJ_VIR_2()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base VIREMENT (version " & intNumVersionClientVIR + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientVIR += 1
                    End If

                End While

                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE VIREMENT INTERNATIONAL", -1)

                ' Mise à jour de la base VIREMENTINTERNATIONAL
                ' --------------------------------------------
                While intNumVersionClientVIRINT < NUM_VERSION_VIRINT
                    ' VIRINT steps: -1 adds VERSION, 0 and 1 pass, MAJ_VIRINT_3 adds the module
                    ' columns and rewrites economic codes, and MAJ_VIRINT_4 and MAJ_VIRINT_5 each
                    ' add one column. This all runs before the VIREUR merge, whose inserts fill
                    ' VIR_MODULE and REV_MODULE, the columns that MAJ_VIRINT_3 creates.
                    Select Case intNumVersionClientVIRINT

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_VIRINT1")

                        Case 0
                            blnMiseAJour = True

                        Case 1
                            blnMiseAJour = True

                        Case 2
                            blnMiseAJour = MAJ_VIRINT_3()

                        Case 3
                            blnMiseAJour = MAJ_VIRINT_4()

                        Case 4
                            blnMiseAJour = MAJ_VIRINT_5()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base VIREMENT INTERNATIONAL (version " & intNumVersionClientVIRINT + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientVIRINT += 1
                    End If

                End While

                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE PORTEFEUILLE", -1)

                ' Mise à jour de la base PORTEFEUILLE
                ' -----------------------------------
                While intNumVersionClientPORT < NUM_VERSION_PORT
                    ' Unlike VIR and PREL, version 0 has a real step here: MAJ_PORT_1 runs, then
                    ' MAJ_PORT_2.
                    Select Case intNumVersionClientPORT

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_PORT1")

                        Case 0
                            blnMiseAJour = MAJ_PORT_1()

                        Case 1
                            blnMiseAJour = MAJ_PORT_2()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base PORTEFEUILLE (version " & intNumVersionClientPORT + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientPORT += 1
                    End If

                End While

                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE PRELEVEMENT", -1)

                ' Mise à jour de la base PRELEVEMENT
                ' ----------------------------------
                While intNumVersionClientPREL < NUM_VERSION_PREL
                    ' PREL works like VIR: version 0 passes with no change and version 1 runs
                    ' MAJ_PRE_2.
                    Select Case intNumVersionClientPREL

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_PREL1")

                        Case 0
                            blnMiseAJour = True

                        Case 1
                            blnMiseAJour = MAJ_PRE_2()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base PRELEVEMENT (version " & intNumVersionClientPREL + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientPREL += 1
                    End If

                End While


                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE RELEVE", -1)

                ' Mise à jour de la base RELEVE
                ' ----------------------------------
                While intNumVersionClientREL < NUM_VERSION_REL
                    ' REL has a schema step for every version from 0: MAJ_REL_1, MAJ_REL_2 and
                    ' MAJ_REL_3 in turn.
                    Select Case intNumVersionClientREL

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_REL1")

                        Case 0
                            blnMiseAJour = MAJ_REL_1()

                        Case 1
                            blnMiseAJour = MAJ_REL_2()

                        Case 2
                            blnMiseAJour = MAJ_REL_3()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base RELEVE (version " & intNumVersionClientREL + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientREL += 1
                    End If

                End While


                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE TRANSMISSION", -1)

                ' Mise à jour de la base TRANSMISSION
                ' -------------------------------------
                While intNumVersionClientTRANS < NUM_VERSION_TRANS
                    ' The TRANS target is 1, so at most AjouterTableVersion and then MAJ_TRANS_1
                    ' run.
                    Select Case intNumVersionClientTRANS

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_TRANS1")

                        Case 0
                            blnMiseAJour = MAJ_TRANS_1()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base TRANSMISSION (version " & intNumVersionClientTRANS + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientTRANS += 1
                    End If

                End While

                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE EUROVIREMENT SEPA", -1)

                ' ********************************************************************************************
                ' ***** Intégration de la base Virement Eurovirement ********************************************
                ' ********************************************************************************************

                ' Mise à jour de la base VIREMENT EUROVIREMENT
                ' -------------------------------------
                While intNumVersionClientSEPACT < NUM_VERSION_SEPA_CT

                    ' Steps 0 to 2 call MAJ_SEPA_CT_1 to MAJ_SEPA_CT_3. A base read at 1 skips the
                    ' column additions and starts with the country code retyping.
                    Select Case intNumVersionClientSEPACT

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_SCT1")

                        Case 0

                            blnMiseAJour = MAJ_SEPA_CT_1()

                        Case 1
                            blnMiseAJour = MAJ_SEPA_CT_2()

                        Case 2
                            blnMiseAJour = MAJ_SEPA_CT_3()

                    End Select

                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base SEPA SCT (version " & intNumVersionClientSEPACT + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientSEPACT += 1
                    End If

                End While

                ' ********************************************************************************************
                ' ***** Activation d'une nouvelle Version BD 2009 ********************************************
                ' ********************************************************************************************
                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005 : BASE TURBO @RATING", -1)


                ' Mise à jour de la base COFACERATING
                ' -----------------------------------
                While intNumVersionClientCOFACERATING < NUM_VERSION_COFACERATING
                    ' From -1 the base first gets a VERSION row holding 0, and MAJ_COFACERATING_1
                    ' then brings it to 1.
                    Select Case intNumVersionClientCOFACERATING

                        Case -1
                            ' Aucune version n'existait : Ajout de la table VERSION.
                            blnMiseAJour = AjouterTableVersion("SE_TURBORATING1")
                        Case 0
                            blnMiseAJour = MAJ_COFACERATING_1()
                    End Select
                    If blnMiseAJour = False Then
                        AvertissementUtilisateur("Erreur lors la mise à jour de la base COFACERATING (version " & intNumVersionClientCOFACERATING + 1 & ")" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                        FermetureBasesSE()
                        Return False
                    Else
                        intNumVersionClientCOFACERATING += 1
                    End If

                End While
            Else
                ' No loop ran; the bar gets 8 instead of -1.
                frmFormConversionSE.MajProgressBar("Mise à jour des bases SE2005...", 8)
            End If

            ' Mise à jour de la base VIREUR
            ' -----------------------------
            If intNumVersionClientVIREUR = 1 Then

                ' The merge runs only when VIREUR reads exactly 1. Versions -1 and 0 raise
                ' blnNecessiteMAJBaseVIREUR but never enter this block. A successful merge writes
                ' 2 into VERSION, so it is not repeated on a later run.
                If blnNecessiteMAJBaseVIREUR = True Then

                    ' Vérification si les données sont dédoublonnées (Script)
                    If blnMotifSeparatifVIREUR = True Then
                        ' The question is asked only when both bases hold data. Answering No drops
                        ' the merge for this run and leaves VIREUR at 1, so the same question
                        ' returns the next time. Answering Yes sets the id offset so that copied
                        ' ids land above the originals.
                        Dim dsExecuterSE As System.Windows.Forms.DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, _
                                "Le logiciel effectue la fusion des données des modules Virement Européen et Virement International." & vbCrLf & _
                                                CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & _
                                                "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine & _
                                                "Il existe actuellement des données dans les deux modules. La conversion risque de provoquer des DOUBLONS de bénéficiaires, banques..." & vbNewLine & vbNewLine & _
                                                "Voulez-vous néanmoins effectuer cette conversion ?" & vbNewLine & _
                                                "(Sélectionnez NON pour ne pas fusionner, il sera possible de le faire ultérieurement ou contacter votre banque.)", "Utilitaire de conversion des bases", _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If dsExecuterSE = System.Windows.Forms.DialogResult.No Then
                            blnNecessiteMAJBaseVIREUR = False
                        Else
                            ' Example: a VIREUR bank with ID_BANQUE 7 is inserted into SE_VIRINT1
                            ' as 10007. Every copied domiciliation, transfer or marker that points
                            ' at bank 7 also gets 10007, so the copied references still match each
                            ' other.
                            intAugmenterId = 10000
                        End If
                    End If

                    If blnNecessiteMAJBaseVIREUR = True Then

                        If blnNecessiteMAJBase = False Then
                            ' Les bases sont déjà ouvertes
                            FermetureBasesSE()
                            If OuvertureBasesPourMajSE() = False Then
                                Return False
                            End If
                        End If

                        ' - Table Banques
                        If AjouterBanque() = False Then
                            ' Tables are copied so that banks and beneficiaries come first, then
                            ' company links, domiciliations (which carry ID_BENEF and ID_BANQUE),
                            ' remittances, transfers (which carry REV_NUM, DOB_CODE, ID_BENEF and
                            ' ID_BANQUE), and finally markers. Each table goes through its own
                            ' ExecuterTransaction call, and VERSION is updated only after the last
                            ' one, so a failure here stops the run with VIREUR still at 1.
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Banques)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Béneficiaires
                        If AjouterBeneficiaire() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Bénéficiaires)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Sociétés bénéficiaires
                        If AjouterSocieteBeneficiaire() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Societes Beneficiaires)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Domiciliations bénéficiaires
                        If AjouterDomiciliationBeneficiaire() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Domiciliations Beneficiaires)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Remises
                        If AjouterRemiseVirement() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Remises)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Virements
                        If AjouterVirement() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Virements)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' - Table Repères
                        If AjouterRepereBeneficiaire() = False Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (table Repères)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                        ' The counter becomes 2 and is written into SE_VIREUR1, the source base,
                        ' not SE_VIRINT1; that is what marks the merge as done. Here only a result
                        ' of 0 is treated as failure.
                        intNumVersionClientVIREUR += 1
                        Dim strRequeteVersion As String
                        strRequeteVersion = "UPDATE VERSION SET NUM_VERSION = " & intNumVersionClientVIREUR & ";"
                        If ExecuterRequete(strRequeteVersion, "SE_VIREUR1", True) = 0 Then
                            AvertissementUtilisateur("Erreur lors la conversion de la base VIREUR (Numéro de version)" & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                            FermetureBasesSE()
                            Return False
                        End If

                    End If

                End If

            End If


            ' Reached when every needed step succeeded or the user declined the merge; a declined
            ' merge still returns True.
            Return True

        Catch ex As System.Exception

            ' The exception text is shown twice: first in a plain MsgBox, then through
            ' AvertissementUtilisateur appended to the fixed message.
            MsgBox(ex.Message)
            AvertissementUtilisateur("Erreur lors de la mise à jour des bases" & ex.Message, "Utilitaire de conversion des bases de données", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)

            Return False

        Finally

            ' Runs on every exit, including after the explicit FermetureBasesSE calls on the
            ' failure paths.
            FermetureBasesSE()

        End Try

    End Function


    '****************************************************************
    ' Conversion des données
    '****************************************************************
    Private Function TransfererDonnees(ByVal strTable As String, ByVal strColonne As String, ByVal strType As String, ByVal strModule As String, Optional ByVal strValeurNull As String = "") As Boolean

        ' Rebuilds a column with a new type by passing its data through a temporary column named
        ' after it with a 2 suffix: add the temporary column, copy into it, drop the original,
        ' re-add the original with strType, copy back, drop the temporary column. Example for
        ' CONTACT.CTC_EMAIL: CTC_EMAIL2 is added and filled, CTC_EMAIL is dropped and re-added as
        ' text (255) NULL, refilled, and CTC_EMAIL2 is dropped.
        strRequete = "ALTER TABLE " & strTable & " ADD COLUMN " & strColonne & "2 " & strType & ";"
        ' Each step stops at the first -1. Stopping after the original was dropped leaves the
        ' values only in the temporary column. Stopping after the first step leaves the temporary
        ' column in place.
        If ExecuterRequete(strRequete, strModule, True) = -1 Then
            Return False
        End If

        ' When strValeurNull is "NULL", both empty strings and NULLs become NULL in the copy, so
        ' '' in CTC_EMAIL ends up as NULL. With any other value the data is copied unchanged,
        ' which is what the integer, double and NOT NULL callers use.
        If strValeurNull = "NULL" Then
            strRequete = "UPDATE " & strTable & " SET " & strColonne & "2 = IIF(" & strColonne & "= '' or " & strColonne & " IS NULL, " & strValeurNull & ", " & strColonne & ");"
            If ExecuterRequete(strRequete, strModule, True) = -1 Then
                Return False
            End If
        Else
            strRequete = "UPDATE " & strTable & " SET " & strColonne & "2 = " & strColonne & ";"
            If ExecuterRequete(strRequete, strModule, True) = -1 Then
                Return False
            End If
        End If

        ' The original column must already exist. If it is missing, the copy into the temporary
        ' column fails first, and False comes back with that temporary column already added.
        strRequete = "ALTER TABLE " & strTable & " DROP COLUMN " & strColonne & ";"
        If ExecuterRequete(strRequete, strModule, True) = -1 Then
            Return False
        End If

        ' ADD COLUMN appends, so the rebuilt column moves to the end of the table's column list.
        strRequete = "ALTER TABLE " & strTable & " ADD COLUMN " & strColonne & " " & strType & ";"
        If ExecuterRequete(strRequete, strModule, True) = -1 Then
            Return False
        End If

        ' Copying back converts each value to strType. Values that the first copy turned from ''
        ' into NULL stay NULL.
        strRequete = "UPDATE " & strTable & " SET " & strColonne & " = " & strColonne & "2;"
        If ExecuterRequete(strRequete, strModule, True) = -1 Then
            Return False
        End If

        strRequete = "ALTER TABLE " & strTable & " DROP COLUMN " & strColonne & "2;"
        If ExecuterRequete(strRequete, strModule, True) = -1 Then
            Return False
        End If

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Function : RechercherTable            ***************
    '****************************************************************************
    '****************************************************************************
    Private Function RechercherTable(ByVal strTable As String, ByVal strModule As String) As Boolean

        Dim objTable As DataTable
        Dim objConnexion As New OleDbConnection


        ' GetOleDbSchemaTable needs an open connection, so this only works while
        ' OuvertureBasesPourMajSE has the bases open. The restriction array is catalog, schema,
        ' table name and table type, so only a user table named strTable is listed.
        objConnexion = RecupererObjConnBases(strModule)

        ' On récupère les informations des tables de la base.
        objTable = objConnexion.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, strTable, "TABLE"})
        ' A Nothing result shows a warning and returns False, which callers handle like a missing
        ' table; AjouterTableVersion, for instance, would then try CREATE TABLE.
        If objTable Is Nothing Then
            AvertissementUtilisateur("Mise à jours des bases : Erreur lors la récupération des schémas des tables.", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
            Return False
        End If

        ' Any returned row means the table exists; the actual row count is not used.
        If objTable.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Function : RechercherColonne             ************
    '****************************************************************************
    '****************************************************************************
    Private Function RechercherColonne(ByVal strTable As String, ByVal strColonne As String, ByVal strModule As String) As Boolean

        Dim objTable As DataTable
        Dim objConnexion As New OleDbConnection


        ' Same pattern as RechercherTable, using the Columns rowset restricted by table name and
        ' then column name. Callers use False to decide on ADD COLUMN, and True to decide on
        ' retyping or dropping.
        objConnexion = RecupererObjConnBases(strModule)

        ' On récupère les informations des colonnes de la table.
        objTable = objConnexion.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, _
                                                    New Object() {Nothing, Nothing, strTable, strColonne})
        If objTable Is Nothing Then
            AvertissementUtilisateur("Mise à jours des bases : Erreur lors la récupération des schémas des tables.", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
            Return False
        End If

        If objTable.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function


    '*****************************************************************************************************************************
    '*** Nom de la fonction : RecupererNumVersion()                                                                                *
    '*** Objectif : Récupérer la version de la base.                                                                              *
    '***********************************************************************************************************                  *
    '*** Description :                                                                                                            *
    '***********************************************************************************************************                  *
    '*** Paramètres d'entrée :                                                                                                    *
    '*** Nom                   -    Type Entrée & InOut    -   Description & valeur possibles                                      *
    '***********************************************************************************************************                  *
    '*** Retour : Un entier.                                                                                                                  *
    '***********************************************************************************************************                  *
    '*** Historique des modifications depuis la création :                                                                        *
    '***********************************************************************************************************                  *
    '*** Version dans laquelle se trouve la dernière modification apportée à cette fonction : 7.90                                *
    '*****************************************************************************************************************************
    Private Function RecupererNumVersion(ByVal strModule As String) As Integer

        ' Three outcomes: -1 when there is no VERSION table or it holds no row, -2 when the query
        ' returns Nothing, and otherwise the stored number. On -1 the loops start with
        ' AjouterTableVersion; on -2 the caller keeps the target and skips this base.
        If RechercherTable("VERSION", strModule) Then

            Dim objTableVersion As System.Data.DataTable
            Dim strRequeteSQL As String

            ' Requête SQL
            strRequeteSQL = "SELECT NUM_VERSION FROM VERSION ;"

            ' Exécution de la requete SQL et récupération de la table
            objTableVersion = RecupererDonneesBase(strRequeteSQL, strModule)
            ' Contrôle de la table obtenue
            If objTableVersion Is Nothing Then
                AvertissementUtilisateur("Mise à jours des bases : Erreur lors la récupération des numéros de version des tables." & CStr(IIf(gstrProfilEncoursDeTraitement <> Nothing, "Le profil concerné est : " & gstrProfilEncoursDeTraitement & "." & vbNewLine, "")) & "Le Chemin des bases concerné est : " & gstrRepAnciennesBases & "." & vbNewLine, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                Return -2
            End If

            ' Contrôle de l'existence d'un numéro de version
            If objTableVersion.Rows.Count = 0 Then
                Return -1
            End If

            ' Only the first row is read. AjouterTableVersion leaves a single row, and
            ' MajNumVersion updates all rows, so that row carries the current number.
            Return CInt(objTableVersion.Rows(0).Item("NUM_VERSION"))

        Else
            Return -1
        End If

    End Function

    '****************************************************************************
    '****************************************************************************
    '******  Fonction : AjouterTableVersion  à la base                   ********
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterTableVersion(ByVal strBase As String) As Boolean

        Try

            ' Leaves VERSION with one row holding 0, whether the table was missing or present but
            ' empty. The calling loop then moves its counter from -1 to 0 to match.
            If RechercherTable("VERSION", strBase) = False Then

                strRequete = "CREATE TABLE VERSION (NUM_VERSION integer NOT NULL);"
                If ExecuterRequete(strRequete, strBase, True) = -1 Then
                    Return False
                End If

            Else

                ' An existing table is emptied first, so the insert below leaves exactly one row.
                strRequete = "DELETE * FROM VERSION;"
                If ExecuterRequete(strRequete, strBase, True) = -1 Then
                    Return False
                End If

            End If

            ' On rajoute ensuite le numéro de version de la base.
            strRequete = "INSERT INTO VERSION (NUM_VERSION) values (0);"
            If ExecuterRequete(strRequete, strBase, True) = -1 Then
                Return False
            End If

        Catch ex As Exception
            ' Exceptions are turned into False so that the calling loop shows its own message
            ' naming the base and version.
            Return False
        End Try

        Return True

    End Function

    '********************************************************************
    '********************************************************************
    '******       Fonction : MajNumVersion                    ***********
    '********************************************************************
    '********************************************************************
    Private Function MajNumVersion(ByVal strBase As String, ByVal intNumVersion As Integer) As Boolean

        Try

            ' Mise à jour du numéro de version de la table VERSION
            strRequete = "UPDATE VERSION SET NUM_VERSION = " & intNumVersion & ";"
            ' There is no WHERE clause, so every row gets the number. The MAJ_* functions call
            ' this last and do not test its result, so their own return value depends only on
            ' their schema steps.
            If ExecuterRequete(strRequete, strBase, True) = -1 Then
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '**** Fonction : VerifierPresenceDonnees         ********
    '****  Description : Parcours des tables de la base de virement
    '****           UNIQUEMENT vérificiation de la présence de données
    '****************************************************************************
    Private Function VerifierPresenceDonnees(ByVal strBase As String) As Boolean

        Dim objTableVIREUR As System.Data.DataTable
        Dim objTableDonnees As System.Data.DataTable
        Dim intNumLigne As Integer
        Dim strRequeteSQL As String
        Dim objConnexionBase As New OleDbConnection

        ' <Obtention des informations des tables de la base VIREUR>
        ' --------------------------------------------------------
        objConnexionBase = RecupererObjConnBases(strBase)

        ' Lists every user table of the base by restricting on type only. An empty list is handled
        ' like a schema error: a warning is shown and False is returned.
        objTableVIREUR = objConnexionBase.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, _
                                                            New Object() {Nothing, Nothing, Nothing, "TABLE"})
        If objTableVIREUR Is Nothing OrElse _
                 objTableVIREUR.Rows.Count = 0 Then
            AvertissementUtilisateur("Mise à jours des bases : Erreur lors la récupération des schémas des tables.", "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
            Return False
        End If

        ' Pour chaque nom de table
        For intNumLigne = 0 To objTableVIREUR.Rows.Count - 1
            ' Item(2) is the TABLE_NAME column of the Tables schema rowset. VERSION is skipped
            ' because it holds the version row rather than module data.
            If objTableVIREUR.Rows(intNumLigne).Item(2).ToString <> "VERSION" Then

                ' The name is wrapped in brackets with any ] doubled, so names containing spaces
                ' or brackets stay one identifier; a table named A]B is written as [A]]B].
                strRequeteSQL = "SELECT COUNT (*) FROM [" & objTableVIREUR.Rows(intNumLigne).Item(2).ToString.Replace("]", "]]") & "];"

                ' Exécution de la requete SQL et récupération de la table.
                objTableDonnees = Nothing
                objTableDonnees = RecupererDonneesBase(strRequeteSQL, strBase)
                If objTableDonnees Is Nothing Then
                    AvertissementUtilisateur("Mise à jours des bases : Erreur lors la récupération des données de la table " & objTableVIREUR.Rows(intNumLigne).Item(2).ToString, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error, False, False)
                    Return False
                End If
                ' Stops at the first table with at least one row. A base whose tables are all
                ' empty returns False after the loop. DirectCast needs the COUNT(*) cell to come
                ' back as an Integer.
                If DirectCast(objTableDonnees.Rows(0).Item(0), Integer) <> 0 Then
                    Return True
                End If
            End If
        Next
        Return False

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_SOC_3                   **************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SOC_3() As Boolean

        Try

            strRequete = "SELECT DOS_STRUCT_REMISE FROM DOMICILIATION_SOCIETE;"
            Dim objTableStructRemise As DataTable = RecupererDonneesBase(strRequete, "SE_SOC1")

            '---------------------------------------------------------------------------------------------------
            ' On remplit la nouvelle structure de la remise : DOS_STRUCT_REMISE :
            ' '1' --> Remise au format Chorus 2004
            ' '2' --> Remise au format VIRATOFF
            ' Cela ne peut pas se faire lors d'une conversion. Il faut que le client s'en occupe :
            ' Il pourra saisir pour chaque remise le format souhaité par la banque
            '---------------------------------------------------------------------------------------------------
            If RechercherColonne("DOMICILIATION_SOCIETE", "DOS_STRUCT_REMISE", "SE_SOC1") = True Then
                ' Either branch ends with an integer DOS_STRUCT_REMISE. TransfererDonnees keeps
                ' existing values; otherwise the column is created empty.
                If TransfererDonnees("DOMICILIATION_SOCIETE", "DOS_STRUCT_REMISE", "integer", "SE_SOC1", "") = False Then
                    Return False
                End If
            Else
                ' On rajoute la colonne de transfert.
                strRequete = "ALTER TABLE DOMICILIATION_SOCIETE ADD COLUMN DOS_STRUCT_REMISE integer; "
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If
            End If

            ' *** Ajout de DOS_MONTANT_DECOUVERT ***
            If RechercherColonne("DOMICILIATION_SOCIETE", "DOS_MONTANT_DECOUVERT", "SE_SOC1") = True Then
                ' The same rule applies to DOS_MONTANT_DECOUVERT as a double. Because of the two
                ' branches, a replay of this step after a partial failure retypes the column
                ' instead of failing on a duplicate ADD COLUMN.
                If TransfererDonnees("DOMICILIATION_SOCIETE", "DOS_MONTANT_DECOUVERT", "double", "SE_SOC1", "") = False Then
                    Return False
                End If
            Else
                ' On rajoute la colonne de transfert.
                strRequete = "ALTER TABLE DOMICILIATION_SOCIETE ADD COLUMN DOS_MONTANT_DECOUVERT double; "
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If
            End If

            '---------------------------------------------------------------------------------
            ' table CONTACT Ajout de la colonne CTC_EMAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("CONTACT", "CTC_EMAIL", "text (255) NULL", "SE_SOC1", "NULL") = False Then
                ' CTC_EMAIL is retyped with no existence check, so CONTACT must already have it;
                ' empty values become NULL.
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la table COMPTE_COFACE
            '---------------------------------------------------------------------------------
            If RechercherTable("COMPTE_COFACE", "SE_SOC1") = False Then
                ' Created only when absent, with ID_COFACE as the autoincrement key. In the next
                ' step SOCIETE receives a nullable integer column of the same name.
                strRequete = "CREATE TABLE COMPTE_COFACE (ID_COFACE autoincrement CONSTRAINT prim1 " & _
                                                "PRIMARY KEY, LOGIN memo NOT NULL, MDP memo NULL)"
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la colonne ID_COFACE dans la table SOCIETE
            '---------------------------------------------------------------------------------
            If RechercherColonne("SOCIETE", "ID_COFACE", "SE_SOC1") = False Then
                strRequete = "ALTER TABLE SOCIETE ADD COLUMN ID_COFACE integer NULL; "
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la table RISQUE
            '---------------------------------------------------------------------------------
            If RechercherTable("RISQUE", "SE_SOC1") = False Then
                ' RISQUE is keyed by SOC_CODE, so it holds one row per company. MAJ_SOC_5 later
                ' drops RIS_POURC_FORCAGE from it and adds RIS_FILTRER_NON_SCORE.
                strRequete = "CREATE TABLE RISQUE" & _
                    " (SOC_CODE integer NOT NULL CONSTRAINT prim1" & _
                    " PRIMARY KEY, RIS_ACTIVE YesNo NOT NULL, RIS_POURC_1" & _
                    " double NULL, RIS_POURC_2 double NULL, RIS_POURC_3" & _
                    " double NULL, RIS_POURC_FORT double NULL, RIS_SAISIE_MONTANT_1" & _
                    " YesNo NULL, RIS_SAISIE_MONTANT_2 YesNo NULL, RIS_SAISIE_MONTANT_3" & _
                    " YesNo NULL, RIS_SAISIE_MONTANT_FORT YesNo NULL, RIS_MONTANT_1" & _
                    " double NULL, RIS_MONTANT_2 double NULL, RIS_MONTANT_3 double NULL," & _
                    " RIS_MONTANT_FORT double NULL, RIS_COTE_MINI double NULL, RIS_POURC_FORCAGE" & _
                    " double NULL, RIS_EMAIL memo NULL); "
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SOC1", 3)

        Catch ex As System.Exception
            ' Any exception, including one thrown inside a helper, becomes False, and the loop
            ' then reports version 3 as failed.
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : SOC_MAJ_4               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SOC_4() As Boolean

        Try

            ' Ajout de la table COMPTE_RFT
            If RechercherTable("COMPTE_RFT", "SE_SOC1") = False Then

                ' COMPTE_RFT is keyed by DOS_CODE, so it holds at most one row per code. Every
                ' column is NOT NULL except DOS_TYPE_RFT.
                strRequete = "CREATE TABLE COMPTE_RFT" & _
                    " (DOS_CODE integer NOT NULL CONSTRAINT prim1" & _
                    " PRIMARY KEY, DOS_BANQUE_RFT varchar(40) NOT NULL, DOS_BIC_RFT" & _
                    " varchar(11) NOT NULL, DOS_CODEPAYS_RFT varchar(2) NOT NULL," & _
                    " DOS_DEVISE_RFT varchar(3) NOT NULL, DOS_NBDECIMALE_RFT" & _
                    " integer NOT NULL, DOS_IBAN_RFT varchar(34) NOT NULL, DOS_TYPE_RFT" & _
                    " varchar(1) NULL); "
                If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                    Return False
                End If

            End If

            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SOC1", 4)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : SOC_MAJ_5               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SOC_5() As Boolean

        Try

            ' Mise à jour des colonnes de la table RISQUE
            If RechercherTable("RISQUE", "SE_SOC1") = True Then

                ' Each drop, and the add below, checks the column first, so the step can run again
                ' on a table already partly changed. When RISQUE is missing nothing is altered,
                ' but version 5 is still recorded.
                If RechercherColonne("RISQUE", "RIS_FORCAGE_AUTORISE", "SE_SOC1") = True Then
                    strRequete = "ALTER TABLE RISQUE DROP COLUMN RIS_FORCAGE_AUTORISE; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If
                If RechercherColonne("RISQUE", "RIS_MDP_FORCAGE", "SE_SOC1") = True Then
                    strRequete = "ALTER TABLE RISQUE DROP COLUMN RIS_MDP_FORCAGE; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If
                If RechercherColonne("RISQUE", "RIS_POURC_FORCAGE", "SE_SOC1") = True Then
                    strRequete = "ALTER TABLE RISQUE DROP COLUMN RIS_POURC_FORCAGE; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If

                If RechercherColonne("RISQUE", "RIS_FILTRER_NON_SCORE", "SE_SOC1") = False Then
                    strRequete = "ALTER TABLE RISQUE ADD COLUMN RIS_FILTRER_NON_SCORE YesNo; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If

            End If

            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SOC1", 5)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : SOC_MAJ_6               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SOC_6() As Boolean

        Try

            ' Ajout de la colonne DATE_SYNCHRO dans la table COMPTE_COFACE
            If RechercherTable("COMPTE_COFACE", "SE_SOC1") = True Then

                ' Skipped when COMPTE_COFACE is missing (MAJ_SOC_3 is the step that creates it);
                ' the version still moves to 6.
                If RechercherColonne("COMPTE_COFACE", "DATE_SYNCHRO", "SE_SOC1") = False Then
                    strRequete = "ALTER TABLE COMPTE_COFACE ADD COLUMN DATE_SYNCHRO datetime NULL; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If

            End If

            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SOC1", 6)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function
    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : SOC_MAJ_7               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SOC_7() As Boolean

        Try

            ' Ajout de la colonne DOS_ACC_DATE dans la table DOMICILIATION_SOCIETE
            If RechercherTable("DOMICILIATION_SOCIETE", "SE_SOC1") = True Then
                ' Adds a nullable date to DOMICILIATION_SOCIETE when it is missing; existing rows
                ' get NULL.
                If RechercherColonne("DOMICILIATION_SOCIETE", "DOS_ACC_DATE", "SE_SOC1") = False Then
                    strRequete = "ALTER TABLE DOMICILIATION_SOCIETE ADD COLUMN DOS_ACC_DATE datetime NULL; "
                    If ExecuterRequete(strRequete, "SE_SOC1", True) = -1 Then
                        Return False
                    End If
                End If
            End If

            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SOC1", 7)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******          Fonction : MAJ_PORT_1                            **************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_PORT_1() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' table CLIENT Ajout de la colonne CLI_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("CLIENT", "CLI_MAIL", "text (255) NULL", "SE_PORT1", "NULL") = False Then
                ' Both mail columns are retyped to text (255) NULL with empty values turned into
                ' NULL; each column must already exist in its table.
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' table EFFET Ajout de la colonne EFF_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("EFFET", "EFF_MAIL", "text (255) NULL", "SE_PORT1", "NULL") = False Then
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la colonne CLI_RATING
            '---------------------------------------------------------------------------------
            If RechercherColonne("EFFET", "CLI_RATING", "SE_PORT1") = False Then
                ' CLI_RATING goes into EFFET, not CLIENT, as nullable 50-character text.
                strRequete = "ALTER TABLE EFFET ADD COLUMN CLI_RATING varchar (50) NULL; "
                If ExecuterRequete(strRequete, "SE_PORT1", True) = -1 Then
                    Return False
                End If
            End If
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_PORT1", 1)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_PORT_2		 	  ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_PORT_2() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' Ajout de la table CONTEXTE_FORCAGE
            '---------------------------------------------------------------------------------
            If RechercherTable("CONTEXTE_FORCAGE", "SE_PORT1") = False Then
                ' CONTEXTE_FORCAGE is keyed by an autoincrement id, and EFF_NUM ties each row to
                ' an effect. Each risk band has a before, a limit and an after value, followed by
                ' the validating profile and date.
                strRequete = "CREATE TABLE CONTEXTE_FORCAGE" & _
                            " (ID_CONTEXTE autoincrement NOT NULL CONSTRAINT prim1" & _
                            " PRIMARY KEY, EFF_NUM integer NOT NULL, CONT_PROFIL varchar(255)" & _
                            " NULL, CONT_DATE datetime NULL, CONT_RISQUE varchar(50) NULL," & _
                            " CONT_RISQUE_1_AVANT double NULL, CONT_RISQUE_1_LIMITE double" & _
                            " NULL, CONT_RISQUE_1_APRES double NULL, CONT_RISQUE_2_AVANT double" & _
                            " NULL, CONT_RISQUE_2_LIMITE double NULL, CONT_RISQUE_2_APRES double" & _
                            " NULL, CONT_RISQUE_3_AVANT double NULL, CONT_RISQUE_3_LIMITE" & _
                            " double NULL, CONT_RISQUE_3_APRES double NULL, CONT_RISQUE_FORT_AVANT" & _
                            " double NULL, CONT_RISQUE_FORT_LIMITE double NULL, CONT_RISQUE_FORT_APRES" & _
                            " double NULL, CONT_INDICE_AVANT double NULL, CONT_INDICE_LIMITE" & _
                            " double NULL, CONT_INDICE_APRES double NULL, CONT_PROFIL_VALID" & _
                            " varchar(255) NULL, CONT_DATE_VALID datetime NULL); "
                If ExecuterRequete(strRequete, "SE_PORT1", True) = -1 Then
                    Return False
                End If
            End If
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_PORT1", 2)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 MAJ_PRE_2                              ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_PRE_2() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' table DESTINATAIRE Ajout de la colonne DEST_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("DESTINATAIRE", "DEST_MAIL", "text (255) NULL", "SE_PREL1", "NULL") = False Then
                ' Retypes the mail columns of the recipient and debit tables the way MAJ_VIR_2
                ' does for transfers; both columns must already exist.
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' table PRELEVEMENT Ajout de la colonne PRE_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("PRELEVEMENT", "PRE_MAIL", "text (255) NULL", "SE_PREL1", "NULL") = False Then
                Return False
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_PREL1", 2)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_VIR_2                   ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_VIR_2() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' table BENEFICIAIRE Ajout de la colonne BENEF_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("BENEFICIAIRE", "BENEF_MAIL", "text (255) NULL", "SE_VIR1", "NULL") = False Then
                ' This BENEF_MAIL is in SE_VIR1. MAJ_VIRINT_3 makes the same change in SE_VIRINT1,
                ' the base whose BENEF_MAIL AjouterBeneficiaire later fills.
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' table VIREMENT Ajout de la colonne VIR_MAIL
            '---------------------------------------------------------------------------------
            If TransfererDonnees("VIREMENT", "VIR_MAIL", "text (255) NULL", "SE_VIR1", "NULL") = False Then
                Return False
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_VIR1", 2)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function


    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_VIRINT_3                ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_VIRINT_3() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' Ajout de la Colonne BENEF_MAIL dans la table BENEFICIAIRE
            '---------------------------------------------------------------------------------
            If TransfererDonnees("BENEFICIAIRE", "BENEF_MAIL", "text (255) NULL", "SE_VIRINT1", "NULL") = False Then
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la Colonne VIR_MODULE dans la table VIREMENT
            '---------------------------------------------------------------------------------
            If RechercherColonne("VIREMENT", "VIR_MODULE", "SE_VIRINT1") = True Then
                ' An existing VIR_MODULE is retyped to integer NOT NULL; otherwise the column is
                ' added. Either way the UPDATE below sets every existing row to 0, while
                ' AjouterVirement inserts merged rows with 1.
                If TransfererDonnees("VIREMENT", "VIR_MODULE", "integer NOT NULL", "SE_VIRINT1", "") = False Then
                    Return False
                End If
            Else
                ' On rajoute la colonne de transfert.
                strRequete = "ALTER TABLE VIREMENT ADD COLUMN VIR_MODULE integer NOT NULL; "
                If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                    Return False
                End If
            End If

            strRequete = "UPDATE VIREMENT SET VIR_MODULE = 0;"
            If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                Return False
            End If

            '---------------------------------------------------------------------------------
            ' Ajout de la Colonne REV_MODULE dans la table REMISE_VIREMENT
            '---------------------------------------------------------------------------------
            If RechercherColonne("REMISE_VIREMENT", "REV_MODULE", "SE_VIRINT1") = True Then
                ' Same rule for REV_MODULE: existing remittances get 0, and AjouterRemiseVirement
                ' writes 1 for merged ones.
                If TransfererDonnees("REMISE_VIREMENT", "REV_MODULE", "integer NOT NULL", "SE_VIRINT1", "") = False Then
                    Return False
                End If
            Else
                ' On rajoute la colonne de transfert.
                strRequete = "ALTER TABLE REMISE_VIREMENT ADD COLUMN REV_MODULE integer NOT NULL; "
                If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                    Return False
                End If
            End If

            strRequete = "UPDATE REMISE_VIREMENT SET REV_MODULE = 0;"
            If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                Return False
            End If

            ' Only rows whose VIR_ECO is one of the listed codes or empty are touched. Each gets
            ' '' when every condition in the IIF holds, and '010' otherwise.
            ' SEUIL_BALANCE_PAIEMENTS and gstrListePaysEuropeens are inserted into the statement
            ' as raw SQL text.
            strRequete = "UPDATE VIREMENT SET VIR_ECO = IIF(VIR_MONTANT < " & SEUIL_BALANCE_PAIEMENTS & " AND VIR_MODE_REG = '0' AND VIR_DEVISE = 'EUR' AND VIR_BQE_BIC <> '' AND VIR_FRAIS = '14' AND VIR_TYPE = '1' AND VIR_MODULE = 1 AND VIR_BQE_CODEPAYS IN  (" & gstrListePaysEuropeens & ") ,'', '010') WHERE VIR_ECO IN ('090', '103', '340', '342', '343', '344', '5X1', '');"
            If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                Return False
            End If

            ' Markers get '010' for the same codes with no extra conditions.
            ' AjouterRepereBeneficiaire applies the same code list to the marker rows it copies.
            strRequete = "UPDATE REPERE_BENEFICIAIRE SET BENEF_ECO = '010' WHERE BENEF_ECO IN ('090', '103', '340', '342', '343', '344', '5X1', '');"
            If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                Return False
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_VIRINT1", 3)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_VIRINT_4                ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_VIRINT_4() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' Ajout de la Colonne REV_RFT dans la table REMISE_VIREMENT
            '---------------------------------------------------------------------------------
            If RechercherColonne("REMISE_VIREMENT", "REV_RFT", "SE_VIRINT1") = False Then
                ' REV_RFT is a YesNo flag, added only when missing.
                strRequete = "ALTER TABLE REMISE_VIREMENT ADD COLUMN REV_RFT YesNo; "
                If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_VIRINT1", 4)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_VIRINT_5                ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_VIRINT_5() As Boolean

        Try

            '------------------------------------------------------------------------------------------
            ' Ajout de la Colonne VIR_QUALIFIANT_MONTANT_ORDRE dans la table VIREMENT (TP 2701) 
            '------------------------------------------------------------------------------------------

            If RechercherColonne("VIREMENT", "VIR_QUALIFIANT_MONTANT_ORDRE", "SE_VIRINT1") = False Then
                ' A nullable one-character text; rows created before this step hold NULL in it.
                strRequete = " ALTER TABLE VIREMENT ADD COLUMN VIR_QUALIFIANT_MONTANT_ORDRE VARCHAR(1); "
                If ExecuterRequete(strRequete, "SE_VIRINT1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_VIRINT1", 5)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_TRANS_1                 ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_TRANS_1() As Boolean

        Try

            '---------------------------------------------------------------------------------
            ' table SERVEUR Ajout de 4 colonnes relatives au paramétrage de l'adresse mail de confirmation
            '---------------------------------------------------------------------------------

            ' Colonne ADRESSE_CONFIRMATION
            If RechercherColonne("SERVEUR", "ADRESSE_CONFIRMATION", "SE_TRANS1") = False Then
                ' Each of the four SERVEUR columns is added only when missing, so a run that
                ' stopped after some of them carries on with the rest.
                strRequete = "ALTER TABLE SERVEUR ADD COLUMN ADRESSE_CONFIRMATION text (255) NULL; "
                If ExecuterRequete(strRequete, "SE_TRANS1", True) = -1 Then
                    Return False
                End If
            End If

            ' Colonne LOGIN_CONFIRMATION
            If RechercherColonne("SERVEUR", "LOGIN_CONFIRMATION", "SE_TRANS1") = False Then
                strRequete = "ALTER TABLE SERVEUR ADD COLUMN LOGIN_CONFIRMATION memo NULL; "
                If ExecuterRequete(strRequete, "SE_TRANS1", True) = -1 Then
                    Return False
                End If
            End If

            ' Colonne MDP_CONFIRMATION_OK
            If RechercherColonne("SERVEUR", "MDP_CONFIRMATION_OK", "SE_TRANS1") = False Then
                ' MDP_CONFIRMATION_OK is an integer; the other three columns are text or memo.
                strRequete = "ALTER TABLE SERVEUR ADD COLUMN MDP_CONFIRMATION_OK integer; "
                If ExecuterRequete(strRequete, "SE_TRANS1", True) = -1 Then
                    Return False
                End If
            End If

            ' Colonne MDP_CONFIRMATION
            If RechercherColonne("SERVEUR", "MDP_CONFIRMATION", "SE_TRANS1") = False Then
                strRequete = "ALTER TABLE SERVEUR ADD COLUMN MDP_CONFIRMATION memo NULL; "
                If ExecuterRequete(strRequete, "SE_TRANS1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            MajNumVersion("SE_TRANS1", 1)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_REL_1                   ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_REL_1() As Boolean

        Try

            '---------------------------------------------------------------------------------------------------
            ' Cette mise à jour ajoute un champ REL_TYPE_RELEVE dans la table RELEVE
            ' qui permet de savoir si le relevé provient d'une conversion ou d'une saisie
            ' manuelle.
            ' O --> Pas converti . 1 --> Converti
            '---------------------------------------------------------------------------------------------------

            If RechercherColonne("RELEVE", "REL_TYPE_RELEVE", "SE_REL1") = False Then
                ' The fill to 0 runs only together with the add, so a replay never overwrites
                ' values stored after the column was created.
                strRequete = "ALTER TABLE RELEVE ADD COLUMN REL_TYPE_RELEVE integer; "
                If ExecuterRequete(strRequete, "SE_REL1", True) = -1 Then
                    Return False
                End If
                strRequete = "UPDATE RELEVE SET REL_TYPE_RELEVE=0; "
                If ExecuterRequete(strRequete, "SE_REL1", True) = -1 Then
                    Return False
                End If
            End If

            '---------------------------------------------------------------------------------------------------
            ' Cette mise à jour ajoute un champ REL_CHECKSUM dans la table RELEVE
            ' qui va servir à stocker l'empreinte du relevé pour détecter ultérieurement
            ' s'il a été modifié ou non
            '---------------------------------------------------------------------------------------------------
            If RechercherColonne("RELEVE", "REL_CHECKSUM", "SE_REL1") = False Then
                ' REL_CHECKSUM starts as NULL for every existing statement.
                strRequete = "ALTER TABLE RELEVE ADD COLUMN REL_CHECKSUM text (255) NULL; "
                If ExecuterRequete(strRequete, "SE_REL1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            MajNumVersion("SE_REL1", 1)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_REL_2                   ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_REL_2() As Boolean

        Try

            '----------------------------------------------------------------------------------------------
            '   Ajout du code ECR_05_CODE (sur la table ECRITURE)
            '----------------------------------------------------------------------------------------------
            If RechercherColonne("ECRITURE", "ECR_05_CODE", "SE_REL1") = False Then
                ' Nullable three-character text on ECRITURE, added only when missing.
                strRequete = "ALTER TABLE ECRITURE ADD COLUMN ECR_05_CODE text (3) NULL; "
                If ExecuterRequete(strRequete, "SE_REL1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            MajNumVersion("SE_REL1", 2)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_REL_3                   ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_REL_3() As Boolean

        Try

            '----------------------------------------------------------------------------------------------
            '   Ajout du flag ECR_COMMENTAIRE (sur la table ECRITURE )
            '----------------------------------------------------------------------------------------------
            If RechercherColonne("ECRITURE", "ECR_COMMENTAIRE", "SE_REL1") = False Then
                ' Declared NOT NULL and added only when missing.
                strRequete = "ALTER TABLE ECRITURE ADD COLUMN ECR_COMMENTAIRE YesNo NOT NULL; "
                If ExecuterRequete(strRequete, "SE_REL1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            MajNumVersion("SE_REL1", 3)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******         Fonction : RecupererDonneesLigne  	  *********************
    '****************************************************************************
    '****************************************************************************
    Private Function RecupererDonneesLigne(ByVal objTableTemp As DataTable, _
                                        ByVal intLigne As Integer, _
                                        ByVal strItem As String, Optional ByVal blnAugmenterId As Boolean = False) As String

        Dim strValeur As String = ""
        Dim strResultat As String = ""

        ' Turns one cell into an SQL literal for the INSERT strings. The branch is chosen by the
        ' DataTable column type, and the result is placed as is between commas.
        If objTableTemp.Columns(strItem).DataType.FullName = "System.Boolean" Then
            ' Option Strict Off converts the Boolean implicitly, so it goes in unquoted as True or
            ' False.
            strValeur = objTableTemp.Rows(intLigne).Item(strItem)
        ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.String" Then
            ' Pas de valeur NULL , la valeur '' apparaitra à la place.
            If objTableTemp.Rows(intLigne).Item(strItem) Is System.DBNull.Value Then
                ' NULL text becomes the empty literal '', and callers test for it:
                ' AjouterBeneficiaire turns '' back into NULL for BENEF_MAIL, and the economic
                ' code mapping treats '' as a code to replace.
                strValeur = "''"
            Else
                ' Apostrophes become spaces rather than being escaped, and the text is uppercased,
                ' so l'avenue becomes 'L AVENUE'.
                strValeur = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper() & "'"
            End If
        ElseIf objTableTemp.Rows(intLigne).Item(strItem) Is System.DBNull.Value Then
            ' la valeur NULL est acceptée pour les types numériques.
            strValeur = "NULL"
        Else
            ' Other non-null values are also quoted and uppercased. With blnAugmenterId the value
            ' is read as an Integer and shifted by intAugmenterId: 42 gives '10042' with an offset
            ' of 10000, and '42' with 0.
            If blnAugmenterId = True Then
                strValeur = "'" & (CInt(objTableTemp.Rows(intLigne).Item(strItem)) + intAugmenterId).ToString.Replace("'", " ").ToUpper() & "'"
            Else
                strValeur = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper() & "'"
            End If

        End If

        Return strValeur

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterBanque   	  ********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterBanque() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM BANQUE ORDER BY ID_BANQUE;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        ' All VIREUR banks are read into the shared objTableRecupDonnees buffer, which each
        ' Ajouter* function overwrites in turn. A Nothing result fails the copy.
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ' One INSERT per source row. With no rows nothing is written and the function still
            ' returns True.
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
                ' Only ID_BANQUE is shifted by the offset; the other columns are copied as
                ' formatted text.
                astrRequeteSQL(intNumLigne) = "INSERT INTO BANQUE ( ID_BANQUE, BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BANQUE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_CODEPAYS") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_NOM") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_AD1") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_AD2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_AD3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BQE_BIC") & _
                                             " );"
            Next
            ' The statements go to SE_VIRINT1 in one ExecuterTransaction call, whose result must
            ' equal the number of rows read; any other count fails the copy. Exceptions thrown in
            ' this function are not caught here and reach the Catch of MiseAJourBasesDeDonnees.
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If
        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterBeneficiaire   	  ********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterBeneficiaire() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String
        Dim strValBO As String

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM BENEFICIAIRE ORDER BY BENEF_CODE;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            strValBO = "NULL"
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
                ' An empty or NULL mail (both formatted as '') is inserted as NULL; any other
                ' value keeps its quoted, uppercased form.
                If RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MAIL") <> "''" Then
                    strValBO = RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MAIL")
                Else
                    strValBO = "NULL"
                End If

                ' ID_BENEF is shifted while BENEF_CODE is copied unchanged, so a merged
                ' beneficiary keeps its text code but gets a new numeric id.
                astrRequeteSQL(intNumLigne) = "INSERT INTO BENEFICIAIRE ( ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_AD3, BENEF_CODEPAYS, BENEF_IDNAT, BENEF_TEL, BENEF_MAIL ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BENEF", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_CODE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_RS") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_AD1") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_AD2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_AD3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_CODEPAYS") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_IDNAT") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_TEL") & ", " & _
                                            strValBO & _
                                             " );"

            Next
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If
        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterSocieteBeneficiaire   	  ********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterSocieteBeneficiaire() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM SOCIETE_BENEFICIAIRE ORDER BY ID_BENEF;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                ' SOC_CODE is not shifted because companies are not copied. ID_BENEF is shifted as
                ' in AjouterBeneficiaire, so each link points at the inserted beneficiary.
                astrRequeteSQL(intNumLigne) = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "SOC_CODE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BENEF", True) & _
                                             " );"
            Next
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If
        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterDomiciliationBeneficiaire   	  *********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterDomiciliationBeneficiaire() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String
        Dim objTableDOB As New DataTable

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE ORDER BY ID_BENEF;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                ' DOB_CODE, ID_BENEF and ID_BANQUE are all shifted by the same offset, which keeps
                ' the links to the banks and beneficiaries copied earlier. DOB_TYPE is set to '1'
                ' for every merged row.
                astrRequeteSQL(intNumLigne) = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( DOB_CODE, ID_BENEF, ID_BANQUE, DOB_AGENCE, DOB_TYPE, DOB_IBAN ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOB_CODE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BENEF", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BANQUE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOB_AGENCE") & _
                                             ", '1', " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOB_IBAN") & _
                                            ");"
            Next
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If
        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterRemiseVirement   	  *********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterRemiseVirement() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM REMISE_VIREMENT;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1
                ' REV_NUM is shifted, DOS_CODE is kept, and REV_MODULE is set to 1, which
                ' separates merged remittances from the rows MAJ_VIRINT_3 set to 0. Unlike the
                ' other copies, the source query has no ORDER BY.
                astrRequeteSQL(intNumLigne) = "INSERT INTO REMISE_VIREMENT ( REV_NUM, DOS_CODE, REV_CREATION, REV_DATE, REV_AGENCE, REV_BANQUE, REV_SIEGE, REV_IBAN, REV_REFERENCE, REV_MODULE ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_NUM", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOS_CODE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_CREATION") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_DATE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_AGENCE") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_BANQUE") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_SIEGE") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_IBAN") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_REFERENCE") & _
                                            ", " & _
                                            CStr(1) & _
                                            ");"
            Next
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If
        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterVirement 	  *********************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterVirement() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String
        Dim strEco As String

        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM VIREMENT ORDER BY VIR_NUM;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                ' strEco starts as the formatted source code and is changed only by the two rules
                ' below.
                strEco = RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_ECO")

                ' Conversions motifs séparatifs
                ' ------------------------------
                Select Case RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_ECO")

                    ' Matching is done on the formatted literal with its quotes, after
                    ' uppercasing. An empty or NULL code gives '' and is therefore also mapped to
                    ' '010'.
                    Case "'090'", "'103'", "'340'", "'342'", "'343'", "'344'", "'5X1'", "''"
                        strEco = "'010'"

                End Select

                ' Cas particulier :
                ' si le montant est inférieur à 12500 euros : on passe en opération "Sélectionnée"
                ' Si il restait avec des motifs à Blanc : Annulation
                If CDbl(objTableRecupDonnees.Rows(intNumLigne).Item("VIR_MONTANT")) < 12500 Then
                    ' The amount rule runs last and wins. A '103' transfer of 8000 ends with '',
                    ' the same transfer of 20000 ends with '010', and a code outside the list
                    ' keeps its value at 20000. CDbl on a NULL amount throws, which ends the merge
                    ' through the outer Catch.
                    strEco = "''"
                End If

                ' Besides the shifted ids (VIR_NUM, REV_NUM, DOB_CODE, ID_BENEF, ID_BANQUE), fixed
                ' values are written: 'EUR' with 2 decimals, VIR_TYPE '1' and VIR_MODULE 1. The
                ' column list and the value list must stay in the same order.
                astrRequeteSQL(intNumLigne) = "INSERT INTO VIREMENT ( VIR_NUM, SOC_CODE, REV_NUM, DOB_CODE, ID_BENEF, BENEF_CODE, VIR_MONTANT, VIR_DEVISE, VIR_NBDECIMALE, VIR_REF_OPE, VIR_CODEPAYS_BDF, VIR_ECO, VIR_FRAIS, VIR_MODE_REG, VIR_MOTIF1, VIR_MOTIF2, VIR_MOTIF3, VIR_MOTIF4, VIR_EXECUTION, VIR_RS, VIR_AD1, VIR_AD2, VIR_AD3, VIR_TEL, VIR_IDNAT, VIR_AGENCE, VIR_BENEF_CODEPAYS, VIR_IBAN, VIR_TYPE, ID_BANQUE, VIR_BQE_NOM, VIR_BQE_AD1, VIR_BQE_AD2, VIR_BQE_AD3, VIR_BQE_BIC, VIR_BQE_CODEPAYS, VIR_REPERE, VIR_MODULE) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_NUM", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "SOC_CODE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "REV_NUM", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOB_CODE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BENEF", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_CODE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MONTANT") & _
                                            ", " & _
                                            "'EUR', 2, " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_REF_OPE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_CODEPAYS_BDF") & _
                                            ", " & _
                                            strEco & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_FRAIS") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MODE_REG") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MOTIF1") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MOTIF2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MOTIF3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_MOTIF4") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_EXECUTION") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_RS") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_AD1") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_AD2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_AD3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_TEL") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_IDNAT") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_AGENCE") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BENEF_CODEPAYS") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_IBAN") & _
                                             ", " & _
                                            "'1', " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BANQUE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_NOM") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_AD1") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_AD2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_AD3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_BIC") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_BQE_CODEPAYS") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "VIR_REPERE") & _
                                            ", 1 );"
            Next

            ' As in the other copies, the whole set is written in one ExecuterTransaction call and
            ' checked against the row count.
            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If

        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******           Fonction : AjouterRepereBeneficiaire   	  *************
    '****************************************************************************
    '****************************************************************************
    Private Function AjouterRepereBeneficiaire() As Boolean

        Dim strRequeteSQL As String
        Dim intNumLigne As Integer
        Dim astrRequeteSQL() As String
        Dim strEco As String


        ' Requete globale de copie
        strRequeteSQL = "SELECT * FROM REPERE_BENEFICIAIRE ORDER BY ID_BENEF;"
        ' Exécution de la requete SQL et récupération de la table des données
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strRequeteSQL, "SE_VIREUR1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        End If
        ' Si on a trouvé des données
        If objTableRecupDonnees.Rows.Count <> 0 Then
            ReDim astrRequeteSQL(objTableRecupDonnees.Rows.Count - 1)
            ' On crée les requêtes SQL pour stockage dans MDB
            intNumLigne = 0
            For intNumLigne = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Same code mapping and amount rule as AjouterVirement, applied to BENEF_ECO and
                ' BENEF_MONTANT.
                strEco = RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_ECO")

                ' Conversions motifs séparatifs
                ' ------------------------------
                Select Case RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_ECO")

                    Case "'090'", "'103'", "'340'", "'342'", "'343'", "'344'", "'5X1'", "''"
                        strEco = "'010'"

                End Select

                ' Cas particulier :
                ' si le montant est inférieur à 12500 euros : on passe en opération "Sélectionnée"
                ' Si il restait avec des motifs à Blanc : Annulation
                If CDbl(objTableRecupDonnees.Rows(intNumLigne).Item("BENEF_MONTANT")) < 12500 Then
                    strEco = "''"
                End If

                ' ID_BENEF and DOB_CODE are shifted, the currency is forced to 'EUR' with 2
                ' decimals, and BENEF_AUTO is set to 0.
                astrRequeteSQL(intNumLigne) = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_CODEPAYS_BDF, BENEF_MOTIF1, BENEF_MOTIF2, BENEF_MOTIF3, BENEF_MOTIF4, BENEF_AUTO, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG ) VALUES ( " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "ID_BENEF", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "DOB_CODE", True) & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_REPERE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MONTANT") & _
                                            ", " & _
                                            "'EUR', 2, " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_REF_OPE") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_CODEPAYS_BDF") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MOTIF1") & _
                                            ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MOTIF2") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MOTIF3") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MOTIF4") & ", 0, " & _
                                             strEco & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_FRAIS") & _
                                             ", " & _
                                            RecupererDonneesLigne(objTableRecupDonnees, intNumLigne, "BENEF_MODE_REG") & _
                                             " );"
            Next

            If ExecuterTransaction(astrRequeteSQL, "SE_VIRINT1", Nothing) <> objTableRecupDonnees.Rows.Count Then
                Return False
            End If

        End If

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_SEPA_CT_1       **********************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SEPA_CT_1() As Boolean

        Try

            '*******************************************************************************************
            ' 1 - Ajout des champs liés à la récupération des données depuis Virement International pour du SEPA Virement
            '******************************************************************************************
            If RechercherColonne("CREDIT_TRANSFERT", "CT_ECO", "SE_SCT1") = False Then
                ' Adds four nullable columns, each only when missing: an economic code and a
                ' country code, on both CREDIT_TRANSFERT and REPERE_BENEFICIAIRE.
                strRequete = "ALTER TABLE CREDIT_TRANSFERT ADD COLUMN CT_ECO varchar (3) NULL; "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If


            If RechercherColonne("CREDIT_TRANSFERT", "CT_CODEPAYS_BDF", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE CREDIT_TRANSFERT ADD COLUMN CT_CODEPAYS_BDF varchar (2) NULL; "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            If RechercherColonne("REPERE_BENEFICIAIRE", "BENEF_ECO", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REPERE_BENEFICIAIRE ADD COLUMN BENEF_ECO varchar (3) NULL; "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If


            If RechercherColonne("REPERE_BENEFICIAIRE", "BENEF_CODEPAYS_BDF", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REPERE_BENEFICIAIRE ADD COLUMN BENEF_CODEPAYS_BDF varchar (2) NULL; "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            '*******************************************************************************************
            ' 2 - Mise à jour du numéro de la version de la base.
            '******************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SCT1", 1)


        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_SEPA_CT_2               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SEPA_CT_2() As Boolean

        Try

            '---------------------------------------------------------------------------------------------------
            ' Cette mise à jour transforme le format de données du champ BENEF_CODEPAYS de la table BENEFICIAIRE
            ' de type texte de longueur variable en type texte avec une longueur fixe à 2.
            '---------------------------------------------------------------------------------------------------

            If TransfererDonnees("BENEFICIAIRE", "BENEF_CODEPAYS", "text (2) NULL", "SE_SCT1", "NULL") = False Then
                ' Retypes both country code columns to two-character text, with empty values
                ' becoming NULL; each column must already exist.
                Return False
            End If

            '---------------------------------------------------------------------------------------------------
            ' Cette mise à jour transforme le format de données du champ CT_BENEF_CODEPAYS de la table CREDIT_TRANSFERT
            ' de type texte de longueur variable en type texte avec une longueur fixe à 2.
            '---------------------------------------------------------------------------------------------------

            If TransfererDonnees("CREDIT_TRANSFERT", "CT_BENEF_CODEPAYS", "text (2) NULL", "SE_SCT1", "NULL") = False Then
                Return False
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SCT1", 2)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_SEPA_CT_3               ******************
    '****************************************************************************
    '****************************************************************************
    Private Function MAJ_SEPA_CT_3() As Boolean

        Try

            ' Ajout de la table ULTIMATE_DEBTOR
            If RechercherTable("ULTIMATE_DEBTOR", "SE_SCT1") = False Then
                ' ULTIMATE_DEBTOR is keyed by name plus SOC_CODE, so a company can hold several
                ' names but not the same name twice.
                strRequete = "CREATE TABLE ULTIMATE_DEBTOR (ULTDEB_RS varchar(70) NOT NULL," & _
                "ULTDEB_AD1 varchar(70)," & _
                "ULTDEB_AD2 varchar(70)," & _
                "ULTDEB_CODEPAYS varchar(2) NOT NULL," & _
                "ULTDEB_IDENT varchar(35) NOT NULL," & _
                "SOC_CODE integer NOT NULL, constraint cle_ULTIMATE_DEBTOR PRIMARY KEY (ULTDEB_RS, SOC_CODE)) ;"
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la table ULTIMATE_CREDITOR
            If RechercherTable("ULTIMATE_CREDITOR", "SE_SCT1") = False Then
                ' ULTIMATE_CREDITOR is keyed the same way, by name plus ID_BENEF.
                strRequete = "CREATE TABLE ULTIMATE_CREDITOR (ULTCDT_RS varchar(70) NOT NULL," & _
                "ULTCDT_AD1 varchar(70)," & _
                "ULTCDT_AD2 varchar(70)," & _
                "ULTCDT_CODEPAYS varchar(2) NOT NULL," & _
                "ULTCDT_IDENT varchar(35) NOT NULL," & _
                "ID_BENEF integer NOT NULL, constraint cle_ULTIMATE_DEBTOR PRIMARY KEY (ULTCDT_RS, ID_BENEF)) ;"
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTCDT_RS dans la table CREDIT_TRANSFERT
            If RechercherColonne("CREDIT_TRANSFERT", "ULTCDT_RS", "SE_SCT1") = False Then
                ' The doubled quotes in the VB string produce DEFAULT "" in the SQL, an
                ' empty-string default for the new text columns. SOC_CODE below defaults to Null
                ' instead.
                strRequete = "ALTER TABLE CREDIT_TRANSFERT ADD COLUMN ULTCDT_RS varchar(70) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_RS dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "ULTDEB_RS", "SE_SCT1") = False Then
                ' The ULTDEB_* columns and SOC_CODE on REMISE_CT mirror the columns of
                ' ULTIMATE_DEBTOR; each is added only when missing.
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN ULTDEB_RS varchar(70) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_AD1 dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "ULTDEB_AD1", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN ULTDEB_AD1 varchar(70) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_AD2 dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "ULTDEB_AD2", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN ULTDEB_AD2 varchar(70) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_CODEPAYS dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "ULTDEB_CODEPAYS", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN ULTDEB_CODEPAYS varchar(2) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_IDENT dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "ULTDEB_IDENT", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN ULTDEB_IDENT varchar(35) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne SOC_CODE dans la table REMISE_CT
            If RechercherColonne("REMISE_CT", "SOC_CODE", "SE_SCT1") = False Then
                strRequete = "ALTER TABLE REMISE_CT ADD COLUMN SOC_CODE integer DEFAULT Null "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            ' Ajout de la Colonne ULTDEB_RS dans la table REPERE_BENEFICIAIRE
            If RechercherColonne("REPERE_BENEFICIAIRE", "ULTDEB_RS", "SE_SCT1") = False Then
                ' REPERE_BENEFICIAIRE gets only the name column.
                strRequete = "ALTER TABLE REPERE_BENEFICIAIRE ADD COLUMN ULTDEB_RS varchar(70) DEFAULT """" "
                If ExecuterRequete(strRequete, "SE_SCT1", True) = -1 Then
                    Return False
                End If
            End If

            '********************************************************************************************
            ' 3 - Mise à jour du numéro de la version de la base.
            '********************************************************************************************
            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_SCT1", 3)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function
    '****************************************************************************
    '****************************************************************************
    '******                 Fonction : MAJ_COFACERATING_1        ******************
    '****************************************************************************

    '****************************************************************************
    'Création de la table liste_operations pour la gestion du serveur COFACERATING
    '****************************************************************************
    Private Function MAJ_COFACERATING_1() As Boolean

        Try
            ' Suppression de la Table liste_suppression
            strRequete = "SELECT * FROM liste_suppression; "
            ' The SELECT serves as an existence probe: any result other than -1 means
            ' liste_suppression is present, so it is dropped.
            If ExecuterRequete(strRequete, "SE_TURBORATING1", False) <> -1 Then
                strRequete = " DROP TABLE liste_suppression ; "
                If ExecuterRequete(strRequete, "SE_TURBORATING1", False) = -1 Then
                    Return False
                End If
            End If


            ' Création de la table liste_operations
            strRequete = "SELECT * FROM liste_operations; "
            ' A -1 from this probe means liste_operations is missing, and it is then created; an
            ' existing table is left as it is.
            If ExecuterRequete(strRequete, "SE_TURBORATING1", True) = -1 Then
                ' on crée la table liste_operations avec tous ses champs 
                ' liste_operations: liste des entreprises sélectionnées par l'utilisateur
                strRequete = " CREATE TABLE liste_operations ( " & _
                             " id_suppr autoincrement CONSTRAINT primaryKey_id_suppr PRIMARY KEY, " & _
                             " CLI_SIREN text (50) NULL, " & _
                             " NUM_SCRL text (20) NOT NULL, " & _
                             " LOGIN_COFACE text (255) NULL, " & _
                             " PWD_COFACE text (255) NULL, " & _
                             " TYPE_OPE INT DEFAULT 0 " & _
                             " ) "
                ' The new table is keyed by the autoincrement id_suppr. NUM_SCRL is required, and
                ' TYPE_OPE defaults to 0.
                If ExecuterRequete(strRequete, "SE_TURBORATING1", True) = -1 Then
                    Return False
                End If
            End If

            ' on met à jour le numéro de version de la base
            MajNumVersion("SE_TURBORATING1", 1)

        Catch ex As System.Exception
            Return False
        End Try

        Return True

    End Function

    End Module
