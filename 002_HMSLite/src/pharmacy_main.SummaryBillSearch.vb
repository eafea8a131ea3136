' Exports a list view to an Excel workbook through Office interop, and runs MySQL queries over
' processed sales and patient payee data to fill list views and combo boxes. searchme2 loads
' per-bill totals for a date range into ListView1, then calls seach222 to load the individual sale
' lines for the same range into ITalk_Listview3 and sum them. Clicking a bill in ListView1 loads
' that bill's lines into ListView3. The date pickers and TextBox11 feed both range queries, and
' each query opens its own connection from the shared connection string. loadinsurednoncompany
' fills ComboBox11 with payee types, and picking one fills ComboBox10 with the matching payee
' details.
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Puts the headers of ITalk_Listview12 in row 1 and each item in the rows below, then offers a
    ''' save dialog; the wait form stays up only while the sheet is being built.
    ''' </summary>
    Private Sub ITalk_Button_27_Click(sender As Object, e As EventArgs) Handles ITalk_Button_27.Click
        If ITalk_Listview12.Items.Count > 0 Then

            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")

            Dim oExcel As New Microsoft.Office.Interop.Excel.Application
            Dim oBook As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim oMissing As Object

            ' Missing.Value makes Workbooks.Add create a default blank workbook, and the next line
            ' relies on that workbook having a sheet named sheet1.
            oMissing = Reflection.Missing.Value
            If oExcel Is Nothing Then
                SplashScreenManager.CloseForm(False)
                MessageBox.Show("Excel is not properly installed!!")
                Exit Sub
            End If
            oBook = oExcel.Workbooks.Add(oMissing)
            oSheet = oBook.Sheets("sheet1")
            Try
            Dim i As Integer
            Dim j As Integer
            Dim intCol As Integer = 1
            ' Excel cells are 1-based, so list view column i goes to sheet column i+1 through
            ' intCol.
            For i = 0 To ITalk_Listview12.Columns.Count - 1
                oSheet.Cells(1, intCol) = ITalk_Listview12.Columns(i).Text.ToString
                intCol = intCol + 1
                SplashScreenManager.Default.SetWaitFormDescription("Creating columns")
            Next
            ' Item j goes to row j+2, below the header row. Exactly nine columns are copied (Text
            ' plus SubItems 1 to 8), so an item with fewer sub-items throws, and any column past
            ' the ninth gets a header but no values.
            For j = 0 To ITalk_Listview12.Items.Count - 1
                oSheet.Cells(j + 2, 1) = ITalk_Listview12.Items(j).Text.ToString
                oSheet.Cells(j + 2, 2) = ITalk_Listview12.Items(j).SubItems(1).Text
                oSheet.Cells(j + 2, 3) = ITalk_Listview12.Items(j).SubItems(2).Text
                oSheet.Cells(j + 2, 4) = ITalk_Listview12.Items(j).SubItems(3).Text
                oSheet.Cells(j + 2, 5) = ITalk_Listview12.Items(j).SubItems(4).Text
                oSheet.Cells(j + 2, 6) = ITalk_Listview12.Items(j).SubItems(5).Text
                oSheet.Cells(j + 2, 7) = ITalk_Listview12.Items(j).SubItems(6).Text
                oSheet.Cells(j + 2, 8) = ITalk_Listview12.Items(j).SubItems(7).Text
                oSheet.Cells(j + 2, 9) = ITalk_Listview12.Items(j).SubItems(8).Text
                SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next

            Dim excel As New SaveFileDialog
            excel.Filter = "Excel Files (*.xlsx)|*.xlsx"
            excel.FilterIndex = 1
            excel.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' hh is the 12-hour clock, so an export at 14:05 gets the time part 0205, the same as
            ' one at 02:05.
            excel.FileName = "ProductCaterogy_" + DateTime.Now.ToString("ddMMyyhhmm")
            Dim xpath As String = ""
            oSheet.Columns.AutoFit()
            oExcel.Visible = False
            ' With alerts off, Excel does not prompt when SaveAs overwrites a file or when Close
            ' discards the unsaved workbook in Finally.
            oExcel.Application.DisplayAlerts = False
            ' SheetNamePart makes the ComboBox9 text fit Excel's sheet-name rules.
            oSheet.Name = SheetNamePart(ComboBox9.Text) + "-" + DateTime.Now.ToString("ddMMyyhhmm")

            ' The wait form is closed before the save dialog so it does not cover it.
            ' CloseForm(False) does not throw if the form is already closed, so the second call in
            ' Finally is harmless.
            SplashScreenManager.CloseForm(False)

            If excel.ShowDialog = DialogResult.OK Then
                xpath = excel.FileName
                ' If the dialog is cancelled nothing is written, and the workbook is discarded in
                ' Finally.
                oSheet.SaveAs([xpath])

            End If
            Finally
            ' Runs after a save, a cancel or an exception, so the Excel process is quit and its
            ' COM objects are handed to releaseObject on every path.
            SplashScreenManager.CloseForm(False)
            oBook.Close()

            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(oBook)
            releaseObject(oSheet)
            End Try

        Else
            ' An empty list skips Excel entirely; closing a wait form that was never shown does
            ' not throw here.
            SplashScreenManager.CloseForm(False)
            MsgBox("Sorry, nothing to export", vbExclamation, "")
        End If

        ' Reached after either branch, but not when an exception escapes the Try.
        MetroTextBox1.CustomButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills ListView1 with one row per bill for the date range, then chains to seach222 for the
    ''' line-level view. ListView3 is cleared here too, so a previously shown bill detail does not
    ''' stay visible.
    ''' </summary>
    Sub searchme2()
        Dim sql2 As String = ""
        Dim searchcommand2 As MySqlCommand
        Dim searchdr2 As MySqlDataReader
        Dim searchcon2 As MySqlConnection
        Dim sqlquery2 As String
        Dim g As Decimal = 0
        searchcon2 = New MySqlConnection
        searchcon2.ConnectionString = connection
        searchcon2.Open()
        Dim ix As Integer = 1
        ListView1.Items.Clear()
        ListView3.Items.Clear()
        ITalk_Listview3.Items.Clear()


        ' The text "All" drops the customer filter and sorts by customer; any other text is
        ' matched as a substring and the result is sorted by employee.
        If TextBox11.Text = "All" Then
            sqlquery2 = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where  status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@date2,'%W, %M %d, %Y'))  group by billno order by customername Asc"
        Else
            sqlquery2 = "select billno,datetimeprocessed,employeename,sum(qty * price) as totalamount,customername from sales where customername like @customer and status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@date2,'%W, %M %d, %Y')) group by billno order by employeename Asc"
        End If
        searchcommand2 = New MySqlCommand(sqlquery2, searchcon2)
        ' The picker text is parsed by STR_TO_DATE with the same weekday, month, day, year format
        ' used for datetimeprocessed. If either string does not fit that format, STR_TO_DATE
        ' yields NULL and the BETWEEN matches no rows.
        searchcommand2.Parameters.AddWithValue("@date1", DateTimePicker9.Text)
        searchcommand2.Parameters.AddWithValue("@date2", DateTimePicker10.Text)
        ' Added in both branches; the "All" query has no @customer placeholder.
        searchcommand2.Parameters.AddWithValue("@customer", "%" + TextBox11.Text + "%")
        searchdr2 = searchcommand2.ExecuteReader
        Dim lvi2 As ListViewItem
        ' The outer loop runs once per result column, but the first pass reads the reader to the
        ' end. Later passes find Read False and add nothing, so each bill appears once.
        For count = 1 To searchdr2.FieldCount
            With ListView1
                .BeginUpdate()
                While searchdr2.Read = True

                    lvi2 = .Items.Add(searchdr2.Item("billno"))
                    lvi2.SubItems.Add(searchdr2.Item("totalamount"))
                    lvi2.SubItems.Add(searchdr2.Item("employeename"))
                    lvi2.SubItems.Add(searchdr2.Item("datetimeprocessed"))
                    lvi2.SubItems.Add(searchdr2.Item("customername"))
                    ' Rows 0, 3, 6 and so on get the highlight.
                    If lvi2.Index Mod 3 = 0 Then
                        lvi2.BackColor = Color.PaleGreen
                    End If


                End While
                .EndUpdate()
            End With
        Next



        searchcon2.Close()
        searchcommand2.Dispose()
        searchdr2.Dispose()
        ' Runs only after this method's connection is closed, so the two queries never hold
        ' connections at the same time.
        seach222()
    End Sub

    ''' <summary>
    ''' Lists every processed sale line in the date range with its line total, colours runs of lines
    ''' that share a datetimeprocessed value, and writes the grand total to Label69.
    ''' </summary>
    Sub seach222()
        Dim sql2 As String = ""
        Dim searchcommand2 As MySqlCommand
        Dim searchdr2 As MySqlDataReader
        Dim searchcon2 As MySqlConnection
        Dim sqlquery2 As String
        Dim totalitem As Decimal = 0
        searchcon2 = New MySqlConnection
        searchcon2.ConnectionString = connection
        searchcon2.Open()

        Dim ix As Integer = 1

        ' Unlike searchme2, there is no "All" branch: the customer pattern is always applied.
        ' There is no ORDER BY either, so colour runs follow the order the server returns.
        sqlquery2 = "select billno,productname,qty,uom,price,datetimeprocessed from sales where customername like @customer and status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@date1,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@date2,'%W, %M %d, %Y'))"
        searchcommand2 = New MySqlCommand(sqlquery2, searchcon2)
        Dim i As Integer = 0
        Dim ddatetimeprocessed As String
        searchcommand2.Parameters.AddWithValue("@date1", DateTimePicker9.Text)
        searchcommand2.Parameters.AddWithValue("@date2", DateTimePicker10.Text)
        searchcommand2.Parameters.AddWithValue("@customer", "%" + TextBox11.Text + "%")
        searchdr2 = searchcommand2.ExecuteReader
        Dim lvi2 As ListViewItem
        For count = 1 To searchdr2.FieldCount
            With ITalk_Listview3
                .BeginUpdate()
                While searchdr2.Read = True

                    lvi2 = .Items.Add(searchdr2.Item("billno"))
                    lvi2.SubItems.Add(searchdr2.Item("productname"))
                    lvi2.SubItems.Add(searchdr2.Item("qty"))
                    lvi2.SubItems.Add(searchdr2.Item("uom"))
                    lvi2.SubItems.Add(searchdr2.Item("price"))
                    ' qty times price is computed here; column 5 is the one summed into Label69
                    ' below.
                    lvi2.SubItems.Add(searchdr2.Item("qty") * searchdr2.Item("price"))
                    lvi2.SubItems.Add(searchdr2.Item("datetimeprocessed"))
                    ' The first row stores its date and moves i to 1. After that, i advances only
                    ' when the date changes, and it wraps to 0 at the end of colorListlistview.
                    ' With three colours and dates A, A, B, C, D, the rows get indices 1, 1, 2, 0,
                    ' 1.
                    If i = 0 AndAlso ddatetimeprocessed Is Nothing Then
                        ddatetimeprocessed = searchdr2.Item("datetimeprocessed")
                        i += 1
                    End If
                    If ddatetimeprocessed = searchdr2.Item("datetimeprocessed") Then

                        ' Wrapping here keeps i a valid index however many distinct dates appear.
                        If i >= colorListlistview.Count Then
                            i = 0
                            lvi2.BackColor = colorListlistview(i)
                        Else
                            lvi2.BackColor = colorListlistview(i)
                        End If

                    Else
                        ddatetimeprocessed = searchdr2.Item("datetimeprocessed")
                        i += 1


                        If i >= colorListlistview.Count Then
                            i = 0
                            lvi2.BackColor = colorListlistview(i)
                        Else
                            lvi2.BackColor = colorListlistview(i)
                        End If

                    End If


                End While
                .EndUpdate()
            End With
        Next


        ' Each column-5 text is converted to Decimal as it is added, so a cell that does not parse
        ' as a number throws.
        For Each itemss As ListViewItem In ITalk_Listview3.Items
            totalitem += itemss.SubItems(5).Text
        Next
        Label69.Text = totalitem

        searchcon2.Close()
        searchcommand2.Dispose()
        searchdr2.Dispose()

    End Sub

    ''' <summary>
    ''' Uses the first column (billno) of the focused ListView1 row to load that bill's processed
    ''' lines into ListView3, sorted by product name.
    ''' </summary>
    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Dim sql2 As String = ""
        Dim searchcommand2 As MySqlCommand
        Dim searchdr2 As MySqlDataReader
        Dim searchcon2 As MySqlConnection
        Dim sqlquery2 As String
        Dim g As Decimal = 0
        searchcon2 = New MySqlConnection
        searchcon2.ConnectionString = connection
        searchcon2.Open()

        Dim ix As Integer = 1
        ListView3.Items.Clear()


        sqlquery2 = "select billno,productname,qty,uom,expiringdate,price,(qty * price) as total from sales where billno = @billno and status='Processed' order by productname Asc"
        searchcommand2 = New MySqlCommand(sqlquery2, searchcon2)
        searchcommand2.Parameters.AddWithValue("@billno", ListView1.FocusedItem.SubItems(0).Text)


        searchdr2 = searchcommand2.ExecuteReader
        Dim lvi2 As ListViewItem
        For count = 1 To searchdr2.FieldCount
            With ListView3
                .BeginUpdate()
                While searchdr2.Read = True

                    lvi2 = .Items.Add(searchdr2.Item("billno"))
                    lvi2.SubItems.Add(searchdr2.Item("productname"))
                    lvi2.SubItems.Add(searchdr2.Item("qty"))
                    lvi2.SubItems.Add(searchdr2.Item("uom"))

                    lvi2.SubItems.Add(searchdr2.Item("price"))
                    lvi2.SubItems.Add(searchdr2.Item("total"))
                    ' Every third row, starting with the first, is tinted to make the detail
                    ' easier to scan.
                    If lvi2.Index Mod 3 = 0 Then
                        lvi2.BackColor = Color.PaleTurquoise
                    End If

                End While
                .EndUpdate()
            End With
        Next


        searchcon2.Close()
        searchcommand2.Dispose()
        searchdr2.Dispose()
    End Sub

    ''' <summary>
    ''' Reloads ComboBox11 with each distinct payeetype from patient_reg, showing the wait form
    ''' while the query runs.
    ''' </summary>
    Sub loadinsurednoncompany()
        Dim cmd As New MySqlCommand
        Dim sql As String
        Dim dadapter As New MySqlDataAdapter
        Dim dtable As New DataTable
        Dim cnn As New MySqlConnection

        cnn.ConnectionString = connection ' Provide your own Connection String as defined in Module
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            ' Clearing first means a repeat call replaces the list rather than adding duplicates.
            ComboBox11.Items.Clear()

            sql = "select distinct payeetype from patient_reg"
            With cmd
                .CommandText = sql
                .Connection = cnn
            End With
            With dadapter
                .SelectCommand = cmd
                .Fill(dtable)
            End With
            Dim kounter As Integer = 1

            For i = 0 To dtable.Rows.Count - 1 Step +1
                ComboBox11.Items.Add(dtable.Rows(i).Item("payeetype"))


            Next

            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)

            Me.Refresh()


        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            ' Any failure closes the wait form and shows the full exception text instead of
            ' propagating.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cascading filter: each new payee type replaces ComboBox10's entries with the distinct
    ''' payeeinfo1 values recorded for that type.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox11.SelectedIndexChanged
        Dim cmd As New MySqlCommand
        Dim sql As String
        Dim dadapter As New MySqlDataAdapter
        Dim dtable As New DataTable
        Dim cnn As New MySqlConnection

        cnn.ConnectionString = connection ' Provide your own Connection String as defined in Module
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            ComboBox10.Items.Clear()

            sql = "select distinct payeeinfo1 from patient_reg where payeetype = @payeetype"
            With cmd
                .CommandText = sql
                .Connection = cnn
                ' Uses the combo's current text, so it is the newly selected payee type by the
                ' time this handler runs.
                .Parameters.AddWithValue("@payeetype", ComboBox11.Text)
            End With
            With dadapter
                .SelectCommand = cmd
                .Fill(dtable)
            End With
            Dim kounter As Integer = 1

            For i = 0 To dtable.Rows.Count - 1 Step +1
                ComboBox10.Items.Add(dtable.Rows(i).Item("payeeinfo1"))

            Next

            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)

            Me.Refresh()


        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
