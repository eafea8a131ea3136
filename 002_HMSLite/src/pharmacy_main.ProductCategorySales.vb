' Builds two sales reports from the MySQL sales table and exports list views to Excel workbooks.
' ITalk_Button_123 fills ITalk_Listview11 with processed sales for one product or all.
' ITalk_Button_124 fills ITalk_Listview12 for one inventory category or all. Each report can be
' narrowed to a date range and sums quantity times price into a label. The export buttons only
' read the rows their list view already holds, so ITalk_Button_26 exports the product report as
' the last ITalk_Button_123 run left it. Both export paths show a DevExpress wait form, drive
' Excel through COM interop, close the wait form before the save dialog and release the COM
' objects at the end.
Imports System.Drawing.Bitmap
Imports System.IO.File
Imports System.Drawing.Imaging
Imports MetroFramework

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Fills ITalk_Listview11 with processed sales and puts their summed value in Label13.
    ''' ComboBox8 picks the product, and "All" drops the product filter. CheckBox1 turns on the date
    ''' range. The list is cleared first, so each click replaces the previous results rather than
    ''' appending to them.
    ''' </summary>
    Private Sub ITalk_Button_123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_123.Click
        Dim headerText As String = ""
        Dim sqlcmd As MySql.Data.MySqlClient.MySqlCommand
        Dim cfg As Integer
        Dim conn As New MySql.Data.MySqlClient.MySqlConnection
        conn.ConnectionString = connection
        conn.Open()
        cfg = 1
        Dim dataread As MySql.Data.MySqlClient.MySqlDataReader
        Dim query As String
        Dim amount As Decimal = 0.0
        Dim i As Integer
        Dim itm As ListViewItem
        Dim irr12 As Integer

        ITalk_Listview11.Items.Clear()
        If ComboBox8.Text = "All" Then

            ' The date filter parses both the stored datetimeprocessed text and the picker text
            ' with the same '%W, %M %d, %Y' pattern. It therefore matches only rows whose stored
            ' text is in that long weekday-month-day-year form. STR_TO_DATE yields NULL for other
            ' text, and BETWEEN then drops the row. Both ends of the range are inclusive.
            If CheckBox1.Checked = True Then
                query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount from sales where status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@fromdate,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@todate,'%W, %M %d, %Y')) order by productname Asc"
            Else
                ' Without the date filter, rows come back in id order instead of by product name.
                query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount from sales where  status='Processed' order by id Asc "
            End If
        Else
            If CheckBox1.Checked = True Then
                query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount from sales where productname =  @productname and status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@fromdate,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@todate,'%W, %M %d, %Y')) order by productname Asc"
            Else
                query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount from sales where productname = @productname and status='Processed' order by id Asc "
            End If
        End If

        sqlcmd = New MySql.Data.MySqlClient.MySqlCommand(query, conn)

        ' All three parameters are bound on every path; a query that does not name one of them
        ' ignores it.
        sqlcmd.Parameters.AddWithValue("@productname", ComboBox8.Text)
        sqlcmd.Parameters.AddWithValue("@fromdate", DateTimePicker5.Text)
        sqlcmd.Parameters.AddWithValue("@todate", DateTimePicker3.Text)

        dataread = sqlcmd.ExecuteReader
        ' The outer loop runs once per result column, but the first pass consumes the reader.
        ' Later passes find Read false and only pair BeginUpdate with EndUpdate.
        For i = 1 To dataread.FieldCount
            ITalk_Listview11.BeginUpdate()

            While dataread.Read
                ' The cell order set here is fixed. Item text is billno, then sub-item 1 is
                ' product, 2 qty, 3 uom, 4 expiring date, 5 price, 6 line total, 7 employee and 8
                ' processed date. The total below and ITalk_Button_26 depend on these positions.
                itm = ITalk_Listview11.Items.Add(dataread.Item("billno"))
                itm.SubItems.Add(dataread.Item("productname"))
                itm.SubItems.Add(dataread.Item("qty"))
                itm.SubItems.Add(dataread.Item("uom"))
                itm.SubItems.Add(dataread.Item("expiringdate"))
                itm.SubItems.Add(dataread.Item("price"))
                itm.SubItems.Add(dataread.Item("totalamount"))
                itm.SubItems.Add(dataread.Item("employeename"))
                itm.SubItems.Add(dataread.Item("datetimeprocessed"))

                ' Items at index 0, 3, 6 and so on are shaded, meaning the first row and every
                ' third row after it.
                If itm.Index Mod 3 = 0 Then
                    itm.BackColor = Color.PaleGreen
                End If

            End While
            ITalk_Listview11.EndUpdate()

        Next
        conn.Close()
        sqlcmd.Dispose()
        dataread.Dispose()

        ' The total is recomputed from the displayed text, not read from the query's totalamount
        ' column. It multiplies sub-item 2 (qty) by sub-item 5 (price) through Visual Basic's late
        ' string-to-number conversion. For example, rows of qty 2 at 10.50 and qty 3 at 4.00 give
        ' 21.00 + 12.00 = 33.00. Text that cannot be converted to a number throws here.
        For irr12 = 0 To ITalk_Listview11.Items.Count - 1
            amount = amount + ITalk_Listview11.Items(irr12).SubItems.Item(2).Text * ITalk_Listview11.Items(irr12).SubItems.Item(5).Text

        Next irr12


        ' An empty list leaves amount at zero, which is shown as 0.00.
        Label13.Text = Format(amount, "0.00")
    End Sub

    ''' <summary>
    ''' Fills ITalk_Listview12 with processed sales whose product belongs to the ComboBox9 category,
    ''' or to any category when "All" is chosen. CheckBox2 turns on the date range, and the summed
    ''' value goes to Label65.
    ''' </summary>
    Private Sub ITalk_Button_124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_124.Click

        Dim headerText As String = ""
        Dim sqlcmd As MySql.Data.MySqlClient.MySqlCommand
        Dim cfg As Integer

        Dim conn As New MySql.Data.MySqlClient.MySqlConnection
        conn.ConnectionString = connection
        conn.Open()
        cfg = 1
        Dim dataread As MySql.Data.MySqlClient.MySqlDataReader
        Dim query As String
        Dim amount As Decimal
        Dim i As Integer
        Dim itm As ListViewItem
        Dim irr12 As Integer

        If ComboBox9.Text = "All" Then
            ITalk_Listview12.Items.Clear()

            If CheckBox2.Checked = True Then
                ' Joining sales to inventory on product name keeps only sales whose product name
                ' exists in inventory. A sale is repeated once for each inventory row sharing that
                ' name, which also repeats it in the total.
                query = "select a.billno as bn,a.datetimeprocessed as dp,a.employeename as em,a.productname as pn,a.qty as qty,a.uom as uom,a.expiringdate as ed,a.price as price,a.totalamount as tm from sales a,inventory b  where  a.status='Processed' and a.productname = b.productname and (STR_TO_DATE(a.datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@fromdate,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@todate,'%W, %M %d, %Y')) order by a.productname Asc"
            Else
                query = "select a.billno as bn,a.datetimeprocessed as dp,a.employeename as em,a.productname as pn,a.qty as qty,a.uom as uom,a.expiringdate as ed,a.price as price,a.totalamount as tm from sales a,inventory b where  a.productname = b.productname and a.status='Processed' order by a.productname Asc"
            End If
        Else
            ITalk_Listview12.Items.Clear()
            If CheckBox2.Checked = True Then
                query = "select a.billno as bn,a.datetimeprocessed as dp,a.employeename as em,a.productname as pn,a.qty as qty,a.uom as uom,a.expiringdate as ed,a.price as price,a.totalamount as tm from sales a,inventory b  where b.productcategory = @productcategory and a.status='Processed' and a.productname = b.productname and (STR_TO_DATE(a.datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@fromdate,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@todate,'%W, %M %d, %Y')) order by a.productname Asc"
            Else
                ' Unlike the product report, these queries always order by product name, with or
                ' without the date filter.
                query = "select a.billno as bn,a.datetimeprocessed as dp,a.employeename as em,a.productname as pn,a.qty as qty,a.uom as uom,a.expiringdate as ed,a.price as price,a.totalamount as tm from sales a,inventory b where b.productcategory = @productcategory and a.productname = b.productname and a.status='Processed' order by a.productname Asc"
            End If
        End If

        sqlcmd = New MySql.Data.MySqlClient.MySqlCommand(query, conn)

        sqlcmd.Parameters.AddWithValue("@productcategory", ComboBox9.Text)
        sqlcmd.Parameters.AddWithValue("@fromdate", DateTimePicker8.Text)
        sqlcmd.Parameters.AddWithValue("@todate", DateTimePicker6.Text)

        dataread = sqlcmd.ExecuteReader
        For i = 1 To dataread.FieldCount
            ITalk_Listview12.BeginUpdate()
            While dataread.Read
                itm = ITalk_Listview12.Items.Add(dataread.Item("bn"))
                itm.SubItems.Add(dataread.Item("pn"))
                itm.SubItems.Add(dataread.Item("qty"))
                itm.SubItems.Add(dataread.Item("uom"))
                itm.SubItems.Add(dataread.Item("ed"))
                itm.SubItems.Add(dataread.Item("price"))
                ' The line total is price times qty computed here, not the selected tm column. It
                ' therefore agrees with the sum built from sub-items 2 and 5 below.
                itm.SubItems.Add(dataread.Item("price") * dataread.Item("qty"))
                itm.SubItems.Add(dataread.Item("em"))
                itm.SubItems.Add(dataread.Item("dp"))

                If itm.Index Mod 3 = 0 Then
                    ' Uses the same every-third-row shading as the product report, but in gray.
                    itm.BackColor = Color.LightGray
                End If

            End While
            ITalk_Listview12.EndUpdate()

        Next
        conn.Close()
        sqlcmd.Dispose()
        dataread.Dispose()
        amount = 0
        For irr12 = 0 To ITalk_Listview12.Items.Count - 1
            ' Sums qty times price over the displayed rows, as in the product report, so repeated
            ' join rows count more than once.
            amount = amount + ITalk_Listview12.Items(irr12).SubItems.Item(2).Text * ITalk_Listview12.Items(irr12).SubItems.Item(5).Text

        Next irr12


        Label65.Text = Format(amount, "0.00")
    End Sub

    ''' <summary>
    ''' Exports ITalk_Listview10 only when it has rows. The wait form is opened here and closed
    ''' inside excell, either on the Excel-missing path or just before the save dialog.
    ''' </summary>
    Private Sub ITalk_Button_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_25.Click
        If ITalk_Listview10.Items.Count > 0 Then

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")

            excell()

        Else
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox("Sorry, nothing to export", MsgBoxStyle.Exclamation, "")
        End If
    End Sub

    ''' <summary>
    ''' Writes ITalk_Listview10 to a new workbook. Every item must have at least ten cells (text
    ''' plus sub-items 1 to 9), or the indexing throws.
    ''' </summary>
    Sub excell()

        Dim column As Integer
        Dim choofdlog As SaveFileDialog
        Dim fileName As String

        Dim i As Integer

        ' Excel is created from its Application class through Activator instead of a compile-time New;
        ' the COM class id below is no longer used.
        Dim GUID As System.Guid = New System.Guid("00024500-0000-0000-C000-000000000046")
        Dim t As System.Type = GetType(Microsoft.Office.Interop.Excel.Application)
        Dim missing As Object = System.Reflection.Missing.Value

        Dim xlApp As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet

        Dim irr As Integer
        'Start Excel and get Application object
        xlApp = CType(Activator.CreateInstance(t), Microsoft.Office.Interop.Excel.Application)

        ' On this path the wait form is closed before the message, and no workbook exists yet to
        ' close or release.
        If xlApp Is Nothing Then

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MessageBox.Show("Excel is not properly installed!!")
            Exit Sub
        End If

        ' Workbooks.Add with Missing creates a default workbook. Its first sheet is then fetched
        ' by the name "sheet1", so this relies on Excel's default first-sheet name.
        xlWorkBook = xlApp.Workbooks.Add(missing)
        xlWorkSheet = DirectCast(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)


        ' Row 1 holds the headers, one per list-view column. Excel cells are 1-based, so list-view
        ' column irr lands in sheet column irr + 1.
        column = 1
        'First Row
        For irr = 0 To ITalk_Listview10.Columns.Count - 1
            xlWorkSheet.Cells(1, column) = ITalk_Listview10.Columns(irr).Text.ToString
            column = column + 1
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Creating columns")

        Next
        'Fill Exceel with Values
        For i = 0 To ITalk_Listview10.Items.Count - 1
            ' List item i goes to sheet row i + 2, below the header row; for example, the first
            ' item (i = 0) lands on row 2. The ten cells are written regardless of the header
            ' count, so headers and values line up only when the list view has exactly ten
            ' columns.
            xlWorkSheet.Cells(i + 2, 1) = ITalk_Listview10.Items(i).Text.ToString
            xlWorkSheet.Cells(i + 2, 2) = ITalk_Listview10.Items(i).SubItems(1).Text
            xlWorkSheet.Cells(i + 2, 3) = ITalk_Listview10.Items(i).SubItems(2).Text
            xlWorkSheet.Cells(i + 2, 4) = ITalk_Listview10.Items(i).SubItems(3).Text
            xlWorkSheet.Cells(i + 2, 5) = ITalk_Listview10.Items(i).SubItems(4).Text
            xlWorkSheet.Cells(i + 2, 6) = ITalk_Listview10.Items(i).SubItems(5).Text
            xlWorkSheet.Cells(i + 2, 7) = ITalk_Listview10.Items(i).SubItems(6).Text
            xlWorkSheet.Cells(i + 2, 8) = ITalk_Listview10.Items(i).SubItems(7).Text
            xlWorkSheet.Cells(i + 2, 9) = ITalk_Listview10.Items(i).SubItems(8).Text
            xlWorkSheet.Cells(i + 2, 10) = ITalk_Listview10.Items(i).SubItems(9).Text

            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
        Next

        choofdlog = New SaveFileDialog()
        choofdlog.Filter = "Excel Files (*.xlsx)|*.xlsx"
        choofdlog.FilterIndex = 1
        choofdlog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The default file name is constant; in this export the timestamp goes into the sheet name
        ' instead.
        choofdlog.FileName = "DayList"
        fileName = ""
        xlWorkSheet.Columns.AutoFit()
        xlApp.Visible = False

        ' With alerts off, SaveAs replaces an existing file at the chosen path without Excel
        ' asking first.
        xlApp.Application.DisplayAlerts = False
        ' SheetNamePart makes the combo text fit Excel's sheet-name rules. The hh in the stamp is
        ' 12-hour with no AM/PM.
        xlWorkSheet.Name = SheetNamePart(ComboBox12.Text) & "-" & Date.Now.ToString("ddMMyyhhmm")
        ' The wait form is closed before the dialog so it does not sit over the save dialog.
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        If choofdlog.ShowDialog() = DialogResult.OK Then
            fileName = choofdlog.FileName
            ' If the dialog is cancelled, nothing is written, and the workbook is still closed
            ' below.
            xlWorkSheet.SaveAs(fileName)
        End If

        ' Excel is closed and quit on both the save path and the cancel path, before the COM
        ' references are passed to releaseObject.
        xlWorkBook.Close()
        xlApp.Quit()

        releaseObject(xlApp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)

    End Sub

    ''' <summary>
    ''' Exports the product report in ITalk_Listview11 with the same steps as excell. It writes only
    ''' the nine cells ITalk_Button_123 fills, from billno through the processed date, and puts a
    ''' timestamp in the default file name.
    ''' </summary>
    Private Sub ITalk_Button_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_26.Click

        If ITalk_Listview11.Items.Count > 0 Then

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")

            Dim column As Integer

            Dim i As Integer
            Dim file_fullname As String
            Dim GUID As System.Guid = New System.Guid("00024500-0000-0000-C000-000000000046")
            Dim t As System.Type = GetType(Microsoft.Office.Interop.Excel.Application)
            Dim missing As Object = System.Reflection.Missing.Value

            Dim xlApp As Microsoft.Office.Interop.Excel.Application
            Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
            Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim choofdlog As SaveFileDialog
            Dim irr As Integer
            'Start Excel and get Application object
            xlApp = CType(Activator.CreateInstance(t), Microsoft.Office.Interop.Excel.Application)

            If xlApp Is Nothing Then

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                MessageBox.Show("Excel is not properly installed!!")
                Exit Sub
            End If

            xlWorkBook = xlApp.Workbooks.Add(missing)
            xlWorkSheet = DirectCast(xlWorkBook.Sheets("sheet1"), Microsoft.Office.Interop.Excel.Worksheet)


            column = 1
            'First Row
            For irr = 0 To ITalk_Listview11.Columns.Count - 1
                xlWorkSheet.Cells(1, column) = ITalk_Listview11.Columns(irr).Text.ToString
                column = column + 1
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Creating columns")

            Next
            'Fill Exceel with Values
            For i = 0 To ITalk_Listview11.Items.Count - 1
                ' Writes nine cells per row, matching sub-items 0 to 8 added by ITalk_Button_123;
                ' asking for a tenth would be out of range.
                xlWorkSheet.Cells(i + 2, 1) = ITalk_Listview11.Items(i).Text.ToString
                xlWorkSheet.Cells(i + 2, 2) = ITalk_Listview11.Items(i).SubItems(1).Text
                xlWorkSheet.Cells(i + 2, 3) = ITalk_Listview11.Items(i).SubItems(2).Text
                xlWorkSheet.Cells(i + 2, 4) = ITalk_Listview11.Items(i).SubItems(3).Text
                xlWorkSheet.Cells(i + 2, 5) = ITalk_Listview11.Items(i).SubItems(4).Text
                xlWorkSheet.Cells(i + 2, 6) = ITalk_Listview11.Items(i).SubItems(5).Text
                xlWorkSheet.Cells(i + 2, 7) = ITalk_Listview11.Items(i).SubItems(6).Text
                xlWorkSheet.Cells(i + 2, 8) = ITalk_Listview11.Items(i).SubItems(7).Text
                xlWorkSheet.Cells(i + 2, 9) = ITalk_Listview11.Items(i).SubItems(8).Text

                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next

            choofdlog = New SaveFileDialog()
            choofdlog.Filter = "Excel Files (*.xlsx)|*.xlsx"
            choofdlog.FilterIndex = 1
            choofdlog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' hh is the 12-hour clock, so exports at 09:15 and 21:15 on the same day both end in
            ' 0915 and get the same default name.
            choofdlog.FileName = "Productlist_" & Date.Now.ToString("ddMMyyhhmm")
            file_fullname = ""
            xlWorkSheet.Columns.AutoFit()
            xlApp.Visible = False

            xlApp.Application.DisplayAlerts = False
            ' The sheet is named after ComboBox8's current text. If the combo was changed after
            ' the report was loaded, the name follows the new selection rather than the rows
            ' exported.
            xlWorkSheet.Name = SheetNamePart(ComboBox8.Text) & "-" & Date.Now.ToString("ddMMyyhhmm")
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If choofdlog.ShowDialog() = DialogResult.OK Then
                file_fullname = choofdlog.FileName
                xlWorkSheet.SaveAs(file_fullname)
            End If

            xlWorkBook.Close()
            xlApp.Quit()

            releaseObject(xlApp)
            releaseObject(xlWorkBook)
            releaseObject(xlWorkSheet)

        Else
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox("Sorry, nothing to export", MsgBoxStyle.Exclamation, "")
        End If

    End Sub

End Class
