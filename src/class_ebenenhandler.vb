Public Class class_ebenenhandler

    ''' <summary>
    ''' creates a new layer/ebene
    ''' </summary>
    ''' <param name="ebenenbild"></param>
    ''' <param name="ebenenname"></param>
    Public Sub ebeneerstellen(ByVal ebenenbild As Bitmap, ByVal ebenenname As String)

        Try
            With form_mainform
                .Usc_sidebar1.ebenenpanel1.Controls.Add(New usc_ebene(ebenenbild, ebenenname))
                ' The new panel is the last in Controls, after any hidden by ebeneloeschen. Panels
                ' stack 55 px apart, so the third sits at y 110. The first keeps its default location.
                Dim neue As Integer = .Usc_sidebar1.ebenenpanel1.Controls.Count - 1
                If neue > 0 Then
                    .Usc_sidebar1.ebenenpanel1.Controls(neue).Location = New Point(0, 55 * neue)
                End If
                .ebenenanzahl += 1
            End With

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' deletes a layer/ebene
    ''' </summary>
    ''' <param name="position"></param>
    ''' <param name="temp"></param>
    Public Sub ebeneloeschen(ByVal position As Integer, ByVal temp As Boolean)

        Try
            With form_mainform
                If Not (.ebenenanzahl < 1) Then
                    ' Panels are only hidden, not removed from Controls. Errors such as a bad
                    ' position are ignored without notice.
                    .Usc_sidebar1.ebenenpanel1.Controls(position).Hide()
                    .ebenenanzahl -= 1
                End If
            End With
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' removes multiple layers
    ''' </summary>
    ''' <param name="anzahl"></param>
    Public Sub ebeneloeschen(ByVal anzahl As Integer)
        Try
            With form_mainform


                For i As Integer = 0 To anzahl - 1
                    If Not (.ebenenanzahl < 1) Then
                        ' Hides the panels at indices 0 to anzahl - 1 and stops counting down at
                        ' zero.
                        .Usc_sidebar1.ebenenpanel1.Controls(i).Hide()
                        .ebenenanzahl -= 1
                    End If

                Next
            End With
        Catch
        End Try
    End Sub
End Class
