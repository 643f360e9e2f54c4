' Switches the editor's active tool by rewriting the mode flags on form_mainform. Each Tool method
' first calls handlerdeaktivieren so the three shared mouse handlers stop, then clears the other
' mode flags and sets its own. It then shows only the option control its tool needs and sets the
' cursor. Drag-based tools also put a fresh handler into the matching form field and activate it.
' The flags and handler fields live on the form, so whichever method ran last decides the mode.
Imports System.Windows.Forms


Public Class class_werkzeughandler
    Dim eventhandler As New class_eventhandler
    Dim cursorhandler As New class_cursorhandler
    ''' <summary>
    ''' Each handler is switched off in its own Try, so an exception from one does not stop the
    ''' other two. One such case is a field that holds no handler yet. Every exception is discarded.
    ''' </summary>
    Private Sub handlerdeaktivieren()
        Try
            Foto_Editor.form_mainform._handler.Aktiviert = False
        Catch ex As Exception
        End Try
        Try
            Foto_Editor.form_mainform._handlerRect.Aktiviert = False
        Catch ex As Exception

        End Try
        Try
            Foto_Editor.form_mainform._handlerMark.Aktiviert = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Plain pointer mode clears all fourteen mode flags and hides both option controls. It creates
    ''' no mouse handler, so no drawing mode and no ruler handler stays active.
    ''' </summary>
    Public Sub ToolMaus()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(False)
        End With
    End Sub
    ''' <summary>
    ''' In selection mode only mark is set. A new class_MouseRulerMark bound to bildanzeige replaces
    ''' the one in _handlerMark. The old instance was deactivated just before, so it stops acting
    ''' before its reference is overwritten.
    ''' </summary>
    Public Sub ToolMarkieren()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = False
            .mark = True
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(False)
            ' Any exception from creating or activating the handler is swallowed, so the mode
            ' flags stay set even if no handler ends up active.
            Try
                ._handlerMark = New class_MouseRulerMark(.bildanzeige)
                ._handlerMark.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The cut tool uses the same class_MouseRulerMark setup as ToolMarkieren. It differs only in
    ''' setting ausschn instead of mark, so code reading the flags tells selecting and cutting apart
    ''' by those two.
    ''' </summary>
    Public Sub ToolAusschneiden()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = True
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(False)
            Try
                ._handlerMark = New class_MouseRulerMark(.bildanzeige)
                ._handlerMark.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The measuring tool sets messen and activates a new class_MouseRuler in _handler. ToolLine
    ''' uses the same handler type and field, so the two modes differ only by messen versus
    ''' linieakt.
    ''' </summary>
    Public Sub ToolMessen()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .fuellen = False
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .messen = True
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(False)
            Try
                ._handler = New class_MouseRuler(.bildanzeige)
                ._handler.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The pencil tool sets zeichn and passes the pencil icon resource to the cursor handler. No
    ''' mouse handler is created, so all three handler fields stay deactivated.
    ''' </summary>
    Public Sub ToolStift()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = True
            .mark = False
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(My.Resources.stock_tool_pencil_16)
        End With
    End Sub
    ''' <summary>
    ''' This is the only method that shows Usc_pinselauswahl1, and every other tool method hides it
    ''' again.
    ''' </summary>
    Public Sub ToolPinsel()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = True
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = True
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(My.Resources.stock_tool_paintbrush_22)
        End With
    End Sub
    ''' <summary>
    ''' The colour picker sets pipetteakt with the picker icon and creates no mouse handler.
    ''' </summary>
    Public Sub ToolPipette()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .rechteckakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .zeichn = False
            .mark = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = True
            .linieakt = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(My.Resources.stock_tool_color_picker_16)
        End With
    End Sub
    ''' <summary>
    ''' The fill tool sets fuellen with the bucket icon and creates no mouse handler.
    ''' </summary>
    Public Sub ToolFuellen()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .fuellen = True
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(My.Resources.stock_tool_bucket_fill_16)
        End With
    End Sub
    ''' <summary>
    ''' The line tool sets linieakt with the cross cursor and, like ToolMessen, activates a fresh
    ''' class_MouseRuler in _handler.
    ''' </summary>
    Public Sub ToolLine()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .fuellen = False
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = True
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(Cursors.Cross)
            Try
                ._handler = New class_MouseRuler(.bildanzeige)
                ._handler.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' For a plain rectangle, rechteckakt is set alone with rechteckgradient cleared. A new
    ''' class_MouseRulerRect goes into _handlerRect, the field all four shape tools share.
    ''' </summary>
    Public Sub ToolRectangleNormal()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .rechteckakt = True
            .rechteckgradient = False
            .kreisgradient = False
            .zeichn = False
            .mark = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(Cursors.Cross)
            Try
                ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                ._handlerRect.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Both rechteckakt and rechteckgradient are set, so the gradient flag modifies the rectangle
    ''' mode rather than naming a separate shape. The handler setup is identical to
    ''' ToolRectangleNormal.
    ''' </summary>
    Public Sub ToolRectangleGradient()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .rechteckakt = True
            .rechteckgradient = True
            .kreisgradient = False
            .zeichn = False
            .mark = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(Cursors.Cross)
            Try
                ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                ._handlerRect.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' For a plain circle, kreisakt is set with kreisgradient cleared. The same
    ''' class_MouseRulerRect handler as the rectangle tools is used, so only the flags tell circle
    ''' tools from rectangle tools.
    ''' </summary>
    Public Sub ToolCircleNormal()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .rechteckakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .zeichn = False
            .mark = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = True
            .pipetteakt = False
            .linieakt = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(Cursors.Cross)
            Try
                ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                ._handlerRect.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Both kreisakt and kreisgradient are set, mirroring ToolRectangleGradient. rechteckgradient
    ''' is cleared, so no shape tool here leaves two gradient flags on.
    ''' </summary>
    Public Sub ToolCircleGradient()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .rechteckakt = False
            .rechteckgradient = False
            .kreisgradient = True
            .zeichn = False
            .mark = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = True
            .pipetteakt = False
            .linieakt = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(Cursors.Cross)
            Try
                ._handlerRect = New class_MouseRulerRect(.bildanzeige)
                ._handlerRect.Aktiviert = True
            Catch ex As Exception
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The magnifier sets lupeakt and is the only method that shows Usc_lupe1. No mouse handler is
    ''' created.
    ''' </summary>
    Public Sub ToolLupe()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .fuellen = False
            .messen = False
            .txteinf = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = True
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = True
            cursorhandler.SetDrawCursor(False)
        End With
    End Sub
    ''' <summary>
    ''' Clears the other mode flags but leaves txteinf as it was. It creates no mouse handler and
    ''' then opens form_texteinf.
    ''' </summary>
    Public Sub ToolInsertText()
        Call Me.handlerdeaktivieren()
        With Foto_Editor.form_mainform
            .fuellen = False
            .zeichn = False
            .mark = False
            .rechteckakt = False
            .messen = False
            .kreisakt = False
            .pipetteakt = False
            .linieakt = False
            .rechteckgradient = False
            .kreisgradient = False
            .ausschn = False
            .pinselakt = False
            .lupeakt = False
            .Usc_pinselauswahl1.Visible = False
            .Usc_lupe1.Visible = False
            cursorhandler.SetDrawCursor(False)
        End With
        ' The dialog opens only after the flags are cleared, so no other mode flag is set when it
        ' appears.
        form_texteinf.Show()

    End Sub
End Class
