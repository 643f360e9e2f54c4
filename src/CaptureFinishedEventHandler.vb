' Three delegates with one signature, each typing the CaptureFinished event of class_MouseRuler,
' class_MouseRulerMark or class_MouseRulerRect.
#Region "Edit Functions from Capture Class"

Public Delegate Sub CaptureFinishedEventHandler(ByVal sender As Object, ByVal e As CaptureEventArgs)
Public Delegate Sub CaptureFinishedEventHandlerMark(ByVal sender As Object, ByVal e As CaptureEventArgs)
Public Delegate Sub CaptureFinishedEventHandlerRect(ByVal sender As Object, ByVal e As CaptureEventArgs)

#End Region
