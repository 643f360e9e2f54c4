Imports System.IO
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Collections.Specialized

''' <summary>
''' Class to convert a Bitmap to an AscII-Image!
''' </summary>
Public Class class_Picture2AscII
    Implements IDisposable

    ''' <summary>
    ''' Ordered light to dark: index 0 (space) stands for white and the last character for black.
    ''' Its length sets the divisor in Convert2AscII.
    ''' </summary>
    Private Const ASCIITABLE As String = " .,-~*:!=+;iotxsO&8%#$XH@M"

    ''' <summary>
    ''' Element that holds the Picture we work On.
    ''' </summary>
    Private myPicture As Bitmap

    ''' <summary>
    ''' Collection containing the resulting AscII-Strings.
    ''' </summary>
    Private myLines As StringCollection

    ''' <summary>
    '''     Event that is raised after each line.
    ''' </summary>
    Public Event Busy(ByVal value As Integer, ByVal maxValue As Integer)

    ''' <summary>
    ''' Eventhandler
    ''' </summary>
    Private eventhandler As New class_eventhandler

    ''' <summary>
    '''     Deletes the Picture after we are done!
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only this object's own bitmap is disposed. A bitmap passed to Load stays with its
        ' caller.
        If myPicture IsNot Nothing Then
            myPicture.Dispose()
        End If
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    '''     Loads a Picture into the Handler.
    ''' </summary>
    ''' <param name="pictureFile">The Filename of the Picture.</param>
    Public Sub Load(ByVal pictureFile As String)
        Dim pic As FileInfo = New FileInfo(pictureFile)

        If pic.Exists = False Then
            Throw New FileNotFoundException("Picture not Found!", pic.FullName)
        End If

        ' Checked above so that a missing file gives FileNotFoundException with the full path. The
        ' bitmap keeps the file open until Dispose.
        myPicture = New Bitmap(pictureFile)
    End Sub

    Public Sub Load(ByVal picture As Bitmap)
        ' Cloned so the caller may dispose or change its bitmap without affecting the conversion.
        myPicture = picture.Clone
    End Sub

    ''' <summary>
    '''     Converts an Bitmap into an AscII-Picture represented by Strings.
    ''' </summary>
    ''' <param name="columns">How many Columns will the text have.</param>
    ''' <param name="rows">How many Rows will the text have.</param>
    ''' <param name="threshold">When do we stop converting</param>
    Public Sub Convert2AscII(ByVal columns As Integer, ByVal rows As Integer, ByVal threshold As Integer)
        Try

            ' Progress reports (0, 1) first, then (y, height) once per output row.
            RaiseEvent Busy(0, 1)

            ' Über die Dimension des Bildes sieht der Nutzer nur die Werte, welche die 
            ' einzelnen Pixel beschreiben. Für unsere Rechenoperationen benötigen wir aber
            ' die Dimension selber um bspw. Zugriffe auf bestimmte Pixel, oder aber die 
            ' Gesamtanzahl berechnen zu können.
            Dim width As Integer = myPicture.Width
            Dim height As Integer = myPicture.Height

            ' Ist ein wenig wie Hexerei; aber gut; hier wird erstmal die Spaltenbreite nebst 
            ' Zeilenhöhe berechnet. Es geht also darum, dass wir quasi den 
            ' Bildschirminhalt rastern bzw. gleichmässig verteilen, bei einem Bild der Größe
            ' 100x200 und einem AScII-Ergebnis von 200x400 würde z.B das Bild genau 
            ' einmal in das Ascii-Bild passen somit kann man die Schleifen über die Pixel
            ' auf die Hälfte reduzieren, da wir das grobe Bild bereits haben aber eben 
            ' mit Ascii-Char.
            Dim xStep As Integer = Math.Ceiling(width / columns)
            ' For positive sizes, Ceiling keeps each step at least 1, so the output may have fewer
            ' cells than asked. Width 100 with 30 columns gives step 4 and 25 columns. Zero
            ' columns or rows end in the catch.
            Dim yStep As Integer = Math.Ceiling(height / rows)

            ' Hier ist nur die Sammlung der Strings um später eine Ascii-Grafik bauen zu können.
            myLines = New StringCollection()

            Dim chars() As Char = ASCIITABLE.ToCharArray()

            ' Eigentliche Erzeugung des Bildes, dazu wird die y-Achse durchlaufen (!) wir färben 
            ' also erstmal Zeile für Zeile ein Ascii-Image
            For y As Integer = 0 To height - 1 Step yStep
                Dim currentLine As String = ""

                ' Dieser Zuweisung ist einzig dem Fortschrittsbalken (Handler) des Nutzers gewidmet.
                RaiseEvent Busy(y, height)

                ' Auf der Y-Achse verschieben wir uns um die OBEN entstand berechnete 
                ' Schrittbreite auf der Y-Achse. Suchen sozusagen die Pixel-Dichte je nach angegebener
                ' xStep-Größe.
                For x As Integer = 0 To width - 1 Step xStep
                    Dim totalBrightness As Integer = 0
                    Dim red As Integer
                    Dim green As Integer
                    Dim blue As Integer

                    Dim pixelCount As Integer = 0

                    ' Ähnliche Ideen wie oben; zu diesem Zeitpunkt suchen wir nun quasi 
                    ' aber, die bereits belegten Pixel bzw. Suchen hier nun die Farbwerte
                    ' der Pixel (Nur für Aufgerasterte stellen! nicht für alle!?)
                    For o As Integer = 0 To yStep - 1

                        For p As Integer = 0 To xStep - 1
                            ' (x, y) itself always passes this test, so pixelCount is at least 1
                            ' before the division below.
                            If x + p < width AndAlso y + o < height Then
                                Dim pixelColor As Color = myPicture.GetPixel(x + p, y + o)
                                red = pixelColor.R
                                green = pixelColor.G
                                blue = pixelColor.B

                                totalBrightness += (red + green + blue) \ 3
                                pixelCount += 1
                            End If
                        Next
                    Next
                    ' The divisor is 255 \ 26 + 1 = 10, giving an index of 0–25. Average 0 gives
                    ' 25 ('M'), 255 gives 0 (space), and 100 gives 155 \ 10 = 15 ('s').
                    totalBrightness = (255 - (totalBrightness \ pixelCount)) \ (255 \ ASCIITABLE.Length + 1)

                    ' Indices up to threshold become blank, so MaximumThreshHold blanks every cell
                    ' and a negative threshold blanks none.
                    If totalBrightness <= threshold Then totalBrightness = 0
                    ' We are using char!
                    currentLine &= chars(totalBrightness)
                Next

                ' Add a line to the Stringcollection.
                myLines.Add(currentLine)
            Next

        Catch ex As Exception
            ' Any failure ends the conversion here, and rows built so far remain in myLines.
            eventhandler.ShowError("Es ist ein Fehler aufgetreten!", ex)
        End Try


    End Sub

    ''' <summary>
    '''     Converts the Result back to its String-Representation.
    ''' </summary>
    ''' <returns>The String-Representation of the AscII-Image.</returns>
    Public Overrides Function ToString() As String
        Dim builder As StringBuilder = New StringBuilder()
        Dim line As String

        ' myLines is Nothing until Convert2AscII has run, so call that first.
        For Each line In myLines
            builder.Append(line)
            builder.Append(vbCrLf)
        Next
        Return builder.ToString()
    End Function

    ''' <summary>
    '''     Save the Result.
    ''' </summary>
    ''' <param name="fileName">The Filename to Save to.</param>
    Public Sub Save(ByVal fileName As String)
        ' StreamWriter(path) overwrites an existing file and writes UTF-8. Using closes it also
        ' when writing fails.
        Using writer As StreamWriter = New StreamWriter(fileName)
            writer.Write(ToString())
        End Using
    End Sub

    ''' <summary>
    '''     Get a Preview of the Bitmap we Converted.
    ''' </summary>
    Public ReadOnly Property PicturePreview As Image
        Get
            If myPicture Is Nothing Then
                Return Nothing
            End If

            Dim width As Integer, height As Integer, proportion As Double

            ' The longer side becomes 200 px and the ratio is kept, so 800×600 gives 200×150.
            ' Squares take the Else branch. Each call returns a new bitmap for the caller to
            ' dispose.
            If myPicture.Width > myPicture.Height Then
                proportion = myPicture.Height / myPicture.Width
                width = 200
                height = CInt((width * proportion))
            Else
                proportion = myPicture.Width / myPicture.Height
                height = 200
                width = CInt((height * proportion))
            End If

            Dim bmp As Bitmap = New Bitmap(myPicture, width, height)

            Return bmp
        End Get
    End Property

    ''' <summary>
    '''     Delivers the Converted Lines of the Image.
    ''' </summary>
    Public ReadOnly Property Lines As StringCollection
        Get
            ' Returns the live collection, not a copy. A later Convert2AscII assigns a new one, so
            ' earlier references keep the old lines.
            Return myLines
        End Get
    End Property

    ''' <summary>
    '''     Delivers the maximum Color Value.
    ''' </summary>
    Public ReadOnly Property MaximumThreshHold As Integer
        Get
            Return ASCIITABLE.Length - 1
        End Get
    End Property

End Class
