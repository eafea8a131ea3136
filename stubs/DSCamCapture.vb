' Stand-in for the program's DirectShow camera helper DSCamCapture (its source is not in the
' repository and DirectShow is Windows-only). A camera is a device, not rebuilt: this helper finds
' no capture device, so the registration form lists none.

Public Class DSCamCapture
    Implements IDisposable

    ''' <summary>
    ''' Frame sizes a camera may be asked for; the registration form lists the names with every "s"
    ''' removed.
    ''' </summary>
    Public Enum FrameSizes
        s160x120
        s320x240
        s640x480
        s800x600
        s1024x768
        s1280x720
    End Enum

    ''' <summary>
    ''' The names of the capture devices found: none.
    ''' </summary>
    Public Function GetCaptureDevices() As String()
        Return New String() {}
    End Function

    ''' <summary>
    ''' Places the preview window; there is no preview without a device.
    ''' </summary>
    Public Sub ResizeWindow(x As Integer, y As Integer, width As Integer, height As Integer)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
