' Runs an automatic reconciliation that pairs received bank entries with forecast entries under a
' list of rules, and writes a lettering code into the RAPPRO column and "OK" into the AUTO column
' of the matching rows in two DataViews. The constructor stores the caller's lists and views, then
' ThreadLoop does all the work. ThreadLoop first rebuilds IsRapprochee from any existing
' lettering, then works out how many passes to run. In each pass every rule tries one-to-one
' matches, and for grouping rules also one-to-N and N-to-one matches. Between passes, the earliest
' unmatched forecasts are moved forward one day. Match flags are changed in place on the shared
' entry objects, and progress counters are exposed through read-only properties.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.VisualBasic.CallType
Imports Trésorerie
Imports TurboDLL
Imports TurboDLL.AccesModules

Friend Class ThreadRapprochementEcriture
    Implements IDisposable


    ''' <summary>
    ''' The numeric values are fixed explicitly; Rapprochement is 0, so it is also the value a new
    ''' instance reports before any work starts.
    ''' </summary>
    Enum StateRappro
        FinalisationRapproManuel = 1
        Preparation = 2
        Rapprochement = 0
    End Enum

    'Variables Globales pour le thread

    Private listRapprochement As List(Of Rapprochement)
    Private listRegles As List(Of Regle)
    Private listEcritureRealisee As List(Of EcritureRapprochee)
    Private listEcriturePrevisionelle As List(Of EcritureRapprochee)
    Private listGroupeOpe As List(Of GroupeOperation)
    Private dtDataViewEcritureRecue As Data.DataView
    Private dtDataViewEcriturePrev As DataView
    ''' <summary>
    ''' When True, ThreadLoop skips FinaliserRapprochementManuel and trusts the IsRapprochee flags
    ''' already set on the entries.
    ''' </summary>
    Private blnDontCheckForUncompleteRapp As Boolean = False
    Private blnMoveOldDate As Boolean = False
    ''' <summary>
    ''' The two views are assigned through their properties, which write the same backing fields.
    ''' NB_ITERATION from PARAM_DIVERS, when present, replaces the default search limit of 10000
    ''' used by the subset search.
    ''' </summary>
    Public Sub New(listReglesPP As List(Of Regle), listEcritureRealiseePP As List(Of EcritureRapprochee), listEcriturePrevisionellePP As List(Of EcritureRapprochee), listGroupeOperationPP As List(Of GroupeOperation), dataViewEcritureRelPP As System.Data.DataView, DataViewEcriturePrevPP As DataView, blnDontCheckForIncompleteRappPP As Boolean)
        listRegles = listReglesPP
        listEcriturePrevisionelle = listEcriturePrevisionellePP
        listEcritureRealisee = listEcritureRealiseePP
        listGroupeOpe = listGroupeOperationPP
        DataViewEcriturePrev = DataViewEcriturePrevPP
        DataViewEcritureRecue = dataViewEcritureRelPP
        listRapprochement = New List(Of Rapprochement)()
        blnDontCheckForUncompleteRapp = blnDontCheckForIncompleteRappPP
        intNBEcritureFaites = 0
        Dim chaine As TurboDLL.General.Chaine = New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        If chaine.IsClePresente("NB_ITERATION") Then lngLimiteIteration = chaine.GetValeur("NB_ITERATION")
    End Sub

    ''' <summary>
    ''' Sets each entry's IsRapprochee from the data rather than from its previous value. An entry
    ''' counts as matched as soon as one of its rows already carries a non-empty RAPPRO, so
    ''' lettering done by hand keeps it out of every later automatic step. Progress counts cover
    ''' both lists.
    ''' </summary>
    Private Sub FinaliserRapprochementManuel()
        intState = StateRappro.FinalisationRapproManuel
        intNBEcritureAFaires = listEcritureRealisee.Count + listEcriturePrevisionelle.Count
        intNBEcritureFaites = 0
        For Each ecritureRealisee As EcritureRapprochee In listEcritureRealisee
            ecritureRealisee.IsRapprochee = False
            ' FindRows looks up rows by the view's Sort key, so each view needs a Sort whose key
            ' is the entry number before this runs.
            For Each EcritureRecue As DataRowView In DataViewEcritureRecue.FindRows(ecritureRealisee.NumeroEcriture)
                If EcritureRecue("RAPPRO").ToString() <> "" Then
                    ecritureRealisee.IsRapprochee = True
                    Exit For
                End If
            Next
            intNBEcritureFaites += 1
        Next
        For Each ecritureprevisionelle As EcritureRapprochee In listEcriturePrevisionelle
            ecritureprevisionelle.IsRapprochee = False
            For Each EcritureRecue As DataRowView In DataViewEcriturePrev.FindRows(ecritureprevisionelle.NumeroEcriture)
                If EcritureRecue("RAPPRO").ToString() <> "" Then
                    ecritureprevisionelle.IsRapprochee = True
                    Exit For
                End If
            Next
            intNBEcritureFaites += 1
        Next
    End Sub
    ''' <summary>
    ''' Order matters: matched flags must be rebuilt before the pass count is computed, because the
    ''' cut-off date only considers unmatched forecasts. The date shifts between passes also rely on
    ''' those flags.
    ''' </summary>
    Public Sub ThreadLoop()
        Dim dtLimitePrevision As Date
        Dim listDomiciliation As List(Of String)
        ' In a single-line If, both statements after Then run only when the check is enabled.
        If blnDontCheckForUncompleteRapp = False Then FinaliserRapprochementManuel() : Debug.WriteLine("Sub FinaliserRApproManuel")

        Dim chaine As TurboDLL.General.Chaine = New TurboDLL.General.Chaine(AccesModules.ListeModule.ModuleReleve.BDD, "PARAM_DIVERS", "PARAM_DIVERS", True)
        ' REPOSITIONNEMENT_A_J turns on multi-pass mode, where unmatched forecasts are moved day
        ' by day towards the latest statement end.
        If chaine.IsClePresente("REPOSITIONNEMENT_A_J") Then blnMoveOldDate = chaine.GetValeur("REPOSITIONNEMENT_A_J")

        If blnMoveOldDate = True Then


            ' Starting at Date.MaxValue means that if every forecast is already matched, the
            ' cut-off stays at MaxValue, and the test below then yields a single pass.
            dtLimitePrevision = Date.MaxValue

            listDomiciliation = New List(Of [String])()


            ' Détermination de la date de coupure et création de la hastable

            For Each ecrPrev As EcritureRapprochee In listEcriturePrevisionelle
                If listDomiciliation.Contains(ecrPrev.CodeDomiciliation) = False Then
                    listDomiciliation.Add(ecrPrev.CodeDomiciliation)
                End If
                ' The cut-off is the earliest value date among unmatched forecasts, while
                ' domiciliation codes are collected from all forecasts, matched or not.
                If ecrPrev.DateDValeur < dtLimitePrevision AndAlso ecrPrev.IsRapprochee = False Then
                    dtLimitePrevision = ecrPrev.DateDValeur
                End If
            Next

            If listDomiciliation.Count > 0 Then


                ' One query over every domiciliation code in play, ordered by REL_DATE_FIN
                ' descending, gives the statement end date that bounds how far forecasts may be
                ' moved.
                Dim dtDateFin As Date = TurboDLL.General.TransformeCDateTime(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD, "RELEVE", "REL_DATE_FIN", "DOS_CODE IN (" & TurboDLL.General.ListOfStringToListWithComma(listDomiciliation, ", ", "", False) & ")", "REL_DATE_FIN DESC", Nothing))

                ' A statement end earlier than the cut-off leaves no room to move anything, so one
                ' pass suffices.
                If dtDateFin < dtLimitePrevision Then
                    intNBPasse = 1
                Else
                    ' One pass per day of gap. Example: cut-off on the 3rd and statement end on
                    ' the 10th gives 7 passes, each moving the earliest unmatched forecasts one
                    ' day forward. The per-domiciliation table is built only in this branch.
                    intNBPasse = DateDiff(DateInterval.Day, dtLimitePrevision, dtDateFin)
                    ConstructionHashTableCompteEtDate()
                End If
            Else
                intNBPasse = 1
            End If
        Else
            intNBPasse = 1
        End If

        ' A cut-off on the same day as the statement end gives 0, so at least one pass is always
        ' run.
        If Me.intNBPasse <= 0 Then Me.intNBPasse = 1
        Dim iNbRapprochement As Integer = 0
        ' The field itself is the loop variable, so NumPasseCourante reflects the running pass.
        For intNumPasseCourante = 0 To intNBPasse - 1
            intState = StateRappro.Rapprochement
            intNBEcritureFaites = 0
            For Each regleCourant As Regle In listRegles
                With Me
                    ' Both lists are filtered per rule from the full lists. The flags set below
                    ' are read again by later rules and passes, so an entry matched once is
                    ' skipped afterwards.
                    Dim listEcrituresRecuesCompatibles As List(Of EcritureRapprochee) = Trésorerie.RapprochementEcrituresCompatible(listEcritureRealisee, regleCourant)

                    Dim listEcrituresPrevCompatibles As List(Of EcritureRapprochee) = Trésorerie.RapprochementEcrituresCompatible(listEcriturePrevisionelle, regleCourant)
                    ' The progress total is reset per rule and covers only the entries compatible
                    ' with this rule.
                    Me.intNBEcritureAFaires = listEcrituresRecuesCompatibles.Count + listEcrituresPrevCompatibles.Count
                    Me.intNBEcritureFaites = 0
                    ' One-to-one matching needs at least one candidate on each side.
                    If listEcrituresPrevCompatibles.Count > 0 AndAlso listEcrituresRecuesCompatibles.Count > 0 Then
                        For Each ecrRel As EcritureRapprochee In listEcrituresRecuesCompatibles

                            Me.intNBEcritureFaites += 1
                            If ecrRel.IsRapprochee = False Then
                                Dim codeComposant As String = Trésorerie.RapprochementRecupererCodesOperationDeCeLibelleDeGroupeDOperation(ecrRel.CodeOperation, listGroupeOpe)
                                For Each ecrprev As EcritureRapprochee In listEcrituresPrevCompatibles
                                    ' The gap is recomputed for every received entry because the
                                    ' same candidate list is re-sorted with it. Example: received
                                    ' 100 against forecasts 98, 105 and 100 gives gaps 2, 5 and 0.
                                    ecrprev.EcartTemporaire = Math.Abs(ecrprev.Montant - ecrRel.Montant)
                                Next

                                ' The first candidate that the rule accepts is taken, so the sort
                                ' order decides which forecast wins when several are valid.
                                listEcrituresPrevCompatibles.Sort(AddressOf General.CompareEcritureRapprocheByEcartTemporaire)
                                For Each ecrPrev As EcritureRapprochee In listEcrituresPrevCompatibles
                                    If ecrPrev.IsRapprochee = False AndAlso regleCourant.IsRapprochementValide(ecrRel, codeComposant, ecrPrev) Then
                                        ecrPrev.IsRapprochee = True
                                        ecrRel.IsRapprochee = True
                                        Dim rapprochComplexe As New Rapprochement
                                        rapprochComplexe.strNumeroEcritureRecue = ecrRel.NumeroEcriture
                                        Dim listTampon As New List(Of String)
                                        listTampon.Add(ecrPrev.NumeroEcriture)
                                        rapprochComplexe.listStrNumeroEcriturePrev = listTampon
                                        ' The counter runs across all rules and passes of this
                                        ' run, so each match gets a new number. It is left-padded
                                        ' to the digit count of the received list. Example: 250
                                        ' entries and counter 7 give "007", and with Lettrage "AB"
                                        ' the code is "AB007". A counter longer than the width is
                                        ' not cut.
                                        Dim compteurLettre As String = iNbRapprochement.ToString
                                        Dim i As Integer
                                        If compteurLettre.Length < listEcritureRealisee.Count.ToString.Length Then
                                            For i = 0 To listEcritureRealisee.Count.ToString.Length - compteurLettre.Length - 1
                                                compteurLettre = compteurLettre.Insert(0, "0")
                                            Next
                                        End If
                                        rapprochComplexe.strLettrage = regleCourant.Lettrage + compteurLettre

                                        For Each str As String In rapprochComplexe.listStrNumeroEcriturePrev
                                            ' Only the first row whose ECR_NUM equals the number
                                            ' is lettered; the equality check guards against rows
                                            ' that FindRows returns for the key but that carry a
                                            ' different ECR_NUM text.
                                            For Each dataRow As DataRowView In DataViewEcriturePrev.FindRows(str)
                                                If dataRow("ECR_NUM").ToString = str Then
                                                    dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                                    dataRow("AUTO") = "OK"
                                                    Exit For
                                                End If
                                            Next
                                        Next
                                        For Each dataRow As DataRowView In DataViewEcritureRecue.FindRows(rapprochComplexe.strNumeroEcritureRecue)
                                            If dataRow("ECR_NUM").ToString = rapprochComplexe.strNumeroEcritureRecue Then
                                                dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                                dataRow("AUTO") = "OK"
                                                Exit For
                                            End If
                                        Next
                                        iNbRapprochement += 1
                                        listRapprochement.Add(rapprochComplexe)
                                        ' Each received entry takes at most one forecast in this
                                        ' phase.
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                    End If

                    ' Grouping runs after the one-to-one phase of the same rule, so it only sees
                    ' entries still unmatched.
                    If regleCourant.CorrespondanceParRegroupement() = True Then
                        If listEcrituresPrevCompatibles.Count > 0 Then

                            ' Traitement des écritures rapprochée par règles REGROUPEMENT

                            For Each ecrRel As EcritureRapprochee In listEcrituresRecuesCompatibles
                                If ecrRel.IsRapprochee = False Then
                                    ' This call also removes already-matched forecasts from
                                    ' listEcrituresPrevCompatibles itself, so the shared list
                                    ' shrinks as received entries are processed. It returns only
                                    ' those the rule finds compatible with ecrRel.
                                    Dim listEcrTampon As List(Of EcritureRapprochee) = NettoyerEcritureRapprocheee(listEcrituresPrevCompatibles, ecrRel, regleCourant)
                                    ' An empty result means no subset was found within the
                                    ' iteration limit; the received entry stays unmatched and may
                                    ' be tried again on a later pass.
                                    Dim result As List(Of EcritureRapprochee) = algorithmeDeRapprochment1_N_V1(listEcrTampon, ecrRel, regleCourant)
                                    If result.Count > 0 Then
                                        For Each ecrPrev As EcritureRapprochee In result
                                            ecrPrev.IsRapprochee = True
                                        Next
                                        ecrRel.IsRapprochee = True
                                        Dim rapprochComplexe As New Rapprochement
                                        rapprochComplexe.strNumeroEcritureRecue = ecrRel.NumeroEcriture
                                        rapprochComplexe.listStrNumeroEcriturePrev = New List(Of String)
                                        For Each ecrPrev As EcritureRapprochee In result
                                            rapprochComplexe.listStrNumeroEcriturePrev.Add(ecrPrev.NumeroEcriture)
                                        Next
                                        Dim compteurLettre As String = iNbRapprochement.ToString
                                        Dim i As Integer
                                        If compteurLettre.Length < listEcritureRealisee.Count.ToString.Length Then
                                            For i = 0 To listEcritureRealisee.Count.ToString.Length - compteurLettre.Length - 1
                                                compteurLettre = compteurLettre.Insert(0, "0")
                                            Next
                                        End If
                                        rapprochComplexe.strLettrage = regleCourant.Lettrage + compteurLettre
                                        For Each str As String In rapprochComplexe.listStrNumeroEcriturePrev
                                            ' Here the first row returned by FindRows is lettered
                                            ' without re-checking ECR_NUM.
                                            For Each dataRow As DataRowView In dtDataViewEcriturePrev.FindRows(str)
                                                dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                                dataRow("AUTO") = "OK"
                                                Exit For
                                            Next
                                        Next
                                        For Each dataRow As DataRowView In DataViewEcritureRecue.FindRows(rapprochComplexe.strNumeroEcritureRecue)
                                            dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                            dataRow("AUTO") = "OK"
                                            Exit For
                                        Next
                                        iNbRapprochement += 1
                                        Me.listRapprochement.Add(rapprochComplexe)
                                    End If
                                End If
                            Next
                        End If
                        ' Reverse grouping: one forecast against several received entries, using
                        ' the same subset search with the roles swapped.
                        If listEcrituresRecuesCompatibles.Count > 0 Then
                            ' Traitement des écritures rapprochée par règles REGROUPEMENT inverse
                            For Each ecrPrev As EcritureRapprochee In listEcrituresPrevCompatibles
                                Me.intNBEcritureFaites += 1
                                If ecrPrev.IsRapprochee = False Then
                                    ' Removes matched received entries from
                                    ' listEcrituresRecuesCompatibles while the loop walks the
                                    ' forecast list, so later forecasts see only free received
                                    ' entries.
                                    Dim listEcrTampon As List(Of EcritureRapprochee) = NettoyerEcritureRapprocheee(listEcrituresRecuesCompatibles, ecrPrev, regleCourant)
                                    Dim result As List(Of EcritureRapprochee) = algorithmeDeRapprochment1_N_V1(listEcrTampon, ecrPrev, regleCourant)
                                    If result.Count > 0 Then
                                        For Each ecrPrev2 As EcritureRapprochee In result
                                            ecrPrev2.IsRapprochee = True
                                        Next
                                        ecrPrev.IsRapprochee = True
                                        Dim rapprochComplexe As New Rapprochement
                                        rapprochComplexe.strNumeroEcriturePrev = ecrPrev.NumeroEcriture
                                        rapprochComplexe.listStrNumeroEcritureRel = New List(Of String)
                                        For Each ecrRecue As EcritureRapprochee In result
                                            rapprochComplexe.listStrNumeroEcritureRel.Add(ecrRecue.NumeroEcriture)
                                        Next
                                        ' Calcul lettrage
                                        Dim compteurLettre As String = iNbRapprochement.ToString
                                        Dim i As Integer
                                        ' In this direction the padding width follows the forecast
                                        ' count, so codes from the two directions can have
                                        ' different widths.
                                        If compteurLettre.Length < listEcriturePrevisionelle.Count.ToString.Length Then
                                            For i = 0 To listEcriturePrevisionelle.Count.ToString.Length - compteurLettre.Length - 1
                                                compteurLettre = compteurLettre.Insert(0, "0")
                                            Next
                                        End If
                                        rapprochComplexe.strLettrage = regleCourant.Lettrage + compteurLettre
                                        For Each str As String In rapprochComplexe.listStrNumeroEcritureRel
                                            ' Every row returned for each received number is
                                            ' lettered, not only the first.
                                            For Each dataRow As DataRowView In dtDataViewEcritureRecue.FindRows(str)
                                                dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                                dataRow("AUTO") = "OK"
                                            Next
                                        Next
                                        For Each dataRow As DataRowView In dtDataViewEcriturePrev.FindRows(rapprochComplexe.strNumeroEcriturePrev)
                                            dataRow("RAPPRO") = rapprochComplexe.strLettrage
                                            dataRow("AUTO") = "OK"
                                        Next
                                        iNbRapprochement += 1
                                        Me.listRapprochement.Add(rapprochComplexe)
                                    End If
                                End If
                            Next
                        End If
                    End If
                End With
            Next
            ' The shift also runs after the last pass, so forecasts may end up moved even when no
            ' further pass tries them.
            If blnMoveOldDate = True AndAlso intNBPasse <> 0 Then
                IncrementerEcriturePrevisionelles()
            End If
        Next
        ' Reported through IsEcrPrevBougeeAJ: True when some forecast still unmatched has a value
        ' date different from its original.
        blnIsEcrPrevIncrNonRapp = IsUneEcriturePrevIncrementeeEtNonRapprochee()
    End Sub

    'Retourne la liste d'écriture Previsionelle la mieux adaptée pour un pour N
    Public Function algorithmeDeRapprochment1_N_V1(ByVal listEcrituresPrevCompatibles As List(Of EcritureRapprochee), ByVal ecritureRealisee As EcritureRapprochee, ByVal regleCourante As Regle) As List(Of EcritureRapprochee)
        ' Works on a copy, so the caller's list is only returned as-is when the whole list already
        ' matches.
        Dim listAllEcritures As New List(Of EcritureRapprochee)(listEcrituresPrevCompatibles)
        Dim listSub1 As New List(Of EcritureRapprochee)
        Dim listSub2 As New List(Of EcritureRapprochee)
        Dim iNbIteration As Long = 0
        Dim lngNbmaxIteration As Long
        lngNBmaxIteration = Me.lngLimiteIteration

        ' An empty candidate list or no target yields an empty result, which callers treat as "no
        ' match".
        If listEcrituresPrevCompatibles.Count = 0 Then Return New List(Of EcritureRapprochee)
        If ecritureRealisee Is Nothing Then Return New List(Of EcritureRapprochee)
        ' When the full set already sums to the target within tolerance, it is returned directly
        ' with no search.
        If ResultatValide(listEcrituresPrevCompatibles, regleCourante, ecritureRealisee) = True Then Return listEcrituresPrevCompatibles

        ' NB_ITERATION can raise the limit, but never above one million moves per target entry.
        If lngNBmaxIteration > 1000000 Then lngNBmaxIteration = 1000000  ' limite un peu haute tout de meme

        ' Création des deux listes de 1/2 element des écritures rapprochées pour l'initialisation.
        Do
            ' Deals candidates alternately into two halves. Example: [a,b,c,d,e] gives listSub1
            ' [a,c,e] and listSub2 [b,d]. Only listSub1 is ever returned.
            listSub1.Add(listAllEcritures(0))
            listAllEcritures.RemoveAt(0)
            If listAllEcritures.Count > 0 Then
                listSub2.Add(listAllEcritures(0))
                listAllEcritures.RemoveAt(0)
            End If
        Loop While listAllEcritures.Count > 0

        ' Only listSub1 is tested; if it already matches, the search loop is skipped and it is
        ' returned at the end.
        If ResultatValide(listSub1, regleCourante, ecritureRealisee) = False Then

            ' With a single candidate that does not match, no other subset exists.
            If listEcrituresPrevCompatibles.Count = 1 Then Return New List(Of EcritureRapprochee)

            ' Si aucune des sous listes ne fonctionne on passe à la boucle de déplacement d'elements de l'une à l'autre en focntion du résultat toujours différent de 0.
            ' Contient '-1 si ce point est nécessaire. Mais est tout de meme verifié, par sécurité et pour ne rien louper d'exotique qui pourrait survenir.
            ' Variable de boucle jusqu'à trouver 0 ou que la boucle ne résolve pas le problème.
            Dim lngcomptAvant As Decimal = 0
            'condition d'arrêt si 0 pas trouvé au bout de lngNBmaxIteration
            Do
                ' Exceeding the limit returns an empty list rather than the best subset found so
                ' far.
                If iNbIteration > lngNbmaxIteration Then Return New List(Of EcritureRapprochee)
                ' si une des list est vide ou si le nombre d'iteration est fini.

                If listSub1.Count = 0 OrElse (listSub2.Count = 0 AndAlso ResultatValide(listSub1, regleCourante, ecritureRealisee) = False) Then
                    ' When one side is empty, moves can only go one way, so both halves are
                    ' re-dealt at random to restart from a new split.
                    MelangerListe(listSub1, listSub2)
                End If

                ' A reshuffle can produce a valid subset by chance, so it is checked before any
                ' move.
                If ResultatValide(listSub1, regleCourante, ecritureRealisee) = True Then Return listSub1
                ' Calcul de l'écart en tenant compte du résultat pour savoir si on doit monter ou descendre notre ecart

                lngcomptAvant = Math.Abs(somme(listSub1))
                ' Calcul du resulat du sous ensemble si ecart > 0 alors il faut monter 1 else on descend un element supérieur ou egale au resultat.
                If lngcomptAvant > Math.Abs(ecritureRealisee.Montant) Then

                    ' Sum too large: moves the first element of listSub1 whose size fits inside
                    ' the excess. Example: target 100 and listSub1 summing to 130 give an excess
                    ' of 30, so an element of 25 moves out and the sum becomes 105, valid if the
                    ' tolerance is at least 5.
                    Dim isPlusGrandTrouve As Boolean = False
                    Dim i As Integer = 0
                    For i = 0 To listSub1.Count - 1
                        If Math.Abs(listSub1(i).Montant) <= lngcomptAvant - Math.Abs(ecritureRealisee.Montant) Then
                            isPlusGrandTrouve = True
                            Exit For
                        End If
                    Next

                    If isPlusGrandTrouve = True Then
                        ' Inserting at Count - 1 places the element just before the last one of
                        ' listSub2 instead of at the end.
                        listSub2.Insert(listSub2.Count - 1, listSub1(i))
                        listSub1.RemoveAt(i)
                    Else
                        ' When no element fits inside the excess, a random one is moved, which
                        ' keeps the search from repeating the same state.
                        Dim indexAdelete As Integer = rndGenerateur.Next(listSub1.Count)   ' Calcul de l'element à supprimer
                        listSub2.Add(listSub1(indexAdelete))
                        listSub1.RemoveAt(indexAdelete)
                    End If


                Else

                    ' Sum too small: moves into listSub1 the first element of listSub2 whose size
                    ' fits inside the shortfall.
                    Dim isPlusGrandTrouve As Boolean = False
                    Dim i As Integer = 0
                    For i = 0 To listSub2.Count - 1
                        ' Example: target 100 and listSub1 summing to 70 give a shortfall of 30,
                        ' so an element of 25 from listSub2 qualifies.
                        If Math.Abs(listSub2(i).Montant) <= Math.Abs(ecritureRealisee.Montant) - lngcomptAvant Then
                            isPlusGrandTrouve = True
                            Exit For
                        End If
                    Next

                    If isPlusGrandTrouve = True Then
                        ' As above, the element goes just before the last one of listSub1.
                        listSub1.Insert(listSub1.Count - 1, listSub2(i))
                        listSub2.RemoveAt(i)
                    Else
                        Dim indexAdelete As Integer = rndGenerateur.Next(listSub2.Count)   ' Calcul de l'element à supprimer
                        listSub1.Add(listSub2(indexAdelete))
                        listSub2.RemoveAt(indexAdelete)
                    End If
                End If

                ' Each element move counts as one iteration towards the limit, whatever branch was
                ' taken.
                iNbIteration += 1

            Loop While ResultatValide(listSub1, regleCourante, ecritureRealisee) = False
        End If

        ' Reached either because listSub1 was valid after the split or because the loop condition
        ' found it valid.
        Return listSub1
    End Function

    ''' <summary>
    ''' Merges both lists, clears them and deals the entries back at random, alternating starting
    ''' with list1, so list1 gets the extra one on an odd count. The combined count must be at least
    ''' one, because the loop body indexes the list before testing its size.
    ''' </summary>
    Public Sub MelangerListe(ByRef list1 As List(Of EcritureRapprochee), ByRef list2 As List(Of EcritureRapprochee))
        Dim listAllEcritures As New List(Of EcritureRapprochee)

        For Each r As EcritureRapprochee In list1
            listAllEcritures.Add(r)
        Next
        For Each r As EcritureRapprochee In list2
            listAllEcritures.Add(r)
        Next

        list1.Clear()
        list2.Clear()

        ' Uses the shared generator, so successive calls continue one random sequence.
        Dim blnToList1 As Boolean = True
        Dim rnd As Random = rndGenerateur
        Dim index As Integer
        Do
            index = rnd.Next(listAllEcritures.Count)
            If blnToList1 = True Then
                list1.Add(listAllEcritures(index))
            Else
                list2.Add(listAllEcritures(index))
            End If
            blnToList1 = Not blnToList1
            listAllEcritures.RemoveAt(index)
        Loop While listAllEcritures.Count > 0
    End Sub
    ''' <summary>
    ''' Signed sum of Montant; callers apply Math.Abs to the result themselves.
    ''' </summary>
    Private Function somme(list As List(Of EcritureRapprochee)) As Decimal
        somme = 0
        For Each RecRap As EcritureRapprochee In list
            somme += RecRap.Montant
        Next
        Return somme
    End Function

    ' Algorithme a utiliser pour le rapprochement un ligne RealiseeN ligne Previsionnelle
    Public Function algorithmeDeRapprochment1_N_V2(ByVal listEcrituresPrevCompatibles As List(Of EcritureRapprochee), ByVal ecritureRealisee As EcritureRapprochee, ByVal regleCourante As Regle) As List(Of EcritureRapprochee)

        ' Creation d'une matrice de taille nb element + 1
        Dim matriceTest(listEcrituresPrevCompatibles.Count, listEcrituresPrevCompatibles.Count) As Decimal

        ' Boucle Somme des données deux pour deux 
        Dim i As Integer = 0

        ' Fills an (n + 1) by (n + 1) matrix with the sum of each pair of candidate amounts, zero
        ' on the diagonal, and the extra row and column left at zero. Example: amounts 10 and 20
        ' give 30 at (0,1) and (1,0).
        For Each ecr1 As EcritureRapprochee In listEcrituresPrevCompatibles

            ' Boucle pour sommer les données deux par deux

            Dim j As Integer = 0
            For Each ecr2 As EcritureRapprochee In listEcrituresPrevCompatibles
                If j = i Then
                    matriceTest(j, i) = 0.0
                Else
                    matriceTest(j, i) = ecr2.Montant + ecr1.Montant
                End If
                j += 1
            Next
            i += 1
        Next


        Return Nothing
    End Function

    ''' <summary>
    ''' Valid when the absolute total and the absolute target differ by at most the rule's
    ''' tolerance, so signs are ignored. Example: subset sum -98, target 100 and tolerance 2 give
    ''' |98 - 100| = 2, which is valid.
    ''' </summary>
    Private Function ResultatValide(ByVal listEcriturePrevisionellesATester As List(Of EcritureRapprochee), ByVal regleCourant As Regle, ByVal ecritureRealisee As EcritureRapprochee) As Long
        Return Math.Abs(Math.Abs(somme(listEcriturePrevisionellesATester)) - Math.Abs(ecritureRealisee.Montant)) <= regleCourant.EcartAuMontant
    End Function

    ''' <summary>
    ''' DateDValeurOrigine is compared with the current date to tell whether
    ''' IncrementerEcriturePrevisionelles moved the entry.
    ''' </summary>
    Private Function IsUneEcriturePrevIncrementeeEtNonRapprochee() As Boolean
        For Each ecr As EcritureRapprochee In listEcriturePrevisionelle
            If ecr.IsRapprochee = False AndAlso ecr.DateDValeur <> ecr.DateDValeurOrigine Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Moves the forecasts sitting on the earliest eligible day forward by intIncrement days, in
    ''' both the objects and the forecast view. An entry is eligible only if it is unmatched, has a
    ''' date, and is dated before today and before its domiciliation's latest statement end.
    ''' </summary>
    Public Sub IncrementerEcriturePrevisionelles(Optional ByVal intIncrement As Integer = 1)

        ' Starting at Now means that if nothing is eligible, the day difference below is 0 and
        ' nothing moves.
        Dim dtDateMax As Date = Now

        For Each ecr As EcritureRapprochee In listEcriturePrevisionelle
            ' The statement end comes from the table built by ConstructionHashTableCompteEtDate.
            If ecr.DateDValeur < dtDateMax AndAlso ecr.DateDValeur <> Nothing AndAlso ecr.IsRapprochee = False AndAlso ecr.DateDValeur < CDate(hstTableDosCodeEtDate_Fin_Releve.Item(ecr.CodeDomiciliation)) Then
                dtDateMax = ecr.DateDValeur
            End If
        Next

        ' Example: today the 15th, unmatched forecasts on the 3rd and 5th, statement end on the
        ' 10th: the earliest day is the 3rd, so entries on the 3rd move to the 4th and those on
        ' the 5th wait.
        If DateDiff(DateInterval.Day, dtDateMax, Now) > 0 Then

            Dim listNumeroEcritureIncr As New List(Of String)

            For Each ecr As EcritureRapprochee In listEcriturePrevisionelle
                ' Dates are compared through ToShortDateString, so only the calendar day counts,
                ' not the time of day.
                If dtDateMax.ToShortDateString() = ecr.DateDValeur.ToShortDateString() AndAlso ecr.IsRapprochee = False AndAlso CDate(hstTableDosCodeEtDate_Fin_Releve.Item(ecr.CodeDomiciliation)) > ecr.DateDValeur Then
                    ecr.DateDValeur = DateAdd(DateInterval.Day, intIncrement, ecr.DateDValeur)
                    listNumeroEcritureIncr.Add(ecr.NumeroEcriture)
                End If
            Next

            ' The view is walked in full rather than through FindRows, so a row is only updated if
            ' it is still on the old day and its number was moved above.
            For Each dataRow As DataRowView In DataViewEcriturePrev
                If dataRow("ECR_DATEVAL") IsNot DBNull.Value AndAlso DirectCast(dataRow("ECR_DATEVAL"), Date) <> Date.MinValue Then
                    If DirectCast(dataRow("ECR_DATEVAL"), Date).ToShortDateString = dtDateMax.ToShortDateString AndAlso listNumeroEcritureIncr.Contains(dataRow("ECR_NUM").ToString) AndAlso CDate(hstTableDosCodeEtDate_Fin_Releve.Item(dataRow("DOS_CODE").ToString)) > CDate(dataRow("ECR_DATEVAL")) Then
                        ' The new row date is the old day plus the increment, which matches the
                        ' date set on the object for that day.
                        dataRow("ECR_DATEVAL") = DateAdd(DateInterval.Day, intIncrement, dtDateMax)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Holds one database lookup per distinct domiciliation code. Each code maps to its latest
    ''' REL_DATE_FIN, and IncrementerEcriturePrevisionelles reads that date as the upper bound for
    ''' moving forecasts.
    ''' </summary>
    Private Sub ConstructionHashTableCompteEtDate()
        For Each ecrPrev As EcritureRapprochee In listEcriturePrevisionelle
            If hstTableDosCodeEtDate_Fin_Releve.ContainsKey(ecrPrev.CodeDomiciliation) = False Then
                hstTableDosCodeEtDate_Fin_Releve.Add(ecrPrev.CodeDomiciliation, TurboDLL.General.TransformeCDateTime(BaseDeDonnees.RecupererDonneeChamp(AccesModules.ListeModule.ModuleReleve.BDD, "RELEVE", "REL_DATE_FIN", "DOS_CODE = " & ecrPrev.CodeDomiciliation, "REL_DATE_FIN DESC", Nothing)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Two effects: matched entries are removed from listEcr itself, and the unmatched ones that
    ''' the rule finds compatible with ecr are returned in a new list.
    ''' </summary>
    Private Function NettoyerEcritureRapprocheee(ByRef listEcr As List(Of EcritureRapprochee), ByVal ecr As EcritureRapprochee, ByVal regleCourante As Regle) As List(Of EcritureRapprochee)


        Dim listTampon As New List(Of EcritureRapprochee)

        If (listEcr.Count = 0) Then Return listTampon

        Dim iNbiteration As Integer = 0

        ' The Do body runs before the test, which is why an empty list is returned early above.
        Do
            If listEcr(iNbiteration).IsRapprochee = True Then
                listEcr.RemoveAt(iNbiteration)
                ' After RemoveAt the next element slides into the same index, so the index steps
                ' back to re-read it. Example: [matched, free] removes index 0, returns to 0 and
                ' then reads the free entry.
                iNbiteration -= 1
            Else
                If regleCourante.IsCompatible(listEcr(iNbiteration), ecr) = True Then listTampon.Add(listEcr(iNbiteration))
            End If
            iNbiteration += 1
        Loop While iNbiteration < listEcr.Count

        Return listTampon

    End Function

#Region "Propriétés"
    ''' <summary>
    ''' The constructor and Dispose go through this property, so a view set here later is the one
    ''' disposed.
    ''' </summary>
    Public Property DataViewEcritureRecue() As Data.DataView
        Get
            Return dtDataViewEcritureRecue
        End Get
        Set(ByVal value As Data.DataView)
            dtDataViewEcritureRecue = value
        End Set
    End Property

    Public Property DataViewEcriturePrev() As Data.DataView
        Get
            Return dtDataViewEcriturePrev
        End Get
        Set(ByVal value As Data.DataView)
            dtDataViewEcriturePrev = value
        End Set
    End Property

    ''' <summary>
    ''' Totals and counts are reset per phase and per rule, so progress reflects only the current
    ''' step.
    ''' </summary>
    Public ReadOnly Property NbEcrituresAFaire() As Integer
        Get
            Return intNBEcritureAFaires
        End Get
    End Property

    Public ReadOnly Property NbEcritureFaites() As Integer
        Get
            Return intNBEcritureFaites
        End Get
    End Property

    ''' <summary>
    ''' Moves from FinalisationRapproManuel to Rapprochement at the start of each pass; Preparation
    ''' is never set here.
    ''' </summary>
    Public ReadOnly Property State() As StateRappro
        Get
            Return intState
        End Get
    End Property

    ''' <summary>
    ''' Zero-based while passes run; after ThreadLoop ends it holds NbPasse, since the For loop
    ''' leaves its variable one step past the end.
    ''' </summary>
    Public ReadOnly Property NumPasseCourante As Integer
        Get
            Return Me.intNumPasseCourante
        End Get
    End Property
    Public ReadOnly Property NbPasse As Integer
        Get
            Return Me.intNBPasse
        End Get
    End Property

    ''' <summary>
    ''' Only meaningful after ThreadLoop has finished.
    ''' </summary>
    Public ReadOnly Property IsEcrPrevBougeeAJ As Boolean
        Get
            Return Me.blnIsEcrPrevIncrNonRapp
        End Get
    End Property

#End Region

#Region "Variables"


    ''    Variable de suivi d'avancement
    Private intNBEcritureFaites As Integer
    Private intNBEcritureAFaires As Integer
    ''' <summary>
    ''' Stays Rapprochement until ThreadLoop runs, which matches the enum value 0.
    ''' </summary>
    Private intState As StateRappro = StateRappro.Rapprochement
    Private intNBPasse As Integer = 0
    Private intNumPasseCourante As Integer = 0
    Private blnIsEcrPrevIncrNonRapp As Boolean = False

    ''' <summary>
    ''' Upper bound on element moves per subset search; replaced by NB_ITERATION when that key is
    ''' present, and capped at one million in the search.
    ''' </summary>
    Private lngLimiteIteration As Long = 10000
    ''' <summary>
    ''' One generator per instance, shared by the subset search and MelangerListe.
    ''' </summary>
    Private rndGenerateur As New Random()
    ''' <summary>
    ''' Keyed by domiciliation code and filled only when more than one pass is possible.
    ''' </summary>
    Private hstTableDosCodeEtDate_Fin_Releve As New Hashtable


#End Region

    ''' <summary>
    ''' Disposes the views the caller passed in, so the caller must not use them after this instance
    ''' is disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DataViewEcriturePrev.Dispose()
        DataViewEcritureRecue.Dispose()
    End Sub

End Class
