Imports System.Drawing.Image
Imports System.Net

Public Class class_webpic

    Public Shared Function WebPic(ByVal ImageURL As String) As Bitmap

        ImageURL = Trim(ImageURL)
        If Not ImageURL.ToLower.StartsWith("http://") And Not ImageURL.ToLower.StartsWith("https://") Then
            ImageURL = "http://" & ImageURL
        End If

        Dim WebClient As New WebClient()
        Dim MemStream As New System.IO.MemoryStream( _
           WebClient.DownloadData(ImageURL))
        Return System.Drawing.Image.FromStream(MemStream)

    End Function

End Class
