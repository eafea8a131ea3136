' Draws an A4 payment receipt for the current counter sale and sends it to the configured printer.
' Printrollera4 creates a new PrintDocument, resets the class-level CurrRow to 0 and calls Print,
' which raises a4receipt_PrintPage once per page for as long as HasMorePages is set. Each page
' redraws the shop header, the sale details and the column headings, then prints list rows
' starting at CurrRow. When rows run out of space, CurrRow records where the next page resumes.
' The totals, barcode and closing line are drawn only on the final page, and the form is reset
' afterwards.
Imports MetroFramework
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports HMS_Lite.connection_module
Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    Private Sub a4receipt_PrintPage(sender As Object, e As PrintPageEventArgs) Handles a4receipt.PrintPage
        Dim l As Integer = 10
        Dim header_font As Font
        header_font = New Font(fontreceiptA4, 10, FontStyle.Regular)
        Dim Brush As Brush = Brushes.Black
        Dim yPos As Integer = 0   'Vertical printing position
        Dim maxHight As Integer = 0 'Maximum cell hight
        Dim margin As Integer = 1   'Margin of table border
        Dim currCol As Integer = 0  'Current printing column
        Dim g As Graphics = e.Graphics
        Dim rect As RectangleF
        Dim pn2 As New Pen(Color.Black, 1)
        Dim dashValues As Single() = {5, 2, 5, 4}
        pn2.DashPattern = dashValues
        ' HasMorePages starts false on every page and is set to true only when rows or the totals
        ' block do not fit.
        e.HasMorePages = False
        ' These arrays are rebuilt on every page from the list view's column widths. VB allocates
        ' Count+1 elements here because the bound given is the upper index.
        Dim ColNumC(ITalk_Listview1.Columns.Count()), CurrColC(ITalk_Listview1.Columns.Count()) As Integer
        Dim header_fontbold As New Font(fontreceiptA4, 12, FontStyle.Bold)
        Dim footer_font As New Font(fontreceiptA4, 8, FontStyle.Regular)
        Dim headertitle1 As New Font(fontreceiptA4, 12, FontStyle.Italic)
        Dim topheader As New Font(fontreceiptA4, 25, FontStyle.Bold)
        ' These page settings are reapplied on every PrintPage call. The paper size is 827 x 1170
        ' in hundredths of an inch.
        With a4receipt.DefaultPageSettings
            Dim Letter As New Printing.PaperSize("A4Landscape", 827, 1170)
            .Margins.Top = 10
            .Margins.Bottom = 20
            .Margins.Left = 10
            .Margins.Right = 10
            .PaperSize = Letter
            a4receipt.DefaultPageSettings.Landscape = False
        End With
        Dim fontReceipt_small As New Font(fontreceiptA42, 12, FontStyle.Regular)
        Dim fontReceipt_small_B As New Font(fontreceiptA42, 12, FontStyle.Bold)

        Dim pn As New Pen(Color.Black, 0.5)
        Dim PageNo As Integer = 0
        Dim RowCount As Integer
        Dim countnum As Integer = 0


        Dim sf1 As New StringFormat
        sf1.Alignment = StringAlignment.Center
        sf1.LineAlignment = StringAlignment.Center

        Dim receiptheader_Bold As New Font(fontreceiptA42, 16, FontStyle.Bold)

        Dim receiptprice_font_B As New Font(fontreceiptA42, 12, FontStyle.Bold)


        Dim x As Integer = a4receipt.DefaultPageSettings.Margins.Left
        Dim y As Integer = a4receipt.DefaultPageSettings.Margins.Top + 5

        e.Graphics.DrawString("Payment Receipt ", receiptheader_Bold, Brushes.Black, x + 310, y)
        ' Centres the text horizontally: half the page width minus half the measured text width.
        ' For example, with a page 827 wide and text 200 wide, x = 413.5 - 100 = 313.5.
        Dim xxy2 As Single = (e.PageBounds.Width / 2) - (e.Graphics.MeasureString(My.Settings.companyname, headertitle1).Width / 2)
        e.Graphics.DrawString(My.Settings.companyname, headertitle1, Brushes.Black, xxy2, y + 30)
        Dim xxy3 As Single = (e.PageBounds.Width / 2) - (e.Graphics.MeasureString(My.Settings.companyaddress, headertitle1).Width / 2)
        e.Graphics.DrawString(My.Settings.companyaddress, headertitle1, Brushes.Black, xxy3, y + 50)
        Dim xxy4 As Single = (e.PageBounds.Width / 2) - (e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, footer_font).Width / 2)
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, footer_font, Brushes.Black, xxy4, y + 70)

        ' The receipt number shares the y + 70 line with the centred phone and email text, but
        ' sits at the left margin.
        e.Graphics.DrawString("Receipt No.: " & Me.Label7.Text, header_font, Brushes.Black, x + 10, y + 70)
        e.Graphics.DrawLine(Pens.Black, 10, y + 90, 815, y + 90)
        ' This border and the header block above it are drawn unconditionally, so they repeat on
        ' every page.
        Dim xP3 As New Rectangle(10, 5, 805, 1160)
        e.Graphics.DrawRectangle(Pens.Black, xP3)

        e.Graphics.DrawString("Customer : " & ComboBox1.Text, headertitle1, Brushes.Black, x + 10, y + 110)

        e.Graphics.DrawString("Date : " & DateTimePicker1.Text, headertitle1, Brushes.Black, x + 10, y + 130)

        e.Graphics.DrawString("Employee No. : " & Me.Label9.Text, headertitle1, Brushes.Black, x + 10, y + 150)
        e.Graphics.DrawLine(Pens.Black, 10, y + 170, 815, y + 170)

        ' The column headings start at a fixed y of 200, just below the separator line at y + 170
        ' (185).
        yPos = 200
        For Each nextColumn In ITalk_Listview1.Columns
            maxHight = Math.Max(maxHight, g.MeasureString(nextColumn.Text, header_font, nextColumn.Width).Height)
            ' CurrColC accumulates the left edge of each column from a start of 10. For example,
            ' widths of 100 and 200 give left edges of 10 and 110. The row cells below reuse these
            ' positions.
            CurrColC(currCol) = l
            ColNumC(currCol) = nextColumn.Width
            rect = New RectangleF(CurrColC(currCol), yPos, ColNumC(currCol), maxHight)
            e.Graphics.FillRectangle(Brushes.LightGray, CurrColC(currCol), yPos, ColNumC(currCol), maxHight)
            e.Graphics.DrawRectangle(Pens.DarkGray, CurrColC(currCol), yPos, ColNumC(currCol), maxHight)
            If rect.Width > 0 Then
                g.DrawString(nextColumn.Text, header_font, Brush, rect)
            End If
            l = l + nextColumn.Width
            currCol = currCol + 1
        Next

        ' The two margin additions leave a 2-unit gap below the heading row.
        yPos = yPos + maxHight + margin
        yPos = yPos + margin
        ' This is the last item index. An empty list gives -1, so the row loop does not run.
        RowCount = (ITalk_Listview1.Items.Count() - 1)
        ' The loop resumes from CurrRow, which is 0 on the first page or the row where the
        ' previous page stopped.
        For rowIndex As Integer = CurrRow To RowCount
            ' Space is checked using the previous row's height, doubled. For example, with yPos
            ' 1140 and height 16, 1140 + 32 = 1172 is greater than 1170, so this row moves to the
            ' next page.
            If (yPos + maxHight + maxHight) > e.PageBounds.Height Then
                CurrRow = rowIndex
                e.HasMorePages = True
                yPos = yPos + maxHight + margin
                Exit For
            Else
                l = 0
                maxHight = 0
                currCol = 0

                Try
                    For Each nextSubItem In ITalk_Listview1.Items(rowIndex).SubItems
                        ' Text is measured wrapped to the column width, so the row height becomes
                        ' the tallest wrapped cell seen so far.
                        maxHight = Math.Max(maxHight, g.MeasureString(nextSubItem.Text, header_font, ColNumC(currCol)).Height)
                        rect = New RectangleF(CurrColC(currCol), yPos, ColNumC(currCol), maxHight)
                        ' Cell borders follow the list view's own GridLines setting.
                        If (ITalk_Listview1.GridLines) Then
                            e.Graphics.DrawRectangle(Pens.DarkGray, CurrColC(currCol), yPos, ColNumC(currCol), maxHight)
                        End If
                        If rect.Width > 0 Then
                            g.DrawString(nextSubItem.Text, header_font, Brush, rect)
                        End If
                        currCol = currCol + 1
                    Next
                    yPos = yPos + maxHight + margin
                Catch ex As Exception
                End Try
            End If

        Next


        ' The totals, barcode and closing line follow the last row, so they appear only on the
        ' last page. If they would not fit below the rows, they move to a further page.
        If Not e.HasMorePages AndAlso yPos + 260 + e.Graphics.MeasureString("Thank You for Coming", fontReceipt_small).Height > e.PageBounds.Height Then
            ' Setting CurrRow past the last index makes the next page's row loop run zero times.
            ' For example, with 5 items, RowCount is 4 and the loop runs For 5 To 4. That page
            ' then shows only the header, the headings and the totals. The 260 reserved above
            ' covers the 20 + 120 + 120 added below before the thank-you line.
            CurrRow = RowCount + 1
            e.HasMorePages = True
        End If
        If Not e.HasMorePages Then
        yPos = yPos + 20
        e.Graphics.DrawString("Sub Total : GH₵" & TextBox8.Text, fontReceipt_small, Brush, x + 500, yPos + 10)
        e.Graphics.DrawString("Discount %: " & TextBox4.Text, fontReceipt_small, Brush, x + 500, yPos + 35)
        e.Graphics.DrawLine(pn, 10, yPos + 60, 815, yPos + 60)
        e.Graphics.DrawString("Overall Total: GH₵" & Label2.Text, fontReceipt_small_B, Brush, x + 500, yPos + 70)
        e.Graphics.DrawLine(pn, 10, yPos + 100, 815, yPos + 100)

        yPos = yPos + 120

        Try

            EaN13Barcode1.ShowCheckSum = True

            EaN13Barcode1.ShowBarcodeText = True

            Dim nn As DateTime = Now
            Dim newdate As String = nn.ToString("ddMMyy")
            ' The barcode value is the print date as ddMMyy, then the receipt number from Label7,
            ' then a trailing 1.
            Dim barcodeno As String = newdate & Me.Label7.Text & 1
            EaN13Barcode1.Value = barcodeno
            Dim barcodeRect As Rectangle = New Rectangle((e.PageBounds.Width / 2) - 100, yPos, 240, 120)

            EaN13Barcode1.PrintToGraphics(e.Graphics, barcodeRect)
        Catch ex As Exception
            ' A barcode error only shows a message, and the closing line is still printed.
            MsgBox(ex.ToString)
        End Try

        yPos = yPos + 120
        Dim xxy100 As Single = (e.PageBounds.Width / 2) - (e.Graphics.MeasureString("Thank You for Coming", fontReceipt_small).Width / 2)

        e.Graphics.DrawString("Thank You for Coming", fontReceipt_small, Brushes.Black, xxy100, yPos)
        End If

        ' Only the fonts, pens and StringFormat created on this page are disposed. The shared
        ' Brushes.Black and Pens.Black objects are left alone.
        header_font.Dispose()
        header_fontbold.Dispose()
        footer_font.Dispose()
        headertitle1.Dispose()
        topheader.Dispose()
        fontReceipt_small.Dispose()
        fontReceipt_small_B.Dispose()
        receiptheader_Bold.Dispose()
        receiptprice_font_B.Dispose()
        pn.Dispose()
        pn2.Dispose()
        sf1.Dispose()
    End Sub
    Sub Printrollera4()

        Try

            ' A fresh PrintDocument is made for each receipt, so the PrintPage handler is wired
            ' through the field's Handles clause.
            a4receipt = New PrintDocument
            a4receipt.DocumentName = "Receipt"

            Ratio = 1
            ' CurrRow must be 0 before Print so that the first page starts at the first list item.
            CurrRow = 0

            ' The printer comes from the saved settings rather than a print dialog.
            a4receipt.PrinterSettings.PrinterName = My.Settings.printername
            a4receipt.Print()
            a4receipt.Dispose()
            ' This is reached only if printing raised no exception, because errors are caught
            ' below.
            resetme()
        Catch ex As Exception
            ' The sale is already saved, so the form is reset after a failed print too.
            MsgBox(ex.Message)
            resetme()
        End Try

    End Sub
End Class
