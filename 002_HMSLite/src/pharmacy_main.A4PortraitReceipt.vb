' Prints a sales receipt from the form's item list view, its total fields and the shop details in
' My.Settings, sending it to the printer named in settings. Printrollera5 builds a fresh
' A4-portrait PrintDocument, sets CurrRow to 0 and prints. Its PrintPage handler then draws the
' header, the column grid and the items from CurrRow onward, followed by the totals and the
' footer. When the rows would run into the footer, the handler stores CurrRow and asks for another
' page. After printing, or on an error, resetme clears the sale and reloads the bill id, products
' and stores. Form load hides every tab page and applies the print-receipt setting, and automa
' fills the shared account-code table.
Imports MySql.Data.MySqlClient
Imports MyBarcode
Imports HMS_Lite.iTalk
Imports MetroFramework
Imports System.Drawing.Drawing2D
Imports Microsoft.ReportingServices
Imports System.Drawing
Imports System.Drawing.Printing


Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    Friend WithEvents MetroTabPage6 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents MetroTabPage8 As MetroFramework.Controls.MetroTabPage
    Friend WithEvents MetroTabPage9 As MetroFramework.Controls.MetroTabPage
    Protected WithEvents pdroller As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Because the field is WithEvents, each new PrintDocument assigned to it in Printrollera5 is
    ''' wired to a4receiptnew_PrintPage through its Handles clause.
    ''' </summary>
    Protected WithEvents a4receiptnew As System.Drawing.Printing.PrintDocument


    ''' <summary>
    ''' Draws one receipt page. CurrRow must point at the first unprinted item before Print is
    ''' called, and the handler advances it when a page fills.
    ''' </summary>
    Private Sub a4receiptnew_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles a4receiptnew.PrintPage
        Dim g As Graphics = e.Graphics
        Dim offset As Integer = 20
        Dim bHdr As Font = New Font("Arial", 12, FontStyle.Regular)
        Dim fore As Brush = Brushes.Black
        Dim row As Integer = 0
        Dim rowHeight As Integer = 0
        Dim yPos As Integer = 0
        Dim cols As Integer = 1
        Dim th As Single() = {5, 2, 5, 4}
        Dim pn As Pen = New Pen(Color.Black, 2)
        e.HasMorePages = False

        ' In VB these arrays get Count+1 elements. coln holds each column's x and cWid its width;
        ' the header loop fills both, and the item rows reuse them so the cells line up under the
        ' headers.
        Dim coln(Me.ITalk_Listview6.Columns.Count) As Integer
        Dim cWid(Me.ITalk_Listview6.Columns.Count) As Integer
        Dim hft As Font = New System.Drawing.Font(fontreceiptA4, 12, FontStyle.Bold)
        Dim hfsh As Font = New System.Drawing.Font(fontreceiptA4, 10, FontStyle.Bold)
        Dim heddd As Font = New Font(fontreceiptA4, 8, FontStyle.Regular)
        Dim factr As Font = New System.Drawing.Font("Arial", 12, FontStyle.Regular)
        Dim facto As Font = New System.Drawing.Font("Arial", 10, FontStyle.Bold)
        ' Rewrites the document's default settings to portrait A4 at 850 by 1189 hundredths of an
        ' inch. The top margin is set to 10 here, replacing the 15 from Printrollera5, so
        ' topMargin below works out to 15.
        Dim ps As Printing.PageSettings = a4receiptnew.DefaultPageSettings
        Dim a4PaperSize As New PaperSize("A4Portriat", Convert.ToInt32(8.5 * 100), Convert.ToInt32(11.89 * 100))
        ps.Margins.Top = 10
        ps.Margins.Bottom = 20
        ps.Margins.Left = 5
        ps.Margins.Right = 5
        ps.PaperSize = a4PaperSize
        a4receiptnew.DefaultPageSettings.Landscape = False
        ps = Nothing
        Dim head As Font = New System.Drawing.Font(fontreceiptA42, 12, FontStyle.Regular)
        Dim heda As Font = New System.Drawing.Font(fontreceiptA42, 12, FontStyle.Bold)
        Dim thickPen As Pen = New Pen(Color.Black, 4)
        Dim alf As Font
        Dim aligningg As Font
        Dim cwn As Integer = 0
        Dim xx As Integer = 0, yy As Integer = 0

        Dim braketfo As Integer = 0

        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        aligningg = New Font("Arial", 16, FontStyle.Bold)
        alf = New Font(fontreceiptA42, 12, FontStyle.Bold)
        ' With topMargin at 15, the company name is drawn at y 45, the address at 65 and the
        ' contact line at 85.
        Dim topMargin As Integer = a4receiptnew.DefaultPageSettings.Margins.Top + 5
        Dim drawBoundBox1 = New Rectangle(10, 140, 805, 850)
        Dim drawBoundBox2 = New Rectangle(20, 160, 300, 100)
        Dim drawBoundBox3 = New Rectangle(500, 160, 300, 80)
        Dim drawBoundBox44 = New Rectangle(10, e.PageBounds.Height - 170, 805, 30)
        Dim sizeofstring As SizeF
        Dim centerx As Single
        ' Centres text by taking half the page width minus half the measured width. For example,
        ' on a page 850 wide, text 300 wide starts at x 275.
        Dim m As Double = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString(My.Settings.companyname, hft)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString(My.Settings.companyname, hft, Brushes.Black, centerx, topMargin + 30)
        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString(My.Settings.companyaddress, hfsh)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString(My.Settings.companyaddress, hfsh, Brushes.Black, centerx, topMargin + 50)

        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, heddd)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, heddd, Brushes.Black, centerx, topMargin + 70)

        ' The title starts at x 550, between a thick rule from 0 to 550 and a second one from 740
        ' to 827, so it sits in the gap.
        e.Graphics.DrawLine(thickPen, 0, topMargin + 110, 550, topMargin + 110)
        e.Graphics.DrawString("Payment Receipt ", aligningg, Brushes.Black, xx + 550, yy + topMargin + 95)
        e.Graphics.DrawLine(thickPen, 740, topMargin + 110, 827, topMargin + 110)

        e.Graphics.DrawRectangle(Pens.Black, drawBoundBox1)
        e.Graphics.DrawRectangle(Pens.Black, drawBoundBox2)

        e.Graphics.DrawString("Customer : ", hft, Brushes.Black, xx + 20, yy + topMargin + 150)
        e.Graphics.DrawString(Me.ComboBox1.Text, head, Brushes.Black, xx + 20, yy + topMargin + 170)
        e.Graphics.DrawString("Employee : ", hft, Brushes.Black, xx + 20, yy + topMargin + 190)
        e.Graphics.DrawString(Me.Label9.Text, head, Brushes.Black, xx + 20, yy + topMargin + 210)

        e.Graphics.DrawRectangle(Pens.Black, drawBoundBox3)

        e.Graphics.DrawLine(Pens.Black, 500, topMargin + 185, 800, topMargin + 185)
        e.Graphics.DrawString("Date : " & Me.DateTimePicker1.Text, hfsh, Brushes.Black, xx + 505, yy + topMargin + 160)
        e.Graphics.DrawString("Receipt No.: " & Me.Label7.Text, hfsh, Brushes.Black, xx + 505, yy + topMargin + 195)


        ' The table header starts at y 280, below the customer box, which spans y 160 to 260.
        yPos = 280
        Dim colp As Integer = 0
        For Each cl As Object In Me.ITalk_Listview6.Columns

            ' rowHeight grows to the tallest header text when wrapped at its column width. Each
            ' header cell is boxed with the tallest height seen so far.
            rowHeight = Math.Max(rowHeight, g.MeasureString(cl.Text, hft, cl.Width).Height)
            ' Columns are laid out left to right from x 20. For example, widths of 200 and 100
            ' give x positions of 20 and 220.
            coln(colp) = offset
            cWid(colp) = cl.Width
            Dim rect As New RectangleF(coln(colp), yPos, cWid(colp), rowHeight)
            e.Graphics.FillRectangle(Brushes.LightGray, coln(colp), yPos, cWid(colp), rowHeight)
            e.Graphics.DrawRectangle(Pens.DarkGray, coln(colp), yPos, cWid(colp), rowHeight)
            If rect.Width > 0 Then g.DrawString(cl.Text, hft, fore, rect)

            offset += cl.Width
            colp = colp + 1

        Next
        ' Adds cols twice as spacing. For example, a header 19 high puts the first item row at 280
        ' + 20 + 1 = 301.
        yPos = yPos + (rowHeight + cols)
        yPos = yPos + cols
        Dim z As Integer = Me.ITalk_Listview6.Items.Count - 1
        ' Starting at CurrRow lets a continuation page resume at the first item the previous page
        ' left out.
        For i = CurrRow To z
            ' Stops when another two rows and the 120-high totals block would reach the footer band,
            ' which starts 175 above the page bottom. For example, on a page 1100 high, rows stop
            ' once yPos plus twice the row height passes 805.
            If yPos + rowHeight + rowHeight + 120 > e.PageBounds.Height - 175 Then
                ' The item at i is not printed on this page. Storing it makes the next PrintPage
                ' call start there, and HasMorePages makes the print framework call the handler
                ' again.
                CurrRow = i
                e.HasMorePages = True
                yPos += (rowHeight + cols)

                Exit For

            End If
            ' Cells take their x from coln by subitem position, so resetting offset does not move
            ' them.
            offset = 0
            rowHeight = 0
            colp = 0
            ' Any exception while drawing an item is swallowed. That item's yPos advance is then
            ' skipped, and the loop goes on to the next item.
            Try
                For Each ss As Object In Me.ITalk_Listview6.Items(i).SubItems
                    ' The row height is the tallest subitem wrapped at its column's width in bHdr.
                    ' Cell borders are drawn only when the list view shows grid lines.
                    rowHeight = Math.Max(rowHeight, g.MeasureString(ss.Text, bHdr, cWid(colp)).Height)
                    Dim rect As New RectangleF(coln(colp), yPos, cWid(colp), rowHeight)
                    If Me.ITalk_Listview6.GridLines Then e.Graphics.DrawRectangle(Pens.DarkGray, coln(colp), yPos, cWid(colp), rowHeight)
                    If rect.Width > 0 Then g.DrawString(ss.Text, bHdr, fore, rect)
                    colp += 1

                Next
                yPos += (rowHeight + cols)
            Catch ex As Exception
            End Try
        Next
        ' The totals take up the 120 units that the page-break test reserves below the last row.
        ' They, and the footer, are drawn on each page, including pages that end with HasMorePages
        ' set.
        yPos = yPos + 20
        e.Graphics.DrawString("Sub Total : " & "GH" & "₵" & Me.TextBox5.Text, factr, fore, xx + 500, yPos + 10)

        e.Graphics.DrawString("Discount %: " & Me.TextBox4.Text, factr, fore, xx + 500, yPos + 35)

        e.Graphics.DrawLine(pn, 10, yPos + 60, 815, yPos + 60)
        e.Graphics.DrawString("Overall Total: " & "GH" & "₵" & Me.Label10.Text, heda, fore, xx + 500, yPos + 70)


        e.Graphics.DrawLine(pn, 10, yPos + 100, 815, yPos + 100)
        yPos = yPos + 120
        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString("Thank You for your business. We are always at your Service", factr)
        centerx = (m - (sizeofstring.Width / 2))
        ' The footer is anchored to the page bottom. On a page 1189 high, the thank-you line is at
        ' 1024, the box spans 1019 to 1049, and the company lines fall at 1089, 1109 and 1129.
        e.Graphics.DrawString("Thank You for your business. We are always at your Service", factr, Brushes.Black, centerx, e.PageBounds.Height - 165)

        e.Graphics.DrawRectangle(Pens.Black, drawBoundBox44)
        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString(My.Settings.companyname, heddd)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString(My.Settings.companyname, heddd, Brushes.Black, centerx, e.PageBounds.Height - 100)

        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString(My.Settings.companyaddress, heddd)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString(My.Settings.companyaddress, heddd, Brushes.Black, centerx, e.PageBounds.Height - 80)

        m = e.PageBounds.Width / 2
        sizeofstring = e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "  Email:" & My.Settings.shopemail & "", heddd)
        centerx = (m - (sizeofstring.Width / 2))
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "  Email:" & My.Settings.shopemail & "", heddd, Brushes.Black, centerx, e.PageBounds.Height - 60)
        ' The fonts and pens are created anew on every page call, so they are released at the end
        ' of each call.
        bHdr.Dispose() : hft.Dispose() : hfsh.Dispose() : heddd.Dispose() : factr.Dispose() : facto.Dispose()
        head.Dispose() : heda.Dispose() : alf.Dispose() : aligningg.Dispose() : pn.Dispose() : thickPen.Dispose()
    End Sub
    ''' <summary>
    ''' Prints on roll paper 314 by 500 hundredths of an inch to the configured printer. resetme
    ''' runs on success and in the Catch, so the sale form is cleared either way, and any error is
    ''' shown in a message box.
    ''' </summary>
    Public Sub Printroller()
        Try
            pdroller = New PrintDocument()
            With pdroller.DefaultPageSettings
                .Color = False
                .PaperSize = New PaperSize("Roll Paper", 314, 500)
                .Landscape = False
            End With
            pdroller.DocumentName = "Receipt"
            Ratio = 1
            ' Resets CurrRow so printing starts from the first item.
            CurrRow = 0
            pdroller.PrinterSettings.PrinterName = My.Settings.printername
            pdroller.Print()

            pdroller.Dispose()
            resetme()


        Catch ex As Exception
            MsgBox(ex.Message)
            resetme()

        End Try

    End Sub
    ''' <summary>
    ''' Follows the same flow as Printroller with an A4-portrait document, whose PrintPage handler
    ''' in this file lays out the page and paginates the items.
    ''' </summary>
    Public Sub Printrollera5()
        Try
            a4receiptnew = New PrintDocument()
            a4receiptnew.DocumentName = "Receipt"
            Dim ps As Printing.PageSettings = a4receiptnew.DefaultPageSettings
            ps.Color = False
            ps.Landscape = False
            ps.PaperSize = New PaperSize("A4Portriat", Convert.ToInt32(8.5 * 100), Convert.ToInt32(11.89 * 100))
            ps.Margins.Top = 15
            ps.Margins.Bottom = 20
            ps.Margins.Left = 5
            ps.Margins.Right = 5

            ps = Nothing
            Ratio = 1
            CurrRow = 0
            a4receiptnew.PrinterSettings.PrinterName = My.Settings.printername
            ' Print returns only after all pages are produced, so the Dispose and resetme calls
            ' run after printing.
            a4receiptnew.Print()

            a4receiptnew.Dispose()
            resetme()

        Catch ex As Exception
            MsgBox(ex.Message)
            resetme()
        End Try

    End Sub

    ''' <summary>
    ''' Clears the current sale after a receipt is printed. Label9 is reset to the logged-in user,
    ''' and the receipt prints that label as the employee.
    ''' </summary>
    Public Sub resetme()
        Me.ITalk_Listview6.Items.Clear()
        Me.TextBox1.Text = Nothing
        Me.TextBox2.Text = Nothing
        Me.TextBox3.Text = Nothing
        Me.TextBox4.Text = Nothing
        Me.Label10.Text = "0.00"
        Call genereatebillid()
        Call populateproduct()
        Me.Label9.Text = currentlyloggedInusername
        Call loadstores2()
        Me.Label28.ForeColor = Color.FromArgb(0, 177, 89)
        Me.Label28.Text = "No Change"
        Me.GroupBox15.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' Runs on form load: maximises the form, turns off cross-thread control checks and detaches
    ''' all fifteen tab pages, then loads colours and the insured/non-insured companies.
    ''' </summary>
    Private Sub pharmacy_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Control.CheckForIllegalCrossThreadCalls = False
        Me.MetroTabControl1.Visible = False
        ' Setting Parent to Nothing removes each page from its tab control, which is also hidden
        ' above.
        Me.MetroTabPage1.Parent = Nothing
        Me.MetroTabPage2.Parent = Nothing
        Me.MetroTabPage3.Parent = Nothing
        Me.MetroTabPage4.Parent = Nothing
        Me.MetroTabPage5.Parent = Nothing
        Me.MetroTabPage6.Parent = Nothing
        Me.MetroTabPage7.Parent = Nothing
        Me.MetroTabPage8.Parent = Nothing
        Me.MetroTabPage9.Parent = Nothing
        Me.MetroTabPage10.Parent = Nothing
        Me.MetroTabPage11.Parent = Nothing
        Me.MetroTabPage12.Parent = Nothing
        Me.MetroTabPage13.Parent = Nothing
        Me.MetroTabPage14.Parent = Nothing
        Me.MetroTabPage15.Parent = Nothing

        Call addcolors()
        Call loadinsurednoncompany()
        ' The checkbox is ticked only when the setting is exactly "Yes"; any other value leaves it
        ' unticked.
        If My.Settings.printreceipt = "Yes" Then
            MetroCheckBox1.Checked = True
        Else
            MetroCheckBox1.Checked = False
        End If
        ' With KeyPreview on, the form receives key events before the focused control does.
        Me.KeyPreview = True


    End Sub

    Private Sub ITalk_Button_16_Click(sender As Object, e As EventArgs) Handles ITalk_Button_16.Click
        Call loadstores2()
    End Sub
    ''' <summary>
    ''' Loads the account list, formatted as code-name and sorted by account code, into the shared
    ''' accountdt table. Any error is shown in a message box, and the connection is disposed in
    ''' every case.
    ''' </summary>
    Public Sub automa()
        Dim conr As New MySqlConnection
        conr.ConnectionString = connection

        Try
            conr.Open()
            ' accounts combo
            accountdt.Rows.Clear()
            accountda = New MySqlDataAdapter("select concat(mainaccountcode,'-',accountname) as code FROM accountlist order by mainaccountcode asc", conr)
            accountda.Fill(accountdt)

            conr.Close()
        Catch ex As Exception

            MsgBox(ex.Message)

        Finally
            conr.Dispose()
        End Try


    End Sub


End Class
