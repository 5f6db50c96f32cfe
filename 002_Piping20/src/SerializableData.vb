Imports System.Xml.Serialization

''' <summary>
''' Base of the record books: saves an object to an XML file and loads it back with the
''' XmlSerializer, so only public fields and properties are written.
''' </summary>
Public Class SerializableData

    Public Sub Save(ByVal fileName As String)
        Dim serializer As New XmlSerializer(Me.GetType())
        Using stream As New FileStream(fileName, FileMode.Create)
            serializer.Serialize(stream, Me)
        End Using
    End Sub

    Public Shared Function Load(ByVal fileName As String, ByVal newType As Type) As Object
        ' A book that was never saved starts empty.
        If Not File.Exists(fileName) Then
            Return Activator.CreateInstance(newType)
        End If
        Dim serializer As New XmlSerializer(newType)
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Return serializer.Deserialize(stream)
        End Using
    End Function

End Class
