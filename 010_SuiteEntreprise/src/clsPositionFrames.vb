' Keeps an integer position per module key. The constructor uses reflection over every type
' sharing the namespace of ListeModule.ModuleSociete in its assembly and seeds each field's static
' value with the default position. Position then reads or overwrites the entry for a key; an
' absent key reads as 0.
Imports TurboDLL.AccesModules

Class clsPositionFrames

    Private collectionPosition As Hashtable


    Property Position(ByVal strNoeud As String) As Integer
        Get
            Return CInt(collectionPosition(strNoeud))
        End Get
        Set(ByVal Value As Integer)
            collectionPosition(strNoeud) = Value
        End Set
    End Property


    Public Sub New(ByVal intPositionParDefaut As Integer)

        collectionPosition = New Hashtable

        Try
            Dim objModule As System.Type
            Dim objFrm As System.Reflection.FieldInfo

            For Each objModule In GetType(ListeModule.ModuleSociete).Assembly.GetTypes().Where(Function(t) t.Namespace = GetType(ListeModule.ModuleSociete).Namespace)

                For Each objFrm In objModule.GetFields

                    ' Hashtable.Add throws on a duplicate key; the Catch then shows a message and
                    ' the table stays partly filled.
                    collectionPosition.Add(objFrm.GetValue(Nothing), intPositionParDefaut)

                Next

            Next

        Catch ex As Exception

            MsgBox("Problème lors de l'execution de clsPositionFrames --> New(ByVal intPositionParDefaut As Integer)." & vbCrLf & _
                    "Détail : " & ex.Message)

        End Try

    End Sub

End Class
