Imports System.Xml
Public Class class_xmlwriter
  
    Public Sub WriteXML(ByVal pfad As String, ByVal bit As Bitmap)
        Dim wxr As New XmlTextWriter(pfad, System.Text.Encoding.Default)
        wxr.Formatting = Formatting.Indented
        wxr.WriteStartDocument()
        wxr.WriteStartElement("Byte-Array")

        Dim pictureBitmap As New Bitmap(bit)
        Dim pictureStream As New System.IO.MemoryStream
        ' The bitmap is copied and re-encoded as JPEG, so the stored image is lossy.
        pictureBitmap.Save(pictureStream, System.Drawing.Imaging.ImageFormat.Jpeg)
        Dim pictureData As Byte()
        pictureData = pictureStream.ToArray()
        pictureStream.Dispose()
        pictureBitmap.Dispose()
        Dim encdata As String = System.Convert.ToBase64String(pictureData)
        Dim gesamt As String = ""
        ' The loop body runs before its test, so the first 68 characters are always split off. For
        ' example, 150 characters become lines of 68, 68 and 14, and each line is preceded by a
        ' newline.
        Do
            gesamt = gesamt & Environment.NewLine & encdata.Substring(0, 68)
            encdata = encdata.Substring(68)
        Loop Until encdata.Length <= 68

        ' The last piece of 68 or fewer characters is followed by a closing newline.
        gesamt = gesamt & Environment.NewLine & encdata & Environment.NewLine
        wxr.WriteString(gesamt)

        wxr.WriteEndElement()

        wxr.WriteEndDocument()
        wxr.Close()
    End Sub
End Class
