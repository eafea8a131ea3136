' Stand-in for the program's DirectShow camera helper DSCamCapture (its source is not in the
' repository and DirectShow is Windows-only). A camera is a device, not rebuilt: this helper lists
' one capture device, whose frames (Emgu.vb's Capture) are blank.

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
    ''' The names of the capture devices found: one stand-in camera.
    ''' </summary>
    Public Function GetCaptureDevices() As String()
        Return New String() {"Blank Camera"}
    End Function

    ''' <summary>
    ''' Places the preview window; the stand-in device has none (frames come from Emgu's Capture).
    ''' </summary>
    Public Sub ResizeWindow(x As Integer, y As Integer, width As Integer, height As Integer)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
