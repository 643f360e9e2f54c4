Imports System.Xml
Public Class class_xmlreader

    Public Function ReadXML(ByVal pfad As String) As Bitmap
        Dim rxr As New XmlTextReader(pfad)
        Dim s As String
        Dim bytes() As Byte
        Dim ms As System.IO.MemoryStream
        Dim returnbild As Bitmap

        rxr.XmlResolver = Nothing
        ' This expects the "Byte-Array" root that class_xmlwriter produces. FromBase64String skips
        ' the line breaks placed inside the text.
        rxr.ReadStartElement("Byte-Array")
        s = rxr.ReadString
        bytes = System.Convert.FromBase64String(s)
        ms = New System.IO.MemoryStream(bytes)
        ' The MemoryStream is not closed, which leaves the stream the Bitmap reads from open.
        returnbild = New Bitmap(ms)
        rxr.Close()
        Return returnbild
    End Function
End Class
