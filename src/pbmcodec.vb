Imports System.IO

''' <summary>
''' Provides functionality for phraising and saving/loading PBM (Portable Bitmap Images) data files
''' </summary>
''' <remarks></remarks>
Public Class pbmcodec
    Public CurrentBitmap As New Bitmap(25, 25)
    Private CurrentFile As String = "" 'The Currently Loaded File
    Private CurrentFilePath As String = "" 'The path to the file currently loaded
    Public ImageType As String = "" 'Type of image loaded
    Private CurrentX As Integer = 0 'Last point on the X plain used, used in sub main
    Private CurrentY As Integer = 0 'Las point on the Y plain used, used in sub main
    Private ImageHeight As Integer = 0 'Height of the image
    Private ImageWidth As Integer = 0 'Width of the Image
    Public ImageMaxGreyValue As Integer = 255 'Maximum grey value... used in P2 images...


    ''' <summary>
    ''' Resets all global variables and purges this class's data
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns>Returns true on success</returns>
    Private Function PurgeGlobalData() As Boolean
        Try
            CurrentBitmap = New Bitmap(100, 100)
            CurrentX = 0
            CurrentY = 0
            ImageHeight = 0
            ImageWidth = 0
            ImageMaxGreyValue = 255
            CurrentFile = ""
            CurrentFilePath = ""
            ImageType = ""
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' This is the main sub and does the drawing of the color data out to a drawing canvase
    ''' </summary>
    ''' <remarks></remarks>
    ''' <returns>Returns true on success</returns>
    Private Function DrawToCanvas() As Boolean
        Try
            'Diff Types of image require diffrent interpertation
            Dim CurrentFileSplitSpace() = CurrentFile.Replace(vbCr, " ").Split(" "c)
            Dim ColorList As New ArrayList()
            Dim ColorCounter As Integer = 0
            Dim y As Integer = 0 'Seprate couter used for plain array
            For y = 0 To CurrentFileSplitSpace.Length - 1
                If CurrentFileSplitSpace(y).ToString.Length <> 0 Then
                    ColorList.Add(CurrentFileSplitSpace(y))
                End If
            Next

            'Begin interpetering the raw data into color data
            If ImageType = "P2" Then 'If its a greyscale image
                While ColorCounter <> CurrentFileSplitSpace.Length
                    If CurrentX = form_mainform.bildanzeige.Width Then
                        CurrentX = 0
                        CurrentY = CurrentY + 1
                    End If
                    If CurrentY = form_mainform.bildanzeige.Height Then
                        Exit While
                    End If
                    'Scaled from 0..ImageMaxGreyValue to 0..255
                    Dim Grey As Integer = CInt(Val(ColorList.Item(ColorCounter).ToString) * 255 / ImageMaxGreyValue)
                    CurrentBitmap.SetPixel(CurrentX, CurrentY, Color.FromArgb(255, Grey, Grey, Grey))
                    CurrentX = CurrentX + 1
                    ColorCounter = ColorCounter + 1
                End While
                form_mainform.bild = CurrentBitmap
                form_mainform.bildupdate(form_mainform.bild, True)
            ElseIf ImageType = "P1" Then 'If its a black and white image
                While ColorCounter <> CurrentFileSplitSpace.Length
                    If CurrentX = form_mainform.bildanzeige.Width Then
                        CurrentX = 0
                        CurrentY = CurrentY + 1
                    End If
                    If CurrentY = form_mainform.bildanzeige.Height Then
                        Exit While
                    End If
                    If ColorList.Item(ColorCounter).ToString = "0" Then
                        CurrentBitmap.SetPixel(CurrentX, CurrentY, Color.FromArgb(255, 255, 255, 255))
                    End If
                    If ColorList.Item(ColorCounter).ToString = "1" Then
                        CurrentBitmap.SetPixel(CurrentX, CurrentY, Color.FromArgb(255, 0, 0, 0))
                    End If
                    CurrentX = CurrentX + 1
                    ColorCounter = ColorCounter + 1
                End While
                form_mainform.bild = CurrentBitmap
                form_mainform.bildupdate(form_mainform.bild, True)
            Else 'If neither weve have an unknown image type on our hands
                Return False
            End If
        Catch
            PurgeGlobalData()
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Opens a file and draws it to the canvas using pbmcodec
    ''' </summary>
    ''' <param name="FilePath">The Path to the file</param>
    ''' <returns>Returns true on success</returns>
    Public Function OpenFile(ByVal FilePath As String) As Boolean
        Dim objReader As System.IO.StreamReader = Nothing
        Try
            'Reset all global variables stored in this class streamreader for file
            If FilePath = "" Then
                Throw New ApplicationException("FilePath Cannot Be Null")
            End If
            If Not My.Computer.FileSystem.FileExists(FilePath) Then
                Return False
            End If
            CurrentFilePath = FilePath
            'Begin geting the file supposedly we haven't throw an error yet.
            objReader = New System.IO.StreamReader(FilePath)
            'Purge all existing global data in this class
            PurgeGlobalData()
            'Fisrt Deterime which type of file we have, this is pretty much an array of attributes the first is always the file type
            Dim CurrentLine As String = "#"
            While CurrentLine.StartsWith("#")
                CurrentLine = objReader.ReadLine
            End While
            If CurrentLine.StartsWith("P2") Then
                ImageType = "P2"
            ElseIf CurrentLine.StartsWith("P1") Then
                ImageType = "P1"
            Else
                objReader.Close()
                Return False
            End If
            'Next two lines in granted order are width then height
            CurrentLine = "#"
            While CurrentLine.StartsWith("#")
                CurrentLine = objReader.ReadLine
            End While
            Dim CurrentLineSplit() = CurrentLine.Split(New Char() {" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
            ImageHeight = Val(CurrentLineSplit(1))
            ImageWidth = Val(CurrentLineSplit(0))
            If ImageType = "P2" Then 'If P2 theres another line value for the max pixel value, this doesn't apply to p1, the one and nly line is commented out.
                CurrentLine = "#"
                While CurrentLine.StartsWith("#")
                    CurrentLine = objReader.ReadLine
                End While
                ImageMaxGreyValue = Val(CurrentLine)
            End If

            'Next few lines are rawdata


            CurrentFile = objReader.ReadToEnd
            CurrentFile = CurrentFile.Replace(vbLf, " ").Replace(vbTab, " ")
            objReader.Close()

            'The header dimensions must be positive and covered by the pixel values in the file
            Dim PixelCount As Long = 0
            For Each PixelToken As String In CurrentFile.Replace(vbCr, " ").Split(" "c)
                If PixelToken.Length <> 0 Then
                    PixelCount = PixelCount + 1
                End If
            Next
            If ImageWidth <= 0 OrElse ImageHeight <= 0 OrElse CLng(ImageWidth) * CLng(ImageHeight) > PixelCount Then
                PurgeGlobalData()
                Return False
            End If

            'Velocity checking cause us some problems therefor we staticly set the width and height of the image displaying canvase at this point
            form_mainform.bildanzeige.Width = ImageWidth
            form_mainform.bildanzeige.Height = ImageHeight
            'Create a new bitmap with the file dimentions
            CurrentBitmap = New Bitmap(ImageWidth, ImageHeight)

            'End it off by calling the loop to draw; a value it cannot draw (above the maximum) fails the file
            If Not DrawToCanvas() Then Return False
        Catch
            If objReader IsNot Nothing Then objReader.Close()
            PurgeGlobalData()
            Return False
        End Try
        Return True
    End Function

End Class
