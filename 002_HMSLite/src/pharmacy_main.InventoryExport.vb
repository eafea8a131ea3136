' Loads pharmacy stock rows from the MySQL inventory table into list views and exports list
' contents to an Excel workbook through Office interop. loadstores2 fills the stock list and, when
' a box is ticked, a second list of rows whose product name repeats, marking expired, critical and
' undated items with icons. The export button either writes the stock list already on screen as
' seven columns, or reloads the whole table into lisstinventory and writes thirteen columns. A
' DevExpress wait form is shown during each load or export and is closed before a modal dialog
' opens or an error is rethrown. Excel COM objects are released through releaseObject after each
' export.
Imports System.Globalization
Imports DevExpress.XtraSplashScreen
Imports MySql.Data.MySqlClient
Imports Emgu.CV
Imports Emgu.CV.Structure
Imports Emgu.Util
Imports System.Text.RegularExpressions
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' The stock list that loadstores2 fills with seven cells per row and excellinventory writes
    ''' out; its column order must match those seven cells.
    ''' </summary>
    Friend WithEvents inventory_list As iTalk.iTalk_Listview

    'THIS PART WILL COVER INVENTORY SELLING LIST

    '##################PHARMACY #################
    Sub loadstores2()
        ' The wait form opens here and is closed at the end, or in the Catch before the exception
        ' is rethrown, so a failed query does not leave it on screen.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Dim sql As String = ""
        ' Clearing goes through Invoke so it runs on the form's UI thread.
        Me.Invoke(New FunctionCall(AddressOf ao), "")
        ITalk_Listview2.Items.Clear()
        Dim Connection As New MySqlConnection
        Dim cmd As MySqlCommand = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try
        Connection.ConnectionString = connection_module.connection
        Connection.Open()
        Dim sql1 As String = ("select * from inventory order by productname")
        ' sql2 returns only rows whose productname occurs more than once, e.g. three rows sharing
        ' one product name all come back, while a name with a single row is dropped.
        Dim sql2 As String = "SELECT itemcode,inventory.productname,genericname,qty,sellingprice,expiringdate,critical FROM inventory INNER JOIN(SELECT productname FROM inventory GROUP BY productname HAVING COUNT(productname) >1)temp ON inventory.productname= temp.productname ORDER BY inventory.productname"
        ' Both statements go in one command, so the reader holds two result sets: the full list
        ' first, then the repeated names, reached with NextResult below.
        cmd = New MySqlCommand(sql1 & ";" & sql2, Connection)
        reader = cmd.ExecuteReader
        ' The outer loop runs once per column count, but the first pass's While reads the first
        ' result set to its end, so later passes find Read false at once and add nothing.
        For r = 1 To reader.FieldCount
            Dim it As ListViewItem
            'insert the item values from database
            inventory_list.BeginUpdate()
            While reader.Read
                ' ao emptied inventory_list above, so the list holds only the rows of this load.
                it = inventory_list.Items.Add(reader("itemcode"))
                it.SubItems.Add(reader("productname"))
                it.SubItems.Add(reader("genericname"))
                it.SubItems.Add(reader("qty"))
                it.SubItems.Add(reader("sellingprice"))
                it.SubItems.Add(reader("expiringdate"))
                it.SubItems.Add(reader("critical"))
                ' Must be False, or the per-cell colors and the bold font below are ignored and
                ' the item style is used for every cell.
                it.UseItemStyleForSubItems = False
                it.SubItems(1).ForeColor = Color.FromArgb(50, 50, 50)
                it.SubItems(1).Font = New Font("Arial", 10, FontStyle.Bold)

                'Add some color on the rows.
                If it.Index Mod 3 = 0 Then
                    it.BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(1).BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(2).BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(3).BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(4).BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(5).BackColor = Color.FromArgb(255, 229, 204)
                    it.SubItems(6).BackColor = Color.FromArgb(255, 229, 204)

                ElseIf ((r Mod 6) <> 0) Then
                End If
                ' Icon choice: 1 for rows with no expiry ("n/a") or marked critical, 0 for
                ' expired; the expiry check runs last, so an expired critical row shows 0.
                If reader("expiringdate") = "n/a" Then
                    it.ImageIndex = 1
                Else
                    Dim date1 As Date = Now()
                    ' Expiry is stored as month/year text; ParseExact yields the first day of that
                    ' month, and throws on any other format, which goes to the Catch.
                    Dim date2 As Date = DateTime.ParseExact(reader("expiringdate"), "MM/yy", New CultureInfo("en-US"))
                    ' Formatting now as MM/yy and parsing it back drops the day, so both dates
                    ' fall on day 1 and compare by month only; an item expiring this month already
                    ' counts as expired.
                    Dim date3 As Date = DateTime.ParseExact(date1.ToString("MM/yy"), "MM/yy", New CultureInfo("en-US"))

                    If reader("critical") = "Yes" Then
                        it.ImageIndex = 1
                    End If

                    If date3 >= date2 Then
                        it.ImageIndex = 0
                    End If
                End If
            End While
            inventory_list.EndUpdate()
        Next
        ' Moves to the second result set, the repeated product names.
        reader.NextResult()

        ' The second list is filled only when CheckBox10 is ticked, with the same cell layout,
        ' banding and icons as the stock list, banding by its own item indexes.
        If CheckBox10.Checked = True Then
            For Q = 1 To reader.FieldCount
                Dim it As ListViewItem
                'insert the item values from database
                ITalk_Listview2.BeginUpdate()
                While reader.Read
                    it = ITalk_Listview2.Items.Add(reader("itemcode"))
                    it.SubItems.Add(reader("productname"))
                    it.SubItems.Add(reader("genericname"))
                    it.SubItems.Add(reader("qty"))
                    it.SubItems.Add(reader("sellingprice"))
                    it.SubItems.Add(reader("expiringdate"))
                    it.SubItems.Add(reader("critical"))
                    it.UseItemStyleForSubItems = False
                    it.SubItems(1).ForeColor = Color.FromArgb(50, 50, 50)
                    it.SubItems(1).Font = New Font("Arial", 10, FontStyle.Bold)

                    'Add some color on the rows.
                    If it.Index Mod 3 = 0 Then
                        it.BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(1).BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(2).BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(3).BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(4).BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(5).BackColor = Color.FromArgb(255, 229, 204)
                        it.SubItems(6).BackColor = Color.FromArgb(255, 229, 204)

                    ElseIf ((Q Mod 6) <> 0) Then
                    End If
                    If reader("expiringdate") = "n/a" Then
                        it.ImageIndex = 1
                    Else
                        Dim date1 As Date = Now()
                        Dim date2 As Date = DateTime.ParseExact(reader("expiringdate"), "MM/yy", New CultureInfo("en-US"))
                        Dim date3 As Date = DateTime.ParseExact(date1.ToString("MM/yy"), "MM/yy", New CultureInfo("en-US"))

                        If reader("critical") = "Yes" Then
                            it.ImageIndex = 1
                        End If

                        If date3 >= date2 Then
                            it.ImageIndex = 0
                        End If
                    End If
                End While
                ITalk_Listview2.EndUpdate()
            Next
        End If
        Catch
            ' Closes the wait form before rethrowing, since the closing call after the Try is
            ' skipped on error.
            SplashScreenManager.CloseForm(False)
            Throw
        Finally
            ' Runs on success and failure; the command and reader are disposed only when they were
            ' created, as an error on Open leaves them Nothing.
            Connection.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
            If reader IsNot Nothing Then reader.Dispose()
        End Try
        Dim bp3 As Integer = 0
        bp3 = inventory_list.Items.Count
        ' This counts the rows of this load, as ao emptied the list first.
        Me.MetroLabel3.Text = bp3
        ' Closes the wait form opened at the start once the label is updated.
        SplashScreenManager.CloseForm(False)
        Refresh()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread at the start of loadstores2, so each load starts from an empty stock
    ''' list.
    ''' </summary>
    Public Sub ao(ByVal param As Object)
        inventory_list.Items.Clear()
    End Sub

    ''' <summary>
    ''' Empties the stock list without reloading it.
    ''' </summary>
    Sub cleartextbox()
        inventory_list.Items.Clear()
    End Sub

    ''' <summary>
    ''' CheckBox11 picks the full export: reload the whole table and write thirteen columns;
    ''' otherwise the seven columns on screen are written, and an empty list gets a message instead.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        If CheckBox11.Checked = True Then
            loadstores_for_lisstvinventory()
        Else
            If inventory_list.Items.Count > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
                SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")
                ' excellinventory closes this wait form before the save dialog appears.
                excellinventory()
            Else
                SplashScreenManager.CloseForm(False)

                MsgBox("Sorry, nothing to export", vbExclamation, "")
            End If
        End If


    End Sub

    ''' <summary>
    ''' Writes inventory_list to a new workbook: headers in row 1 from the list's columns, then item
    ''' i in row i + 2, so the first item lands in row 2. Each item must hold at least seven cells,
    ''' as loadstores2 adds.
    ''' </summary>
    Sub excellinventory()

        Dim ExcelApp As Excel.Application
        Dim ExcelWkBk As Excel.Workbook
        Dim ExcelWkSht As Excel.Worksheet
        ExcelApp = New Excel.Application
        Dim misValue As Object = System.Reflection.Missing.Value

        ' Shows a message and closes the wait form instead of exporting when no application object
        ' is present.
        If ExcelApp Is Nothing Then
            SplashScreenManager.CloseForm(False)
            MessageBox.Show("Excel is not properly installed!!")
        Else
            ExcelWkBk = ExcelApp.Workbooks.Add(misValue)
            ExcelWkSht = ExcelWkBk.Sheets("sheet1")

            '' Add table headers going cell by cell
            Dim JJ As Integer
            Dim cnnxlsx As Integer
            Dim z As Integer = 1

            'Add the headers 
            For JJ = 0 To inventory_list.Columns.Count - 1
                ' Excel cells are 1-based, so z starts at 1 while column indexes start at 0.
                ExcelWkSht.Cells(1, z) = inventory_list.Columns(JJ).Text.ToString()
                z += 1

                SplashScreenManager.Default.SetWaitFormDescription("Creating columns")
            Next

            ' Add table contents 
            For cnnxlsx = 0 To inventory_list.Items.Count - 1

                ' Item text fills column 1 and subitems 1 to 6 fill columns 2 to 7.
                ExcelWkSht.Cells(cnnxlsx + 2, 1) = _
                 inventory_list.Items(cnnxlsx).Text.ToString()
                ExcelWkSht.Cells(cnnxlsx + 2, 2) = inventory_list.Items(cnnxlsx).SubItems(1).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 3) = inventory_list.Items(cnnxlsx).SubItems(2).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 4) = inventory_list.Items(cnnxlsx).SubItems(3).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 5) = inventory_list.Items(cnnxlsx).SubItems(4).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 6) = inventory_list.Items(cnnxlsx).SubItems(5).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 7) = inventory_list.Items(cnnxlsx).SubItems(6).Text

                SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "Excel Files (*.xlsx)|*.xlsx"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' The default name appends day, month, two-digit year, hour and minute, ten digits in
            ' all, after "Current Stock_".
            SaveFileDialog1.FileName = "Current Stock_" & Date.Now.ToString("ddMMyyhhmm")
            Dim filename As String = ""
            ' Enable programmatic formatting of the cells in worksheet
            ' The code adjusts column width to the information entered into it
            ExcelWkSht.Columns.AutoFit()

            ExcelApp.Visible = False
            ' With alerts off, Excel does not prompt when SaveAs replaces a file or when Close
            ' discards an unsaved workbook, so cancelling the dialog closes the workbook without
            ' saving.
            ExcelApp.Application.DisplayAlerts = False

            ' The name is 13 characters plus 10 digits, 23 in all, within Excel's 31-character
            ' sheet name limit.
            ExcelWkSht.Name = "CurrentStock-" & Date.Now.ToString("ddMMyyhhmm")
            ' The wait form closes before the modal save dialog opens.
            SplashScreenManager.CloseForm(False)
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                filename = (SaveFileDialog1.FileName)
                ExcelWkSht.SaveAs(filename)
            End If


            ' The workbook is closed and Excel quit whether or not a file was saved, then each COM
            ' reference is released.
            ExcelWkBk.Close()
            ExcelApp.Quit()


            releaseObject(ExcelApp)
            releaseObject(ExcelWkBk)
            releaseObject(ExcelWkSht)
        End If

    End Sub
    ''' <summary>
    ''' Reloads every inventory row into lisstinventory with itemcode plus twelve more fields, then
    ''' hands off to excellinventory_for_lisstinventory, which closes the wait form opened here.
    ''' </summary>
    Sub loadstores_for_lisstvinventory()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Dim sql As String = ""
        lisstinventory.Items.Clear()
        Dim Connection As New MySqlConnection
        Dim cmd As MySqlCommand = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try
        Connection.ConnectionString = connection_module.connection
        Connection.Open()
        Dim sql1 As String = ("select * from inventory order by productname")
        cmd = New MySqlCommand(sql1, Connection)
        reader = cmd.ExecuteReader
        ' As in loadstores2, only the first pass reads rows; later passes find the reader at its
        ' end.
        For r = 1 To reader.FieldCount
            Dim it As ListViewItem
            'insert the item values from database
            lisstinventory.BeginUpdate()
            While reader.Read
                it = lisstinventory.Items.Add(reader("itemcode"))
                it.SubItems.Add(reader("productname"))
                it.SubItems.Add(reader("genericname"))
                it.SubItems.Add(reader("barcode"))
                it.SubItems.Add(reader("uom"))
                it.SubItems.Add(reader("qty"))
                it.SubItems.Add(reader("costprice"))
                it.SubItems.Add(reader("sellingprice"))
                it.SubItems.Add(reader("expiringdate"))
                it.SubItems.Add(reader("minilevel"))
                it.SubItems.Add(reader("maxlevel"))
                it.SubItems.Add(reader("reorderlevel"))
                it.SubItems.Add(reader("productcategory"))
            End While
            lisstinventory.EndUpdate()
        Next
        Catch
            ' On error the wait form is closed and the exception rethrown, so no export runs.
            SplashScreenManager.CloseForm(False)
            Throw
        Finally
            Connection.Close()
            If cmd IsNot Nothing Then cmd.Dispose()
            If reader IsNot Nothing Then reader.Dispose()
        End Try

        ' The export runs after Finally, so the connection is already closed.
        excellinventory_for_lisstinventory()
    End Sub

    ''' <summary>
    ''' Same steps as excellinventory but for lisstinventory and thirteen columns, matching the
    ''' thirteen cells loaded above; the sheet is named "Sheet1".
    ''' </summary>
    Sub excellinventory_for_lisstinventory()

        Dim ExcelApp As Excel.Application
        Dim ExcelWkBk As Excel.Workbook
        Dim ExcelWkSht As Excel.Worksheet
        ExcelApp = New Excel.Application
        Dim misValue As Object = System.Reflection.Missing.Value

        If ExcelApp Is Nothing Then
            SplashScreenManager.CloseForm(False)
            MessageBox.Show("Excel is not properly installed!!")
        Else
            ExcelWkBk = ExcelApp.Workbooks.Add(misValue)
            ExcelWkSht = ExcelWkBk.Sheets("sheet1")

            '' Add table headers going cell by cell
            Dim JJ As Integer
            Dim cnnxlsx As Integer
            Dim z As Integer = 1

            'Add the headers 
            For JJ = 0 To lisstinventory.Columns.Count - 1
                ExcelWkSht.Cells(1, z) = lisstinventory.Columns(JJ).Text.ToString()
                z += 1

                SplashScreenManager.Default.SetWaitFormDescription("Creating columns")
            Next

            ' Add table contents 
            For cnnxlsx = 0 To lisstinventory.Items.Count - 1

                ' Item text fills column 1 and subitems 1 to 12 fill columns 2 to 13.
                ExcelWkSht.Cells(cnnxlsx + 2, 1) = _
                 lisstinventory.Items(cnnxlsx).Text.ToString()
                ExcelWkSht.Cells(cnnxlsx + 2, 2) = lisstinventory.Items(cnnxlsx).SubItems(1).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 3) = lisstinventory.Items(cnnxlsx).SubItems(2).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 4) = lisstinventory.Items(cnnxlsx).SubItems(3).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 5) = lisstinventory.Items(cnnxlsx).SubItems(4).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 6) = lisstinventory.Items(cnnxlsx).SubItems(5).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 7) = lisstinventory.Items(cnnxlsx).SubItems(6).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 8) = lisstinventory.Items(cnnxlsx).SubItems(7).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 9) = lisstinventory.Items(cnnxlsx).SubItems(8).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 10) = lisstinventory.Items(cnnxlsx).SubItems(9).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 11) = lisstinventory.Items(cnnxlsx).SubItems(10).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 12) = lisstinventory.Items(cnnxlsx).SubItems(11).Text
                ExcelWkSht.Cells(cnnxlsx + 2, 13) = lisstinventory.Items(cnnxlsx).SubItems(12).Text


                SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next
            Dim SaveFileDialog1 As New SaveFileDialog
            SaveFileDialog1.Filter = "Excel Files (*.xlsx)|*.xlsx"
            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            SaveFileDialog1.FileName = "Current_Stock_" & Date.Now.ToString("ddMMyyhhmm")
            Dim filename As String = ""
            ' Enable programmatic formatting of the cells in worksheet
            ' The code adjusts column width to the information entered into it
            ExcelWkSht.Columns.AutoFit()

            ExcelApp.Visible = False
            ExcelApp.Application.DisplayAlerts = False

            ExcelWkSht.Name = "Sheet1"
            SplashScreenManager.CloseForm(False)
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                filename = (SaveFileDialog1.FileName)
                ExcelWkSht.SaveAs(filename)
            End If


            ExcelWkBk.Close()
            ExcelApp.Quit()


            releaseObject(ExcelApp)
            releaseObject(ExcelWkBk)
            releaseObject(ExcelWkSht)
        End If

    End Sub
    ''' <summary>
    ''' Releases one COM reference through Marshal.ReleaseComObject; any error is swallowed so
    ''' releasing the remaining objects continues, and GC.Collect runs in every case to free runtime
    ''' wrappers.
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
    ''' Pressing Enter in this box runs searchinventory.
    ''' </summary>
    Private Sub MetroTextBox6_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox6.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchinventory()
        End If
    End Sub

End Class
