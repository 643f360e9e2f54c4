Imports System.Net
Imports System.IO
Imports System.Threading

Public Class class_update

    Dim link, ziel As String
    Public erfolgreich As Boolean = False
    ''' <summary>
    ''' The thread is bound to StartUpdate when the object is built. The caller starts it and reads
    ''' erfolgreich once it has finished.
    ''' </summary>
    Public updatethread As New System.Threading.Thread(AddressOf StartUpdate)

    Public Sub New(ByVal link As String, ByVal ziel As String)
        Me.link = link
        Me.ziel = ziel
    End Sub

    Public Sub StartUpdate()
        Dim fs As FileStream = Nothing
        Dim response As WebResponse = Nothing
        Try


            Dim request As WebRequest = WebRequest.Create(link)
            response = request.GetResponse()
            Dim rstream As Stream = response.GetResponseStream
            Dim reader As New BinaryReader(rstream)
            fs = New FileStream(ziel, FileMode.Create)
            Dim b As Long

            'Ohne Längenangabe (chunked) bis zum Ende des Streams
            If response.ContentLength < 0 Then
                ' When ContentLength is -1, the loop below runs from 1 to -1 and does nothing, so
                ' CopyTo alone writes the body.
                rstream.CopyTo(fs)
            End If
            ' With a known length, exactly that many bytes are copied one at a time.
            For b = 1 To response.ContentLength
                fs.WriteByte(reader.ReadByte)
            Next

            fs.Flush()
            fs.Close()
            response.Close()
            erfolgreich = True
        Catch ex As Exception
            ' On any failure the handles are closed and erfolgreich stays False.
            If fs IsNot Nothing Then fs.Close()
            If response IsNot Nothing Then response.Close()
        End Try
    End Sub

End Class
