' Lists, for the payer in ComboBox3 and a date range, each day on which a registered patient has a
' sale or a lab or scan record, and exports five list views to one Excel workbook. loadallvalues2
' fills DataGridView2 with one row per patient and day and then calls loaditemslist, which looks
' up that day's drugs and tests for each row and writes them into the last two columns. The export
' button fills the shared sheet-name array arraylistt2 and starts the runmerge worker. For each
' name, its DoWork copies the matching list view into the shared list view lvis on the UI thread
' and writes a sheet from lvis. Progress goes through runmerge_ProgressChanged, and
' runmerge_RunWorkerCompleted reports the result.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports MetroFramework
Imports Syncfusion.Windows.Forms.Chart
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports DevExpress.XtraEditors

Partial Public Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm


    ''' <summary>
    ''' Rebuilds DataGridView2 for the payer in ComboBox3 and the range in DateTimePicker3 and
    ''' DateTimePicker4, then passes the rows to loaditemslist to fill columns 5 and 6. The splash
    ''' form shown below is closed on both exits: at the end of the Try and in the Catch.
    ''' </summary>
    Sub loadallvalues2(ByVal notnot As Integer)


        Dim cmd As New MySqlCommand
        Dim lda As New MySqlDataAdapter
        Dim ds As New DataSet
        Dim dt As New DataTable
        Dim sql As String
        Dim con As New MySqlConnection
        con.ConnectionString = connection
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)

        Try
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            ' Clearing first lets the loop below address each new grid row by the same index i as
            ' its DataTable row.
            DataGridView2.Rows.Clear()

            sql = "select a.reg_no as reg_no,b.datetimeprocessed as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(SUBSTRING_INDEX(b.customername, '_', 2),'_',-1)  as namee from patient_reg a, sales b where SUBSTRING_INDEX(b.customername, '_', -1)=a.reg_no and a.payeeinfo1=@companyname and cast(STR_TO_DATE(b.datetimeprocessed,'%W, %M %d, %Y') as DATE) between cast(STR_TO_DATE(@fromdate,'%W, %M %d, %Y') as DATE) and cast(STR_TO_DATE(@todate,'%W, %M %d, %Y') as DATE) group by cast(STR_TO_DATE(b.datetimeprocessed,'%W, %M %d, %Y') as DATE) order by cast(STR_TO_DATE(b.datetimeprocessed,'%W, %M %d, %Y') as DATE) desc;"

            ' Each branch of the UNION keeps one row per patient per calendar day per source table,
            ' since it groups on the parsed date and the reg_no. The outer WHERE then limits those
            ' rows to the picker range. UNION also drops rows that are exact duplicates across tables.
            Dim sql2 As String = "select reg_no,datetimeprocessed,payeeinfo2,namee from (select a.reg_no as reg_no,b.datetimeprocessed as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(SUBSTRING_INDEX(b.customername, '_', 2),'_',-1)  as namee from patient_reg a, sales b where SUBSTRING_INDEX(b.customername, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datetimeprocessed,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,haematology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,histology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,immunology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,microbiology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,ultrasound b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,endocrinology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no union select SUBSTRING_INDEX(b.clientid, '_', -1) as reg_no,b.datee as datetimeprocessed,a.payeeinfo2 as payeeinfo2,SUBSTRING_INDEX(b.clientid, '_', 1)  as namee from patient_reg a,clinical_pathology b where SUBSTRING_INDEX(b.clientid, '_', -1)=a.reg_no and a.payeeinfo1=@companyname group by cast(STR_TO_DATE(b.datee,'%W, %M %d, %Y') as DATE),a.reg_no) as x where cast(STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y') as DATE) between cast(STR_TO_DATE(@fromdate,'%W, %M %d, %Y') as DATE) and cast(STR_TO_DATE(@todate,'%W, %M %d, %Y') as DATE) order BY cast(STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y') as DATE) desc"

            ' In sql2, a sales row links to a patient by the last '_'-separated part of
            ' customername and takes the second part as the name, so 'A_B_C' gives reg_no 'C' and
            ' name 'B'. The lab and scan tables split clientid instead and take its first part as
            ' the name, so 'B_C' gives name 'B' and reg_no 'C'.
            With cmd
                .CommandText = sql2
                .Connection = con
                ' The pickers' Text, not their Value, is sent, so it must parse under '%W, %M %d,
                ' %Y' (weekday name, month name, day, four-digit year). Otherwise STR_TO_DATE
                ' yields NULL and the BETWEEN matches no row.
                .Parameters.AddWithValue("@fromdate", DateTimePicker3.Text)
                .Parameters.AddWithValue("@todate", DateTimePicker4.Text)
                ' ComboBox3.Text must equal payeeinfo1 exactly, since it is compared as plain text
                ' in every branch of the UNION.
                .Parameters.AddWithValue("@companyname", ComboBox3.Text)
            End With
            With lda
                .SelectCommand = cmd
                ' The columns of dt take sql2's aliases (reg_no, datetimeprocessed, payeeinfo2,
                ' namee), which the loop below reads by name.
                .Fill(dt)
            End With
            ' idd is the serial number shown in column 0. It always equals i + 1, so the first row
            ' shows 1.
            Dim idd As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                DataGridView2.Rows.Add()
                With DataGridView2
                    .Font = New Font("Tahoma", 12)
                    .Rows(i).Cells(0).Value = idd
                    .Rows(i).Cells(1).Value = dt.Rows(i)("datetimeprocessed")
                    .Rows(i).Cells(2).Value = dt.Rows(i)("reg_no")
                    .Rows(i).Cells(3).Value = dt.Rows(i)("payeeinfo2")
                    .Rows(i).Cells(4).Value = dt.Rows(i)("namee")
                    ' Columns 5 and 6 start as N/A. loaditemslist overwrites them only when its
                    ' concatenation is not null, so a day with no drugs or no tests keeps N/A.
                    .Rows(i).Cells(5).Value = "N/A"
                    .Rows(i).Cells(6).Value = "N/A"

                    .AutoResizeRows()
                    .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End With
                idd = idd + 1
            Next
            DataGridView2.AutoResizeRows()
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.Refresh()
            ' This runs only after the grid is complete, because loaditemslist uses each row's
            ' date text (cell 1) and reg_no (cell 2) as its query keys.
            loaditemslist()
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For each row of DataGridView2, runs one query made of two statements and writes the
    ''' '|'-joined drug names to column 5 and the test names to column 6. Each row has its own Try,
    ''' so a failed row shows its error and the loop goes on with the next row.
    ''' </summary>
    Sub loaditemslist()
        Dim cmd As New MySqlCommand
        Dim dt As New DataTable
        Dim reader As MySqlDataReader
        Dim sql As String
        Dim con As New MySqlConnection
        con.ConnectionString = connection

        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            Try
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                ' Both statements match the date by exact text, not by parsed date as sql2 does,
                ' so the stored text must equal cell 1 character for character. GROUP_CONCAT over
                ' no matching rows still returns one row, holding NULL. The inner UNION keeps a
                ' test once when the same test and date appear in two tables.
                sql = "select GROUP_CONCAT(productname SEPARATOR '|') as Drugs from sales where datetimeprocessed=@datetimeprocessed and SUBSTRING_INDEX(customername, '_', -1)=@regno;select datee,GROUP_CONCAT(testtaken SEPARATOR '|') as test from(select testtaken,datee from haematology where SUBSTRING_INDEX(clientid, '_', -1)  = @regno union select testtaken,datee from histology where SUBSTRING_INDEX(clientid, '_', -1)  = @regno union select testtaken,datee from immunology where SUBSTRING_INDEX(clientid, '_', -1) = @regno union select testtaken,datee from microbiology where SUBSTRING_INDEX(clientid, '_', -1) = @regno union select testtaken,datee from ultrasound where SUBSTRING_INDEX(clientid, '_', -1)  = @regno union select testtaken,datee from endocrinology where SUBSTRING_INDEX(clientid, '_', -1)   = @regno union select testtaken,datee from clinical_pathology where SUBSTRING_INDEX(clientid, '_', -1)  = @regno ) as x where datee=@datetimeprocessed"

                With cmd
                    .CommandText = sql
                    .Connection = con
                    ' The same cmd object serves every row, so the previous row's parameters are
                    ' removed before the new ones are added.
                    .Parameters.Clear()
                    .Parameters.AddWithValue("@datetimeprocessed", Convert.ToString(DataGridView2.Rows(i).Cells(1).Value))
                    .Parameters.AddWithValue("@regno", Convert.ToString(DataGridView2.Rows(i).Cells(2).Value))
                End With
                ' CloseConnection makes reader.Close also close con, so the state check at the top
                ' of the loop reopens it for the next row.
                reader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                ' The first statement is a single aggregate row, and only a non-null value
                ' replaces the N/A in column 5.
                Do While reader.Read
                    If IsDBNull(reader("Drugs")) Then
                    Else
                        DataGridView2.Rows(i).Cells(5).Value = reader("Drugs")
                    End If
                Loop
                ' Moves to the second statement's result, the tests concatenated across the lab
                ' and scan tables.
                reader.NextResult()
                Do While reader.Read
                    If IsDBNull(reader("test")) Then
                    Else
                        DataGridView2.Rows(i).Cells(6).Value = reader("test")
                    End If
                Loop
                reader.Close()
                cmd.Dispose()
                DataGridView2.AutoResizeRows()
                DataGridView2.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                DataGridView2.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                DataGridView2.Refresh()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Sets up the sheet list that the export reads and starts runmerge. The busy check comes first
    ''' because RunWorkerAsync throws when the worker is already running.
    ''' </summary>
    Private Sub ITalk_Button_22_Click(sender As Object, e As EventArgs) Handles ITalk_Button_22.Click
        If runmerge.IsBusy = True Then
            MsgBox("System is currently busy Extracting or Processing a report. Please Wait for process to complete")
            Exit Sub
        End If
        datacontroller2.Clear()
        arraylistt2 = Nothing
        ' This order is the sheet order in the workbook. DoWork matches each name to one list
        ' view: Reg_Consultation to ListView1, then in turn through Misc to ListView5.
        datacontroller2.Add("Reg_Consultation")
        datacontroller2.Add("Drugs")
        datacontroller2.Add("Labs_Scan")
        datacontroller2.Add("OPD Charges")
        datacontroller2.Add("Misc")

        arraylistt2 = datacontroller2.ToArray
        ' Holds the last index of the array: 4 for the five names.
        whatsupcount2 = arraylistt2.Length - 1

        runmerge.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and builds one workbook with a sheet per name in arraylistt2. Each
    ''' pass copies a list view into lvis, writes a header row and the item rows, reports progress
    ''' and names the sheet. The file is then saved to a fixed path on the Desktop.
    ''' </summary>
    Private Sub runmerge_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles runmerge.DoWork
        Dim xlObj As Microsoft.Office.Interop.Excel.Application
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook
        Dim xlWorkSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim misValue As Object = System.Reflection.Missing.Value
        Dim convertsave As String
        xlObj = New Microsoft.Office.Interop.Excel.Application()
        Dim idek As Integer = 0
        Dim sheetcounter As Integer = 1
        If xlObj Is Nothing Then

            MessageBox.Show("Excel is not properly installed!!")
            Exit Sub
        End If

        ' The new workbook starts with exactly one sheet per name, so no sheet has to be added
        ' inside the loop.
        xlObj.SheetsInNewWorkbook = arraylistt2.Length
        xlWorkBook = xlObj.Workbooks.Add(misValue)

        Dim z As Integer
        For z = 0 To arraylistt2.Length - 1

            idek = 0
            ' lvis is shared by every sheet. It is cleared so rows from the previous listing are
            ' not written again. The listing is copied on the UI thread: under Mono a cloned item's
            ' new sub-items redraw the list on screen it came from.
            Invoke(Sub()
            lvis.Items.Clear()

            If arraylistt2(z) = "Reg_Consultation" Then

                For Each itm In ListView1.Items
                    Dim lvi As ListViewItem = DirectCast(itm, ListViewItem).Clone
                    For Each subItem As ListViewItem.ListViewSubItem In DirectCast(itm, ListViewItem).SubItems
                        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, subItem.Text, subItem.ForeColor, subItem.BackColor, subItem.Font))
                    Next
                    lvis.Items.Add(lvi)
                Next


            ElseIf arraylistt2(z) = "Drugs" Then

                For Each itm In ListView2.Items
                    Dim lvi As ListViewItem = DirectCast(itm, ListViewItem).Clone
                    For Each subItem As ListViewItem.ListViewSubItem In DirectCast(itm, ListViewItem).SubItems
                        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, subItem.Text, subItem.ForeColor, subItem.BackColor, subItem.Font))
                    Next
                    lvis.Items.Add(lvi)
                Next

            ElseIf arraylistt2(z) = "Labs_Scan" Then

                For Each itm In ListView3.Items
                    Dim lvi As ListViewItem = DirectCast(itm, ListViewItem).Clone
                    For Each subItem As ListViewItem.ListViewSubItem In DirectCast(itm, ListViewItem).SubItems
                        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, subItem.Text, subItem.ForeColor, subItem.BackColor, subItem.Font))
                    Next
                    lvis.Items.Add(lvi)
                Next

            ElseIf arraylistt2(z) = "OPD Charges" Then

                For Each itm In ListView4.Items
                    Dim lvi As ListViewItem = DirectCast(itm, ListViewItem).Clone
                    For Each subItem As ListViewItem.ListViewSubItem In DirectCast(itm, ListViewItem).SubItems
                        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, subItem.Text, subItem.ForeColor, subItem.BackColor, subItem.Font))
                    Next
                    lvis.Items.Add(lvi)
                Next

            ElseIf arraylistt2(z) = "Misc" Then

                For Each itm In ListView5.Items
                    Dim lvi As ListViewItem = DirectCast(itm, ListViewItem).Clone
                    For Each subItem As ListViewItem.ListViewSubItem In DirectCast(itm, ListViewItem).SubItems
                        lvi.SubItems.Add(New ListViewItem.ListViewSubItem(lvi, subItem.Text, subItem.ForeColor, subItem.BackColor, subItem.Font))
                    Next
                    lvis.Items.Add(lvi)
                Next

            End If
            End Sub)

            ' The sheet is looked up by the default name a new workbook gives it (Sheet1, Sheet2
            ' and so on), so the lookup must happen before the sheet is renamed at the end of the
            ' pass. The sheet actually written is the active one, which Select has just made sheet
            ' number sheetcounter.
            convertsave = Convert.ToString("Sheet" & sheetcounter)
            If sheetcounter > 1 Then

                xlWorkSheet = New Microsoft.Office.Interop.Excel.Worksheet()
                xlObj.Worksheets(sheetcounter).Select()
                xlWorkSheet = xlWorkBook.Sheets(convertsave)
                xlWorkSheet = xlWorkBook.ActiveSheet
            Else

                xlWorkSheet = New Microsoft.Office.Interop.Excel.Worksheet()
                xlObj.Worksheets(sheetcounter).Select()
                xlWorkSheet = xlWorkBook.Sheets(convertsave)
                xlWorkSheet = xlWorkBook.ActiveSheet
            End If
            Dim idk As Integer = 1

            ' Row 1 takes the seven column headers of lvis. Each item must have at least seven
            ' sub-items (its text plus six more), or the indexing below throws.
            xlWorkSheet.Cells(1, 1) = lvis.Columns(0).Text.ToString
            xlWorkSheet.Cells(1, 2) = lvis.Columns(1).Text.ToString
            xlWorkSheet.Cells(1, 3) = lvis.Columns(2).Text.ToString
            xlWorkSheet.Cells(1, 4) = lvis.Columns(3).Text.ToString
            xlWorkSheet.Cells(1, 5) = lvis.Columns(4).Text.ToString
            xlWorkSheet.Cells(1, 6) = lvis.Columns(5).Text.ToString
            xlWorkSheet.Cells(1, 7) = lvis.Columns(6).Text.ToString
            ' A report of 0 starts the sheet with its name and row count, the bar's Maximum, so
            ' the rows' reports fill the bar exactly by the last row.
            runmerge.ReportProgress(0, {arraylistt2(z), lvis.Items.Count})
            For i As Integer = 0 To lvis.Items.Count - 1


                ' Item i goes to worksheet row i + 2, so the first item (i = 0) lands in row 2,
                ' just under the headers.
                xlWorkSheet.Cells(i + 2, 1) = lvis.Items(i).Text.ToString
                xlWorkSheet.Cells(i + 2, 2) = lvis.Items(i).SubItems(1).Text
                xlWorkSheet.Cells(i + 2, 3) = lvis.Items(i).SubItems(2).Text
                xlWorkSheet.Cells(i + 2, 4) = lvis.Items(i).SubItems(3).Text
                xlWorkSheet.Cells(i + 2, 5) = lvis.Items(i).SubItems(4).Text
                xlWorkSheet.Cells(i + 2, 6) = lvis.Items(i).SubItems(5).Text
                xlWorkSheet.Cells(i + 2, 7) = lvis.Items(i).SubItems(6).Text

                idek = idek + 1
                ' idek counts only the current sheet's rows because it is reset at the start of
                ' each pass. It therefore runs from 1 up to the row count that was sent as the
                ' bar's Maximum.
                runmerge.ReportProgress(idek)
                Threading.Thread.Sleep(1)

            Next
            sheetcounter = sheetcounter + 1
            xlWorkSheet.Columns.AutoFit()
            ' Renaming happens only after the sheet is written, so the name lookup by SheetN
            ' earlier in the pass still finds it.
            xlWorkSheet.Name = arraylistt2(z)
            releaseObject(xlWorkSheet)


        Next

        xlObj.Visible = False
        ' With alerts off, the hidden Excel instance does not stop on a prompt during SaveAs.
        xlObj.Application.DisplayAlerts = False
        If (Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\")) Then
            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\")
        End If
        ' An earlier export at the same fixed path is deleted first, so SaveAs writes a fresh
        ' file.
        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\All_Accounts_Payment.xlsx") = True Then
            System.IO.File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\All_Accounts_Payment.xlsx")
        End If

        xlObj.ActiveWorkbook.SaveAs(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\All_Accounts_Payment.xlsx")

        ' The workbook is closed and Excel is quit before their COM wrappers are released.
        xlWorkBook.Close()
        xlObj.Quit()
        releaseObject(xlObj)
        releaseObject(xlWorkBook)
    End Sub
    ''' <summary>
    ''' ReleaseComObject drops this runtime's reference to the COM object, and it throws for an
    ''' object that is not a COM object. GC.Collect sits in Finally, so a collection runs whether or
    ''' not the release succeeds.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Both exports' progress (runmerge2's too): ProgressPercentage carries the row count, and the
    ''' maximum is the current sheet's row total. Runs on the UI thread, so the workers' progress
    ''' reaches the bar and the label only here. A report of 0 starts a sheet and carries its name
    ''' and row count.
    ''' </summary>
    Private Sub runmerge_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles runmerge.ProgressChanged, runmerge2.ProgressChanged
        ' Value is set before Maximum, so on a 0 report the bar is already at 0 when the new
        ' sheet's maximum is applied. For example, a sheet of three rows sets Maximum 3, and the
        ' later reports show 'Extracted 1 of 3' up to '3 of 3'.
        ToolStripProgressBar1.Value = e.ProgressPercentage
        If e.ProgressPercentage = 0 Then
            ' UserState is the Object array sent by DoWork, read late-bound: element 0 is the
            ' sheet name and element 1 is the row count.
            ToolStripProgressBar1.Maximum = e.UserState(1)
            ToolStripStatusLabel3.Text = "Extracting " & e.UserState(0)
            Exit Sub
        End If
        ToolStripStatusLabel3.Text = "Extracted    " & e.ProgressPercentage.ToString & "    of    " & ToolStripProgressBar1.Maximum
    End Sub

    ''' <summary>
    ''' e.Error is set when DoWork threw. Both outcomes end by clearing the status label and
    ''' resetting the bar for the next export.
    ''' </summary>
    Private Sub runmerge_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles runmerge.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
        Else
            MsgBox("All exported Excels sheets are saved on Desktop with the Record Name", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
        End If
        ToolStripStatusLabel3.Text = ""
        ToolStripStatusLabel3.Text = ""
        ToolStripProgressBar1.Value = 0
    End Sub

End Class
