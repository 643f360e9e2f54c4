Imports System.Net
Imports System.IO
Imports System.Threading

Public Class class_update

    Dim link, ziel As String
    Public erfolgreich As Boolean = False
    Public updatethread As New System.Threading.Thread(AddressOf StartUpdate)

    Public Sub New(ByVal link As String, ByVal ziel As String)
        Me.link = link
        Me.ziel = ziel
    End Sub

    Public Sub StartUpdate()
        Try


            Dim request As WebRequest = WebRequest.Create(link)
            Dim response = request.GetResponse()
            Dim rstream As Stream = response.GetResponseStream
            Dim reader As New BinaryReader(rstream)
            Dim fs As New FileStream(ziel, FileMode.Create)
            Dim b As Long

            For b = 1 To response.ContentLength
                fs.WriteByte(reader.ReadByte)
            Next

            fs.Flush()
            fs.Close()
            erfolgreich = True
        Catch ex As Exception

        End Try
    End Sub

End Class
