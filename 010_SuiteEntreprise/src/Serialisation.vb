' Converts objects to and from XML with XmlSerializer, reading from a string or a file and writing
' to a file or a string. Each function builds a serializer for the object's runtime type, or for
' the Type it is given. Any exception is passed to Erreur and turned into a failure value: Nothing
' for reads, False for file writes and an empty string for string writes. Callers must test for
' these values instead of catching exceptions.
Imports System.IO
Imports System.Xml.Serialization

Module Serialisation
    Public Function DeserialiserObjetFromString(ByVal strStringSerialiseePP As String, ByVal ObjetDest As Object) As Object
        Dim ObjetIG As Object
        Dim MyStringWriter As StringReader

        Try

            ' The target type comes from the ObjetDest instance, so it must be a live object of
            ' the wanted type. If it is Nothing, GetType throws, and the function returns Nothing.
            Dim myXmlSerialiser As New XmlSerializer(ObjetDest.GetType)
            MyStringWriter = New StringReader(strStringSerialiseePP)
            ObjetIG = DirectCast(myXmlSerialiser.Deserialize(MyStringWriter), Object)

            Return ObjetIG
        Catch ex As Exception
            Erreur(ex, Nothing)
            Return Nothing
        End Try


    End Function

    Public Function DeserialiserObjetFromFile(ByVal strPathFichierPP As String, ByVal objectPP As Type) As Object

        Dim ObjetIG As Object
        Try
            Dim myXmlSerialiser As New XmlSerializer(objectPP)
            ' A missing or unreadable path throws here and ends in the Catch, so the function
            ' returns Nothing.
            Using FileReader As New System.IO.StreamReader(strPathFichierPP)
                ObjetIG = DirectCast(myXmlSerialiser.Deserialize(FileReader), Object)

                Dim Objet As Type = objectPP.GetType
                FileReader.Close()
                Return ObjetIG
            End Using
        Catch e As Exception
            Erreur(e, Nothing)
            Return Nothing
        End Try

    End Function

    Public Function SerialiserObjectToFile(ByVal objectPP As Object, ByVal strNomFichierOutputPP As String) As Boolean

        Try

            Dim myXmlSerialiser As New XmlSerializer(objectPP.GetType)
            ' StreamWriter creates the file or overwrites an existing one; it does not append.
            Using FileSDF As TextWriter = New StreamWriter(strNomFichierOutputPP)
                myXmlSerialiser.Serialize(FileSDF, DirectCast(objectPP, Object))
                FileSDF.Close()
            End Using

            Return True

        Catch ex As Exception
            Erreur(ex, Nothing)
            Return False
        End Try

    End Function

    Public Function SerializeTotring(ByVal objectPP As Object) As String

        Try

            Dim myXmlSerialiser As New XmlSerializer(objectPP.GetType)
            Dim myStreamTxt As New MemoryStream
            myXmlSerialiser.Serialize(myStreamTxt, DirectCast(objectPP, Object))
            ' The serializer's output bytes are decoded as UTF-8 to build the returned text.
            Dim strcontent As String = Text.Encoding.UTF8.GetString(myStreamTxt.ToArray)
            Return strcontent

        Catch ex As Exception
            Erreur(ex, Nothing)
            Return String.Empty
        End Try

    End Function
   
End Module
