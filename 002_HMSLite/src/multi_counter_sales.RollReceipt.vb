' Builds and prints a single-page roll-paper receipt from the sales form's labels, text boxes and
' item list view, and handles the form's F1/F2 shortcut keys. Printroller and PrintPreviewroller
' each put a fresh PrintDocument into pdroller, set the paper size, reset Ratio and CurrRow, then
' either print or open a preview; both routes end in pdroller_PrintPage. PrintPage draws the page
' top to bottom, moving a running Ypos through the header, the item rows, the totals, the footer
' text and an EAN-13 barcode. Both entry points call resetme once printing or the preview dialog
' is done.
Imports System.Drawing.Printing

Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EaN13Barcode1 As MyBarcode.EAN13Barcode
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' F2 runs the same handler as ITalk_Button_22_Click, and F1 flips CheckBox1 so that
    ''' PictureBox18 is shown only while the box is checked.
    ''' </summary>
    Private Sub counter_sales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F2
                ITalk_Button_22_Click(Me, EventArgs.Empty)
            Case Keys.F1
                If CheckBox1.Checked = True Then
                    CheckBox1.Checked = False
                    PictureBox18.Hide()
                Else
                    CheckBox1.Checked = True
                    PictureBox18.Show()

                End If
            Case Keys.Escape
        End Select


    End Sub

    ''' <summary>
    ''' Moves keyboard focus to ComboBox2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ComboBox2.Focus()
    End Sub
    ''' <summary>
    ''' Set to 1.0 by both print entry points before the document is printed or previewed.
    ''' </summary>
    Protected Ratio As Single

    ''' <summary>
    ''' Set to 0 by both print entry points before printing starts.
    ''' </summary>
    Protected CurrRow As Integer

    ''' <summary>
    ''' Draws the whole receipt in page units at fixed X offsets. Xpos is never assigned, so it
    ''' stays 0 and columns sit at 5, 50, 200 and 250.
    ''' </summary>
    Private Sub pdroller_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdroller.PrintPage
        Dim g As Graphics = e.Graphics
        Dim Xpos As Integer
        Dim WidthNewline As Integer = 20
        Dim normalFont As Font
        normalFont = New Font(fontreceipt, 9, FontStyle.Regular)
        Dim PrintBrush As Brush = Brushes.Black
        Dim Ypos As Integer = 0
        Dim Off As Integer = 0
        Dim gap As Integer = 1
        Dim incrementItem As Integer = 0
        Dim dataPen As Pen
        ' Gives 5 on, 2 off, 5 on, 4 off, measured in multiples of the 0.5 pen width, for the
        ' dashed separators.
        Dim CustomDashes(3) As Single
        CustomDashes(0) = 5
        CustomDashes(1) = 2
        CustomDashes(2) = 5
        CustomDashes(3) = 4
        Dim linepen As Pen
        linepen = New Pen(Color.Black, 0.5)
        linepen.DashPattern = CustomDashes
        dataPen = New Pen(Color.Black, 0.5)


        ' The receipt is always one page, so any item rows that pass the page bottom are not
        ' carried onto a second page.
        e.HasMorePages = False

        With pdroller.DefaultPageSettings
            .Color = False
            .PaperSize = New PaperSize("Roll Paper", 314, 500)
            .Landscape = False
        End With

        ' Initialize With basic info  fonts.
        Dim fontFamily As Font = New Font(fontreceipt, 9, FontStyle.Regular)
        Dim normaFont As Font = New Font(fontreceipt, 9, FontStyle.Regular)
        Dim SmallFont As Font = New Font(fontreceipt, 7, FontStyle.Italic)

        Dim myFont_ As Font = New Font(fontreceipt, 8, FontStyle.Underline)

        Dim myCompnameFont As Font

        Dim StrSize As SizeF
        Dim CompStrOffset As Single
        myCompnameFont = New Font(fontreceipt, 10, FontStyle.Bold)

        Dim screen As Rectangle
        screen = e.PageBounds
        Dim width As Double = screen.Width / 2

        ' Centres text at half the page width minus half its measured width. For a page 314 wide
        ' and a name measuring 100, the offset is 157 - 50 = 107.
        StrSize = e.Graphics.MeasureString(My.Settings.companyname, myCompnameFont)

        'Now find CompStr's horizontal offset needed to center it:
        CompStrOffset =
        CSng(width - StrSize.Width / 2)
        'Draw the CompStr;
        e.Graphics.DrawString(My.Settings.companyname, myCompnameFont, Brushes.Black, CompStrOffset, Ypos + 20)

        e.Graphics.DrawLine(linepen, 5, Ypos + 52, 312, Ypos + 52)
        ' Customer and employee names longer than 30 characters are cut to their first 30 before
        ' being upper-cased.
        If ComboBox1.Text.Length > 30 Then
            e.Graphics.DrawString("Customer :" & ComboBox1.Text.Substring(0, 30).ToUpper, normaFont, Brushes.Black, Xpos + 5, Ypos + 60)
        Else
            e.Graphics.DrawString("Customer :" & ComboBox1.Text.ToUpper, normaFont, Brushes.Black, Xpos + 5, Ypos + 60)
        End If

        e.Graphics.DrawString("Transaction #:" & Label7.Text, normaFont, Brushes.Black, Xpos + 5, Ypos + 80)
        ' The tabs pad the date text, and the time is drawn separately at X 143 on the same row.
        e.Graphics.DrawString("Date : " & Date.Today & vbTab.ToString & vbTab.ToString & vbTab.ToString, normaFont, Brushes.Black, Xpos + 5, Ypos + 100)
        e.Graphics.DrawString("Time: " & Now.ToString("hh:mm:ss tt"), normaFont, Brushes.Black, Xpos + 143, Ypos + 100)
        If Label9.Text.Length > 30 Then
            e.Graphics.DrawString("Employee : " & Label9.Text.Substring(0, 30).ToUpper, normaFont, Brushes.Black, Xpos + 5, Ypos + 120)
        Else
            e.Graphics.DrawString("Employee : " & Label9.Text.ToUpper, normaFont, Brushes.Black, Xpos + 5, Ypos + 120)
        End If

        e.Graphics.DrawLine(dataPen, 5, Ypos + 140, 312, Ypos + 140)
        e.Graphics.DrawLine(dataPen, 5, Ypos + 145, 312, Ypos + 145)

        WidthNewline = 0
        Off = 0
        incrementItem = 5

        ' Column headings sit at Y 150, and item rows start 20 below them.
        Ypos = 150

        Try
            e.Graphics.DrawString("Qty", myFont_, Brushes.Black, Xpos + 5, Ypos)
            e.Graphics.DrawString("Item", myFont_, Brushes.Black, Xpos + 50, Ypos)
            e.Graphics.DrawString("Price", myFont_, Brushes.Black, Xpos + 200, Ypos)
            e.Graphics.DrawString("Total", myFont_, Brushes.Black, Xpos + 250, Ypos)
            Ypos = 170
            'collect the info from the listiview
            For Each itm As ListViewItem In ITalk_Listview1.Items
                ' Each column shows at most 14 characters. Qty comes from subitem 2, Item from 1,
                ' Price from 4 and Total from 5.
                If itm.SubItems(2).Text.Length > 14 Then
                    g.DrawString(itm.SubItems(2).Text.Substring(0, 14), normaFont, PrintBrush, Xpos + 5, Ypos)
                Else
                    g.DrawString(itm.SubItems(2).Text, normaFont, PrintBrush, Xpos + 5, Ypos)
                End If
                If itm.SubItems(1).Text.Length > 14 Then
                    g.DrawString(itm.SubItems(1).Text.Substring(0, 14), normaFont, PrintBrush, Xpos + 50, Ypos)
                Else
                    g.DrawString(itm.SubItems(1).Text, normaFont, PrintBrush, Xpos + 50, Ypos)
                End If
                If itm.SubItems(4).Text.Length > 14 Then
                    g.DrawString(itm.SubItems(4).Text.Substring(0, 14), normaFont, PrintBrush, Xpos + 200, Ypos)
                Else
                    g.DrawString(itm.SubItems(4).Text, normaFont, PrintBrush, Xpos + 200, Ypos)
                End If
                If itm.SubItems(5).Text.Length > 14 Then
                    g.DrawString(itm.SubItems(5).Text.Substring(0, 14), normaFont, PrintBrush, Xpos + 250, Ypos)
                Else
                    g.DrawString(itm.SubItems(5).Text, normaFont, PrintBrush, Xpos + 250, Ypos)
                End If
                ' Each item row takes 15 units, so three items leave Ypos at 170 + 45 = 215.
                Ypos = Ypos + 15

            Next
            ' Off is 0 and gap is 1 here, so this adds one unit. An exception in any row (such as
            ' a row with fewer than six subitems) jumps past this line to the empty Catch, which
            ' leaves Ypos wherever the loop stopped.
            Ypos = Ypos + (Off + gap)

        Catch ex As Exception
        End Try
        ' All later items are placed relative to this Ypos, so the totals block and footer move
        ' down with the number of item rows.
        e.Graphics.DrawLine(linepen, 5, Ypos, 312, Ypos)

        g.DrawString("Sub Total : " & TextBox8.Text, normaFont, PrintBrush, Xpos + 110, Ypos + 5)
        g.DrawString("Discount %: " & TextBox4.Text, normaFont, PrintBrush, Xpos + 110, Ypos + 15)
        e.Graphics.DrawLine(dataPen, 5, Ypos + 30, 312, Ypos + 30)
        g.DrawString("Overall Total: " & Label2.Text, normaFont, PrintBrush, Xpos + 60, Ypos + 40)
        e.Graphics.DrawLine(dataPen, 5, Ypos + 60, 312, Ypos + 60)
        ' The footer starts 80 below the item divider. With three items this is 216 + 80 = 296,
        ' which puts the phone number at 316, the address at 336, the barcode at 356 and the
        ' credit line at 446.
        Ypos = Ypos + 80

        screen = e.PageBounds
        Dim width2 As Double = screen.Width / 2
        StrSize = e.Graphics.MeasureString("Thank You for Coming", normalFont)

        'Now find CompStr's horizontal offset needed to center it:
        CompStrOffset =
        CSng(width2 - StrSize.Width / 2)
        'Draw the CompStr;
        e.Graphics.DrawString("Thank You for Coming", normalFont, Brushes.Black, CompStrOffset, Ypos)


        screen = e.PageBounds
        Dim width3 As Double = screen.Width / 2
        StrSize = e.Graphics.MeasureString(My.Settings.shoptelno, normalFont)

        'Now find CompStr's horizontal offset needed to center it:
        CompStrOffset =
        CSng(width3 - StrSize.Width / 2)
        'Draw the CompStr;
        e.Graphics.DrawString(My.Settings.shoptelno, normalFont, Brushes.Black, CompStrOffset, Ypos + 20)

        screen = e.PageBounds
        Dim width4 As Double = screen.Width / 2
        StrSize = e.Graphics.MeasureString(My.Settings.companyaddress, normalFont)

        'Now find CompStr's horizontal offset needed to center it:
        CompStrOffset =
        CSng(width4 - StrSize.Width / 2)
        'Draw the CompStr;
        e.Graphics.DrawString(My.Settings.companyaddress, normalFont, Brushes.Black, CompStrOffset, Ypos + 40)
        Try

            EaN13Barcode1.ShowCheckSum = True
            EaN13Barcode1.ShowBarcodeText = True

            ' The value is the date as six digits, then the transaction number, then "1". A
            ' five-digit transaction number gives twelve digits, the EAN-13 data length before its
            ' check digit.
            Dim autono As String = Now.ToString("ddMMyy") & Label7.Text & "1"

            EaN13Barcode1.Value = autono


            ' The barcode uses the margin X and width and starts 60 below the footer base.
            Dim rect1 As New System.Drawing.Rectangle(e.MarginBounds.X, Ypos + 60, e.MarginBounds.Width, e.MarginBounds.Height)

            EaN13Barcode1.PrintToGraphics(e.Graphics, rect1)

        Catch ex As Exception
            ' Barcode errors are shown as a message box, and drawing of the credit line still goes
            ' on.
            MsgBox(ex.ToString)
        End Try
        screen = e.PageBounds
        Dim width5 As Double = screen.Width / 2
        StrSize = e.Graphics.MeasureString("Receipt Powered By Northwind Systems", SmallFont)

        'Now find CompStr's horizontal offset needed to center it:
        CompStrOffset =
        CSng(width5 - StrSize.Width / 2)
        'Draw the CompStr;
        e.Graphics.DrawString("Receipt Powered By Northwind Systems", SmallFont, Brushes.Black, CompStrOffset, Ypos + 150)
        ' The fonts and pens are created for each page and released here. The stock black brush is
        ' not disposed.
        normalFont.Dispose()
        fontFamily.Dispose()
        normaFont.Dispose()
        SmallFont.Dispose()
        myFont_.Dispose()
        myCompnameFont.Dispose()
        linepen.Dispose()
        dataPen.Dispose()

        pdroller.Dispose()
    End Sub
    ''' <summary>
    ''' Shows the receipt in a maximized preview dialog instead of sending it straight to the
    ''' printer.
    ''' </summary>
    Public Sub PrintPreviewroller()
        ' pdroller is the field that pdroller_PrintPage handles, so assigning a new document here
        ' hooks that handler to it.
        pdroller = New System.Drawing.Printing.PrintDocument()

        With pdroller.DefaultPageSettings
            .Color = False
            ' Sizes are in hundredths of an inch. The preview is set to 260 by 425, while
            ' Printroller uses 314 by 500.
            .PaperSize = New PaperSize("Roll Paper", 260, 425)
            .Landscape = False
        End With

        pdroller.PrinterSettings.PrinterName = My.Settings.printername

        Dim PrintPreview As New PrintPreviewDialog()

        PrintPreview.WindowState = FormWindowState.Maximized

        PrintPreview.Document = pdroller
        pdroller.DocumentName = "Print of Receipt " & Label7.Text
        Ratio = 1.0F
        CurrRow = 0
        PrintPreview.Document = pdroller
        PrintPreview.ShowDialog()
        PrintPreview.Dispose()
        pdroller.Dispose()
        ' ShowDialog blocks until the preview closes, so the form is only reset after the user is
        ' done with it.
        resetme()

    End Sub
    Public Sub Printroller()
        ' Print errors are shown in a message box, and resetme still runs after a failed print.
        Try
            ' The same setup as the preview path, but with the 314 by 500 paper size.
            pdroller = New System.Drawing.Printing.PrintDocument
            With pdroller.DefaultPageSettings
                .Color = False
                .PaperSize = New PaperSize("Roll Paper", 314, 500)
                .Landscape = False
            End With
            pdroller.DocumentName = "Print of Receipt " & Label7.Text
            Ratio = 1.0F
            CurrRow = 0
            pdroller.PrinterSettings.PrinterName = My.Settings.printername
            ' Print raises pdroller_PrintPage to draw the page before it returns.
            pdroller.Print()
            pdroller.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        resetme()
    End Sub
End Class
