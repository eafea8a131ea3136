' Prints a sales receipt on narrow roll paper, either straight to the configured printer or
' through a full-screen preview, and then clears the bill with resetme. Printroller and
' PrintPreviewroller each build a fresh PrintDocument with a 314 by 500 roll page, reset Ratio and
' CurrRow, and hand it to the printer or the preview dialog. Either path raises
' pdroller_PrintPage, which reads the form's controls and list view and draws everything on a
' single page. The page holds a header, the item rows, totals, a footer and an EAN13 barcode built
' from the date and transaction number.
Imports Emgu.CV.Structure
Imports DirectShowLib
Imports Emgu.Util
Imports Emgu.CV
Imports MetroFramework

Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to 1 before each print or preview.
    ''' </summary>
    Protected Ratio As Single

    ''' <summary>
    ''' Set to 0 before each print or preview.
    ''' </summary>
    Protected CurrRow As Integer

    ''' <summary>
    ''' Draws the receipt barcode onto the print page in pdroller_PrintPage.
    ''' </summary>
    Friend WithEvents EaN13Barcode1 As MyBarcode.EAN13Barcode
    ''' <summary>
    ''' Its text is printed as the Sub Total line.
    ''' </summary>
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
      ComboBox2.Focus()
    End Sub
    ''' <summary>
    ''' Everything is drawn on one page because HasMorePages stays False. Vertical positions are
    ''' fixed offsets from yp, and only the item list changes how far the totals and footer sit down
    ''' the page.
    ''' </summary>
    Private Sub pdroller_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdroller.PrintPage
        ' xp and top_yp are never assigned, so they keep the Integer default of 0.
        Dim xp As Integer
        Dim top_yp As Integer
        Dim g As Graphics = e.Graphics
        Dim left_yp As Integer = 20
        Dim drawFont As New System.Drawing.Font(fontreceipt, 9, FontStyle.Regular)
        Dim linecolor As Brush = System.Drawing.Brushes.Black
        Dim yp As Integer = 0
        Dim right_yp As Integer = 0
        Dim cntline As Integer = 1
        Dim totalrows As Integer = 0

        Dim pattern As Single() = {5, 2, 5, 4}
        Dim linepen As New Pen(Color.Black, 0.5)
        linepen.DashPattern = pattern

        Dim linepen3 As New Pen(Color.Black, 0.5)
        e.HasMorePages = False

        '==set page sixe and type


        With pdroller.DefaultPageSettings
            .Color = False
            ' PaperSize units are hundredths of an inch, so this page is 3.14 by 5 inches. The
            ' separator lines running from x 5 to 312 fit inside this width.
            .PaperSize = New System.Drawing.Printing.PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With

        Dim Font10 As New Font(fontreceipt, 9, _
            FontStyle.Regular)
       

        Dim Font10B As New Font(fontreceipt, 9, _
         FontStyle.Regular)

        Dim Font8 As New Font(fontreceipt, 7, _
           FontStyle.Italic)

        Dim Font10U As New Font(fontreceipt, 8, FontStyle.Underline)

        Dim Font14B As New Font(fontreceipt, 10, FontStyle.Bold)


        ' Centering puts the text's left edge at half the page width minus half its measured
        ' width. For example, on a 314 page a 100-wide title starts at 157 - 50 = 107. The
        ' thank-you line, phone number, address and footer use the same steps.
        Dim centerPoint As Double = e.PageBounds.Width / 2
        Dim sizeContainer As SizeF = e.Graphics.MeasureString(My.Settings.companyname, Font14B)
        Dim point As Single = centerPoint - (sizeContainer.Width / 2)
        e.Graphics.DrawString(My.Settings.companyname, Font14B, System.Drawing.Brushes.Black, point, top_yp + 20)


        e.Graphics.DrawLine(linepen, 5, top_yp + 52, 312, top_yp + 52)
        ' Names longer than 30 characters are cut to their first 30 before being upper-cased, to
        ' keep them on one line.
        If ComboBox1.Text.Length > 30 Then
            e.Graphics.DrawString("Customer :" + ComboBox1.Text.Substring(0, 30).ToUpper, Font10B, Brushes.Black, xp + 5, top_yp + 60)
        Else

            e.Graphics.DrawString("Customer :" + ComboBox1.Text.ToUpper(), Font10B, Brushes.Black, xp + 5, top_yp + 60)

        End If

        e.Graphics.DrawString("Transaction #:" & Label7.Text, Font10B, Brushes.Black, xp + 5, top_yp + 80)

        e.Graphics.DrawString("Date : " & Date.Today & vbTab.ToString & vbTab.ToString & vbTab.ToString, Font10B, Brushes.Black, xp + 5, top_yp + 100)

        ' Drawn on the same line as the date but starting at x 143. The "hh ... tt" format gives
        ' 12-hour time with AM or PM.
        e.Graphics.DrawString("Time: " & Now.ToString("hh:mm:ss tt"), Font10B, Brushes.Black, xp + 143, top_yp + 100)

        If Label9.Text.Length > 30 Then
            e.Graphics.DrawString("Employee : " + Label9.Text.Substring(0, 30).ToUpper, Font10B, Brushes.Black, xp + 5, top_yp + 120)
        Else
            e.Graphics.DrawString("Employee : " + Label9.Text.ToUpper(), Font10B, Brushes.Black, xp + 5, top_yp + 120)

        End If
        e.Graphics.DrawLine(linepen3, 5, top_yp + 140, 312, top_yp + 140)

        e.Graphics.DrawLine(linepen3, 5, top_yp + 145, 312, top_yp + 145)
        left_yp = 0
        right_yp = 0
        totalrows = 5

        yp = 150

        Try
            e.Graphics.DrawString("Qty", Font10U, Brushes.Black, xp + 5, yp)
            e.Graphics.DrawString("Item", Font10U, Brushes.Black, xp + 50, yp)
            e.Graphics.DrawString("Price", Font10U, Brushes.Black, xp + 200, yp)
            e.Graphics.DrawString("Total", Font10U, Brushes.Black, xp + 250, yp)

            yp = 170
            ' Columns are read from list-view subitems: 2 is the quantity, 1 the item, 4 the price
            ' and 5 the total. Each value is cut to 14 characters so it does not run into the next
            ' column.
            For Each lvi As ListViewItem In ITalk_Listview1.Items
                If lvi.SubItems(2).Text.Length > 14 Then
                    g.DrawString(lvi.SubItems(2).Text.Substring(0, 14), Font10B, linecolor, xp + 5, yp)

                Else
                    g.DrawString(lvi.SubItems(2).Text, Font10B, linecolor, xp + 5, yp)
                End If

                If lvi.SubItems(1).Text.Length > 14 Then
                    g.DrawString(lvi.SubItems(1).Text.Substring(0, 14), Font10B, linecolor, xp + 50, yp)

                Else
                    g.DrawString(lvi.SubItems(1).Text, Font10B, linecolor, xp + 50, yp)
                End If

                If lvi.SubItems(4).Text.Length > 14 Then
                    g.DrawString(lvi.SubItems(4).Text.Substring(0, 14), Font10B, linecolor, xp + 200, yp)

                Else
                    g.DrawString(lvi.SubItems(4).Text, Font10B, linecolor, xp + 200, yp)
                End If

                If lvi.SubItems(5).Text.Length > 14 Then
                    g.DrawString(lvi.SubItems(5).Text.Substring(0, 14), Font10B, linecolor, xp + 250, yp)

                Else
                    g.DrawString(lvi.SubItems(5).Text, Font10B, linecolor, xp + 250, yp)
                End If


                ' Rows are 15 apart from y 170. With three items yp ends at 215, and the step
                ' after the loop adds right_yp (0) plus cntline (1) to give 216.
                yp += 15
            Next

            ' If an exception is raised in the item loop, it is caught here and yp keeps its last
            ' value, so the totals are still drawn under the rows already printed.
            yp = yp + (right_yp + cntline)
        Catch ex As Exception

        End Try


       ' The totals block is placed relative to this line: sub total at +5, discount at +15, a
       ' rule at +30, overall total at +40 and a closing rule at +60.
       e.Graphics.DrawLine(linepen, 5, yp, 312, yp)

        g.DrawString("Sub Total : " & TextBox8.Text, Font10B, linecolor, xp + 110, yp + 5)

        g.DrawString("Discount %: " & TextBox4.Text, Font10B, linecolor, xp + 110, yp + 15)



        e.Graphics.DrawLine(linepen3, 5, yp + 30, 312, yp + 30)

        g.DrawString("Overall Total: " & Label2.Text, Font10, linecolor, xp + 60, yp + 40)


        e.Graphics.DrawLine(linepen3, 5, yp + 60, 312, yp + 60)

        ' The footer starts 80 below the item line. The thank-you text sits at yp, the phone at
        ' +20, the address at +40, the barcode at +60 and the credit line at +150.
        yp = yp + 80
        centerPoint = e.PageBounds.Width / 2
        sizeContainer = e.Graphics.MeasureString("Thank You for Coming", Font10B)
        point = centerPoint - (sizeContainer.Width / 2)
        e.Graphics.DrawString("Thank You for Coming", Font10B, System.Drawing.Brushes.Black, point, yp)


        centerPoint = e.PageBounds.Width / 2
        sizeContainer = e.Graphics.MeasureString(My.Settings.shoptelno, Font10B)
        point = centerPoint - (sizeContainer.Width / 2)
        e.Graphics.DrawString(My.Settings.shoptelno, Font10B, System.Drawing.Brushes.Black, point, yp + 20)

        centerPoint = e.PageBounds.Width / 2
        sizeContainer = e.Graphics.MeasureString(My.Settings.companyaddress, Font10B)
        point = centerPoint - (sizeContainer.Width / 2)
        e.Graphics.DrawString(My.Settings.companyaddress, Font10B, System.Drawing.Brushes.Black, point, yp + 40)
        Dim barcodetoprint As String
        'EAN13

        Try

            EaN13Barcode1.ShowCheckSum = True
            ' Set whether the barcode displays text string along with the barcode.
            EaN13Barcode1.ShowBarcodeText = True

            ' The value is six date digits, then the transaction number, then "1". For transaction
            ' "123" that makes 6 + 3 + 1 = 10 characters before the barcode control handles it.
            barcodetoprint = Now.ToString("ddMMyy") & Label7.Text & "1"
            EaN13Barcode1.Value = barcodetoprint

            EaN13Barcode1.PrintToGraphics(e.Graphics, New Rectangle(e.MarginBounds.X, yp + 60, e.MarginBounds.Width, e.MarginBounds.Height))
        Catch ex As Exception
            ' A barcode error is only shown in a message box. The credit line below is still
            ' drawn.
            MsgBox(ex.ToString)
        End Try


        centerPoint = e.PageBounds.Width / 2
        sizeContainer = e.Graphics.MeasureString("Receipt Powered By GarreZo Softwares", Font8)
        point = centerPoint - (sizeContainer.Width / 2)
        e.Graphics.DrawString("Receipt Powered By GarreZo Softwares", Font8, System.Drawing.Brushes.Black, point, yp + 150)
        Font10.Dispose() : Font10B.Dispose() : Font8.Dispose() : Font10U.Dispose() : Font14B.Dispose()
        drawFont.Dispose() : linepen.Dispose() : linepen3.Dispose()
        pdroller.Dispose()

    End Sub

    Public Sub PrintPreviewroller()
        ' Because PrintPage is bound with Handles, assigning a new PrintDocument here attaches the
        ' handler to the new instance.
        pdroller = New System.Drawing.Printing.PrintDocument()
        With pdroller.DefaultPageSettings
            .Color = False
            .PaperSize = New System.Drawing.Printing.PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With

        pdroller.PrinterSettings.PrinterName = My.Settings.printername

        Dim PrintPreviewDialog1 As New PrintPreviewDialog()
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized

        PrintPreviewDialog1.Document = pdroller

        pdroller.DocumentName = "Print of Receipt " & Label7.Text
        Ratio = 1
        CurrRow = 0

        PrintPreviewDialog1.Document = pdroller
        ' The dialog renders the preview by raising pdroller_PrintPage, and it blocks until the
        ' user closes it. The document is disposed and the bill cleared only after that.
        PrintPreviewDialog1.ShowDialog()
        PrintPreviewDialog1.Dispose()
        pdroller.Dispose()
        resetme()
    End Sub

    Public Sub Printroller()
        Try


            ' The same setup as the preview path, but the document is sent to the printer named in
            ' settings without a dialog.
            pdroller = New System.Drawing.Printing.PrintDocument()
            With pdroller.DefaultPageSettings
                .Color = False
                .PaperSize = New System.Drawing.Printing.PaperSize("Roll Paper", 314, 500)
                .Landscape = False
            End With
            pdroller.DocumentName = "Print of Receipt " & Label7.Text
            Ratio = 1
            CurrRow = 0
            pdroller.PrinterSettings.PrinterName = My.Settings.printername
            ' Printing raises pdroller_PrintPage. Any exception here or in setup goes to the
            ' message box below and skips the Dispose call.
            pdroller.Print()
            pdroller.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' resetme runs even when printing fails: the sale is already saved, so the error is shown
        ' and the bill is cleared.
        resetme()
    End Sub

End Class
