#Region "Edit Functions from Capture Class"

''' <summary>
''' All three share one signature, but are distinct delegate types and cannot be assigned to each
''' other.
''' </summary>
Public Delegate Sub CaptureFishedEventHandler(ByVal sender As Object, ByVal e As CaptureEventArgs)
Public Delegate Sub CaptureFishedEventHandlerMark(ByVal sender As Object, ByVal e As CaptureEventArgs)
Public Delegate Sub CaptureFishedEventHandlerRect(ByVal sender As Object, ByVal e As CaptureEventArgs)

#End Region
