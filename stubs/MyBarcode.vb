' Stand-in for the MyBarcode EAN-13 barcode control (not served by any registry here): a small
' working replacement, written from the EAN-13 symbol layout, that draws the real bars of its Value
' (12 digits, or 13 with a correct check digit; the check digit is computed) on screen and on any
' Graphics given to PrintToGraphics.

Namespace MyBarcode

    Public Class EAN13Barcode
        Inherits Control

        ' Left-hand odd-parity (set A) codes of the digits 0-9; the right-hand (set C) code of a digit
        ' is its set A code with every module inverted, and the even-parity (set B) code is the set C
        ' code read backwards.
        Private Shared ReadOnly SetA As String() = {"0001101", "0011001", "0010011", "0111101", "0100011", "0110001", "0101111", "0111011", "0110111", "0001011"}
        ' Which of the six left-hand digits use set A or set B, chosen by the first digit.
        Private Shared ReadOnly Parity As String() = {"AAAAAA", "AABABB", "AABBAB", "AABBBA", "ABAABB", "ABBAAB", "ABBBAA", "ABABAB", "ABABBA", "ABBABA"}
        ' Quiet zones in modules: the first digit is printed in the left one.
        Private Const QuietLeft As Integer = 11
        Private Const QuietRight As Integer = 7
        Private Const TotalModules As Integer = QuietLeft + 95 + QuietRight

        Private _value As String = "000000000000"

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' The 12 data digits (a 13th digit, if given, must be the right check digit).
        ''' </summary>
        Public Property Value As String
            Get
                Return _value
            End Get
            Set(value As String)
                Dim v As String = If(value, "").Trim()
                If Not (v.Length = 12 OrElse v.Length = 13) OrElse Not v.All(Function(ch) ch >= "0"c AndAlso ch <= "9"c) Then
                    Throw New ArgumentException("An EAN-13 value is 12 digits (or 13 with its check digit): """ & value & """")
                End If
                If v.Length = 13 AndAlso CheckDigit(v.Substring(0, 12)) <> AscW(v(12)) - AscW("0"c) Then
                    Throw New ArgumentException("Wrong EAN-13 check digit: """ & value & """")
                End If
                _value = v.Substring(0, 12)
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Bar height in millimetres; 0 fits the bars to the space given.
        ''' </summary>
        Public Property BarHeight As Double
        ''' <summary>
        ''' Width of the narrowest bar in millimetres; 0 fits the symbol to the width given.
        ''' </summary>
        Public Property BarWidth As Double = 0.33
        ''' <summary>
        ''' Prints the digits under the bars.
        ''' </summary>
        Public Property ShowBarcodeText As Boolean
        ''' <summary>
        ''' Prints the check digit with the other digits.
        ''' </summary>
        Public Property ShowCheckSum As Boolean

        ''' <summary>
        ''' The check digit of 12 data digits: digits in odd places count once, in even places
        ''' three times, and the check digit brings the total to a multiple of 10.
        ''' </summary>
        Private Shared Function CheckDigit(digits12 As String) As Integer
            Dim sum As Integer = 0
            For i As Integer = 0 To 11
                Dim d As Integer = AscW(digits12(i)) - AscW("0"c)
                sum += If(i Mod 2 = 0, d, 3 * d)
            Next
            Return (10 - sum Mod 10) Mod 10
        End Function

        ''' <summary>
        ''' The 13 digits of the symbol: Value and its check digit.
        ''' </summary>
        Private Function FullDigits() As String
            Return _value & CheckDigit(_value).ToString()
        End Function

        ''' <summary>
        ''' The 95 modules of the symbol, True for a bar: start guard, six left digits, centre
        ''' guard, six right digits, end guard.
        ''' </summary>
        Private Function Modules() As String
            Dim digits As String = FullDigits()
            Dim sb As New System.Text.StringBuilder("101")
            Dim pattern As String = Parity(AscW(digits(0)) - AscW("0"c))
            For i As Integer = 1 To 6
                Dim a As String = SetA(AscW(digits(i)) - AscW("0"c))
                If pattern(i - 1) = "A"c Then
                    sb.Append(a)
                Else
                    sb.Append(StrReverse(Invert(a)))
                End If
            Next
            sb.Append("01010")
            For i As Integer = 7 To 12
                sb.Append(Invert(SetA(AscW(digits(i)) - AscW("0"c))))
            Next
            sb.Append("101")
            Return sb.ToString()
        End Function

        Private Shared Function Invert(code As String) As String
            Return New String(code.Select(Function(ch) If(ch = "1"c, "0"c, "1"c)).ToArray())
        End Function

        Private Shared Function IsGuard(i As Integer) As Boolean
            Return i < 3 OrElse (i >= 45 AndAlso i < 50) OrElse i >= 92
        End Function

        ''' <summary>
        ''' Graphics units per millimetre on g.
        ''' </summary>
        Private Shared Function UnitsPerMm(g As Graphics) As Single
            Dim perInch As Single
            Select Case g.PageUnit
                Case GraphicsUnit.Display
                    perInch = 100
                Case GraphicsUnit.Point
                    perInch = 72
                Case GraphicsUnit.Inch
                    perInch = 1
                Case GraphicsUnit.Document
                    perInch = 300
                Case GraphicsUnit.Millimeter
                    perInch = 25.4!
                Case Else
                    perInch = g.DpiX
            End Select
            Return perInch / 25.4! / g.PageScale
        End Function

        ''' <summary>
        ''' Draws the symbol at the top of rect, centred across it; module is the bar width and
        ''' barHeight the height of the data bars, both in g's units.
        ''' </summary>
        Private Sub DrawSymbol(g As Graphics, rect As RectangleF, [module] As Single, barHeight As Single)
            Dim left As Single = CSng(Math.Floor(rect.Left + (rect.Width - TotalModules * [module]) / 2))
            Dim top As Single = rect.Top
            Dim textHeight As Single = If(ShowBarcodeText, 12 * [module], 0)
            Dim m As String = Modules()
            For i As Integer = 0 To 94
                If m(i) = "1"c Then
                    Dim h As Single = barHeight + If(ShowBarcodeText AndAlso IsGuard(i), textHeight / 2, 0)
                    g.FillRectangle(Brushes.Black, left + (QuietLeft + i) * [module], top, [module], h)
                End If
            Next
            If Not ShowBarcodeText Then
                Return
            End If
            Dim digits As String = FullDigits()
            If Not ShowCheckSum Then
                digits = digits.Substring(0, 12)
            End If
            Dim points As Single = textHeight / UnitsPerMm(g) * 72 / 25.4!
            Using f As New Font(If(Font IsNot Nothing, Font.FontFamily, FontFamily.GenericSansSerif), points, FontStyle.Regular, GraphicsUnit.Point)
                Dim y As Single = top + barHeight
                DrawDigits(g, f, digits.Substring(0, 1), left, y, QuietLeft * [module] - [module])
                DrawDigits(g, f, digits.Substring(1, 6), left + (QuietLeft + 3) * [module], y, 42 * [module])
                DrawDigits(g, f, digits.Substring(7), left + (QuietLeft + 50) * [module], y, 42 * [module])
            End Using
        End Sub

        Private Shared Sub DrawDigits(g As Graphics, f As Font, text As String, x As Single, y As Single, width As Single)
            Using format As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(text, f, Brushes.Black, New RectangleF(x, y, width, f.GetHeight(g)), format)
            End Using
        End Sub

        ''' <summary>
        ''' Draws the barcode into rect on g (for example a printed page), at BarWidth and BarHeight
        ''' where they fit and smaller where they do not.
        ''' </summary>
        Public Sub PrintToGraphics(g As Graphics, rect As Rectangle)
            Dim perMm As Single = UnitsPerMm(g)
            Dim [module] As Single = CSng(If(BarWidth > 0, BarWidth, 0.33)) * perMm
            If TotalModules * [module] > rect.Width Then
                [module] = rect.Width / CSng(TotalModules)
            End If
            Dim textHeight As Single = If(ShowBarcodeText, 14 * [module], 0)
            Dim barHeight As Single = If(BarHeight > 0, CSng(BarHeight) * perMm, 50 * [module])
            If barHeight + textHeight > rect.Height Then
                barHeight = Math.Max(rect.Height - textHeight, [module])
            End If
            DrawSymbol(g, New RectangleF(rect.X, rect.Y, rect.Width, rect.Height), [module], barHeight)
        End Sub

        ''' <summary>
        ''' On screen the bars are whole pixels wide and fill the control's width and height.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim [module] As Integer = Math.Max(1, ClientSize.Width \ TotalModules)
            Dim textHeight As Integer = If(ShowBarcodeText, 14 * [module], 0)
            Dim barHeight As Single
            If BarHeight > 0 Then
                barHeight = CSng(BarHeight) * UnitsPerMm(e.Graphics)
            Else
                barHeight = Math.Max(ClientSize.Height - 2 * [module] - textHeight, [module])
            End If
            DrawSymbol(e.Graphics, New RectangleF(0, [module], ClientSize.Width, ClientSize.Height), [module], barHeight)
        End Sub
    End Class

End Namespace
