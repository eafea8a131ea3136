' Stand-in for the Emgu CV camera capture (not served by any registry here). A camera is a
' device, not rebuilt: a Capture yields a blank frame of the size asked of it (640 x 480 until
' set).

Namespace Emgu.CV.CvEnum

    Public Enum CAP_PROP
        CV_CAP_PROP_FRAME_WIDTH
        CV_CAP_PROP_FRAME_HEIGHT
        CV_CAP_PROP_FPS
    End Enum

End Namespace

Namespace Emgu.CV.[Structure]

    ''' <summary>
    ''' A colour in blue, green, red order.
    ''' </summary>
    Public Structure Bgr
        Public Property Blue As Double
        Public Property Green As Double
        Public Property Red As Double
    End Structure

End Namespace

Namespace Emgu.CV

    ''' <summary>
    ''' An image of the given size; a stand-in frame is blank (black).
    ''' </summary>
    Public Class Image(Of TColor, TDepth)
        Public Sub New(width As Integer, height As Integer)
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Width As Integer
        Public ReadOnly Property Height As Integer

        Public Function ToBitmap() As Bitmap
            Dim bmp As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.Black)
            End Using
            Return bmp
        End Function
    End Class

    Public Class Capture
        Implements IDisposable

        Private _width As Integer = 640
        Private _height As Integer = 480

        Public Sub New(camIndex As Integer)
        End Sub

        Public Sub SetCaptureProperty([property] As CvEnum.CAP_PROP, value As Double)
            If [property] = CvEnum.CAP_PROP.CV_CAP_PROP_FRAME_WIDTH AndAlso value >= 1 Then
                _width = CInt(value)
            ElseIf [property] = CvEnum.CAP_PROP.CV_CAP_PROP_FRAME_HEIGHT AndAlso value >= 1 Then
                _height = CInt(value)
            End If
        End Sub

        Public Function QueryFrame() As Image(Of [Structure].Bgr, Byte)
            Return New Image(Of [Structure].Bgr, Byte)(_width, _height)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
