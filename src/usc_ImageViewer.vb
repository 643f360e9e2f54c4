Option Strict On
Option Explicit On

Imports System.IO
Imports System.Windows.Forms

Public Class usc_ImageViewer

    'vars
    Private eventhandler As New class_eventhandler
    Private mFolder As String
    Private mImageList As ArrayList
    Private mImagePosition As Integer
    Private mPreviousImage As Image
    Private mCurrentImage As Image
    Private mNextImage As Image


    Private Sub ImageViewer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Dim mDirectoryInfo As DirectoryInfo
        Dim mFileInfo As FileInfo
        Dim i As Integer
        Dim mFilesFound() As FileInfo

        ' Use the ShowDialog Method to set the folder that we will need
        ' to get a list of files.

        'Just so you Know
        'This Dialog box can have it's Description Property changed 
        'and you can turn off it's ShowNewFolderButton like this

        Me.folderBrowserDialog1.Description = "Ordner auswählen."
        Me.folderBrowserDialog1.ShowNewFolderButton = False

        Dim mDialogResult As DialogResult = Me.folderBrowserDialog1.ShowDialog
        If mDialogResult = DialogResult.OK Then

            mFolder = Me.folderBrowserDialog1.SelectedPath

            ' An empty path exits before the list is rebuilt, so the previous list and position
            ' stay in use.
            If Not String.IsNullOrEmpty(mFolder) Then
                Me.txtImageDirectory.Text = mFolder
            Else
                Exit Sub
            End If

            ' Each browse starts a fresh list and resets the position to 0, so an empty folder
            ' gives Count 0 and no current picture.
            mImageList = New ArrayList

            ' We want to loop through the files at first, in order to
            ' load them into the image array list.  First, get a directory
            ' object using mFolder
            mDirectoryInfo = New DirectoryInfo(mFolder)
            ' Now get the list of files. This returns an array
            ' of FileInfo classes that represent each file
            mFilesFound = mDirectoryInfo.GetFiles("*.*")
            ' Now loop through the array, only adding images
            For i = 0 To mFilesFound.Length - 1
                mFileInfo = mFilesFound(i)
                ' ToUpper makes the match case-insensitive, so ".jpg" and ".JPG" both count; other
                ' extensions such as ".jpeg" are left out.
                Select Case mFileInfo.Extension.ToUpper
                    Case ".JPG"
                        mImageList.Add(mFileInfo.FullName)
                    Case ".BMP"
                        mImageList.Add(mFileInfo.FullName)
                    Case ".GIF"
                        mImageList.Add(mFileInfo.FullName)
                    Case ".PNG"
                        mImageList.Add(mFileInfo.FullName)
                    Case Else
                    ' Other file...
                End Select
            Next

            ' Now you have mImageList containing an arraylist of all of
            ' the image file names.  First, set the first image to 0
            mImagePosition = 0

            SetImages()

        End If

    End Sub

    'This sub sets the 3 preview Images (previous, current, next)
    Private Sub SetImages()

        Me.mPreviousImage = Nothing
        Me.mNextImage = Nothing
        Me.mCurrentImage = Nothing

        ' Position 0 has no predecessor, so the previous box is cleared instead.
        If Me.mImagePosition > 0 Then
            ' A file that fails to load is skipped without a message, and its box keeps the image
            ' it showed before.
            Try
                'Get a new Bitmap Object
                Dim mMyCallBack As Image.GetThumbnailImageAbort
                Dim mMyBitmap As Bitmap
                mMyCallBack = AddressOf Me.ThumbnailCallback
                mMyBitmap = New Bitmap(Me.mImageList.Item(Me.mImagePosition - 1).ToString)
                ' Thumbnail sizes match the boxes: 160x100 for the side boxes, 320x200 for the
                ' current one.
                Me.mPreviousImage = mMyBitmap.GetThumbnailImage(160, 100, mMyCallBack, IntPtr.Zero)
                picPreviousImage.Image = Me.mPreviousImage
                mMyBitmap.Dispose()
                mMyCallBack = Nothing
                Me.mPreviousImage = Nothing
            Catch mException As Exception
            End Try
        Else
            Me.picPreviousImage.Image = Nothing
        End If
        If Me.mImagePosition < Me.mImageList.Count Then
            Try
                Dim mMyCallBack As Image.GetThumbnailImageAbort
                Dim mMyBitmap As Bitmap
                mMyCallBack = AddressOf Me.ThumbnailCallback
                mMyBitmap = New Bitmap(Me.mImageList.Item(Me.mImagePosition).ToString)
                Me.mCurrentImage = mMyBitmap.GetThumbnailImage(320, 200, mMyCallBack, IntPtr.Zero)
                Me.picCurrentImage.Image = Me.mCurrentImage
                mMyBitmap.Dispose()
                Me.mCurrentImage = Nothing
                mMyCallBack = Nothing
            Catch mException As Exception
            End Try
        Else
            Me.picCurrentImage.Image = Nothing
        End If

        ' Only an index up to Count-2 has a successor; at the last picture the next box is
        ' cleared.
        If Me.mImagePosition < Me.mImageList.Count - 1 Then
            Try
                ' Declare a bitmap variable, and a thumbnail abort as well
                Dim mMyCallBack As Image.GetThumbnailImageAbort
                Dim mMyBitmap As Bitmap
                mMyCallBack = AddressOf Me.ThumbnailCallback
                mMyBitmap = New Bitmap(Me.mImageList.Item(Me.mImagePosition + 1).ToString)
                Me.mNextImage = mMyBitmap.GetThumbnailImage(160, 100, mMyCallBack, IntPtr.Zero)
                Me.picNextImage.Image = Me.mNextImage
                mMyBitmap.Dispose()
                mMyCallBack = Nothing
                Me.mNextImage = Nothing
            Catch mException As Exception
            End Try
        Else
            Me.picNextImage.Image = Nothing
        End If

        GC.Collect()

    End Sub

    Public Function ThumbnailCallback() As Boolean

        ' Returning False never asks the thumbnail creation to abort.
        Return False 'nothing to see here, move along...
    End Function

    Private Sub btnPreviousImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousImage.Click
        ' At position 0 the previous box is empty, so the click does nothing and the position
        ' never drops below 0.
        If Me.mImagePosition >= 0 And Not IsNothing(Me.picPreviousImage.Image) Then
            Me.mImagePosition -= 1
            SetImages()
        End If
    End Sub

    Private Sub btnNextImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextImage.Click
        ' The Nothing check covers clicks before a folder is chosen; the bound keeps the position
        ' at most Count-1.
        If Me.mImageList IsNot Nothing AndAlso Me.mImagePosition <= Me.mImageList.Count - 2 Then
            Me.mImagePosition += 1
            SetImages()
        End If
    End Sub

    Private Sub btnOpenImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenImage.Click
        'btnopen-eventhandler for ImageViewer
        'cause there isnt a specific ImageViewer we open the picture in form_mainform

        Try

            form_mainform.bildoeffnen(mImageList.Item(mImagePosition).ToString, True)
            form_mainform.dateipfad = mImageList.Item(mImagePosition).ToString
        Catch ex As Exception
            eventhandler.ShowError("Could not open Picture!", ex)
        End Try
        ' Runs after the Try block, so the dialog closes whether or not opening succeeded.
        form_advopen.Close()

    End Sub


End Class
