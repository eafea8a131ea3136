' Prints a sales receipt from the multi counter sales form on an A4 portrait page, either straight
' to the printer named in settings or through a preview window. It also holds a few of the form's
' button, menu and checkbox handlers. The print entry points build a fresh PrintDocument, reset
' the shared CurrRow row cursor and start the job. The document then raises BeginPrint and one
' PrintPage call per page. Each PrintPage call draws the header, customer and receipt boxes, the
' list view's column headers and as many item rows as fit, stores in CurrRow the row where the
' next page resumes, and draws the totals only when no page follows. A separate routine reloads
' the customer list from the patient_reg table into a shared data table before the customer search
' dialog opens.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one page each time it is raised and is raised again while HasMorePages is left True.
    ''' The row to resume from is the only progress kept between pages, held in CurrRow, so the
    ''' header, boxes, column headers and footer are redrawn on every page.
    ''' </summary>
    Private Sub a4receiptnew_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles a4receiptnew.PrintPage
        Dim Gfx As Graphics = e.Graphics
        Dim ColumnLefts As Integer()
        Dim ColumnWidths As Integer()
        ' RowTop is used as the running x position of the header columns, starting 20 units in
        ' from the left edge; it is not a vertical value.
        Dim RowTop As Integer = 20
        Dim MaxRowHeight As Integer = 0
        Dim TextFont = New Font("Arial", 12, FontStyle.Regular)
        Dim TextBrush As Brush = Brushes.Black
        ' bullet_tb is the one-unit gap added below each row.
        Dim bullet_tb As Integer = 1
        Dim VerticalPos As Integer = 0
        Dim CellBounds As RectangleF
        Dim col As Integer = 0

        ' Starts as the last page; the row loop sets it True only when it stops for lack of space.
        e.HasMorePages = False
        ' A VB array bound is the upper index, so these arrays hold one slot more than there are
        ' columns.
        ColumnLefts = New Integer(ITalk_Listview1.Columns.Count) {}
        ColumnWidths = New Integer(ITalk_Listview1.Columns.Count) {}
        Dim columnWidths2 As Single() = {5, 2, 5, 4}
        Dim myPen As System.Drawing.Pen
        myPen = New System.Drawing.Pen(Color.Black, 2)

        Dim normalFont2 As New Font(fontreceiptA4, 12, FontStyle.Bold)
        Dim normalFont3 As New Font(fontreceiptA4, 10, FontStyle.Bold)
        Dim smallestFont As New Font(fontreceiptA4, 8, FontStyle.Regular)
        Dim smallestFont2 As New Font("Arial", 12, FontStyle.Regular)

        Dim normalFont4 As New Font("Arial", 10, FontStyle.Bold)

        ' Sets an 850 by 1189 paper size, in hundredths of an inch, with small margins on the
        ' document's default settings, close to the values the print entry points apply. Clearing
        ' pagesetup afterwards only drops the local reference and does not undo these changes.
        Dim pagesetup As Printing.PageSettings = Me.a4receiptnew.DefaultPageSettings
        Dim paperSize4 As New PaperSize("A4Portriat", 850, 1189)
        pagesetup.Margins.Top = 10
        pagesetup.Margins.Bottom = 20
        pagesetup.Margins.Left = 5
        pagesetup.Margins.Right = 5
        pagesetup.PaperSize = paperSize4
        a4receiptnew.DefaultPageSettings.Landscape = False
        pagesetup = Nothing '' set nothing to prevent unexpected consquences 
        '---------------------------------------------------------------------------------------

        '----------------------------------------------------------------------------
        Dim normalFont As New Font(fontreceiptA42, 12, FontStyle.Regular) 'footer
        Dim normalFont5 As New Font(fontreceiptA42, 12, FontStyle.Bold) 'fquantity
        Dim linePen = New Pen(Color.Black, 4) 'draw line
        Dim max_height = 0
        Dim max_height2 As Integer = 0


        '----------------------------------------

        ' ''-------------------------------------------------------------------------------------------
        '----------set in center------
        Dim f As New StringFormat
        f.Alignment = StringAlignment.Center
        f.LineAlignment = StringAlignment.Center
        Dim normalFont22 As New Font("Arial", 16, FontStyle.Bold)
        Dim normalFont9 As New Font(fontreceiptA42, 12, FontStyle.Bold) 'footer

        ' Only the left and top margins feed the layout; most other positions below are fixed page
        ' units.
        Dim leftMargin = a4receiptnew.DefaultPageSettings.Margins.Left
        Dim topMargin = a4receiptnew.DefaultPageSettings.Margins.Top + 5
        'company_name
        Dim ff = e.PageBounds
        ' Centring takes half the page width minus half the measured text width: with a page 850
        ' wide and text 300 wide the text starts at 425 - 150 = 275. The address, contact line and
        ' footer lines repeat this pattern.
        Dim centerOfPage = ff.Width / 2
        Dim stringWidth = e.Graphics.MeasureString(My.Settings.companyname, normalFont2)
        Dim startingXPoint As Single = Convert.ToSingle(centerOfPage - stringWidth.Width / 2)
        e.Graphics.DrawString(My.Settings.companyname, normalFont2, Brushes.Black, startingXPoint, topMargin + 30)
        'company_address
        Dim gg = e.PageBounds
        Dim centerOfPage2 = gg.Width / 2
        Dim stringWidth2 = e.Graphics.MeasureString(My.Settings.companyaddress, normalFont3)
        Dim startingXPoint2 As Single = Convert.ToSingle(centerOfPage2 - stringWidth2.Width / 2)
        e.Graphics.DrawString(My.Settings.companyaddress, normalFont3, Brushes.Black, startingXPoint2, topMargin + 50)
        ''
        Dim gg3 = e.PageBounds
        Dim centerOfPage3 = gg3.Width / 2
        Dim stringWidth3 = e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, smallestFont)
        Dim startingXPoint3 As Single = Convert.ToSingle(centerOfPage3 - stringWidth3.Width / 2)
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "     Email:" & My.Settings.shopemail, smallestFont, Brushes.Black, startingXPoint3, topMargin + 70)

        '--------------
        e.Graphics.DrawLine(linePen, 0, topMargin + 110, 550, topMargin + 110)
        e.Graphics.DrawString("Payment Receipt ", normalFont22, Brushes.Black, leftMargin + 550, topMargin + 95)
        e.Graphics.DrawLine(linePen, 740, topMargin + 110, 827, topMargin + 110)
        '------------draw bordered rectangle
        Dim rect1 As New Rectangle(10, 140, 805, 850)
        e.Graphics.DrawRectangle(Pens.Black, rect1)
        Dim rect2 As New Rectangle(20, 160, 300, 100)
        e.Graphics.DrawRectangle(Pens.Black, rect2)
        'printing customer
        e.Graphics.DrawString("Customer : ", normalFont2, Brushes.Black, leftMargin + 20, topMargin + 150)
        e.Graphics.DrawString(ComboBox1.Text, smallestFont2, Brushes.Black, leftMargin + 20, topMargin + 170)
        'draw pharmacist
        e.Graphics.DrawString("Employee : ", normalFont2, Brushes.Black, leftMargin + 20, topMargin + 190)
        e.Graphics.DrawString(Label9.Text, smallestFont2, Brushes.Black, leftMargin + 20, topMargin + 210)
        'date
        Dim rect4 As New Rectangle(500, 160, 300, 80)
        e.Graphics.DrawRectangle(Pens.Black, rect4)
        e.Graphics.DrawLine(Pens.Black, 500, topMargin + 185, 800, topMargin + 185)
        e.Graphics.DrawString("Date : " & DateTimePicker1.Text, normalFont3, Brushes.Black, leftMargin + 505, topMargin + 160)
        e.Graphics.DrawString("Receipt No.: " & Label7.Text, normalFont3, Brushes.Black, leftMargin + 505, topMargin + 195)
        '-------------------------------------------------------------------------------
        'page 2 if data grind is continues

        VerticalPos = 280
        ' Each column's left edge is 20 plus the widths of the earlier columns, so widths 100 and
        ' 150 give lefts 20 and 120. The same lefts and widths place every item cell below.
        ' MaxRowHeight only grows here, so after the loop it holds the tallest header, which sets
        ' the step down to the first row.
        For Each column As Object In ITalk_Listview1.Columns
            MaxRowHeight = Math.Max(MaxRowHeight, Gfx.MeasureString(column.Text, normalFont2, column.Width).Height)
            ColumnLefts(col) = RowTop
            ColumnWidths(col) = column.Width
            CellBounds = New RectangleF(ColumnLefts(col), VerticalPos, ColumnWidths(col), MaxRowHeight)
            e.Graphics.FillRectangle(Brushes.LightGray, ColumnLefts(col), VerticalPos, ColumnWidths(col), MaxRowHeight)
            e.Graphics.DrawRectangle(Pens.DarkGray, ColumnLefts(col), VerticalPos, ColumnWidths(col), MaxRowHeight)
            ' A zero-width column is framed but gets no text.
            If CellBounds.Width > 0 Then
                Gfx.DrawString(column.Text, normalFont2, TextBrush, CellBounds)
            End If
            RowTop += column.Width
            col += 1
        Next

        ' Moves below the header by its height plus two one-unit gaps.
        VerticalPos = VerticalPos + (MaxRowHeight + bullet_tb)
        VerticalPos = VerticalPos + bullet_tb
        ' Starts from CurrRow, which is 0 on the first page and the first unprinted row on later
        ' ones.
        For RowIndex As Integer = CurrRow To ITalk_Listview1.Items.Count - 1
            ' A row is drawn only if two row heights and the 120-high totals block still fit above the
            ' footer band, which starts 175 units above the page bottom. With a page height of 1189
            ' the limit is 1014, so at VerticalPos 860 and a height of 20 the check gives 1020 and the
            ' page breaks. The row is then kept in CurrRow so the next PrintPage call starts from it.
            If (VerticalPos + MaxRowHeight + MaxRowHeight + 120) > (e.PageBounds.Height - 175) Then
                CurrRow = RowIndex
                e.HasMorePages = True
                VerticalPos = VerticalPos + (MaxRowHeight + bullet_tb)
                Exit For
            End If

            ' Reset for each row: MaxRowHeight becomes this row's tallest wrapped cell. It still
            ' holds that row's height when the next iteration's fit check runs.
            RowTop = 0
            MaxRowHeight = 0
            col = 0
            Try

                ' Sub-items are walked in order, with col as their index into the column arrays;
                ' the first sub-item is the item's own text. Text wraps within the column width,
                ' so one long cell makes the whole row taller.
                For Each cell In ITalk_Listview1.Items(RowIndex).SubItems
                    MaxRowHeight = Math.Max(MaxRowHeight, Gfx.MeasureString(cell.Text, TextFont, ColumnWidths(col)).Height)
                    CellBounds = New RectangleF(ColumnLefts(col), VerticalPos, ColumnWidths(col), MaxRowHeight)
                    ' Cell borders follow the list view's own GridLines setting.
                    If ITalk_Listview1.GridLines Then
                        e.Graphics.DrawRectangle(Pens.DarkGray, ColumnLefts(col), VerticalPos, ColumnWidths(col), MaxRowHeight)
                    End If
                    If CellBounds.Width > 0 Then
                        Gfx.DrawString(cell.Text, TextFont, TextBrush, CellBounds)
                    End If
                    col += 1
                Next
                ' If any cell throws, the empty catch ends the row there and this step is skipped,
                ' so the next row starts at the same height.
                VerticalPos = VerticalPos + (MaxRowHeight + bullet_tb)
            Catch ex As Exception
            End Try
        Next

        ' The footer is drawn on every page, and the totals block only on the last page. The block
        ' starts 20 below the last row drawn.
        VerticalPos = VerticalPos + 20
        ' -------total------------------------------

        ' -------------------------------------------------------------------------------
        '-----total------------------------------------------------------------
        If Not e.HasMorePages Then
            ' Totals are read as shown in the form's controls. With VerticalPos V, the sub total
            ' sits at V+10 and the discount at V+35. A rule follows at V+60, the overall total at
            ' V+70 and a closing rule at V+100, all inside the 120 units reserved by the fit
            ' check.
            e.Graphics.DrawString("Sub Total : GH₵" & TextBox8.Text, normalFont, Brushes.Black, leftMargin + 500, 10 + VerticalPos)
            e.Graphics.DrawString("Discount %: " & TextBox4.Text, normalFont, Brushes.Black, leftMargin + 500, 35 + VerticalPos)
            e.Graphics.DrawLine(linePen, 10, 60 + VerticalPos, 815, 60 + VerticalPos)
            e.Graphics.DrawString("Overall Total: GH₵" & Label2.Text, normalFont5, Brushes.Black, leftMargin + 500, 70 + VerticalPos)
            e.Graphics.DrawLine(linePen, 10, 60 + 40 + VerticalPos, 815, 60 + 40 + VerticalPos)
        End If

        '' '--------------------------footer-------------------------------------------------------
        VerticalPos = VerticalPos + 60 + 60


        ' The footer is placed from the page bottom rather than from VerticalPos, so it lands in
        ' the same band on every page. The thank-you line sits at height - 165 inside the box from
        ' height - 170 to height - 140, then name, address and contact follow at height - 100, -
        ' 80 and - 60.
        Dim rr = e.PageBounds
        Dim centerOfPage9 = rr.Width / 2
        Dim stringWidth9 = e.Graphics.MeasureString("Thank You for your business. We are always at your Service", normalFont)
        Dim startingXPoint9 As Single = Convert.ToSingle(centerOfPage9 - stringWidth9.Width / 2)
        e.Graphics.DrawString("Thank You for your business. We are always at your Service", normalFont, Brushes.Black, startingXPoint9, e.PageBounds.Height - 165)

        ' ''--------------------------------draw bordered rectangle
        Dim rect23 As New Rectangle(10, e.PageBounds.Height - 170, 805, 30)
        e.Graphics.DrawRectangle(Pens.Black, rect23)
        'company_name

        Dim ff56 = e.PageBounds
        Dim centerOfPage65 = ff.Width / 2
        Dim stringWidth65 = e.Graphics.MeasureString(My.Settings.companyname, smallestFont2)
        Dim startingXPoint65 As Single = Convert.ToSingle(centerOfPage65 - stringWidth65.Width / 2)
        e.Graphics.DrawString(My.Settings.companyname, smallestFont2, Brushes.Black, startingXPoint65, e.PageBounds.Height - 100)
        'company_address
        Dim uu76 = e.PageBounds
        Dim centerOfPage75 = uu76.Width / 2
        Dim stringWidth75 = e.Graphics.MeasureString(My.Settings.companyaddress, smallestFont2)
        Dim startingXPoint75 As Single = Convert.ToSingle(centerOfPage75 - stringWidth75.Width / 2)
        e.Graphics.DrawString(My.Settings.companyaddress, smallestFont2, Brushes.Black, startingXPoint75, e.PageBounds.Height - 80)
        ''
        Dim gg365 = e.PageBounds
        Dim centerOfPage365 = gg365.Width / 2
        Dim stringWidth365 = e.Graphics.MeasureString("Tel:" & My.Settings.shoptelno & "  Email:" & My.Settings.shopemail & "", smallestFont)
        Dim startingXPoint365 As Single = Convert.ToSingle(centerOfPage365 - stringWidth365.Width / 2)
        e.Graphics.DrawString("Tel:" & My.Settings.shoptelno & "  Email:" & My.Settings.shopemail & "", smallestFont, Brushes.Black, startingXPoint365, e.PageBounds.Height - 60)
        ' Fonts and pens created here are disposed at the end of every page; the shared stock
        ' Brushes and Pens members are left alone.
        TextFont.Dispose() : normalFont2.Dispose() : normalFont3.Dispose() : smallestFont.Dispose() : smallestFont2.Dispose()
        normalFont4.Dispose() : normalFont.Dispose() : normalFont5.Dispose() : normalFont22.Dispose() : normalFont9.Dispose()
        myPen.Dispose() : linePen.Dispose() : f.Dispose()
    End Sub
    ''' <summary>
    ''' Prints straight to the printer name stored in settings. Because this file's handlers use
    ''' Handles, the field is WithEvents, so assigning a new PrintDocument re-attaches BeginPrint
    ''' and PrintPage to it. Print runs BeginPrint, then PrintPage once per page until HasMorePages
    ''' stays False. Any failure is shown in a message box, and resetme runs on both paths.
    ''' </summary>
    Public Sub Printrollera5()
        Try
            a4receiptnew = New PrintDocument
            a4receiptnew.DocumentName = "Receipt"
            Dim pagesetup As Printing.PageSettings = Me.a4receiptnew.DefaultPageSettings
            pagesetup.Color = False
            pagesetup.Landscape = False
            pagesetup.PaperSize = New PaperSize("A4Portriat", 850, 1189)
            pagesetup.Margins.Top = 15
            pagesetup.Margins.Bottom = 20
            pagesetup.Margins.Left = 5
            pagesetup.Margins.Right = 5
            pagesetup = Nothing '' set nothing to prevent unexpected consquences 
            Ratio = 1.0
            ' CurrRow is reset again in BeginPrint when the job starts.
            CurrRow = 0
            a4receiptnew.PrinterSettings.PrinterName = My.Settings.printername
            a4receiptnew.Print()
            ' Disposed right after Print returns, so each print builds a new document.
            a4receiptnew.Dispose()
            resetme() ''resets the value of everywhere after truncation

        Catch ex As Exception
            MsgBox(ex.Message)
            resetme() ''resets the value of everywhere after truncation
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same setup as Printrollera5 but hands the document to a maximised preview dialog,
    ''' which renders the pages itself. The dialog and document are disposed, and the form reset,
    ''' only after the dialog closes. Exceptions here are not caught.
    ''' </summary>
    Public Sub PrintPreviewrollera5()
        a4receiptnew = New PrintDocument

        Dim pagesetup As Printing.PageSettings = Me.a4receiptnew.DefaultPageSettings
        pagesetup.Color = False
        pagesetup.Landscape = False
        pagesetup.PaperSize = New PaperSize("A4Portriat", 850, 1189)
        pagesetup.Margins.Top = 15
        pagesetup.Margins.Bottom = 20
        pagesetup = Nothing '' set nothing to prevent unexpected consquences 

        a4receiptnew.PrinterSettings.PrinterName = My.Settings.printername
        ' The paper size is set on both the page defaults and the printer's default page settings.
        a4receiptnew.PrinterSettings.DefaultPageSettings.PaperSize = New PaperSize("A4Portriat", 850, 1189)
        Dim print As New PrintPreviewDialog
        print.WindowState = FormWindowState.Maximized
        print.Document = a4receiptnew
        a4receiptnew.DocumentName = "Receipt"

        Ratio = 1.0
        CurrRow = 0
        print.Document = a4receiptnew
        print.ShowDialog()
        print.Dispose()
        a4receiptnew.Dispose()
        resetme()
    End Sub

    ''' <summary>
    ''' Resets the row cursor at the start of every print run. A preview rendered more than once, or
    ''' printed from the preview window, therefore starts again at the first item row.
    ''' </summary>
    Private Sub a4receiptnew_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles a4receiptnew.BeginPrint
        CurrRow = 0
    End Sub

    Private Sub EditRecordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditRecordToolStripMenuItem.Click
        editcounterbillrecord()
    End Sub
    ''' <summary>
    ''' Stores the receipt printing choice as the string Yes or No and saves settings at once, so
    ''' the choice persists across runs.
    ''' </summary>
    Private Sub MetroCheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroCheckBox1.CheckedChanged
        If MetroCheckBox1.Checked = True Then
            My.Settings.printreceipt = "Yes"
            My.Settings.Save()
        ElseIf MetroCheckBox1.Checked = False Then
            My.Settings.printreceipt = "No"
            My.Settings.Save()
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        genereatebillid()
    End Sub

    ''' <summary>
    ''' Closes any open search window, gets a new bill id and reloads the customer list. It then
    ''' shows the search dialog modally with its title set for this form.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        search_customer.Close()
        genereatebillid()
        showdata3()
        search_customer.Text = "Multi Counter - Sales"
        search_customer.ShowDialog()

    End Sub
    ''' <summary>
    ''' Loads every registered customer into dtmodule2 as Customer_Name (surname, a space, other
    ''' names) and Registration_No, through a new adapter stored in damodule2. Rows are cleared
    ''' first, so repeated calls don't pile up duplicates. Opening the connection sits outside the
    ''' Try, so an open failure reaches the caller. Query errors are shown in a message box, and the
    ''' connection is still closed afterwards.
    ''' </summary>
    Sub showdata3()
        'connection
        Dim Dconn4 As New MySqlConnection(connection)
        If Dconn4.State = ConnectionState.Closed Then
            Dconn4.Open()
        End If

        Try
            dtmodule2.Rows.Clear()
            damodule2 = New MySqlDataAdapter("select concat(surname,' ',othernames) as Customer_Name,reg_no as Registration_No from patient_reg", Dconn4)
            damodule2.Fill(dtmodule2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Dconn4.Close()

    End Sub
    Private Sub ITalk_Button_220_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_220.Click
        payautosaved()
    End Sub

End Class
