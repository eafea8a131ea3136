' Exports on-screen grid and list data to Excel workbooks through Office interop. One button fills
' the shared report list with two report names and starts the runmerge2 background worker. Its
' DoWork handler writes one worksheet per name, from DataGridView2 for Report1 and DataGridView1
' for Report2, then saves the workbook in a folder on the Desktop. RunWorkerCompleted then reports
' the outcome and resets the status strip. A second button exports ListView6 to a single sheet
' saved where the user picks, and both paths put headers in row 1 and data from row 2.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Data.OleDb
Imports System.IO.StringReader
Imports System.IO.TextReader
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm


    ''' <summary>
    ''' The IsBusy check matters because RunWorkerAsync throws InvalidOperationException while the
    ''' worker is still running, so a second click during an export only shows a message.
    ''' </summary>
    Private Sub ITalk_Button_24_Click(sender As Object, e As EventArgs) Handles ITalk_Button_24.Click
        If (runmerge2.IsBusy) Then
            MsgBox("System is currently busy Extracting or Processing a report. Please Wait for process to complete")
            Return
        End If

        ' The report list is rebuilt on each click, so the array the worker reads always holds
        ' Report1 then Report2, in the order the sheets are written.
        Datacontroller2.Clear()
        Arraylistt2 = Nothing

        Datacontroller2.Add("Report1")
        Datacontroller2.Add("Report2")

        Arraylistt2 = Datacontroller2.ToArray()
        ' Whatsupcount2 is the last valid index, 1 for the two reports.
        Whatsupcount2 = Arraylistt2.Length - 1


        runmerge2.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and builds one workbook with a sheet per report, filling each from
    ''' its grid, naming it after its report and saving it. Any earlier export with the same file
    ''' name is overwritten. An exception thrown here ends the work and arrives in
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub runmerge2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles runmerge2.DoWork

        Dim WhatsupSubscripta As Integer
        Dim WhatsupSubscriptb As Integer
        Dim WhatsupSubscriptc As Integer
        Dim WhatsupSubscriptd As Integer
        Dim WhatsupSubscriptf As Integer
        ' Creates instance of objects

        Dim xlapp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        ' Missing.Value stands for an omitted optional argument, so Workbooks.Add uses Excel's
        ' default new workbook.
        Dim t_missing As Object = System.Reflection.Missing.Value

        ' *****Get percent achieved*****
        Dim i As Integer
        Dim percent_achieved As Integer
        percent_achieved = 0
        ' *****Get percent achieved*****

        Dim f As Integer = 1

        If (xlapp Is Nothing) Then
            MessageBox.Show("Excel is not properly installed!!")
            Return
        End If

        ' Must be set before Workbooks.Add. With two reports, the new workbook opens with exactly
        ' two sheets, so sheet f exists for every f the loop reaches.
        xlapp.SheetsInNewWorkbook = Arraylistt2.Length
        Dim xlWorkBook As Microsoft.Office.Interop.Excel.Workbook = xlapp.Workbooks.Add(t_missing)

        For WhatsupSubscripta = 0 To Arraylistt2.Length - 1
            ' The row counter restarts for each sheet, so progress counts only the current
            ' report's rows. A 250-row grid reports 1 through 250.
            percent_achieved = 0


            Dim sheetnamer As String = Convert.ToString("Sheet" & f)

            Dim xlWorkSheet1 As Microsoft.Office.Interop.Excel.Worksheet

            ' Both branches do the same thing: they select sheet f, and the sheet then used is
            ' whichever one is active. This puts the f-th report on the f-th sheet.
            If f > 1 Then
                xlWorkSheet1 = New Microsoft.Office.Interop.Excel.Worksheet
                xlapp.Worksheets(f).Select()
                xlWorkSheet1 = xlWorkBook.Sheets(sheetnamer)
                xlWorkSheet1 = xlWorkBook.ActiveSheet
            Else
                xlWorkSheet1 = New Microsoft.Office.Interop.Excel.Worksheet
                xlapp.Worksheets(f).Select() ' select the first sheet ( it does not need to be selected but will do it for clarity )
                xlWorkSheet1 = xlWorkBook.Sheets(sheetnamer)
                xlWorkSheet1 = xlWorkBook.ActiveSheet
            End If

            'Title in the first row
            Dim w As Integer
            w = 1
            ' A name matching neither report writes nothing and leaves f unchanged.
            If Arraylistt2(WhatsupSubscripta) = "Report1" Then

                For WhatsupSubscriptb = 0 To DataGridView2.Columns.Count - 1

                    xlWorkSheet1.Cells(1, w) = DataGridView2.Columns(WhatsupSubscriptb).HeaderText
                    w = w + 1
                Next
                ' A report of 0 starts the sheet with its name and row count, the bar's Maximum, so
                ' the rows' reports fill the bar exactly by the last row.
                runmerge2.ReportProgress(0, {Arraylistt2(WhatsupSubscripta), DataGridView2.Rows.Count})
                ' Grid row c goes to Excel row c + 2, because Excel rows start at 1 and row 1
                ' holds the headers, so grid row 0 lands in row 2. Only the first seven cells of
                ' each row are copied, whatever the header count.
                For WhatsupSubscriptc = 0 To DataGridView2.Rows.Count - 1
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 1) = DataGridView2.Rows(WhatsupSubscriptc).Cells(0).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 2) = DataGridView2.Rows(WhatsupSubscriptc).Cells(1).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 3) = DataGridView2.Rows(WhatsupSubscriptc).Cells(2).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 4) = DataGridView2.Rows(WhatsupSubscriptc).Cells(3).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 5) = DataGridView2.Rows(WhatsupSubscriptc).Cells(4).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 6) = DataGridView2.Rows(WhatsupSubscriptc).Cells(5).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptc) + 2, 7) = DataGridView2.Rows(WhatsupSubscriptc).Cells(6).Value

                    percent_achieved = percent_achieved + 1
                    runmerge2.ReportProgress(percent_achieved)

                    ' Pauses one millisecond per row, so a 1000-row grid adds at least about a
                    ' second to the export.
                    System.Threading.Thread.Sleep(1)
                Next

                ' f advances only after a sheet is finished, keeping it one ahead of the report
                ' index.
                f = f + 1
                xlWorkSheet1.Columns.AutoFit()
                ' Renaming only this finished sheet leaves the next sheet's default name
                ' untouched, and the "Sheet" & f lookup above depends on that name.
                xlWorkSheet1.Name = Arraylistt2(WhatsupSubscripta)
                releaseObject(xlWorkSheet1)

            ElseIf Arraylistt2(WhatsupSubscripta) = "Report2" Then
                ' Mirrors Report1, but reads DataGridView1 and copies the first eleven cells of
                ' each row.
                For WhatsupSubscriptd = 0 To DataGridView1.Columns.Count - 1
                    xlWorkSheet1.Cells(1, w) = DataGridView1.Columns(WhatsupSubscriptd).HeaderText
                    w = w + 1
                Next
                runmerge2.ReportProgress(0, {Arraylistt2(WhatsupSubscripta), DataGridView1.Rows.Count})
                ' loop through the Grid and place value in workSheet1 
                For WhatsupSubscriptf = 0 To DataGridView1.Rows.Count - 1
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 1) = DataGridView1.Rows(WhatsupSubscriptf).Cells(0).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 2) = DataGridView1.Rows(WhatsupSubscriptf).Cells(1).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 3) = DataGridView1.Rows(WhatsupSubscriptf).Cells(2).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 4) = DataGridView1.Rows(WhatsupSubscriptf).Cells(3).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 5) = DataGridView1.Rows(WhatsupSubscriptf).Cells(4).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 6) = DataGridView1.Rows(WhatsupSubscriptf).Cells(5).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 7) = DataGridView1.Rows(WhatsupSubscriptf).Cells(6).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 8) = DataGridView1.Rows(WhatsupSubscriptf).Cells(7).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 9) = DataGridView1.Rows(WhatsupSubscriptf).Cells(8).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 10) = DataGridView1.Rows(WhatsupSubscriptf).Cells(9).Value
                    xlWorkSheet1.Cells((WhatsupSubscriptf) + 2, 11) = DataGridView1.Rows(WhatsupSubscriptf).Cells(10).Value

                    percent_achieved = percent_achieved + 1
                    runmerge2.ReportProgress(percent_achieved)

                    System.Threading.Thread.Sleep(1)
                Next
                f = f + 1

                xlWorkSheet1.Columns.AutoFit()
                xlWorkSheet1.Name = Arraylistt2(WhatsupSubscripta)
                releaseObject(xlWorkSheet1)
            End If


        Next
        ' With Excel hidden and DisplayAlerts off, SaveAs and Close run without prompts.
        xlapp.Visible = False
        xlapp.Application.DisplayAlerts = False
        ' The file name is built from the combo text, so "Main" gives Main_All_Report.xlsx.
        Dim filename As String = ComboBox3.Text & "_All_Report"

        ' The Extracted_Excel folder is created on first use. Any older file with the same name is
        ' deleted before SaveAs writes the new one.
        If Not System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\") Then
            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\")

        End If
        If File.Exists(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\" & filename & ".xlsx") Then
            File.Delete(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\" & filename & ".xlsx")
        End If

        'Saving and closing of our work file 
        xlapp.ActiveWorkbook.SaveAs(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Extracted_Excel\" & filename & ".xlsx")
        xlWorkBook.Close()
        xlapp.Quit()

        releaseObject(xlapp)
        releaseObject(xlWorkBook)

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether it finished or threw. When e.Error is set, its full text,
    ''' including the stack trace, is shown instead of the success message.
    ''' </summary>
    Private Sub runmerge2_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles runmerge2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
        Else
            MsgBox("All exported Excels sheets are saved on Desktop with the Record Name", vbInformation, "")
        End If
        ToolStripStatusLabel3.Text = ""
        ToolStripStatusLabel3.Text = ""
        ' Clearing the label and zeroing the bar readies the status strip for the next export.
        ToolStripProgressBar1.Value = 0
    End Sub

    Private Sub ITalk_Button_25_Click(sender As Object, e As EventArgs) Handles ITalk_Button_25.Click
        excell()
    End Sub

    ''' <summary>
    ''' Exports ListView6 to a single sheet, with the headers of its first five columns in row 1 and
    ''' each item in its own row. The item text goes to column A and sub-items 1 to 4 to columns B
    ''' to E. The list needs at least five columns and four sub-items per item, or the index calls
    ''' throw.
    ''' </summary>
    Sub excell()
        Dim xlapp As New Excel.Application
        Dim t_missing As Object = System.Reflection.Missing.Value

        If (xlapp Is Nothing) Then
            MessageBox.Show("Excel is not properly installed!!")
            Return
        End If

        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet

        xlWorkBook = xlapp.Workbooks.Add(t_missing)
        ' Takes the new workbook's first default sheet by name.
        xlWorkSheet = xlWorkBook.Sheets("sheet1")

        Dim t_rowcounter As Integer
        t_rowcounter = 1


        '******get column headers*****
        xlWorkSheet.Cells(1, 1) = ListView6.Columns.Item(0).Text.ToString()
        xlWorkSheet.Cells(1, 2) = ListView6.Columns.Item(1).Text.ToString()
        xlWorkSheet.Cells(1, 3) = ListView6.Columns.Item(2).Text.ToString()
        xlWorkSheet.Cells(1, 4) = ListView6.Columns.Item(3).Text.ToString()
        xlWorkSheet.Cells(1, 5) = ListView6.Columns.Item(4).Text.ToString()


        ' Item i goes to row i + 2, so the third item (i = 2) lands in row 4.
        For i = 0 To ListView6.Items.Count - 1
            xlWorkSheet.Cells(i + 2, 1) = ListView6.Items(i).Text.ToString()
            xlWorkSheet.Cells(i + 2, 2) = ListView6.Items(i).SubItems(1).Text
            xlWorkSheet.Cells(i + 2, 3) = ListView6.Items(i).SubItems(2).Text
            xlWorkSheet.Cells(i + 2, 4) = ListView6.Items(i).SubItems(3).Text
            xlWorkSheet.Cells(i + 2, 5) = ListView6.Items(i).SubItems(4).Text
        Next


        ' The dialog offers only .xlsx files and suggests Expense_Sheet in the user's Documents
        ' folder.
        Dim saveFileDialog1 As New SaveFileDialog()
        saveFileDialog1.Filter = "Excel Files (*.xlsx)|*.xlsx"
        saveFileDialog1.FilterIndex = 1
        saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        saveFileDialog1.FileName = "Expense_Sheet"

        Dim path As String = ""

        ' On cancel nothing is saved, but the workbook is still closed and Excel quit below.
        ' With alerts off, closing the unsaved workbook asks nothing.
        xlapp.Application.DisplayAlerts = False
        If ((saveFileDialog1.ShowDialog()) = System.Windows.Forms.DialogResult.OK) Then

            path = saveFileDialog1.FileName
            ' Worksheet.SaveAs writes the whole workbook to the chosen path.
            xlWorkSheet.SaveAs(path)
        End If

        xlWorkBook.Close()
        xlapp.Quit()

        ' The application, workbook and sheet are each handed to releaseObject after Excel has
        ' quit.
        releaseObject(xlapp)
        releaseObject(xlWorkBook)
        releaseObject(xlWorkSheet)

    End Sub

End Class
