Imports System.IO
Imports Microsoft.Office.Interop
Imports DevExpress.XtraSplashScreen
Partial Public Class add_item
    Inherits MetroFramework.Forms.MetroForm

    Private Sub add_item_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, ListView1.DragDrop
        ' autoConvert True also accepts drop data that can be converted to the file-drop format.
        ' The result is an array of full paths.
        Dim a() As String = DirectCast(e.Data.GetData("FileDrop", True), String())

        ' Only a single workbook is imported at a time.
        If a.Length > 1 Then
            MsgBox("System can't process multiple files", MsgBoxStyle.Exclamation, "")
            Return
        End If

        Dim strFileExtension = System.IO.Path.GetExtension(a(0))
        Select Case strFileExtension.ToLowerInvariant()
            Case ".xlsx", ".xls"
            Case Else
                Return
        End Select

        ' GetExcelData opens the workbook at this path.
        workbookfile = a(0)

        Label4.Text = "Searching for items"
        Label4.Show()
        Label3.Text = ""
        pblist.Value = 0
        ' The counter and row list are reset so that a second drop does not add to the items from
        ' the previous import.
        counter = 0
        MyExcelRowList.Clear() 'Clear previously Imported Items' List

        ' The wait form is shown before the worker starts, so it is already on screen during the
        ' import.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Searching for items")

        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub ITalk_Button_13_Click(sender As Object, e As EventArgs) Handles ITalk_Button_13.Click
        ' Picks a workbook and imports it the same way as a file dropped on the form.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Excel Files (*.xlsx;*.xls)|*.xlsx;*.xls"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return

        workbookfile = OpenFileDialog1.FileName

        Label4.Text = "Searching for items"
        Label4.Show()
        Label3.Text = ""
        pblist.Value = 0
        counter = 0
        MyExcelRowList.Clear() 'Clear previously Imported Items' List

        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        SplashScreenManager.Default.SetWaitFormDescription("Searching for items")

        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Reads the workbook off the UI thread, then hands each row to ProgressChanged, which runs on
    ''' the UI thread and adds it to the cart.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        GetExcelData()
        For Each row As MyExcelRows In MyExcelRowList
            counter += 1
            BackgroundWorker1.ReportProgress(CInt(counter * 100 / MyExcelRowList.Count), row)
        Next
    End Sub

    ''' <summary>
    ''' Adds one imported row to the cart in the columns addtokart writes. The sheet has no old
    ''' price, so the selling price stands for both, and critical is "No".
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Dim rowdata As MyExcelRows = e.UserState
        Dim currentListViewItem As ListViewItem = ListView1.Items.Add(ListView1.Items.Count + 1)
        currentListViewItem.SubItems.Add(rowdata.Item_No)
        currentListViewItem.SubItems.Add(rowdata.productname)
        currentListViewItem.SubItems.Add(rowdata.genericname)
        currentListViewItem.SubItems.Add(rowdata.barcode)
        currentListViewItem.SubItems.Add(rowdata.UOM)
        currentListViewItem.SubItems.Add(rowdata.qty)
        currentListViewItem.SubItems.Add(rowdata.costprice)
        currentListViewItem.SubItems.Add(rowdata.sellingprice)
        currentListViewItem.SubItems.Add(rowdata.sellingprice)
        currentListViewItem.SubItems.Add(rowdata.expdate)
        currentListViewItem.SubItems.Add(rowdata.Mini_Stock_Level)
        currentListViewItem.SubItems.Add(rowdata.Maxi_Stock_Level)
        currentListViewItem.SubItems.Add(rowdata.Reorder_level)
        currentListViewItem.SubItems.Add("No")
        currentListViewItem.SubItems.Add(rowdata.drugcat)
        If (currentListViewItem.Index Mod 3 = 0) Then
            currentListViewItem.BackColor = Color.AliceBlue
        End If
        pblist.Value = e.ProgressPercentage
        Label3.Text = counter & " of " & MyExcelRowList.Count
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        SplashScreenManager.CloseForm(False)
        Label4.Hide()
        ' A workbook that could not be read is reported; rows already read stay in the cart.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "")
        End If
        RemoveListViewDuplicates(ListView1.Items, 1)
        calculateprofit()
    End Sub

    Private Sub drag_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, ListView1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Without the Copy effect, the drop is refused and DragDrop never fires.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub add_item_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This closes the wait form in case the form is closed while an import is still showing
        ' it.
        SplashScreenManager.CloseForm(False)
        ' The main inventory screen reloads its stores and products so it picks up the items added
        ' here.
        pharmacy_main.loadstores2_withoutsplash()
        pharmacy_main.populateproduct()
    End Sub

    Private Sub add_item_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Me.WindowState = FormWindowState.Maximized
        ' The value is twelve digits: day, month and two-digit year, then the hour on a 24-hour
        ' clock, minutes and seconds.
        MetroTextBox2.Text = DateTime.Now.ToString("ddMMyyHHmmss")
        MetroTextBox4.Text = DateTime.Now.ToString("ddMMyyHHmmss")
        ' The form needs AllowDrop set, or DragEnter and DragDrop are never raised.
        Me.AllowDrop = True
        ListView1.AllowDrop = True
    End Sub

    Private Function GetExcelData() As Boolean
        Dim cancel As Boolean = False
        Dim instance As Process() = Process.GetProcessesByName("EXCEL")
        If instance.Length > 0 Then 'Check if Excel is already open. If yes then close it
            For Each i As Process In instance
                i.Kill()
            Next
        End If

        'Open Excel and Get Application Object
        Dim AppExcel As New Microsoft.Office.Interop.Excel.Application

        AppExcel.Workbooks.Open(workbookfile)
        ' The workbook must contain a sheet named "Sheet1". Row 1 is skipped as a header, and data
        ' starts at A2.
        AppExcel.Sheets("Sheet1").activate()  'Activate Sheet
        AppExcel.Range("A2").Activate()

        Dim rowdata As New MyExcelRows

        ' The loop stops at the first row whose column A cell has neither a value nor any text, so
        ' a blank item number in the middle of the sheet ends the import there.
        While (AppExcel.ActiveCell.Value > Nothing Or AppExcel.ActiveCell.Text > Nothing) 'If cell is Valid

            rowdata.Item_No = AppExcel.ActiveCell.Value 'Get item number
            AppExcel.ActiveCell.Offset(0, 1).Activate() 'Select Next Cell
            ' Both branches move one cell to the right, so a blank cell still keeps the later
            ' fields lined up with their columns. This holds for every field below.
            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.productname = AppExcel.ActiveCell.Value 'Save Name
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.productname = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.genericname = AppExcel.ActiveCell.Value 'Save Name
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.genericname = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.barcode = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.barcode = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.UOM = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.UOM = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            ' Blank quantity and price cells are stored as "0", and blank text fields as "n/a".
            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.qty = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.qty = "0"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.costprice = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.costprice = "0"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.sellingprice = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.sellingprice = "0"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.expdate = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.expdate = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            ' Blank stock cells fall back to 1 for the minimum, 5 for the maximum and 2 for the
            ' reorder level.
            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.Mini_Stock_Level = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.Mini_Stock_Level = "1"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.Maxi_Stock_Level = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.Maxi_Stock_Level = "5"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.Reorder_level = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.Reorder_level = "2"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            If Not String.IsNullOrWhiteSpace(AppExcel.ActiveCell.Value) Then
                rowdata.drugcat = AppExcel.ActiveCell.Value
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            Else
                rowdata.drugcat = "n/a"
                AppExcel.ActiveCell.Offset(0, 1).Activate()    'Select next Cell
            End If

            MyExcelRowList.Add(rowdata)
            ' Thirteen columns, A to M, are read per row, and each one moves the cursor right by
            ' one, so it ends in column N. Offset(1, -13) therefore lands on column A of the next
            ' row.
            AppExcel.ActiveCell.Offset(1, -13).Activate() 'Next Row
        End While
        ' The function returns True whenever the loop finishes. No path in this method returns
        ' False.
        cancel = True
        AppExcel.Workbooks.Close()
        AppExcel = Nothing
        Return cancel
    End Function
End Class
