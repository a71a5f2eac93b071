Imports System.Xml
Imports System.Xml.Serialization

Namespace SEPAMAIL

    ''' <summary>
    ''' A file of SEPAmail missives (SMR): the message identifier and time, the number of
    ''' missives, the partners, then one Msv element per missive.
    ''' </summary>
    <XmlRoot("SEPAMAIL_Fichier", IsNullable:=False)>
    Public Class SEPAMAIL_Fichier

        Public Property MsgId As String

        ''' <summary>The creation time as written by the caller (yyyy-MM-ddTHH:mm:ss).</summary>
        Public Property DatTim As String

        Public Property NbMsv As Integer

        Public Property Partner As Partner = New Partner()

        <XmlElement("Msv")>
        Public Property MsvCollection As List(Of smr.Missive) = New List(Of smr.Missive)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reads a file; when it can't be read, the object stays empty and strErreur says why.
        ''' </summary>
        Public Sub New(ByVal strChemin As String, ByRef strErreur As String)
            Try
                Lire(strChemin)
            Catch ex As Exception
                strErreur = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Reads a file; when it can't be read, the exception goes to the caller (Transmission
        ''' catches it and adds no row).
        ''' </summary>
        Public Sub New(ByVal strChemin As String)
            Lire(strChemin)
        End Sub

        Private Sub Lire(ByVal strChemin As String)
            Dim objLu As SEPAMAIL_Fichier
            Using objLecteur As XmlReader = XmlReader.Create(strChemin, New XmlReaderSettings With {.XmlResolver = Nothing})
                objLu = CType(New XmlSerializer(GetType(SEPAMAIL_Fichier)).Deserialize(objLecteur), SEPAMAIL_Fichier)
            End Using
            MsgId = objLu.MsgId
            DatTim = objLu.DatTim
            NbMsv = objLu.NbMsv
            Partner = objLu.Partner
            MsvCollection = objLu.MsvCollection
        End Sub

        ''' <summary>Writes the file (UTF-8), replacing it.</summary>
        Public Sub Serialize(ByVal strChemin As String)
            Using objEcrivain As New StreamWriter(strChemin, False, New System.Text.UTF8Encoding(False))
                Dim objSerializer As New XmlSerializer(GetType(SEPAMAIL_Fichier))
                objSerializer.Serialize(objEcrivain, Me)
            End Using
        End Sub

    End Class

End Namespace
