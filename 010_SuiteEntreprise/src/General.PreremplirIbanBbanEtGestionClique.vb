Imports TurboDLL

Partial Module General

    ''' <summary>
    ''' Fills the IBAN or BBAN entry fields from an account number. All fields are cleared first.
    ''' intType 1 splits the value into the IBAN fields. intType 0 puts it all into the unknown-BBAN
    ''' field. Any other value splits it by the country's COMPTEB_FORMAT row. strSuffixe picks which
    ''' set of named fields on the form to fill.
    ''' </summary>
    Public Sub GeneralPreremplirChampsIbanBban(ByRef group As Control, ByVal strIban As String, Optional ByVal intType As Integer = 1, Optional ByVal strIsoPays As String = "", Optional ByVal strSuffixe As String = "")
        'Lors de l'utilisation de cette fonction, on doit déjà effectuer un "select * from TOUTCONTROL where TCN_TYPE = "COMPTE_IBAN" and TCN_PAYS = iso_pays du bic"
        'le champ type correspond a:
        'intType=1 Format Iban valide
        'intType=0 Code pays valide, Format IBAN invalide
        'intType est le résultats de la fonction controlIbanControlBic (voir dans ControlIban)

        'On commence par supprimer tous les IBAN CBF, en sachant que l'on est déjà surs que le BIC transmis est bien formatté
        GeneralViderChampsIbanBban(group, strSuffixe)

        'Si c'est un IBAN valide, alors on le pré-formate
        If intType = 1 Then
            'On a donc un numéro d'IBAN compliant, MAIS....il faut tenir compte du fait qu'il y a des pays ou le controle est dit "invalide" par la fonction ControlIbanControlBic
            'Ceci car ces pays ne sont donc pas compliants avec les 10 caractères de controle et les 20 caractères de BBAN

            'donc le format d'iban doit etre contenu sur tous les champs d'iban sachant que le max que l'on peut avoir par champs est de 4 caractères donc il faut en mettre forcement 5 au moins pour l'iban
            'donc forcement on aura de 5 à 10 iban de 4 caractères, le dernier iban de 2 caractères contenant le checksum
            For Each c As Control In group.Controls
                If c.Name = "pnlIban" & strSuffixe Then
                    Dim i As Integer
                    ' Field i takes the IBAN from index 4*(i-1)-4 onward, but only once the IBAN
                    ' reaches 4*(i-1)-3 characters. The string is then cut back, so each lower
                    ' field gets the next four characters. Example: a 27-character IBAN skips
                    ' fields 10 and 9, gives field 8 indexes 24-26, field 7 indexes 20-23, and so
                    ' on down to field 3 with indexes 4-7. That leaves 4 characters for the
                    ' checksum and country fields. Field 10 keeps every character from index 32
                    ' on.
                    For i = 10 To 3 Step -1
                        If strIban.Length >= (4 * (i - 1)) - 3 Then
                            For Each ct As Control In c.Controls
                                If ct.Name = "txtIban" & strSuffixe & i Then
                                    ct.Text = strIban.Substring(4 * (i - 1) - 4)
                                    ' The IBAN is cut only when a matching txtIban field is found.
                                    ' Without that field, the next lower field gets the extra
                                    ' characters too.
                                    strIban = strIban.Substring(0, 4 * (i - 1) - 4)
                                End If
                            Next
                        End If
                    Next

                    'Pour les 2 derniers, on s'en fiche royalement de l'IBAN, on reporte par défaut la valeur de l'iban, les deux derniers caractères...et point barre
                    'Le pire que cela risque de faire, c'est de faire planter le programme, ce qui sera acceptable, trop rare pour me faire chier a analyser les cas invalides de valeurs d'IBAN

                    If strIban.Length >= 3 Then
                        'POUR LE CHECKSUM
                        For Each ct As Control In c.Controls
                            If ct.Name = "txtIban" & strSuffixe & "2" Then
                                ct.Text = strIban.Substring(2, 2)
                                strIban = strIban.Substring(0, 2)
                            End If
                        Next
                    End If

                    ' If the IBAN was shorter than 3 characters, the checksum step was skipped and
                    ' whatever remains goes into field 1.
                    If strIban.Length >= 1 Then
                        'POUR LE CODE PAYS
                        For Each ct As Control In c.Controls
                            If ct.Name = "txtIban" & strSuffixe & "1" Then
                                ct.Text = strIban.Substring(0)
                            End If
                        Next
                    End If
                End If
            Next
        ElseIf intType = 0 Then
            'Si format iban invalide
            'On colle tout sur le 1er champs, le reste sera a gerer par l'utilisateur
            For Each c As Control In group.Controls
                'Si controle, il n'existe qu'un seul texte donc pas besoin de substring
                If c.Name = "pnlBbanInconnu" & strSuffixe Then
                    For Each ct As Control In c.Controls
                        If ct.Name = "txtBban" & strSuffixe & "0" Then
                            ct.Text = strIban
                        End If
                    Next
                End If
            Next
        Else 'On va enregistrer en base, le compte au format IBAN....mais ce peut etre tout aussi bien un compte non iban du tout...et donc rebelote selon le cas:
            'On va se ramener a la base afin de savoir si le compte est un iban ou non, car si ce n'est pas le cas, le bban sera tout sur le 1er champs iban
            'ET dans ce cas la ....
            'NOUS controlons uniquement le "BBAN" politiquement parlant sans considération du checksum puisque c'est ce numéro de compte ici qui sera enregistré sur la base
            ' ATTENTION CA PROMET L'HISTOIRE EST TROP BELLE !!!!
            'Le code pays du compte ne DOIT JAMAIS ETRE PARSEE afin d'alimenter le format iban selon le cas
            'Dans ce cas la logique COMPTE_PAYS =  COMPTEB_FORMAT
            'POUR LE COUP CA ME FAIT BOUILLLIIIIIIIR !!!!

            Dim strSQLFormatIban As String = "SELECT * FROM COMPTEB_FORMAT WHERE CBF_PAYS = '" & CleanSqlArgument(strIsoPays) & "';"
            Dim dtFormat As New DataTable
            dtFormat = BaseDeDonnees.RecupererDonneesBase(strSQLFormatIban, BaseDeDonnees.ListeBDD.BPEURO, True)

            ' If the country has no COMPTEB_FORMAT row, the whole value goes unsplit into the
            ' single unknown-BBAN field.
            If (dtFormat Is Nothing OrElse dtFormat.Rows.Count = 0) Then
                '-----------------------------------------
                'MONTRE QU'IL EST PLATE POUR LA VRAIE VIE
                '-----------------------------------------
                'Pays hors zone, le compte est non compliant donc tout estime copue de fondement dans le 1er iban
                For Each c As Control In group.Controls
                    'Si controle, il n'existe qu'un seul texte donc pas besoin de substring
                    If c.Name = "pnlBbanInconnu" & strSuffixe Then
                        For Each ct As Control In c.Controls
                            If ct.Name = "txtBban" & strSuffixe & "0" Then
                                ct.Text = strIban
                            End If
                        Next
                    End If
                Next
            Else
                For Each c As Control In group.Controls
                    If c.Name = "pnlBbanConnu" & strSuffixe Then
                        ' Fields 1 to 4 each take CBF_Pn_L_MAX characters from the front of the
                        ' account number, in order. A length of 0 leaves that field unchanged.
                        For i = 1 To 4
                            Try
                                For Each ct As Control In c.Controls
                                    If ct.Name = "txtBban" & strSuffixe & i Then
                                        ' This conversion fails for any control that is not a
                                        ' TextboxUtil. The outer Catch then handles it.
                                        Dim txtBban As ControlUtil.TextboxUtil = ct

                                        If DirectCast(dtFormat.Rows(0)("CBF_P" & i & "_L_MAX"), Integer) > 0 Then
                                            Dim strTexte As String
                                            Try
                                                strTexte = strIban.Substring(0, dtFormat.Rows(0)("CBF_P" & i & "_L_MAX"))
                                            Catch ex As Exception
                                                strTexte = strIban
                                                strTexte = strTexte.Trim
                                                txtBban.Text = strTexte
                                                strIban = ""
                                                Exit For
                                            End Try

                                            strTexte = strTexte.Trim
                                            txtBban.Text = strTexte

                                            strIban = strIban.Substring(dtFormat.Rows(0)("CBF_P" & i & "_L_MAX"))

                                            If strIban.Length = 0 Then
                                                ' This leaves only the loop over controls. The For i
                                                ' loop goes on, so later fields see an empty account
                                                ' number.
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            Catch ex As Exception
                                'Tout juste si la honte peut m'atteindre avec cette logique pitoyable
                                GeneralViderChampsIbanBban(group, strSuffixe)
                            End Try
                        Next
                    End If
                Next
            End If
        End If
    End Sub


    Public Function RecupererDateDernierReferentiels() As String
        Try
            Dim strDateRef As String = String.Empty
            Dim sqlReq As String = "SELECT DATE_REFERENTIEL FROM DATE_REFERENTIEL"
            Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(sqlReq, BaseDeDonnees.ListeBDD.SWIFT_BICPlusIBAN, True)
            For Each r As DataRow In dt.Rows
                strDateRef = r.Item("DATE_REFERENTIEL").ToString
            Next
            ' DATE_REFERENTIEL is read as yyyyMMdd text and reordered into dd/MM/yyyy. If there
            ' are several rows, the last one read wins. If there are none, Substring fails on the
            ' empty string and the Catch returns String.Empty.
            Dim strResult As String = strDateRef.Substring(6, 2) & "/" & strDateRef.Substring(4, 2) & "/" & strDateRef.Substring(0, 4)
            Return strResult
        Catch ex As Exception
            Dim logEx As New TurboDLL.GestionDesFichiers.GestionFichier(IO.Path.Combine(My.Application.Info.DirectoryPath, "Log"), "SEv2Erreur.log")
            logEx.EcrireFichier(Format(Now, "dd/MM/yyyy à HH:mm"))
            logEx.EcrireFichier("Erreur lors du calcul de la date de dernier référentiels : " & ex.Message & vbCrLf & ex.StackTrace.ToString)
            Return String.Empty
        End Try
    End Function

    Public Sub ReglerEtDemarrerTimerGestionClique()
        TimerGestionClique.Interval = 10
        TimerGestionClique.Start()
    End Sub

    ''' <summary>
    ''' Passing True asks whether a click may go through. The answer is True only after more than
    ''' one 10 ms tick since the last accepted click. The timer then stops and the count restarts,
    ''' so the next click waits until False is passed to restart the timer. Passing False always
    ''' returns True.
    ''' </summary>
    Public Function BloquerDebloquerClique(ByVal blnBloquer As Boolean) As Boolean
        If blnBloquer Then
            If dblGestionClique > 1 Then
                TimerGestionClique.Stop()
                dblGestionClique = 0
                Return True
            Else
                Return False
            End If
        Else
            TimerGestionClique.Start()
            Return True
        End If
    End Function

    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so this counter and BloquerDebloquerClique
    ''' never run at the same time.
    ''' </summary>
    Private Sub TimerGestionClique_Tick(sender As Object, e As EventArgs) Handles TimerGestionClique.Tick
        Try
            ' The count is reset well before a Double loses integer precision. A reset only makes
            ' the next click wait one or two more ticks.
            If dblGestionClique > 1000000 Then
                dblGestionClique = 0
            End If

            dblGestionClique += 1

        Catch ex As Exception

        End Try
    End Sub


    Public Function DecToBin(ByVal DecNum As String) As String
        ' DESCRIPTION  : Create Bin from inputed Dec
        Dim Bin As String = "" ' Stores the Binary Value
        Dim i As Integer = 0 ' Loop Counter
        Dim sl_tmp As Long = 0 ' used to store the converted number DecNum

        On Error GoTo Adios

        ' Only the digits 0-9 (ASCII 48-57) are accepted. Any other character, or a value too
        ' large for Long, jumps to Adios, and the function returns Nothing.
        For i = 1 To Len(DecNum)
            If Asc(Mid(DecNum, i, 1)) < 48 Or _
                Asc(Mid(DecNum, i, 1)) > 57 Then
                Bin = ""
                Err.Raise(1010, "DecToBin", _
                    "Invalid Input")
            End If
        Next

        i = 0

        sl_tmp = Val(DecNum)

        ' Bits are prepended from lowest to highest until 2^i exceeds the value. Example: "5"
        ' gives 101. An empty string or "0" gives "0".
        Do
            If sl_tmp And 2 ^ i Then
                Bin = "1" & Bin
            Else
                Bin = "0" & Bin
            End If
            i = i + 1
        Loop Until (2 ^ i) > sl_tmp
        DecToBin = Bin

        Exit Function

Adios:

    End Function

    Function Controle_Numero_serie(ByVal Numero_Serie As String) As Boolean
        'DESCRIPTION  : Validate the Input Serial number

        Dim Somme As Integer
        Dim Verif As Integer
        Dim i As Integer
        Dim Num_Sans_verif As String
        Dim NbChi As Integer

        ' A '-' in the last two characters means a one-digit check value. Otherwise the check
        ' value has two digits. The check digits and the character before them are removed before
        ' summing.
        If InStr(Right(Numero_Serie, 2), "-") <> 0 Then
            NbChi = 1
        Else
            NbChi = 2
        End If

        'Récupérer le n° de série sans le checksum
        Num_Sans_verif = Left(Numero_Serie, Numero_Serie.Length - NbChi - 1)
        'Caclul de l'addition des caractères
        Somme = 0
        ' The check value is the sum of the ASCII codes mod 97. Example: "AB-34" gives 65+66 =
        ' 131, and 131 mod 97 = 34, so it is valid. Inputs shorter than the check part plus one
        ' character make Left raise an error.
        For i = 1 To Num_Sans_verif.Length
            Somme = Somme + Asc(Mid(Num_Sans_verif, i, 1))
        Next i
        'Résultat = Addition modulo 97
        Somme = Somme Mod 97
        'Récupérer le Check Digit dans le n° de série
        Verif = 0
        If (IsNumeric(Right(Numero_Serie, NbChi))) Then
            Verif = Right(Numero_Serie, NbChi)
        Else
            Return False
        End If

        'verfication
        If Somme = Verif Then
            Controle_Numero_serie = True
        Else
            Controle_Numero_serie = False
        End If

    End Function


    Function Controle_Nombre_serveur_bancaire() As Integer

        Try
            Dim strNumSerie As String = GestionFichierXML.ConfigXMLSe.NUM_SERIE

            ' The bank server count is the second '-'-separated part of the serial number. A
            ' missing or non-numeric part returns 0.
            Dim intNbreCalcBanque As Integer = strNumSerie.Split("-")(1)
            Return intNbreCalcBanque

        Catch ex As Exception
            Return 0
        End Try

    End Function


    Public Sub ParseXML(ByVal xmlFile As System.Xml.XmlDocument, ByVal xmlnm As System.Xml.XmlNamespaceManager)
        'Declaration d'un noeud
        Dim xmlNode As System.Xml.XmlNode
        'Declaration de la collection de noeud contenant le noeuds correspondants à la condition
        Dim xmlNodeList As Xml.XmlNodeList = xmlFile.SelectNodes("//ns:updated | //ns:expires | //ns:title | //ns:summary | //ns:state", xmlnm)
        ' The "ns" prefix must be registered in xmlnm, or SelectNodes raises an error. Matching
        ' nodes come back in document order.
        For Each xmlNode In xmlNodeList
            Console.WriteLine(xmlNode.Name & " = " & xmlNode.InnerXml)
        Next
    End Sub

    Public Function IsProfilXmlSynced(ByVal blnSynchroTotal As Boolean) As Boolean
        ' With profile management off, there is nothing to compare, so the profiles count as
        ' synced.
        If gblnGestionDesProfilsActivee = False Then
            Return True
        End If

        ' The view is sorted on PROFIL_SE because FindRows searches on the sort key.
        Dim dvProfilSE As New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT * FROM PROFILS_SE", AccesModules.ListeModule.ModuleSociete.BDD, True), "", "PROFIL_SE ASC", DataViewRowState.CurrentRows)

        If dvProfilSE.Count = 0 AndAlso GestionFichierXML.ConfigXMLSe.PROFILSCollection.Count > 0 Then
            Return False
        End If

        Try
            'On vérifie qu'on les profils dans le fichier xml et présent dans la base soient identique
            For Each p As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
                ' The _DEFAULT_ profile and profiles for another data path (compared without
                ' regard to case) are not checked against the database.
                If p.NOM <> "_DEFAULT_" AndAlso p.CHEMINDONNEES.ToUpper = gstrCheminDonnees.ToUpper Then
                    ' The XML name is compared in its CleanSqlArgument form, as at 401.
                    Dim drv() As DataRowView = dvProfilSE.FindRows(CleanSqlArgument(p.NOM))
                    Dim drvProfilSE As DataRowView = Nothing

                    If drv.Length = 0 Then
                        Return False
                    End If

                    If blnSynchroTotal Then
                        drvProfilSE = drv(0)

                        If TransformeCBool(drvProfilSE("PROFIL_SUPPRIME")) OrElse
                            p.PASSWORD <> TransformeCStr(drvProfilSE("MDP")) OrElse
                            CodeCrypteToBoolean(p.DROITS_ADMINISTRATEUR) <> TransformeCBool(drvProfilSE("DROIT_ADMIN")) OrElse
                            CodeCrypteToBoolean(p.DROITS_MANAGER_RISQUE) <> TransformeCBool(drvProfilSE("DROIT_GESTIONNAIRE_RISQUE")) OrElse
                            p.RESTREINDRE_SOCIETES_COMPTES <> TransformeCBool(drvProfilSE("RESTRICTION_COMPTE")) OrElse
                            CodeCrypteToBoolean(p.INTERDIRE_GESTION_CLIENT) <> TransformeCBool(drvProfilSE("INTERDIRE_GESTION_CLIENT")) OrElse
                            CodeCrypteToBoolean(p.INTERDIRE_HISTORIQUE) <> TransformeCBool(drvProfilSE("INTERDIRE_VISU_HISTO")) OrElse
                            CodeCrypteToBoolean(p.INTERDIRE_JOURNAL_TELETRANSMISSION) <> TransformeCBool(drvProfilSE("INTERDIRE_VISU_JOURNAL_TELETRANS")) OrElse
                            CodeCrypteToBoolean(p.INTERDIRE_VISU_VIREMENTS_SALAIRE) <> TransformeCBool(drvProfilSE("INTERDIRE_VISU_VIREMENTS_SALAIRE")) OrElse
                            CodeCrypteToBoolean(p.INTERDIRE_JOURNAL_ACTION) <> TransformeCBool(drvProfilSE("INTERDIRE_VISU_JOURNAL_ACTION")) Then

                            Return False
                        End If

                        'Vérification des autorisations pour la spa en cours.
                        For Each a As GestionFichierXML.AUTORISATIONS In p.AUTORISATIONSCollection
                            ' Every authorization entry of the XML profile is checked against the
                            ' same PROFILS_SE row.
                            If CodeCrypteToBoolean(a.ACCES_OPESWIFT) <> TransformeCBool(drvProfilSE("ACCES_OPESWIFT")) OrElse
                                CodeCrypteToBoolean(a.ACCES_PORT) <> TransformeCBool(drvProfilSE("ACCES_PORT")) OrElse
                                CodeCrypteToBoolean(a.ACCES_PREL) <> TransformeCBool(drvProfilSE("ACCES_PREL")) OrElse
                                CodeCrypteToBoolean(a.ACCES_REL) <> TransformeCBool(drvProfilSE("ACCES_REL")) OrElse
                                CodeCrypteToBoolean(a.ACCES_SCT) <> TransformeCBool(drvProfilSE("ACCES_SCT")) OrElse
                                CodeCrypteToBoolean(a.ACCES_SDD) <> TransformeCBool(drvProfilSE("ACCES_SDD")) OrElse
                                CodeCrypteToBoolean(a.ACCES_SOC) <> TransformeCBool(drvProfilSE("ACCES_SOC")) OrElse
                                CodeCrypteToBoolean(a.ACCES_TRANS) <> TransformeCBool(drvProfilSE("ACCES_TRANS")) OrElse
                                CodeCrypteToBoolean(a.ACCES_VIR) <> TransformeCBool(drvProfilSE("ACCES_VIR")) OrElse
                                CodeCrypteToBoolean(a.ACCES_VIRINT) <> TransformeCBool(drvProfilSE("ACCES_VIRINT")) OrElse
                                CodeCrypteToBoolean(a.ACCES_VIREUR) <> TransformeCBool(drvProfilSE("ACCES_VIREUR")) Then

                                Return False
                            End If
                        Next
                    End If


                    If p.RESTREINDRE_SOCIETES_COMPTES Then
                        'Vérification des sociétés compte autorisés 
                        Dim dvProfilSociete As New DataView(BaseDeDonnees.RecupererDonneesBase("SELECT DOS_CODE, SOC_CODE FROM RESTRICTION_COMPTE_PROFIL WHERE PROFIL_SE = '" & CleanSqlArgument(p.NOM) & "'", AccesModules.ListeModule.ModuleSociete.BDD, True), "", "SOC_CODE, DOS_CODE", DataViewRowState.CurrentRows)

                        For Each ps As GestionFichierXML.SOCIETE_COMPTE In p.LISTE_SOCIETES_COMPTES
                            ' The key array must follow the sort order SOC_CODE, DOS_CODE.
                            If dvProfilSociete.FindRows(New Object() {ps.SOC_CODE, ps.DOS_CODE}).Length = 0 Then
                                Return False
                            End If
                        Next

                        For Each drvDB As DataRowView In dvProfilSociete
                            Dim blnFound As Boolean = False

                            For Each ps As GestionFichierXML.SOCIETE_COMPTE In p.LISTE_SOCIETES_COMPTES
                                If ps.SOC_CODE = TransformeCStr(drvDB("SOC_CODE")) AndAlso ps.DOS_CODE = TransformeCStr(drvDB("DOS_CODE")) Then
                                    blnFound = True
                                    Exit For
                                End If
                            Next

                            If Not blnFound Then
                                Return False
                            End If
                        Next
                    End If
                End If
            Next

            If blnSynchroTotal Then
                ' The reverse check covers only active profiles on the current data path. Each one
                ' must also appear in the XML.
                For Each drv As DataRowView In dvProfilSE
                    If Not TransformeCBool(drv("PROFIL_SUPPRIME")) AndAlso gstrCheminDonnees.ToUpper = TransformeCStr(drv("CHEMIN_DONNEES")).ToUpper Then
                        Dim blnFound As Boolean = False

                        For Each p As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
                            If CleanSqlArgument(p.NOM) = TransformeCStr(drv("PROFIL_SE")) Then
                                blnFound = True
                                Exit For
                            End If
                        Next

                        If Not blnFound Then
                            Return False
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Dim gestionException As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            gestionException.OnException(Nothing, ex)
        End Try

        Return True
    End Function

End Module
