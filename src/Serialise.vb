' Wraps XmlSerializer to turn objects into XML text or files and back. Each call builds a new
' serializer for the given type into the shared field xs, so the type passed must match the object
' or the XML root. Serialising to a string reports failures in a message box. The other members
' leave serializer failures to the caller.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization

Public Class Serialise

    Private xs As XmlSerializer
    Sub New()
    End Sub
    ''' <summary>
    ''' Returns the object as XML text. A failure is shown in a message box and gives "".
    ''' </summary>
    Public Function Serialise(ByVal pObjet As Object, ByVal pType As Type) As String
        'début de la sérialisation (objet champ)
        Dim ofs As System.IO.StringWriter

        Try
            xs = New XmlSerializer(pType)
            ofs = New StringWriter
            xs.Serialize(ofs, pObjet)

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
        Return ofs.ToString


    End Function

    ''' <summary>
    ''' Deletes any existing file first so the XML is written to a new one. The writer is closed
    ''' even when serialising fails.
    ''' </summary>
    Public Function Serialise(ByVal pObjet As Object, ByVal pType As Type, ByVal pFile As String) As String

        xs = New XmlSerializer(pType)
        If File.Exists(pFile) Then
            File.Delete(pFile)
        End If
        Dim osw As StreamWriter = New StreamWriter(pFile)
        Try
            xs.Serialize(osw, pObjet)
        Finally
            osw.Close()
        End Try
        Return osw.ToString
    End Function

    ''' <summary>
    ''' pObject is ByRef because it receives the deserialised object as the result.
    ''' </summary>
    Public Sub Unserialise(ByVal pString As String, ByRef pObject As Object, ByVal pType As Type)
        Dim ifs As System.IO.StringReader = New StringReader(pString)
        Try
            xs = New XmlSerializer(pType)
        Catch ex As XmlException
            MsgBox(ex.Message)
        End Try
        pObject = xs.Deserialize(ifs)

    End Sub

    ''' <summary>
    ''' The stream and reader overloads differ only in their input type, and each reads one XML
    ''' document into pObject.
    ''' </summary>
    Public Sub Unserialise(ByVal pStream As Stream, ByRef pObject As Object, ByVal pType As Type)

        xs = New XmlSerializer(pType)
        pObject = xs.Deserialize(pStream)
    End Sub

    Public Sub Unserialise(ByVal pStream As StreamReader, ByRef pObject As Object, ByVal pType As Type)

        xs = New XmlSerializer(pType)
        pObject = xs.Deserialize(pStream)
    End Sub
    Public Sub Unserialise(ByVal pStream As StringReader, ByRef pObject As Object, ByVal pType As Type)

        xs = New XmlSerializer(pType)
        pObject = xs.Deserialize(pStream)
    End Sub


End Class
