' Prints a single-page-wide A4 payment receipt from the form's sales controls and its item
' ListView, called back by the PrintDocument in a4receipt. Printrollera4 builds a fresh document,
' resets CurrRow to the first item and starts printing, which raises a4receipt_PrintPage once per
' page until HasMorePages stays False. Each page call redraws the shop header and column headers,
' then prints item rows starting at CurrRow; when space runs out it stores the next row in CurrRow
' for the following call. Totals, barcode and closing line are drawn only on the final page.
Imports System.Drawing.Printing
Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form


    Private Sub a4receipt_PrintPage(sender As Object, e As PrintPageEventArgs) Handles a4receipt.PrintPage

        Dim g As Graphics = e.Graphics
        Dim Margin As Integer = 10
        Dim _Font As New Font("Tahoma", 10, FontStyle.Regular)
        Dim FontBrush As Brush = System.Drawing.Brushes.Black
        Dim ContentYPos As Integer = 0
        Dim RowHeight As Integer = 0
        ' Despite its name, this array is the dash and gap lengths for the DashPattern pen, not
        ' header sizes.
        Dim MeasuredHeaderSize As Single() = {5.0F, 2.0F, 5.0F, 4.0F}
        Dim DashPattern = New Pen(System.Drawing.Color.Black, 1)
        DashPattern.DashPattern = MeasuredHeaderSize

        ' Defaults to a final page; only the row loop below switches it on when rows remain.
        e.HasMorePages = False

        ' VB array bounds are upper indexes, so each array holds Columns.Count + 1 slots, indexed
        ' by column position L or X.
        Dim ColumnsXPos(ITalk_Listview1.Columns.Count) As Integer
        Dim ColumnsWidth(ITalk_Listview1.Columns.Count) As Integer


        Dim ItemNameFont As New Font("Tahoma", 12, FontStyle.Bold)
        Dim CompanyFont As New Font("Tahoma", 8, FontStyle.Regular)
        Dim TelEmailCoyFont As New Font("Tahoma", 12, FontStyle.Italic)
        Dim rabFont As New Font("Tahoma", 25, FontStyle.Bold)
        ' A4Settings refers to the document's DefaultPageSettings object, so these margins are
        ' what mLeft and mTop read back below, giving 10 and 15.
        Dim A4Settings As PageSettings = a4receipt.DefaultPageSettings
        Dim papSize As New Printing.PaperSize("A4Landscape", 827, 1170)
        A4Settings.Margins.Top = 10
        A4Settings.Margins.Bottom = 20
        A4Settings.Margins.Left = 10
        A4Settings.Margins.Right = 10
        A4Settings.PaperSize = papSize


        a4receipt.DefaultPageSettings.Landscape = False

        ' Only drops the local reference; the margin and paper changes stay on
        ' DefaultPageSettings.
        A4Settings = Nothing
        Dim itemdesc As New Font("NimbusSanL", 12, FontStyle.Regular)
        Dim tabheader As New Font("NimbusSanL", 12, FontStyle.Bold)
        Dim ptPen As New Pen(Color.Black, 0.5F)
        Dim X As Integer = 0
        Dim L As Integer = 0

        Dim sFormat As StringFormat
        sFormat = New StringFormat()
        sFormat.Alignment = StringAlignment.Center
        sFormat.LineAlignment = StringAlignment.Center
        Dim rptHeading As New Font("NimbusSanL", 16, FontStyle.Bold)
        Dim textFont As New Font("NimbusSanL", 12, FontStyle.Bold)

        Dim MaxRows As Integer
        Dim tmpRow As Integer

        Dim mLeft As Integer = a4receipt.DefaultPageSettings.Margins.Left
        Dim mTop As Integer = a4receipt.DefaultPageSettings.Margins.Top + 5

        e.Graphics.DrawString("Payment Receipt ", rptHeading, System.Drawing.Brushes.Black, mLeft + 310, mTop)
        ' Centres text by starting half its measured width left of the page midpoint, e.g. page
        ' width 827 and text width 300 give 413.5 - 150 = 263.5.
        Dim p_exc_x As Single = CSng(e.PageBounds.Width / 2 - e.Graphics.MeasureString(My.Settings.companyname, TelEmailCoyFont).Width / 2)
        e.Graphics.DrawString(My.Settings.companyname, TelEmailCoyFont, System.Drawing.Brushes.Black, p_exc_x, mTop + 30)
        p_exc_x = CSng(e.PageBounds.Width / 2 - e.Graphics.MeasureString(My.Settings.companyaddress, TelEmailCoyFont).Width / 2)
        e.Graphics.DrawString(My.Settings.companyaddress, TelEmailCoyFont, System.Drawing.Brushes.Black, p_exc_x, mTop + 50)
        p_exc_x = CSng(e.PageBounds.Width / 2 - e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, CompanyFont).Width / 2)
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, CompanyFont, System.Drawing.Brushes.Black, p_exc_x, mTop + 70)
        e.Graphics.DrawString("Receipt No.: " & Label7.Text, _Font, System.Drawing.Brushes.Black, mLeft + 10, mTop + 70)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, 10, mTop + 90, 815, mTop + 90)

        Dim rectg5 As New Rectangle(10, 5, 805, 1160)
        e.Graphics.DrawRectangle(System.Drawing.Pens.Black, rectg5)
        e.Graphics.DrawString("Customer : " & ComboBox1.Text, TelEmailCoyFont, System.Drawing.Brushes.Black, mLeft + 10, mTop + 110)
        e.Graphics.DrawString("Date : " & DateTimePicker1.Text, TelEmailCoyFont, System.Drawing.Brushes.Black, mLeft + 10, mTop + 130)
        e.Graphics.DrawString("Employee No. : " & Label9.Text, TelEmailCoyFont, System.Drawing.Brushes.Black, mLeft + 10, mTop + 150)
        e.Graphics.DrawLine(System.Drawing.Pens.Black, 10, mTop + 170, 815, mTop + 170)
        ContentYPos = 200
        ' First pass sets RowHeight to the tallest wrapped header text, so every header cell drawn
        ' next shares one height.
        For Each hc As Object In ITalk_Listview1.Columns
            RowHeight = Math.Max(RowHeight, g.MeasureString(hc.Text, _Font, hc.Width).Height)
        Next
        ' Lays columns left to right from x = 10, each starting where the previous ended; widths
        ' 200 and 100 give positions 10 and 210, which the item rows reuse.
        For Each clm As Object In ITalk_Listview1.Columns
            RowHeight = Math.Max(RowHeight, g.MeasureString(clm.Text, _Font, clm.Width).Height)
            ColumnsXPos(L) = Margin
            ColumnsWidth(L) = clm.Width
            Dim rText As New RectangleF(ColumnsXPos(L), ContentYPos, ColumnsWidth(L), RowHeight) 'draw text rectangle
            e.Graphics.FillRectangle(System.Drawing.Brushes.LightGray, ColumnsXPos(L), ContentYPos, ColumnsWidth(L), RowHeight)
            e.Graphics.DrawRectangle(System.Drawing.Pens.DarkGray, ColumnsXPos(L), ContentYPos, ColumnsWidth(L), RowHeight)
            If rText.Width > 0 Then
                g.DrawString(clm.Text, _Font, FontBrush, rText)
            End If
            Margin += clm.Width
            L = L + 1
        Next
        'Printing the ListView

        ContentYPos += RowHeight + 1
        ContentYPos += 1

        MaxRows = ITalk_Listview1.Items.Count - 1

        ' Starts from CurrRow, which is 0 on the first page and the first unprinted row on later
        ' pages.
        For tmpRow = CurrRow To MaxRows
            ' Breaks unless two more rows of the last measured height and the footer block still fit,
            ' judged against the full page height.
            If ContentYPos + RowHeight + RowHeight + 260 + itemdesc.Height > e.PageBounds.Height Then
                ' Saves the row that did not fit so the next PrintPage call resumes there.
                CurrRow = tmpRow
                e.HasMorePages = True
                ContentYPos += RowHeight + 1
                Exit For
            End If
            ' RowHeight restarts at zero so each item row is as tall as its tallest wrapped
            ' subitem, and that height feeds the next page-break test.
            Margin = 0
            RowHeight = 0
            X = 0

            ' Any exception while drawing a row abandons the rest of that row without advancing
            ' ContentYPos, and printing moves on to the next item.
            Try


                For Each colx As Object In ITalk_Listview1.Items.Item(tmpRow).SubItems
                    RowHeight = Math.Max(RowHeight, g.MeasureString(colx.Text, _Font, ColumnsWidth(X)).Height)
                    Dim rectg1 As New RectangleF(ColumnsXPos(X), ContentYPos, ColumnsWidth(X), RowHeight)
                    ' Cell borders follow the ListView's own GridLines setting; header cells
                    ' always get borders.
                    If ITalk_Listview1.GridLines Then
                        e.Graphics.DrawRectangle(System.Drawing.Pens.DarkGray, ColumnsXPos(X), ContentYPos, ColumnsWidth(X), RowHeight)
                    End If
                    If rectg1.Width > 0 Then
                        g.DrawString(colx.Text, _Font, FontBrush, rectg1)
                    End If
                    X = X + 1
                Next colx
                ContentYPos += RowHeight + 1
            Catch ex As Exception

            End Try
        Next tmpRow
        ' The footer block, whose space the break test reserves, is drawn only once all rows have
        ' printed.
        If Not e.HasMorePages Then
        ContentYPos = ContentYPos + 20
        g.DrawString("Sub Total : GH₵" & TextBox8.Text, itemdesc, FontBrush, mLeft + 500, ContentYPos + 10)
        g.DrawString("Discount %: " & TextBox4.Text, itemdesc, FontBrush, mLeft + 500, ContentYPos + 35)
        e.Graphics.DrawLine(ptPen, 10, ContentYPos + 60, 815, ContentYPos + 60)


        g.DrawString("Overall Total: GH₵" & Label2.Text, tabheader, FontBrush, mLeft + 500, ContentYPos + 70)
        e.Graphics.DrawLine(ptPen, 10, ContentYPos + 100, 815, ContentYPos + 100)

        ContentYPos = ContentYPos + 120

        Try
            EaN13Barcode1.ShowCheckSum = True
            EaN13Barcode1.ShowBarcodeText = True
            Dim Mydate As Date = Now()
            ' Barcode value is the current date as six ddMMyy digits, then the receipt number from
            ' Label7, then "1"; receipt 42 gives the six date digits followed by 421.
            Dim sv = Mydate.ToString("ddMMyy") & Label7.Text & "1"

            EaN13Barcode1.Value = sv

            ' Places a 240 by 120 box starting 100 units left of the page midpoint, below the
            ' totals.
            Dim printRect = New Rectangle(e.PageBounds.Width / 2 - 100, ContentYPos, 240, 120)
            EaN13Barcode1.PrintToGraphics(e.Graphics, printRect)
        Catch ex As Exception
            ' Barcode errors are shown to the user but do not stop the rest of the page.
            MsgBox(ex.ToString)
        End Try
        ContentYPos = ContentYPos + 120
        Dim x1_exc_x As Single = CSng(e.PageBounds.Width / 2 - e.Graphics.MeasureString("Thank You for Coming", textFont).Width / 2)
        e.Graphics.DrawString("Thank You for Coming", itemdesc, System.Drawing.Brushes.Black, x1_exc_x, ContentYPos)
        End If
        ' Releases every font created in this call, since a new set is built on each page.
        For Each f As Font In {_Font, ItemNameFont, CompanyFont, TelEmailCoyFont, rabFont, itemdesc, tabheader, rptHeading, textFont}
            f.Dispose()
        Next
        DashPattern.Dispose()
        ptPen.Dispose()
        sFormat.Dispose()
    End Sub
    ''' <summary>
    ''' Sets up and runs a whole receipt print, then calls resetme; an exception anywhere skips
    ''' resetme and the Dispose call.
    ''' </summary>
    Public Sub Printrollera4()
        'ready the printdocument for printing
        Try
            ' Assigning a new document to the a4receipt field rewires the Handles clause, so
            ' a4receipt_PrintPage receives this document's pages.
            a4receipt = New Printing.PrintDocument
            a4receipt.DocumentName = "Receipt"

            Ratio = 1
            'here we set to start printing from the first row

            CurrRow = 0
            'print 
            a4receipt.PrinterSettings.PrinterName = My.Settings.printername
            ' Print runs synchronously, calling the PrintPage handler repeatedly until it leaves
            ' HasMorePages False.
            a4receipt.Print()
            a4receipt.Dispose()

            resetme()


        Catch ex As Exception

        End Try
    End Sub
End Class
