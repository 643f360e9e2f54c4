Public Class class_cursorhandler

    ''' <summary>
    ''' A Nothing bitmap leaves the cursor unchanged, and any failure falls back to the arrow.
    ''' </summary>
    Public Sub SetDrawCursor(ByVal CursorBitmap As Bitmap)
        Try
            If Not CursorBitmap Is Nothing Then
                ' GetIcon only tests that a handle can be made. The cursor below is built from its
                ' own GetHicon call.
                Dim icon As New GetIcon(CursorBitmap)

                If Not icon.NewIcon Is Nothing Then

                    ' Einlesen des selbstgezeichneten Cursors
                    form_mainform.bildanzeige.Cursor = New Cursor(CursorBitmap.GetHicon())

                End If
            End If
        Catch
            ' set standard cursor 
            form_mainform.bildanzeige.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' this function set cursor to standart cursors
    ''' </summary>
    ''' <param name="cursortype"></param>
    Public Sub SetDrawCursor(ByVal cursortype As Cursor)

        Try
            form_mainform.bildanzeige.Cursor = cursortype
        Catch
            form_mainform.bildanzeige.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' this function set cursor to standart mouse cursor
    ''' </summary>
    ''' <param name="Bool"></param>
    Public Sub SetDrawCursor(ByVal Bool As Boolean)

        ' Only False has an effect; True leaves the cursor as it is.
        If Bool = False Then
            form_mainform.bildanzeige.Cursor = Cursors.Arrow
        End If

    End Sub

    ''' <summary>
    ''' converts a bitmap to an icon
    ''' </summary>
    Public Class GetIcon

        Private _hbitmap As Bitmap = Nothing

        Public Sub New(ByVal hBitmap As Bitmap)
            Me._hbitmap = hBitmap
        End Sub

        Public ReadOnly Property NewIcon() As Icon
            Get
                Return Me.ConvertToIcon
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing instead of throwing, which SetDrawCursor checks.
        ''' </summary>
        Private Function ConvertToIcon() As Icon
            Try
                Dim ptr As IntPtr = Me._hbitmap.GetHicon

                Return Icon.FromHandle(ptr)

            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class

End Class
