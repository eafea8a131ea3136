' Prints a sales receipt on 850 by 1189 portrait paper through the a4receiptnew PrintDocument, and
' saves the current bill's list rows as pending sales. Printrollera5 sends the receipt straight to
' the printer named in settings, and PrintPreviewrollera5 shows it in a preview window. Both
' create a fresh document, set CurrRow to 0 and let the PrintPage handler draw each page, with
' CurrRow carrying the next unprinted list row from one page to the next. payautosaved checks the
' form, then inserts each list row not already stored under the bill number. sendtocounter loads a
' saved bill's header back into the form and starts the sendtocounterbill worker.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kept at class level rather than inside payautosaved so that method's Catch block can still
    ''' close a reader that an exception left open.
    ''' </summary>
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Started by sendtocounter only after the bill header has been loaded. RunWorkerAsync throws
    ''' InvalidOperationException if the worker is still busy from an earlier call.
    ''' </summary>
    Friend WithEvents sendtocounterbill As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Raised once per page. It draws the shop header, the customer and receipt boxes, and the
    ''' column header row at y 280. It then draws list rows from CurrRow until the next row and the
    ''' totals block would reach the footer. If rows remain, it saves CurrRow and sets HasMorePages.
    ''' Totals are drawn only on the final page, and CurrRow returns to 0 once printing is done.
    ''' </summary>
    Private Sub a4receiptnew_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles a4receiptnew.PrintPage
        Const bodyfont As Single = 12
        Const bodyfontbold As Single = 10
        Const lastlinefont As Single = 8

        Dim document As System.Drawing.Graphics = e.Graphics
        Dim colstartpoint As Integer = 20
        Dim bodytextfont As Font = New Font("Arial", bodyfont, FontStyle.Regular)
        Dim b As Brush
        b = Brushes.Black
        Dim x As Integer = 0
        Dim txth As Integer = 0
        Dim linewidth As Integer = 1
        Dim shiftcol As Integer = 0
        Dim dashvalues As Single() = {5, 2, 5, 4}
        Dim d As Pen
        d = New Pen(Color.Black, 2)
        e.HasMorePages = False
        ' A VB array bound is an upper index, so each array has Columns.Count + 1 slots. cw holds
        ' each column's left x and cp its width. Both are filled by the header loop and reused for
        ' every item row so the cells line up under their headers.
        Dim cw(ITalk_Listview1.Columns.Count) As Integer
        Dim cp(ITalk_Listview1.Columns.Count) As Integer

        Dim ml As PageSettings
        Dim psize As PaperSize

        Dim headerfont As Font = New Font(fontreceiptA4, 12, FontStyle.Bold)
        Dim subheaderfont As Font = New Font(fontreceiptA4, bodyfontbold, FontStyle.Bold)
        Dim lastlinetextfont As Font = New Font(fontreceiptA4, lastlinefont, FontStyle.Regular)
        Dim tl As New Font("Arial", 12, FontStyle.Regular)
        Dim bodytextfontbold As Font = New Font("Arial", bodyfontbold, FontStyle.Bold)

        ' These defaults are rewritten on every page. Only the margins are read back below,
        ' through leftmargin and SholderPosition. Horizontal centring uses e.PageBounds instead.
        ml = a4receiptnew.DefaultPageSettings
        'Set the papers paperkind where possible
        psize = New PaperSize("A4Portriat", 850, 1189)
        ' 	1/100 inch
        ml.Margins.Top = 10
        ml.Margins.Bottom = 20
        ml.Margins.Left = 5
        ml.Margins.Right = 5
        ml.PaperSize = psize
        a4receiptnew.DefaultPageSettings.Landscape = False
        ml = Nothing

        Dim headfont As Font = New Font(fontreceiptA42, 12, FontStyle.Regular)
        Dim headfont2 As Font = New Font(fontreceiptA42, 12, FontStyle.Bold)
        '4pt wide pen for the heading lines
        Dim d1 As Pen
        d1 = New Pen(Color.Black, 4)
        '	figure out the starting xy position of our first piece of text
        Dim yendpoint As Integer = 0

        Dim rowheight As Integer = 0

        Dim stringformat1 As New StringFormat
        stringformat1.Alignment = StringAlignment.Center
        stringformat1.LineAlignment = StringAlignment.Center

        Dim headfontbiggy As Font = New Font("Arial", 16, FontStyle.Bold)
        Dim headfontbiggy2 As Font = New Font(fontreceiptA42, 12, FontStyle.Bold)
        ' With the margins set above, leftmargin is 5 and SholderPosition is 10 + 5 = 15. That
        ' puts the company name at y 45, the address at 65 and the contact line at 85.
        Dim leftmargin As Integer = a4receiptnew.DefaultPageSettings.Margins.Left
        Dim SholderPosition As Integer = a4receiptnew.DefaultPageSettings.Margins.Top + 5

        Dim centerx As Single
        Dim sza As SizeF

        'Print company name
        'CENTER THE COMPANY NAME
        sza = e.Graphics.MeasureString(My.Settings.companyname, headerfont)
        ' Centres the text by taking half the page width minus half the text width. For example,
        ' an 850-wide page and a 300-wide name give 425 − 150 = 275.
        centerx = Convert.ToSingle(e.PageBounds.Width / 2 - (sza.Width / 2))
        e.Graphics.DrawString(My.Settings.companyname, headerfont, System.Drawing.Brushes.Black, centerx, SholderPosition + 30)

        'Print company address
        sza = e.Graphics.MeasureString(My.Settings.companyaddress, subheaderfont)
        centerx = Convert.ToSingle(e.PageBounds.Width / 2 - (sza.Width / 2))
        e.Graphics.DrawString(My.Settings.companyaddress, subheaderfont, System.Drawing.Brushes.Black, centerx, SholderPosition + 50)

        'Print the telephone and email
        sza = e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, lastlinetextfont)
        centerx = Convert.ToSingle(e.PageBounds.Width / 2 - (sza.Width / 2))
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, lastlinetextfont, System.Drawing.Brushes.Black, centerx, SholderPosition + 70)

        'Print receipt title
        e.Graphics.DrawLine(d1, 0, SholderPosition + 110, 550, SholderPosition + 110)
        e.Graphics.DrawString("Payment Receipt ", headfontbiggy, System.Drawing.Brushes.Black, leftmargin + 550, SholderPosition + 95)
        e.Graphics.DrawLine(d1, 740, SholderPosition + 110, 827, SholderPosition + 110)

        ' The outer frame covers x 10–815 and y 140–990, whatever the page height.
        Dim rectangle As Rectangle = New Rectangle(10, 140, 805, 850)
        e.Graphics.DrawRectangle(Pens.Black, rectangle)
        'print customer detials
        Dim rectangleleft As Rectangle = New Rectangle(20, 160, 300, 100)
        e.Graphics.DrawRectangle(Pens.Black, rectangleleft)
        ' Customer and employee labels and values are offset from leftmargin, so they land at x
        ' 25, inside the left box that starts at x 20.
        e.Graphics.DrawString("Customer : ", headerfont, Brushes.Black, leftmargin + 20, SholderPosition + 150)
        e.Graphics.DrawString(ComboBox1.Text, tl, Brushes.Black, leftmargin + 20, SholderPosition + 170)

        e.Graphics.DrawString("Employee : ", headerfont, Brushes.Black, leftmargin + 20, SholderPosition + 190)
        e.Graphics.DrawString(Label9.Text, tl, Brushes.Black, leftmargin + 20, SholderPosition + 210)

        'Create a rectangular border round the receipt details
        Dim rectanglerit As Rectangle = New Rectangle(500, 160, 300, 80)
        e.Graphics.DrawRectangle(Pens.Black, rectanglerit)

        ' Divides the right-hand box in two at y 200, with the date above the line and the receipt
        ' number below it.
        e.Graphics.DrawLine(Pens.Black, 500, SholderPosition + 185, 800, SholderPosition + 185)
        e.Graphics.DrawString("Date : " & DateTimePicker1.Text, subheaderfont, Brushes.Black, leftmargin + 505, SholderPosition + 160)
        e.Graphics.DrawString("Receipt No.: " & Label7.Text, subheaderfont, Brushes.Black, leftmargin + 505, SholderPosition + 195)

        ' Despite its name, x tracks the vertical position. The table starts at y 280, below the
        ' customer box, which ends at 160 + 100 = 260.
        x = 280

        'determine the height of the listview column headers
        Dim thiscolumn As Object
        ' colstartpoint runs from 20 and grows by each column's width, giving each column's left
        ' edge. txth keeps the tallest header height seen so far, with the text wrapped to the
        ' column width.
        For Each thiscolumn In ITalk_Listview1.Columns
            txth = Math.Max(txth, document.MeasureString(thiscolumn.Text, headerfont, thiscolumn.Width).Height)
            cw(shiftcol) = colstartpoint
            cp(shiftcol) = thiscolumn.Width
            'fill the listview column headers
            Dim rectf As New RectangleF(cw(shiftcol), x, cp(shiftcol), txth)

            e.Graphics.FillRectangle(Brushes.LightGray, cw(shiftcol), x, cp(shiftcol), txth)
            e.Graphics.DrawRectangle(Pens.DarkGray, cw(shiftcol), x, cp(shiftcol), txth)
            ' A zero-width column gets no text but still takes a slot in cw and cp. This keeps
            ' slot numbers matching subitem indices in the row loop.
            If rectf.Width > 0 Then
                document.DrawString(thiscolumn.Text, headerfont, b, rectf)
            End If
            colstartpoint += thiscolumn.Width
            shiftcol = shiftcol + 1
        Next

        'add height of header
        x = x + (txth + linewidth)
        'now add a linewidth
        x = x + linewidth

        'print on page the listview items
        Dim itemnum As Integer = ITalk_Listview1.Items.Count - 1
        ' By this point x is 280 plus the header height plus 2 for the two line widths.
        Dim onpageitems As Integer
        ' Starts at CurrRow, which is 0 on the first page and the first undrawn row on later
        ' pages.
        For onpageitems = CurrRow To itemnum

            ' Estimates the next row's bottom from the previous height, counted twice. On the
            ' first row this is the header height, and after that it is the height of the row just
            ' drawn.
            Dim newx As Integer = x + txth + txth
            ' This stops before a row or the 120-high totals block could reach the footer box, which
            ' starts 170 above the page bottom. On the 1189-high paper, rows stop once x + 2 * txth
            ' passes 894.
            If newx + 120 > e.PageBounds.Height - 175 Then

                'this is the key to page scrolling
                'either viewing or printing
                CurrRow = onpageitems
                ' HasMorePages makes the print system raise PrintPage again for a new page. That
                ' call resumes at the CurrRow saved here.
                e.HasMorePages = True
                x = x + (txth + linewidth)
                Exit For
            End If

            colstartpoint = 0
            ' Reset so each row's height is the tallest of its own cells, measured with text
            ' wrapped to that column's width.
            txth = 0
            shiftcol = 0
            ' An exception while drawing a row is caught and ignored. Printing then goes on with
            ' the next row, and x is not advanced for the failed row.
            Try
                'write the actual listview item we are currently enumerating
                Dim lvi As Object
                ' Subitem n is drawn in column slot n, so the text lines up with the header widths
                ' recorded in cp.
                For Each lvi In ITalk_Listview1.Items(onpageitems).SubItems
                    txth = Math.Max(txth, document.MeasureString(lvi.Text, bodytextfont, cp(shiftcol)).Height)

                    Dim rectf2 As New RectangleF(cw(shiftcol), x, cp(shiftcol), txth)
                    'check the listview.gridlines property to be true or false
                    If ITalk_Listview1.GridLines = True Then
                        'draw a normal line around the drawn listview item
                        e.Graphics.DrawRectangle(Pens.DarkGray, cw(shiftcol), x, cp(shiftcol), txth)
                    End If
                    ' Zero-width cells are skipped, as in the header loop.
                    If rectf2.Width > 0 Then
                        document.DrawString(lvi.Text, bodytextfont, b, rectf2)
                    End If
                    shiftcol = shiftcol + 1
                Next
                'add row length plus line width to x after each listview item
                x = x + (txth + linewidth)
            Catch ex As Exception
            End Try
        Next

        ' The thank-you box is drawn on every page, and the totals only after the last row.
        x = x + 20
        If Not e.HasMorePages Then
        ' The totals use offsets x+10, x+35, x+70 and the rules at x+60 and x+100. All of these
        ' stay inside the 120 units that the pagination check keeps free below the last row.
        document.DrawString("Sub Total : GH₵" & TextBox8.Text, headfont, b, leftmargin + 500, x + 10)
        document.DrawString("Discount %: " & TextBox4.Text, headfont, b, leftmargin + 500, x + 35)

        e.Graphics.DrawLine(d1, 10, x + 60, 815, x + 60)

        ' Label2 supplies the overall total, which is also stored as totalamount by payautosaved.
        document.DrawString("Overall Total: GH₵" & Label2.Text, headfont2, b, leftmargin + 500, x + 70)
        e.Graphics.DrawLine(d1, 10, x + 100, 815, x + 100)
        End If

        ' This advance does not move the footer, which is placed from the page bottom instead.
        x = x + 120
        Dim centerx2 As Single
        Dim sza2 As SizeF

        sza2 = e.Graphics.MeasureString("Thank You for your business. We are always at your Service", headfont)
        centerx2 = Convert.ToSingle(e.PageBounds.Width / 2 - (sza2.Width / 2))
        ' On the 1189-high page, the text starts at y 1024, inside the box drawn at 1019–1049.
        e.Graphics.DrawString("Thank You for your business. We are always at your Service", headfont, System.Drawing.Brushes.Black, centerx2, e.PageBounds.Height - 165)

        ' second part 	draw overall rectangle box 
        Dim PrintRect2 As New Rectangle(10, e.PageBounds.Height - 170, 805, 30)
        e.Graphics.DrawRectangle(Pens.Black, PrintRect2)
        ' Resetting here means that if the preview window runs the document again, for example to
        ' print it, the pages restart from the first row.
        If Not e.HasMorePages Then CurrRow = 0

    End Sub
    ''' <summary>
    ''' a4receiptnew is bound with Handles, so assigning a new PrintDocument rewires PrintPage to
    ''' it. Print runs the pages synchronously before Dispose. Whether printing succeeds or an error
    ''' message is shown, resetme is called afterwards.
    ''' </summary>
    Public Sub Printrollera5()
        Try
            'create a new printdocument object
            a4receiptnew = New System.Drawing.Printing.PrintDocument()
            'this is the name that will appear in the printer status
            a4receiptnew.DocumentName = "Receipt"
            Dim ml As PageSettings = a4receiptnew.DefaultPageSettings

            'Set the papers paperkind where possible 
            ml.Color = False
            ml.Landscape = False

            ' PaperSize dimensions are in hundredths of an inch, so this is 8.5 by 11.89 inches.
            ml.PaperSize = New PaperSize("A4Portriat", 850, 1189)
            ' 	1/100 inch
            ml.Margins.Top = 15
            ml.Margins.Bottom = 20
            ml.Margins.Left = 5
            ml.Margins.Right = 5
            ml = Nothing
            Ratio = 1
            ' Makes the first PrintPage call start from list row 0.
            CurrRow = 0

            'specify the name of the printer to use
            a4receiptnew.PrinterSettings.PrinterName = My.Settings.printername

            'call print to invoke PrintPage in order to print
            a4receiptnew.Print()

            ' The document is disposed before the form is reset, and a new one is created on the
            ' next print.
            a4receiptnew.Dispose()
            resetme()
        Catch ex As Exception
            MsgBox(ex.Message)
            resetme()
        End Try

    End Sub

    ''' <summary>
    ''' Same page setup as Printrollera5, but the pages go to a maximised PrintPreviewDialog.
    ''' ShowDialog blocks until the user closes the window, and then the dialog and document are
    ''' disposed and the form is reset.
    ''' </summary>
    Public Sub PrintPreviewrollera5()
        'create a new printdocument object
        a4receiptnew = New System.Drawing.Printing.PrintDocument()
        Dim ml As PageSettings = a4receiptnew.DefaultPageSettings

        'Set the papers paperkind where possible
        ml.Color = False
        ml.Landscape = False

        ml.PaperSize = New PaperSize("A4Portriat", 850, 1189)
        ' 	1/100 inch
        ml.Margins.Top = 15
        ml.Margins.Bottom = 20
        ml = Nothing
        'specify printer name
        a4receiptnew.PrinterSettings.PrinterName = My.Settings.printername
        ' The paper size is also set on the printer's own default page settings, not only on the
        ' document.
        a4receiptnew.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("A4Portriat", 850, 1189)
        'declare and reference printpreviewdialog
        'use it to invoke PrintPage
        Dim ppd As New PrintPreviewDialog
        ppd.WindowState = FormWindowState.Maximized
        ppd.Document = a4receiptnew

        'this is the name that will appear in the printer status
        a4receiptnew.DocumentName = "Receipt"
        'set these variables before print
        Ratio = 1
        CurrRow = 0

        'invoke print page
        ppd.Document = a4receiptnew
        ppd.ShowDialog()
        ppd.Dispose()
        a4receiptnew.Dispose()
        resetme()
    End Sub

    Private Sub EditRecordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditRecordToolStripMenuItem.Click
        editcounterbillrecord()
    End Sub

    ''' <summary>
    ''' Saves the choice as the string "Yes" or "No". payautosaved compares against "Yes" to decide
    ''' whether a printer name is required.
    ''' </summary>
    Private Sub MetroCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles MetroCheckBox1.CheckedChanged
        If MetroCheckBox1.Checked = True Then
            My.Settings.printreceipt = "Yes"
            My.Settings.Save()
        ElseIf MetroCheckBox1.Checked = False Then
            My.Settings.printreceipt = "No"
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        genereatebillid()
    End Sub

    ''' <summary>
    ''' Closes any open instance of search_customer, generates a new bill id and refreshes dtmodule2
    ''' before showing the search dialog modally.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        search_customer.Close()
        genereatebillid()
        showdata3()
        search_customer.Text = "Search Customer - Sales"
        search_customer.ShowDialog()
    End Sub
    ''' <summary>
    ''' Fill appends rows, so the rows are cleared first to avoid duplicates. Each customer becomes
    ''' one row with surname and other names joined by a space, plus the registration number. The
    ''' connection is opened outside the Try, so a failure to connect reaches the caller.
    ''' </summary>
    Sub showdata3()
        Dim mycon As MySqlConnection = New MySqlConnection(connection)
        If mycon.State = ConnectionState.Closed Then
            mycon.Open()
        End If
        Try
            dtmodule2.Rows.Clear()
            damodule2 = New MySqlDataAdapter("select concat(surname,' ',othernames) as Customer_Name,reg_no as Registration_No from patient_reg", mycon)
            damodule2.Fill(dtmodule2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        mycon.Close()
    End Sub

    Private Sub ITalk_Button_220_Click(sender As Object, e As EventArgs) Handles ITalk_Button_220.Click
        payautosaved()
    End Sub

    ''' <summary>
    ''' Runs three guards before any database work: a printer name is needed when receipt printing
    ''' is on, the list must have rows, and the bill number must be set. Each list row is then saved
    ''' as a 'Pending' row in sales_autosaved. The bill-level customer, employee, date, discount,
    ''' total and amount paid are repeated on every row.
    ''' </summary>
    Sub payautosaved()

        If My.Settings.printreceipt = "Yes" Then
            If String.IsNullOrWhiteSpace(My.Settings.printername) = True Then
                MsgBox("A Receipt name has not been set, please go to settings to do this", MsgBoxStyle.Exclamation, "")
                Exit Sub
            End If
        End If

        If ITalk_Listview1.Items.Count = 0 Then
            MsgBox("Current list is empty", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' "Bill No" is treated as empty as well as blank text.
        If String.IsNullOrWhiteSpace(Label7.Text) Or Label7.Text = "Bill No" Then
            MsgBox("Bill No. cannot be empty", MsgBoxStyle.Exclamation, "Missing Bill No.")
            Exit Sub
        End If


        Try
            Dim countcontact As Integer
            Dim billnumber As String = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            Dim strsearch As String = ""
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            ' A product already stored under this bill number, matched by its name in subitem 1,
            ' is skipped. So saving the same bill again adds only new products.
            For Each item As ListViewItem In ITalk_Listview1.Items
                Dim checkproduct As String
                checkproduct = "select count(*) as iq from sales_autosaved where billno = @billno and productname = @productname "

                Dim checkcmd As New MySqlCommand
                checkcmd.CommandText = checkproduct
                checkcmd.Parameters.AddWithValue("@billno", Label7.Text)
                checkcmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                checkcmd.Connection = mysqlconn
                ' count(*) always returns exactly one row, so countcontact is refreshed for every
                ' item.
                dr = checkcmd.ExecuteReader
                If dr.Read Then
                    countcontact = dr.Item("iq")

                End If
                checkcmd.Dispose()
                ' The reader must be closed before ExecuteNonQuery, because a MySQL connection
                ' allows only one open reader at a time.
                dr.Close()

                If countcontact > 0 Then
                    'already saved on this bill
                Else
                    Dim sqlstring As New Text.StringBuilder
                    sqlstring.AppendLine(" INSERT INTO sales_autosaved ")
                    sqlstring.AppendLine(" ( ")
                    sqlstring.AppendLine("billno")
                    sqlstring.AppendLine(" ,customername")
                    sqlstring.AppendLine(" ,employeename")
                    sqlstring.AppendLine(" ,datetimeprocessed")
                    sqlstring.AppendLine(" ,productname")
                    sqlstring.AppendLine(" ,qty")
                    sqlstring.AppendLine(" ,uom")
                    sqlstring.AppendLine(" ,price")
                    sqlstring.AppendLine(" ,discount")
                    sqlstring.AppendLine(" ,totalamount")
                    sqlstring.AppendLine(" ,amountpaid")
                    sqlstring.AppendLine(" ,status")
                    sqlstring.AppendLine(" ,costprice")
                    sqlstring.AppendLine(" ,fromwhere")
                    sqlstring.AppendLine(" ) ")
                    sqlstring.AppendLine(" VALUES ")
                    sqlstring.AppendLine(" ( ")
                    sqlstring.AppendLine("  @billno ")
                    sqlstring.AppendLine(" ,@customername ")
                    sqlstring.AppendLine(" ,@employeename ")
                    sqlstring.AppendLine(" ,@datetimeprocessed ")
                    sqlstring.AppendLine(" ,@productname ")
                    sqlstring.AppendLine(" ,@qty ")
                    sqlstring.AppendLine(" ,@uom ")
                    sqlstring.AppendLine(" ,@price ")
                    sqlstring.AppendLine(" ,@discount ")
                    sqlstring.AppendLine(" ,@totalamount ")
                    sqlstring.AppendLine(" ,@amountpaid ")
                    sqlstring.AppendLine(" ,'Pending' ")
                    sqlstring.AppendLine(" ,@costprice ")
                    sqlstring.AppendLine(" ,@fromwhere ")
                    sqlstring.AppendLine(" ) ")
                    cmd = New MySqlCommand(sqlstring.ToString, mysqlconn)
                    cmd.Parameters.AddWithValue("@billno", Label7.Text)
                    cmd.Parameters.AddWithValue("@customername", ComboBox1.Text)
                    cmd.Parameters.AddWithValue("@employeename", Label9.Text)
                    cmd.Parameters.AddWithValue("@datetimeprocessed", DateTimePicker1.Text)
                    ' Subitems 1, 2, 3, 4, 6 and 7 hold product, quantity, unit, price, cost price
                    ' and source. Subitem 5 is not stored.
                    cmd.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                    cmd.Parameters.AddWithValue("@qty", item.SubItems(2).Text)
                    cmd.Parameters.AddWithValue("@uom", item.SubItems(3).Text)
                    cmd.Parameters.AddWithValue("@price", item.SubItems(4).Text)
                    cmd.Parameters.AddWithValue("@discount", TextBox4.Text)
                    cmd.Parameters.AddWithValue("@totalamount", Label2.Text)
                    cmd.Parameters.AddWithValue("@amountpaid", TextBox2.Text)
                    cmd.Parameters.AddWithValue("@costprice", item.SubItems(6).Text)
                    cmd.Parameters.AddWithValue("@fromwhere", item.SubItems(7).Text)
                    cmd.ExecuteNonQuery()

                End If
            Next


            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            ' The log entry is written after the connection is closed. Its timestamp has a 12-hour
            ' clock with an AM/PM marker.
            inserttologs2(Me.Text, Label9.Text, DateTime.Now.ToString("dd/MM/yyyy hh:mm tt"), "Sold items on Bill No. " & Label7.Text & " to " & ComboBox1.Text)
            resetme()
        Catch ex As Exception
            ' Closes whichever of the reader and connection are still open, so the next save
            ' starts clean.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            If mysqlconn IsNot Nothing AndAlso mysqlconn.State <> ConnectionState.Closed Then mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        Dim autosaved As New autosaved_transactions
        ' The status label text is set before the modal dialog opens, so that form can read it
        ' when it loads.
        autosaved.ToolStripStatusLabel1.Text = "countersales"
        autosaved.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows dfg as the bill number, then copies the customer, employee and date from the first
    ''' sales_autosaved row for that bill. If no row matches, those controls keep their current
    ''' values. Afterwards it calls genereatecustomeralone and starts the background worker.
    ''' </summary>
    Sub sendtocounter(dfg As String)

        Try
            Dim cmd As MySqlCommand
            Dim dr As MySqlDataReader
            Dim strsearch As String = ""
            Dim strsearch2 As String = ""
            Label7.Text = dfg
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            strsearch2 = "select customername,employeename,datetimeprocessed from sales_autosaved where billno=@billno"
            cmd = New MySqlCommand
            cmd.CommandText = strsearch2
            cmd.Parameters.AddWithValue("@billno", dfg)
            cmd.Connection = mysqlconn
            dr = cmd.ExecuteReader
            If dr.Read Then
                ComboBox1.Text = dr.Item("customername")
                Label9.Text = dr.Item("employeename")
                DateTimePicker1.Text = dr.Item("datetimeprocessed")
            End If

            ' Closing the connection also ends the open reader. The reader's Close that follows
            ' only releases it.
            mysqlconn.Close()
            dr.Close()
            genereatecustomeralone()
            sendtocounterbill.RunWorkerAsync()

        Catch ex As Exception
            ' On failure the worker is not started, and the full exception text is shown.
            If mysqlconn IsNot Nothing AndAlso mysqlconn.State <> ConnectionState.Closed Then mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub
End Class
